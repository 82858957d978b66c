Imports System.Drawing.Printing
Imports System.Net
Imports System.Reflection

' Report output (PrintOpt): generate, copy, print and e-mail, driven by the dialog's own keys.
Public Class PrintOptTests
    Private Const NP As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.Static

    Private Function Open(ByVal Flag As String, Optional ByVal Sql As String = "") As PrintOpt
        TestTree.Start() : Tool.PrntRepFlg = Flag
        If Sql <> "" Then Tool.DBQuery(Tool.StructAss.con, Sql, False)
        Open = FenraVo.My.MyProject.Forms.PrintOpt
        Open.Show() : Application.DoEvents()
    End Function

    ' A key on the dialog; a question the report asks meanwhile (ST-1: acknowledgement on its own page?) is answered.
    Private Sub Key(ByVal F As PrintOpt, ByVal K As Keys)
        TestTree.Answering(Sub() GetType(PrintOpt).GetMethod("PrintOpt_KeyDown", NP).Invoke(F, {F, New KeyEventArgs(K)}))
    End Sub

    <Fact> Sub GenerateWritesTheDosTextUnderStaxFile()
        Dim F As PrintOpt = Open("FORMST1")
        F.RdDos.Checked = True : Key(F, Keys.F10)
        Assert.True(F.PnlSel.Visible)
        Assert.Contains("FORM ST 1", File.ReadAllText(Tool.STAXFILEPATH & "\ecs3.st1"))
        F.Close()
    End Sub

    <Fact> Sub GlobalReportOpensAsHtmlUnderStaxFile()
        Dim F As PrintOpt = Open("SRVGLOBAL", "INSERT INTO OPUT (TABID,[MONTH],TAXSERV,NETRCV,TPAY) VALUES (1,10,1000,1000,150)")
        Assert.Equal(Tool.STAXFILEPATH & "\stglobal3.Html", F.LblFlName.Text)
        Dim Htm As String = File.ReadAllText(F.LblFlName.Text)
        Assert.Contains("January</td><td align=right>1000.00</td><td align=right>0.00</td><td align=right>1000.00</td><td align=right>150.00", Htm)
        Assert.Contains("<b>Total</b></td><td align=right>1000.00", Htm)
        F.Close()
    End Sub

    <Fact> Sub CopySavesWhereTheFilePanelSays()
        Dim F As PrintOpt = Open("SRVGLOBAL")
        Key(F, Keys.F5) : F.TxtFlNm.Text = "MYCOPY" : Key(F, Keys.F10)
        Assert.False(F.PnlFile.Visible)
        Assert.Equal(File.ReadAllText(F.LblFlName.Text), File.ReadAllText(Tool.STAXFILEPATH & "\MYCOPY.Html"))
        F.Close()
    End Sub

    <Fact> Sub DosPrintToAFileWritesEachCopy()
        Dim F As PrintOpt = Open("FORMST1"), Port As String = Path.GetTempFileName()
        F.RdDos.Checked = True : Key(F, Keys.F10) : Key(F, Keys.F3)
        F.RdOther.Checked = True : F.TxtOthPrnt.Text = Port : F.TxtNCopy.Value = 2 : Key(F, Keys.F10)
        Dim Txt As String = File.ReadAllText(F.LblFlName.Text)
        Assert.Equal(Txt & Txt, File.ReadAllText(Port))
        F.Close()
    End Sub

    ' A print on a printer that is not there, and a mail with no TO: after the message, the box to mend has the keys.
    <Fact> Sub AfterAPrintOrMailErrorTheBoxToMendHasTheFocus()
        Dim F As PrintOpt = Open("FORMST1")
        F.RdWin.Checked = True : Key(F, Keys.F10) : Key(F, Keys.F3)
        F.TxtPrntName.Text = "NOPRINTER" : Key(F, Keys.F10)
        Assert.True(F.PnlWnPrntSt.Visible And F.TxtPrntName.Focused)
        Key(F, Keys.F6) : Key(F, Keys.F4) : Key(F, Keys.F10)
        Assert.True(F.PnlEmail.Visible And F.TxtCC.Focused)
        F.Close()
    End Sub

    <Fact> Sub MailPanelSendsTheReportWithItsAttachment()
        Dim Box As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N")), L As New Sockets.TcpListener(IPAddress.Loopback, 0)
        L.Start() : Threading.ThreadPool.QueueUserWorkItem(Sub() MailServer.MailServer.Serve(L, Box))
        ' The server: set as the README says, in a copy of the shipped FenraVo.exe.config. The settings read the entry exe's
        ' config, which under the test runner is xunit's, so they are pointed at that copy.
        Dim Cfg As String = Path.GetTempFileName(), Prv As Object = FenraVo.My.MySettings.Default.Properties("MailServer").Provider
        Dim Impl As Object = Prv.GetType().GetField("impl", NP).GetValue(Prv)
        File.WriteAllText(Cfg, File.ReadAllText(GetType(Tool).Assembly.Location & ".config").Replace("<value />", "<value>127.0.0.1:" & CType(L.LocalEndpoint, IPEndPoint).Port & "</value>"))
        Impl.GetType().GetMethod("CreateExeMap", NP).Invoke(Impl, Nothing) : Impl.GetType().GetField("exeMapCurrent", NP).GetValue(Impl).ExeConfigFilename = Cfg
        FenraVo.My.MySettings.Default.Reload()
        ' The sender: the e-mail that ASSESSEE DETAIL saves.
        TestTree.Start() : Tool.DBQuery(Tool.StructM.con, "UPDATE SASS SET PEMAIL = 'office@example.in' WHERE TABID = 3", False)
        Tool.PrntRepFlg = "SRVGLOBAL" : Dim F As PrintOpt = FenraVo.My.MyProject.Forms.PrintOpt
        F.Show() : Application.DoEvents()
        Key(F, Keys.F4) : F.TxtCC.Text = "client@example.in" : F.TxtEmailSub.Text = "Global report"
        Key(F, Keys.F10)
        Dim Mail As String = File.ReadAllText(Directory.GetFiles(Box)(0))
        Assert.Contains("From: office@example.in", Mail)
        Assert.Contains("Subject: Global report", Mail)
        Assert.Contains("filename=stglobal3.Html", Mail)
        Assert.True(F.PnlSel.Visible)
        F.Close()
    End Sub

    <Fact> Sub Class1PrintsTheChosenPagesOfATextFile()
        ' Mono prints only on an installed (CUPS) printer: a name is entered as one for a print that goes to a preview.
        Dim Unix As Type = GetType(PrinterSettings).Assembly.GetType("System.Drawing.Printing.PrintingServicesUnix")
        DirectCast(Unix.GetField("installed_printers", NP).GetValue(Nothing), Collections.Hashtable)("Test") = "Test"
        Dim C As New Class1 With {.pd = New PrintDocument With {.PrintController = New PreviewPrintController}}
        GetType(PrinterSettings).GetField("printer_name", NP).SetValue(C.pd.PrinterSettings, "Test")
        C.pd.DefaultPageSettings.PaperSize = New PaperSize("A4", 827, 1169)
        Dim Fl As String = Path.GetTempFileName()
        File.WriteAllText(Fl, Tool.InitPrn & "page 1" & vbCrLf & Chr(12) & vbCrLf & "page 2" & Chr(12) & "page 3" & vbCrLf & Chr(12) & vbCrLf)
        C.startwinfile(Fl, "ODD")
        Assert.Equal(2, DirectCast(C.pd.PrintController, PreviewPrintController).GetPreviewPageInfo().Length)
    End Sub

    ' A DOS report longer than a page: the line that comes when the page is full goes on the next page.
    <Fact> Sub LongDosReportKeepsTheLineThatStartsANewPage()
        TestTree.Start()
        DosReports.Crow = 0 : DosReports.Page = 1 : DosReports.PageLength = 62 : DosReports.FileStr = ""
        For I As Integer = 1 To 70 : DosReports.PLine("LINE " & I) : Next
        For I As Integer = 1 To 70 : Assert.Contains("LINE " & I & vbCrLf, DosReports.FileStr) : Next
    End Sub

    ' ST-3 (DOS) with the output invoice annexure: the form is printed once, then the annexure.
    <Fact> Sub St3WithTheInvoiceAnnexurePrintsTheFormOnce()
        TestTree.Start()
        Tool.DBQuery(Tool.StructAss.con, "INSERT INTO OPUTDET (TABID,OPTABID,[DATE],DOCNO,NAME,TOTAMT) VALUES (1,1,'20170410','INV1','PARTY',10000)", False)
        For Each I As Integer In {5, 6, 23, 31, 48} : Tool.SetupArr(I) = 0 : Next
        Tool.SetupArr(3) = 1 : Tool.SetupArr(4) = 1 : Tool.SetupArr(46) = 1 : Tool.SetupArr(47) = "N" : Tool.SetupArr(28) = "" : Tool.SetupArr(50) = ""
        DosReports.Crow = 0 : DosReports.Page = 1 : DosReports.PageLength = 62
        TestTree.Answering(Sub() DosReports.SetDosReport("FORMST3"))
        Assert.Equal(2, DosReports.FileStr.Split({"(Return under section 70 of Finance Act, 1994)"}, StringSplitOptions.None).Length)
    End Sub
End Class
