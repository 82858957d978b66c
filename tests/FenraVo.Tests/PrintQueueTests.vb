Imports System.Linq
Imports System.Reflection

' Report output on the PDF print queue (cups-pdf, README): WINDOWS print lands as a PDF holding the report's text.
Public Class PrintQueueTests
    Private Const NP As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance

    Private Sub Key(ByVal F As PrintOpt, ByVal K As Keys)
        TestTree.Answering(Sub() GetType(PrintOpt).GetMethod("PrintOpt_KeyDown", NP).Invoke(F, {F, New KeyEventArgs(K)}))
    End Sub

    ' The text of the first PDF written since Since under ~/PDF that holds Mark, waiting a while for cups to write it.
    Public Shared Function PdfText(ByVal Since As DateTime, ByVal Mark As String) As String
        Dim Dir As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        For i As Integer = 1 To 60
            If Directory.Exists(Dir) Then
                For Each Pdf As String In Directory.GetFiles(Dir, "*.pdf").Where(Function(p) File.GetLastWriteTime(p) >= Since)
                    Dim P As Process = Process.Start(New ProcessStartInfo("pdftotext", "-layout """ & Pdf & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                    Dim Txt As String = P.StandardOutput.ReadToEnd() : P.WaitForExit()
                    If Txt.Contains(Mark) Then Return Txt
                Next
            End If
            Threading.Thread.Sleep(500)
        Next
        Return ""
    End Function

    <Fact> Sub WindowsPrintOfAReportLandsAsAPdf()
        Dim Since As DateTime = DateTime.Now.AddSeconds(-1), Mark As String = "M" & Guid.NewGuid().ToString("N").Substring(0, 12).ToUpper
        TestTree.Start() : Tool.PrntRepFlg = "FORMST1"
        ' The assessee's name marks this test's PDF (FenraVo's OleDb types, late bound: System.Data's share their names).
        Dim Cmd As Object = Activator.CreateInstance(GetType(Tool).Assembly.GetType("System.Data.OleDb.OleDbCommand"), "UPDATE SASS SET NAME = ? WHERE TABID = 3", Tool.StructM.con)
        Cmd.Parameters.AddWithValue("?", Mark) : Cmd.ExecuteNonQuery()
        Dim F As PrintOpt = FenraVo.My.MyProject.Forms.PrintOpt
        F.Show() : Application.DoEvents()
        F.RdWin.Checked = True : Key(F, Keys.F10) : Key(F, Keys.F3) : Key(F, Keys.F10)
        Dim Txt As String = PdfText(Since, Mark)
        Assert.Contains("FORM ST 1", Txt)
        Assert.Contains(Mark, Txt)
        F.Close()
    End Sub
End Class
