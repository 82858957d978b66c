Imports System.Linq
Imports System.Reflection
Imports System.Xml
Imports Microsoft.Office.Interop

' Service categories, assessee, CENVAT, the FORMS menu, the ST-3 e-return and the credit import, opened from the
' start screen and driven through their own keys and buttons.
Public Class ScreenJoinTests
    ''' <summary>
    ''' Reflection flags for reaching the non-public instance members that the screens keep to
    ''' themselves.
    ''' </summary>
    Private Const NP As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance
    Private Shared ReadOnly Forms As FenraVo.My.MyProject.MyForms = FenraVo.My.MyProject.Forms

    ' The assessee's one service, April's output tax 1500 and input credit 400.
    Private Shared Function MonthWithData() As Integer
        TestTree.Start()
        ' The value returned is the smallest PAY TABID whose name has no comma, not a month; it
        ' also becomes the assessee's CAT01 service.
        MonthWithData = Val(Tool.GetValue(Tool.StructSM.con, "SELECT MIN(TABID) FROM PAY WHERE NAME NOT LIKE '%,%'", False))
        Tool.DBQuery(Tool.StructM.con, "UPDATE SASS SET CAT01 = " & MonthWithData & " WHERE TABID = 3", False) : Tool.GetAssMastVal()
        ' April is stored as MONTH 1: net receipt 10000 with 1500 both as service tax and total
        ' payable.
        Tool.DBQuery(Tool.StructAss.con, "INSERT INTO OPUT (TABID,[MONTH],SERVTYPE,SERV,NETRCV,STPAY,TPAY) VALUES (1,1,1," & MonthWithData & ",10000,1500,1500)", False)
        ' The input credit of 400 is written as both INPUT and the CTOT total, so the CENVAT
        ' sheet's 400 comes from here.
        Tool.DBQuery(Tool.StructAss.con, "INSERT INTO CRED (TABID,[MONTH],[INPUT],CTOT) VALUES (1,1,400,400)", False)
        ' The rows above leave most columns unset; UpdtDBNullField runs over each table after its
        ' insert, before any screen reads it.
        Tool.UpdtDBNullField(Tool.StructAss.con, "OPUT") : Tool.UpdtDBNullField(Tool.StructAss.con, "CRED")
        ' Leaves the start screen's RdeRetST3 option set, which NewReturn then opens.
        TestTree.Check(Forms.FrmMain, "RdeRetST3")
    End Function

    ' The return for April-September, as F2 on the e-return screen starts it.
    Private Shared Function NewReturn() As FrmPrntDet
        NewReturn = TestTree.Opened(Of FrmPrntDet)("RdeRetST3")
        ' Half index 0 is April-September; the place CHENNAI is what the XML test expects in its
        ' PLACE element.
        NewReturn.CmbHalf.SelectedIndex = 0 : NewReturn.TxtPlace.Text = "CHENNAI" : NewReturn.TxtRetDate.Text = "20/10/2016"
    End Function

    <Fact> Sub CategoryAddedIsReadBack()
        TestTree.Start()
        Dim F As ServCtgMast = TestTree.Opened(Of ServCtgMast)("RdServCatg")
        ' F2 opens an empty entry, and F10 saves it and hides PnlEntr.
        TestTree.Key(F, Keys.F2)
        F.TxtCatgName.Text = "TEST SERVICE" : F.TxtSec65.Text = "(zzzq)" : F.TxtEffDate.Text = "01/06/2016" : F.TxtAbatmt.Text = "30"
        TestTree.Key(F, Keys.F10)
        Assert.False(F.PnlEntr.Visible)
        ' The saved category is located by name rather than by position, so any rows already in
        ' the grid do not matter.
        F.DGrdLst.CurrentCell = F.DGrdLst.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("NAME").Value = "TEST SERVICE").Cells("NAME")
        ' F3 loads the selected row back into the entry boxes, and each box must match the text
        ' typed in.
        TestTree.Key(F, Keys.F3)
        Assert.Equal({"TEST SERVICE", "(zzzq)", "01/06/2016", "30"}, {F.TxtCatgName.Text, F.TxtSec65.Text, F.TxtEffDate.Text, F.TxtAbatmt.Text})
        F.Close()
    End Sub

    <Fact> Sub AssesseeSavedIsShownByTheStartScreen()
        TestTree.Start()
        Dim F As CompMast = TestTree.Opened(Of CompMast)("RdAssessee")
        F.TxtCompNm.Text = "SAVED NAME PVT LTD" : F.TxtSTaxReg.Text = "AAAPL1234CSD009"
        ' A successful F10 disposes the assessee form and refreshes the name and registration
        ' labels on the start screen.
        TestTree.Key(F, Keys.F10)
        Assert.True(F.IsDisposed)
        Assert.Equal({"SAVED NAME PVT LTD", "AAAPL1234CSD009"}, {Forms.FrmMain.lblAssName.Text, Forms.FrmMain.LblStaxNo.Text})
    End Sub

    <Fact> Sub InputInvoiceGivesTheMonthsCenvatCredit()
        TestTree.Start()
        Dim F As FrmCenVat = TestTree.Opened(Of FrmCenVat)("RdCenVat")
        ' Index 0 selects April, so the credit lands in CRED MONTH 1.
        F.CmbMonQtr.SelectedIndex = 0 : TestTree.Key(F, Keys.F5)
        TestTree.Fire(F.BtnInput, "Click") : Application.DoEvents()
        Dim I As FrmIPutCrdt = Forms.FrmIPutCrdt
        I.TxtICrdDate.Text = "10/04/2016" : I.TxtIBillDt.Text = "10/04/2016" : I.CmbIPName.Text = "STEEL TRADERS" : I.txtIName.Text = "STEEL"
        ' LostFocus on the rate works out the tax: 10000 at 15 percent is 1500.
        I.TxtIBillVal.Text = "10000" : I.TxtSRate.Text = "15" : TestTree.Fire(I.TxtSRate, "LostFocus")
        TestTree.Key(I, Keys.F10) : I.Close()
        ' Firing LostFocus on TxtCVIput pulls the invoice total into the month before F10 saves
        ' it, which gives both INPUT and CTOT as 1500.
        TestTree.Fire(F.TxtCVIput, "LostFocus") : TestTree.Key(F, Keys.F10)
        ' When a query selects several columns, GetValue hands back an Object array, one value per
        ' column.
        Assert.Equal({1500.0, 1500.0}, CType(Tool.GetValue(Tool.StructAss.con, "SELECT [INPUT],CTOT FROM CRED WHERE [MONTH] = 1", False), Object()).Select(Function(x) Val(x)))
        F.Close()
    End Sub

    <Fact> Sub Astr1SavedIsPrinted()
        TestTree.Start()
        Forms.FrmMain.ASTR1ToolStripMenuItem.PerformClick() : Application.DoEvents()
        Dim F As FrmASTR1 = Forms.FrmASTR1
        TestTree.Key(F, Keys.F2)
        ' F2 must show the ASTR-1/2 entry panel and not the FST one.
        Assert.True(F.PnlASTR12Ent.Visible And Not F.PnlFSTEnt.Visible)
        F.TxtADDRCOMS.Text = "THE COMMISSIONER" : F.TxtSERVCNM.Text = "EXPORT OF SERVICE" : F.TxtSTaxAmt.Text = "5000" : F.DtClaim.Text = "15/10/2016"
        TestTree.Key(F, Keys.F10)
        Assert.Equal(1, F.DGrdLst.Rows.Count)
        Assert.Equal(1.0, Val(Tool.GetValue(Tool.StructAss.con, "SELECT FLAG FROM ASTR1", False)))
        ' F8 prints the saved claim through PrintOpt, whose LblFlName names the HTML written.
        TestTree.Key(F, Keys.F8)
        Dim Html As String = File.ReadAllText(Forms.PrintOpt.LblFlName.Text)
        Assert.Contains("EXPORT OF SERVICE", Html) : Assert.Contains("5000", Html)
        Forms.PrintOpt.Close() : F.Close()
    End Sub

    <Fact> Sub DirectXmlReturnPassesTheSchema()
        MonthWithData()
        Dim F As FrmPrntDet = NewReturn()
        ' The Yes answer takes the Direct XML path, which writes Tool.XMLLocation.
        TestTree.Answering(Sub() TestTree.Fire(F.BtnXMLFile, "Click"), DialogResult.Yes)
        ' With ValidationType Schema and a handler attached, schema errors are collected into Errs
        ' instead of being thrown.
        Dim S As New XmlReaderSettings With {.ValidationType = ValidationType.Schema}, Errs As New List(Of String)
        S.Schemas.Add(Nothing, Tool.XSDLocation)
        AddHandler S.ValidationEventHandler, Sub(o, e) Errs.Add(e.Message)
        Using R As XmlReader = XmlReader.Create(Tool.XMLLocation, S)
            ' Reading to the end is what validates every element.
            Do While R.Read : Loop
        End Using
        Assert.Empty(Errs)
        Dim Xml As String = File.ReadAllText(Tool.XMLLocation)
        ' 1500 is the April tax payable set up by MonthWithData.
        Assert.Contains(">1500.00</TAX-PAYABLE>", Xml) : Assert.Contains("<PLACE>CHENNAI</PLACE>", Xml)
        Forms.PrintOpt.Close() : F.Close()
    End Sub

    <Fact> Sub St3WorkbookHoldsTheReturnsFigures()
        MonthWithData()
        Dim F As FrmPrntDet = NewReturn()
        TestTree.Key(F, Keys.F10) : Application.DoEvents()
        ' The saved ST-3 workbook path is read from FrmSTReturn.LblLocation once F10 has produced
        ' it.
        Dim Wb As Excel.Workbook = New Excel.Application().Workbooks.Add(Forms.FrmSTReturn.LblLocation.Text)
        ' Quarterly e-filing puts the figures in column AI, monthly in AH; the sheet names change
        ' with that mode too.
        Dim Col As String = IIf(eFileModule.IseFileQrtrly, "AI", "AH")
        Assert.Equal(1500.0, Wb.Worksheets(IIf(eFileModule.IseFileQrtrly, "Payable-Quart-Service", "Payable-Service") & " (1)").Cells(84, Col).Value)
        ' CENVAT row 52 carries the 400 input credit set up by MonthWithData.
        Assert.Equal(400.0, Wb.Worksheets(IIf(eFileModule.IseFileQrtrly, "CENVAT-Quarterly", "CENVAT")).Cells(52, Col).Value)
        Forms.FrmSTReturn.Close() : F.Close()
    End Sub

    <Fact> Sub CsvOfInputCreditsIsImported()
        TestTree.Start()
        ' GetTempFileName creates an empty file, and appending .csv gives a new path that
        ' WriteAllLines then creates.
        Dim Svc As Integer = Val(Tool.GetValue(Tool.StructSM.con, "SELECT MIN(TABID) FROM PAY", False)), Csv As String = Path.GetTempFileName() & ".csv"
        File.WriteAllLines(Csv, {",,,,,,,,2016-17,,APRIL", "Date,Party", "12/04/2016,STEEL TRADERS,REG1,STEEL,,12/04/2016,10000,1500,0,0,1500,Inputs", ",,,,",
                                 "", "", "", "", "", ",,,,,,,,,,,,,,,,,,STEEL," & Svc})
        Dim F As FrmImport = TestTree.Opened(Of FrmImport)("rdXlsImp")
        F.TxtImpPath.Text = Csv
        TestTree.Answering(Sub() TestTree.Key(F, Keys.F5))
        ' One IPUT row with ENTFLG 1 is expected, and April's CRED INPUT becomes 1500.
        Assert.Equal(1.0, Val(Tool.GetValue(Tool.StructAss.con, "SELECT COUNT(*) FROM IPUT WHERE ENTFLG = 1", False)))
        Assert.Equal(1500.0, Val(Tool.GetValue(Tool.StructAss.con, "SELECT [INPUT] FROM CRED WHERE [MONTH] = 1", False)))
        F.Close()
    End Sub

    ' A sheet of one Inputs and one Capital Goods credit, imported for all categories and then again for Inputs only:
    ' the second import replaces the Inputs credit and leaves the Capital Goods one as it was, not twice.
    <Fact> Sub SheetImportedForOneCategoryLeavesTheOthersAlone()
        TestTree.Start()
        Dim Svc As Integer = Val(Tool.GetValue(Tool.StructSM.con, "SELECT MIN(TABID) FROM PAY", False)), Xls As String = Path.GetTempFileName() & ".xls"
        ' The cells are listed as address, tab, value under a [Sheet1] heading: row 3 is Inputs
        ' 1500 on 10000, row 4 is Capital Goods 3000 on 20000.
        File.WriteAllLines(Xls, {"[Sheet1]", "I1" & vbTab & "2016-17", "K1" & vbTab & "APRIL",
                                 "A3" & vbTab & "12/04/2016", "B3" & vbTab & "STEEL TRADERS", "D3" & vbTab & "STEEL", "F3" & vbTab & "12/04/2016", "G3" & vbTab & "10000", "H3" & vbTab & "1500", "I3" & vbTab & "0", "J3" & vbTab & "0", "K3" & vbTab & "1500", "L3" & vbTab & "Inputs",
                                 "A4" & vbTab & "14/04/2016", "B4" & vbTab & "LATHE WORKS", "D4" & vbTab & "STEEL", "F4" & vbTab & "14/04/2016", "G4" & vbTab & "20000", "H4" & vbTab & "3000", "I4" & vbTab & "0", "J4" & vbTab & "0", "K4" & vbTab & "3000", "L4" & vbTab & "Capital Goods",
                                 "S10" & vbTab & "STEEL", "T10" & vbTab & Svc})
        Dim F As FrmImport = TestTree.Opened(Of FrmImport)("rdXlsImp")
        F.TxtImpPath.Text = Xls
        ' The first F5 imports every category.
        TestTree.Answering(Sub() TestTree.Key(F, Keys.F5))
        ' The second F5 is limited to Inputs alone, with chkIServices cleared.
        F.optSelected.Checked = True : F.chkInput.Checked = True : F.chkIServices.Checked = False
        TestTree.Answering(Sub() TestTree.Key(F, Keys.F5))
        ' Exactly one row each for ENTFLG 1 and ENTFLG 2 shows that nothing was added twice.
        Assert.Equal({1.0, 1.0}, {1, 2}.Select(Function(e) Val(Tool.GetValue(Tool.StructAss.con, "SELECT COUNT(*) FROM IPUT WHERE ENTFLG = " & e, False))))
        Assert.Equal({1500.0, 3000.0}, CType(Tool.GetValue(Tool.StructAss.con, "SELECT [INPUT],[CGOOD] FROM CRED WHERE [MONTH] = 1", False), Object()).Select(Function(x) Val(x)))
        F.Close()
    End Sub
End Class
