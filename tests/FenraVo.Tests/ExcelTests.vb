Imports System.Reflection
Imports Microsoft.Office.Interop

' The e-file jobs fill the return template's sheets in memory and keep only the copy SaveCopyAs writes; later steps and
' the import screen open such a copy with Workbooks.Add.
Public Class ExcelTests
    ''' <summary>
    ''' This opens a new workbook based on the named template in FenraVoData/SRVSUPPORT/STAXRETURN
    ''' beside the program assembly, so each test edits an unsaved copy and the template file is not
    ''' changed.
    ''' </summary>
    Private Function NewWorkbook(App As Excel.Application, Tpl As String) As Excel.Workbook
        Return App.Workbooks.Add(Path.Combine(Path.GetDirectoryName(GetType(Tool).Assembly.Location), "FenraVoData", "SRVSUPPORT", "STAXRETURN", Tpl))
    End Function

    <Fact>
    Public Sub ReturnDetailsComeBackFromTheSavedCopy()
        ' These are shared Tool values that the call depends on; AssemblyInfo turns off test
        ' parallelization, so no other test changes them during this run.
        Tool.FinYear = 2016 : Tool.SetupArr(34) = "Y" : Tool.SCatgArr = New Object() {0}
        Dim App As New Excel.Application, Saved As String = Path.GetTempFileName()
        Dim Ws As Excel.Worksheet = NewWorkbook(App, "ACES-EFiling-ST3_Oct-Mar_2016.xls").Worksheets("Return")
        eFileModule.SetReturnDet(App, Ws, New Object() {"AAAPL1234CST001", "", "2016-17", "October-March", "", "No", "", "", "0012"}, Nothing)
        App.ActiveWorkbook.SaveCopyAs(Saved)
        ' The values are read back from a second workbook built from the SaveCopyAs file, so each
        ' assertion checks what the saved copy kept, not the sheet that is still in memory.
        Ws = App.Workbooks.Add(Saved).Worksheets("Return")
        Assert.Equal("AAAPL1234CST001", Ws.Cells(39, "AH").Value)
        Assert.Equal("Yes", Ws.Cells(38, "AN").Value)
        Assert.Equal("October-March", Ws.Cells(40, "AN").Value)
        Assert.Equal("0012", Ws.Cells(57, "AM").Value)
    End Sub

    <Fact>
    Public Sub ImportFindsTheRowsOfASavedSheet()
        Dim App As New Excel.Application, Saved As String = Path.GetTempFileName()
        Dim Ws As Excel._Worksheet = NewWorkbook(App, "ETILCVAT.xls").Worksheets.Item(1)
        ' Service names go in column S with numbers in column T, on rows 10 and 11, and then the
        ' sheet is saved as a copy.
        Ws.Cells(10, "S").Value = "Banking" : Ws.Cells(10, "T").Value = 5
        Ws.Cells(11, "S").Value = "Courier" : Ws.Cells(11, "T").Value = 7
        App.ActiveWorkbook.SaveCopyAs(Saved)
        Using F As New FrmImport
            ' FrmImport's private WSImport field is set by reflection, so GetServiceID reads the
            ' saved copy without the screen opening a file itself.
            GetType(FrmImport).GetField("WSImport", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(F, App.Workbooks.Add(Saved).Worksheets.Item(1))
            Dim GetServiceID As MethodInfo = GetType(FrmImport).GetMethod("GetServiceID", BindingFlags.NonPublic Or BindingFlags.Instance)
            ' "Courier" is on row 11 with 7 beside it, so 7 is expected; "Transport" is not on the
            ' sheet, and the expected result for it is 0.
            Assert.Equal(7, GetServiceID.Invoke(F, {"Courier"}))
            Assert.Equal(0, GetServiceID.Invoke(F, {"Transport"}))
        End Using
    End Sub
End Class
