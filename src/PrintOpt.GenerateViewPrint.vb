' Turns a selected report into an output file and then shows, prints, mails, copies or exports it
' from one form with stacked panels. At load, saved settings from PrnFile.mdb and AdtPrnFl.mdb go
' into shared fields: page length, margins, printer names and output mode. BtnGnrt_Click builds
' the report text, writes it under STAXFILEPATH and puts the path in LblFlName. A change to
' LblFlName enables the output buttons, so generation must run before view, print, mail, copy or
' export. Panels are switched with Visible and BringToFront, and the form's KeyDown handler picks
' shortcuts by whichever panel is visible.
Imports System.Reflection
Imports System.IO
Imports System.Data.OleDb
Imports System.Drawing.Imaging
Imports VB = Microsoft.VisualBasic
Imports System.ComponentModel.Design
Imports excel = Microsoft.Office.Interop.Excel
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports iTextSharp
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices

Partial Public Class PrintOpt
    Inherits System.Windows.Forms.Form

#Region "Declarations"
#Region " Variables "
#End Region
#End Region

#Region "Print Report Form Options"

#Region " Key Board Shortcuts "
    ''' <summary>
    ''' Panels are tested in a fixed order: PnlPrnSel, PnlDosView, PnlSpcPrnt, PnlSel, PnlWnPrntSt,
    ''' then PnlEmail. Only the first visible one receives the key, so if two panels are visible at
    ''' once the earlier one wins. Each branch calls the same click handler a button would, so
    ''' keyboard and mouse take one path.
    ''' </summary>
    Private Sub PrintOpt_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If PnlPrnSel.Visible = True Then 'Print Setup===============================================================
            If (e.KeyCode = Keys.Escape Or e.KeyCode = Keys.F6 Or (e.Alt = True And e.KeyCode = Keys.F4)) Then
                e.Handled = True
                Call BtnExt_Click(sender, e) : Exit Sub
            ElseIf e.KeyCode = Keys.F10 Then
                Call BtnGnrt_Click(sender, e) : Exit Sub
            End If
        ElseIf PnlDosView.Visible = True Then 'Dos Print Preview----------------------------------------------------------------
            If (e.KeyCode = Keys.Escape Or e.KeyCode = Keys.F10 Or (e.Alt = True And e.KeyCode = Keys.F4)) Then
                e.Handled = True
                Call BtnDosBack_Click(sender, e) : Exit Sub
            End If
        ElseIf PnlSpcPrnt.Visible = True Then 'Special Report print preview============================================================
            If (e.KeyCode = Keys.Escape Or e.KeyCode = Keys.F10 Or (e.Alt = True And e.KeyCode = Keys.F4)) Then
                e.Handled = True
                Call BtnViewBack_Click(sender, e) : Exit Sub
            ElseIf e.KeyCode = Keys.F8 Then
                Call btnPrintPrev_Click(sender, e) : Exit Sub
            End If
        ElseIf PnlSel.Visible = True Then 'Print View Screen=============================================================================
            If PnlFile.Visible = False Then
                Select Case (e.KeyCode)
                    Case Keys.F2 : Call BtnView_Click(sender, e) : Exit Sub
                    ' In a single-line If, the call and the Exit Sub after Then are both
                    ' conditional. A disabled button therefore lets the key fall through to End
                    ' Select and nothing happens.
                    Case Keys.F3 : If BtnPrnt.Enabled = True Then Call BtnPrnt_Click(sender, e) : Exit Sub
                    Case Keys.F4
                        ' Alt+F4 returns to the setup panel rather than closing the form. Plain F4
                        ' goes to e-mail only when that button is enabled.
                        If e.Alt = True Then e.Handled = True : Call BtnExit_Click(sender, e) : Exit Sub
                        If BtnMail.Enabled = True Then Call BtnMail_Click(sender, e) : Exit Sub
                    Case Keys.F5
                        If BtnFile.Enabled = True Then Call BtnFile_Click(sender, e) : Exit Sub
                    Case Keys.F6 : If BtnExport.Enabled = True Then Call BtnExport_Click(sender, e) : Exit Sub
                    ' BtnValidate is enabled only after the ST3e XML file is generated, so F7 does
                    ' nothing for other reports.
                    Case Keys.F7 : If BtnValidate.Enabled = True Then BtnValidate_Click(sender, e) : Exit Sub
                    Case Keys.Escape, Keys.F10
                        e.Handled = True : Call BtnExit_Click(sender, e) : Exit Sub
                End Select
            ElseIf PnlFile.Visible = True Then 'File Name Selection============================================================================
                Select Case (e.KeyCode)
                    Case Keys.F4
                        If e.Alt = True Then e.Handled = True : Call BtnFlBack_Click(sender, e) : Exit Sub
                    Case Keys.F6, Keys.Escape
                        e.Handled = True : Call BtnFlBack_Click(sender, e) : Exit Sub
                    Case Keys.F10
                        e.Handled = True : Call BtnFlSave_Click(sender, e) : Exit Sub
                End Select
            End If
        ElseIf PnlWnPrntSt.Visible = True Then 'Special Report print setup============================================================
            Select Case (e.KeyCode)
                Case Keys.F4
                    If e.Alt = True Then e.Handled = True : Call BtnWnBack_Click(sender, e) : Exit Sub
                Case Keys.F6, Keys.Escape
                    e.Handled = True : Call BtnWnBack_Click(sender, e) : Exit Sub
                Case Keys.F10
                    e.Handled = True : Call BrnWnPrnt_Click(sender, e) : Exit Sub
            End Select
        ElseIf PnlEmail.Visible = True Then 'Email option screen=============================================================================
            Select Case (e.KeyCode)
                Case Keys.F1 : Call BtnHelp_Click(sender, e) : Exit Sub
                Case Keys.F4
                    If e.Alt = True Then e.Handled = True : Call BtnEmailBack_Click(sender, e) : Exit Sub
                Case Keys.F6, Keys.Escape
                    e.Handled = True : Call BtnEmailBack_Click(sender, e) : Exit Sub
                Case Keys.F10
                    e.Handled = True : Call BtnSendMail_Click(sender, e) : Exit Sub
            End Select
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Print form load
    ''' </summary>
    ''' <param name="sender">Object</param>
    ''' <param name="e">EventArgs</param>
    ''' <remarks>Form view setup and active window setup</remarks>
    Private Sub PrintOpt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim sData() As String, iRow As Integer, tTip As ToolTip
        ' The form stays hidden while settings and controls are filled, and is shown only once
        ' they are ready.
        Me.Hide() 'Hide the form
        Tool.SetMdiChild(Me) 'Set the current child
        ' PrnFile.mdb is read as plain text lines, and each value is the text from character 25 to
        ' the end of its row. Rows 0 and 6 are skipped. Rows 1 to 5 hold the Dos page length, top,
        ' left, printer and character flag. Rows 7 to 10 hold the Windows printer, page length,
        ' top and left. Row 11 holds the output mode.
        If My.Computer.FileSystem.FileExists(TXTDATAPATH & "\PrnFile.mdb") = True Then 'Setup path for the active window
            sData = File.ReadAllLines(TXTDATAPATH & "\PrnFile.mdb")
            iRow = 1
            DosPgLen = CInt(sData(iRow).Substring(25, sData(iRow).Length - 25))
            iRow += 1
            DosTop = CInt(sData(iRow).Substring(25, sData(iRow).Length - 25))
            iRow += 1
            DosLeft = CInt(sData(iRow).Substring(25, sData(iRow).Length - 25))
            iRow += 1
            DosPrntr = sData(iRow).Substring(25, sData(iRow).Length - 25)
            iRow += 1
            ' The string is compared with 0 by numeric conversion, so a row ending in "0" sets
            ' DosChr to True.
            DosChr = IIf(sData(iRow).Substring(25, sData(iRow).Length - 25) = 0, True, False)
            iRow += 2
            WinPrntr = sData(iRow).Substring(25, sData(iRow).Length - 25)
            iRow += 1
            WinPgLen = CInt(sData(iRow).Substring(25, sData(iRow).Length - 25))
            iRow += 1
            WinTop = CInt(sData(iRow).Substring(25, sData(iRow).Length - 25))
            iRow += 1
            WinLeft = CInt(sData(iRow).Substring(25, sData(iRow).Length - 25))
            iRow += 1
            ' Row 11 uses 0 for Dos, 1 for Windows and 2 for special. For example, "2" checks only
            ' RdSpec. This numbering differs from the 1/2/3 codes in AdtPrnFl.mdb.
            RdDos.Checked = IIf(sData(iRow).Substring(25, sData(iRow).Length - 25) = 0, True, False)
            RdWin.Checked = IIf(sData(iRow).Substring(25, sData(iRow).Length - 25) = 1, True, False)
            RdSpec.Checked = IIf(sData(iRow).Substring(25, sData(iRow).Length - 25) = 2, True, False)
        End If
        ' Runs after PrnFile.mdb is read, so a saved default setup, when present, overrides those
        ' values.
        GetSetPrintSetup() 'Existing print setup setup
        SetHead(PrntRepFlg) 'Print screen header
        Me.Show() 'Show the form after all the controls created
        ' Focus is set after Show because a hidden control cannot take focus.
        If RdDos.Checked = True Then RdDos.Focus() 'Dos radio focus
        If RdWin.Checked = True Then RdWin.Focus() 'Windows printer focus
        If RdSpec.Checked = True Then RdSpec.Focus() 'Special report focus
        'Setting tool tip
        tTip = New ToolTip() : Dim ttDos As New ToolTip : Dim ttWin As New ToolTip
        tTip.Show("Draft Print", RdDos, 4)
        ttDos.Show("Economic Print", RdWin, 4)
        ttWin.Show("Special Effect Print", RdSpec, 4)
        My.Computer.Keyboard.SendKeys("{TAB}")
        ' For the ST3e file and the listed report flags, the setup panel is skipped. Special
        ' printing is forced and generation starts at once.
        If IsST3eFile = True Or PrntRepFlg = "SRVGLOBAL" _
        Or PrntRepFlg = "SRVSTATE" Or PrntRepFlg = "FORMASTR1" _
        Or PrntRepFlg = "FORMASTR2" Or PrntRepFlg = "FORMST4" _
        Or PrntRepFlg = "FORMST5" Or PrntRepFlg = "FORMST6" _
        Or PrntRepFlg = "FORMST7" Or PrntRepFlg = "SRVSUMMARY" Then
            RdSpec.Checked = True
            Call BtnGnrt_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Set the Report
    ''' </summary>
    ''' <param name="ReportFlg">String</param>
    ''' <remarks>Set dos report and windows (special) reports</remarks>
    Private Sub SetReport(ByVal ReportFlg)
        ' For Dos or Windows output, DosReports.SetDosReport fills DosReports.FileStr. If text was
        ' made and the name has no extension, ".Txt" is added, so "ST3" becomes "ST3.Txt". For
        ' special output, the text from SpecialRep.SelectSpcRep replaces FileStr and the name ends
        ' in ".Html".
        Dim Extn As String 'File extension
        Dim FileStr As String
        If RdSpec.Checked = False Then 'Dos or windows printers
            Call DosReports.SetDosReport(ReportFlg) 'Dos reports
            If Not DosReports.FileStr.Trim = "" Then
                If Not PrntFlName.Trim = "" Then
                    Extn = Path.GetExtension(PrntFlName)
                    If Extn.Trim = "" Then PrntFlName = PrntFlName & ".Txt"
                End If
            End If
        ElseIf RdSpec.Checked = True Then
            FileStr = ""
            FileStr = SpecialRep.SelectSpcRep(ReportFlg) 'Special reports
            ' If the special report returns nothing while Dos text exists, the file is named
            ' ".Txt". BtnGnrt_Click then finds no ".HTML" and switches to Windows printing.
            If FileStr = "" And Not DosReports.FileStr = "" Then
                If Not DosReports.FileStr.Trim = "" Then PrntFlName = PrntFlName & ".Txt"
            Else
                DosReports.FileStr = FileStr
                ' Both the removal of DosReports.ComExtn and the ".Html" suffix happen only when
                ' there is report text.
                If Not DosReports.FileStr.Trim = "" Then PrntFlName = PrntFlName.Replace(DosReports.ComExtn, "") : PrntFlName = PrntFlName & ".Html"
            End If
        End If
    End Sub

#Region " Print Setup --------------------------------------"
    ''' <summary>
    ''' Subroutine GetSetPrintSetup
    ''' </summary>
    ''' <param name="GetFlg">Boolean true or false</param>
    ''' <remarks>Get/Set the print setup of the selected module</remarks>
    Public Sub GetSetPrintSetup(Optional ByVal GetFlg As Boolean = True)
        'GetFlg = true then PrintSetup data will be set in to the global variables
        'GetFlg = false then Global values will be set into fileds
        Dim ReadVals() As String, ValStr As String, OrNum As Integer, Datas() As String
        ' Saving writes AdtPrnFl.mdb as five lines: the default flag, the mode (1 Dos, 2 Windows,
        ' 3 special), page length, top margin and left margin. The file is written only while the
        ' default box is checked. Unchecking the box leaves the earlier file, and its flag, as
        ' they were.
        If GetFlg = False Then
            If ChkDefStup.Checked = True Then
                ' The mode code stays 3 (special) when neither Dos nor Windows is checked.
                OrNum = 3
                If RdDos.Checked = True Then OrNum = 1
                If RdWin.Checked = True Then OrNum = 2
                Datas = New String() _
                {IIf(ChkDefStup.Checked = True, 1, 0), OrNum, TxtPgLen.Value, TxtWinTop.Value, TxtWinLeft.Value}
                Call File.WriteAllLines(TXTDATAPATH & "\AdtPrnFl.mdb", Datas)
            End If
        ElseIf GetFlg = True Then
            ' The box is cleared first, so it is checked again only when the file's first line is
            ' 1.
            ChkDefStup.Checked = False
            If My.Computer.FileSystem.FileExists(TXTDATAPATH & "\AdtPrnFl.mdb") = True Then
                ReadVals = File.ReadAllLines(TXTDATAPATH & "\AdtPrnFl.mdb")
                If ReadVals(0) = 1 Then ChkDefStup.Checked = True
                If ChkDefStup.Checked = True Then
                    ValStr = ReadVals(1)
                    If ValStr = CStr(1) Then
                        RdDos.Checked = True
                    ElseIf ValStr = CStr(2) Then
                        RdWin.Checked = True
                    ElseIf ValStr = CStr(3) Then
                        RdSpec.Checked = True
                    End If
                    ' A single saved page length and margin pair feeds both the Dos and Windows
                    ' fields.
                    DosPgLen = ReadVals(2)
                    WinPgLen = ReadVals(2)
                    DosTop = ReadVals(3)
                    WinTop = ReadVals(3)
                    DosLeft = ReadVals(4)
                    WinLeft = ReadVals(4)
                End If
            End If
            ' The text boxes always show the Dos values. The Windows values match them only when
            ' the default file was applied.
            TxtPgLen.Text = DosPgLen
            TxtWinTop.Text = DosTop
            TxtWinLeft.Text = DosLeft
        End If
    End Sub
#End Region

#Region " Button Generate --------------------------------------"
    Private Sub BtnGnrt_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnGnrt.Click
        ' A page length of 0 becomes 62 before the setup is saved, so the default file never
        ' stores 0.
        TxtPgLen.Text = IIf(TxtPgLen.Value = 0, 62, TxtPgLen.Value)
        Call GetSetPrintSetup(False) 'Set print setup in to the variables
        DosReports.PageLength = TxtPgLen.Value
        LblWait.SendToBack()
        LblWait.Text = "... PLEASE WAIT ..."
        LblWait.Refresh()
        ' The row and page counters and the text buffer are reset, so each generation starts on
        ' page 1 with no leftover text.
        DosReports.Crow = 0
        DosReports.Page = 1
        DosReports.PageLength = CInt(TxtPgLen.Value)
        If DosReports.PageLength = 0 Then DosReports.PageLength = 62
        DosReports.FileStr = ""
        If IsST3eFile = True Then
            Call XMLFile.GeneratXMLeEFile() 'Generat XML file for ST3e form
            BtnValidate.Enabled = True : DosFlg = False : RdSpec.Checked = True
        Else
            ' For FORMST3, the condition on FinYear and SetupArr(3) forces special output whatever
            ' the user chose.
            If PrntRepFlg = "FORMST3" And ((FinYear = 2012 And SetupArr(3) >= 2) Or FinYear > 2012) Then
                RdSpec.Checked = True
            End If
            BtnValidate.Enabled = False
            ' Old extensions are stripped so SetReport can add a fresh one. The name ends up upper
            ' case, for example "st3.html" becomes "ST3".
            PrntFlName = PrntFlName.ToUpper.Replace(".TXT", "")
            PrntFlName = PrntFlName.ToUpper.Replace(".HTML", "")
            Call SetReport(PrntRepFlg)
            If RdDos.Checked = True Then
                DosFlg = True
                ' FileFrmt writes DosReports.FileStr to the file and sets LblFlName to the full
                ' path. DosFlg then tells the view and print buttons which path to take.
                Call FileFrmt(STAXFILEPATH, PrntFlName)
            ElseIf RdWin.Checked = True Then
                DosFlg = False
                Call FileFrmt(STAXFILEPATH, PrntFlName)
            ElseIf RdSpec.Checked = True Then 'Special Print
                ' GetName keeps only the file name part; if it throws, TmpMsg stays empty. The
                ' browser is loaded only when the name holds ".HTML"; otherwise the text output is
                ' treated as a Windows print.
                Call FileFrmt(STAXFILEPATH, PrntFlName)
                PrntFlName = UCase(PrntFlName)
                Dim TmpMsg As String
                TmpMsg = ""
                Try
                    TmpMsg = My.Computer.FileSystem.GetName(PrntFlName)
                Catch
                End Try
                If Not PrntFlName.IndexOf(".HTML") = -1 Then
                    WebBrowser1.Navigate(STAXFILEPATH & "\" & TmpMsg)
                Else
                    DosFlg = False : RdWin.Checked = True
                End If
            End If
        End If
        ' Moving the bar to its maximum and then to zero clears any earlier progress.
        PgBar1.Value = PgBar1.Maximum
        PgBar1.Value = 0
        PgBar1.SendToBack()
        LblWait.BringToFront()
        LblWait.Text = ""
        PnlPrnSel.Visible = False
        PnlSel.Visible = True
        PnlSel.BringToFront()
        ' The file-type list depends on the extension of the file just written, so it is refilled
        ' after every generation.
        Call FillFlTyCombo()
        BtnView.Focus()
    End Sub

    ''' <summary>
    ''' Text or Word files offer .TXT and .DOC, and anything else offers .HTML and .DOC; the ST3e
    ''' file also gets .XML. For example, "D:\R\A.Html" gives ".HTML" then ".DOC". Windows mode
    ''' preselects the second entry, .DOC. An empty LblFlName leaves the list untouched.
    ''' </summary>
    Public Sub FillFlTyCombo()
        Try
            If Not LblFlName.Text.Trim = "" Then
                Dim Extn As String
                CmbFlTy.Items.Clear()
                Extn = UCase(My.Computer.FileSystem.GetFileInfo(LblFlName.Text).Extension)
                If Extn = ".TXT" OrElse Extn = ".DOC" Then 'TxtFile Extensions
                    CmbFlTy.Items.Add(".TXT")
                    CmbFlTy.Items.Add(".DOC")
                Else 'Html Files Extensions
                    CmbFlTy.Items.Add(".HTML")
                    CmbFlTy.Items.Add(".DOC")
                End If
                If IsST3eFile = True Then
                    CmbFlTy.Items.Add(".XML")
                End If
                CmbFlTy.SelectedIndex = 0
                If RdWin.Checked = True And CmbFlTy.Items.Count > 1 Then CmbFlTy.SelectedIndex = 1
            End If
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' A name containing a backslash is used as a full path; any other name is placed in DircPath.
    ''' An existing file is deleted and then rewritten. If WrtFileStr is empty, DosReports.FileStr
    ''' is written instead. Setting LblFlName refreshes the output buttons through its TextChanged
    ''' handler. An empty FileNm writes nothing, and errors are shown in a message box without
    ''' stopping the caller.
    ''' </summary>
    Public Sub FileFrmt(ByVal DircPath As String, ByVal FileNm As String, Optional ByVal WrtFileStr As String = "")
        Try
            If My.Computer.FileSystem.DirectoryExists(DircPath) = False Then
                My.Computer.FileSystem.CreateDirectory(DircPath)
            End If
            'file path d:\Temp\ao.txt
            If Not FileNm.Trim = "" Then
                If Not FileNm.IndexOf("\") = -1 Then
                    WinFileName = FileNm
                Else
                    WinFileName = DircPath & "\" & FileNm
                End If
                If My.Computer.FileSystem.FileExists(WinFileName) = True Then
                    My.Computer.FileSystem.DeleteFile(WinFileName)
                End If
                If WrtFileStr = "" Then WrtFileStr = DosReports.FileStr
                File.WriteAllText(WinFileName, WrtFileStr)
                LblFlName.Text = WinFileName
            End If
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub
#End Region

#Region " Button View --------------------------------------"
    ''' <summary>
    ''' Dos output shows the file as plain text with its printer codes removed. Windows output is
    ''' rendered through Class1 with the margins from the setup boxes. Special output opens the HTML
    ''' view.
    ''' </summary>
    Private Sub BtnView_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnView.Click
        If RdSpec.Checked = False Then 'View dos print report
            If DosFlg = True Then
                RtbDosView.Text = WrtViewFile(LblFlName.Text)
                Label28.Text = LblFlName.Text
                PnlSel.Visible = False
                PnlDosView.Visible = True
                PnlDosView.BringToFront()
                RtbDosView.Focus()
            ElseIf DosFlg = False Then 'Windows Print
                ' New PrintDocument objects are assigned before each view, so nothing from an
                ' earlier view or print carries over.
                Cl.pd = New System.Drawing.Printing.PrintDocument : Preview.Document = New System.Drawing.Printing.PrintDocument()
                topmargin = Val(TxtWinTop.Text) : leftmargin = Val(TxtWinLeft.Text)
                View = 1
                ' View is 1 only while startwinfile runs from here and goes back to 0 afterwards.
                ' The print path in BrnWnPrnt_Click leaves it at 0.
                cl1 = New Class1 : cl1.startwinfile(WinFileName, "") : View = 0
            End If
        ElseIf RdSpec.Checked = True Then 'View windows print reports
            Call ShowHtmlAndWord(LblFlName.Text, HTMLVIEW)
        End If
    End Sub
#End Region

#Region " Button Print --------------------------------------"
    ''' <summary>
    ''' Dos printing enables the choice between LPT1 and another target, filled from DosPrntr.
    ''' Windows printing disables those controls and shows WinPrntr instead. Special reports go
    ''' straight to the browser's print dialog.
    ''' </summary>
    Private Sub BtnPrnt_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnPrnt.Click
        If RdSpec.Checked = False Then 'Print the report
            PnlSel.Visible = False
            If DosFlg = True Then
                RdLpt1.Enabled = True
                RdOther.Enabled = True
                TxtOthPrnt.Enabled = True
                If DosPrntr = "LPT1" Then RdLpt1.Checked = True Else RdOther.Checked = True
                TxtOthPrnt.Text = DosPrntr
            ElseIf DosFlg = False Then
                RdLpt1.Enabled = False
                RdOther.Enabled = False
                TxtOthPrnt.Enabled = False
                TxtPrntName.Text = WinPrntr
            End If
            PnlSel.Visible = False
            PnlWnPrntSt.Visible = True
            PnlWnPrntSt.BringToFront()
            TxtPrntName.Focus()
        ElseIf RdSpec.Checked = True Then 'Print special report
            WebBrowser1.ShowPrintDialog()
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Each printer control sequence is replaced with Space(0), an empty string, so only readable
    ''' text stays. Form feeds are removed too, so page breaks vanish in the viewer.
    ''' </summary>
    Public Function WrtViewFile(ByVal FlPath As String) As String
        Dim TxtStr As String
        TxtStr = My.Computer.FileSystem.ReadAllText(FlPath)
        TxtStr = TxtStr.Replace(Boldon, Space(0))
        TxtStr = TxtStr.Replace(BoldOff, Space(0))
        TxtStr = TxtStr.Replace(CompOn, Space(0))
        TxtStr = TxtStr.Replace(CompOff, Space(0))
        TxtStr = TxtStr.Replace(UnderOn, Space(0))
        TxtStr = TxtStr.Replace(UnderOff, Space(0))
        TxtStr = TxtStr.Replace(DwidthOn, Space(0))
        TxtStr = TxtStr.Replace(DwidthOff, Space(0))
        TxtStr = TxtStr.Replace(vbFormFeed, Space(0))
        TxtStr = TxtStr.Replace(C12On, Space(0))
        TxtStr = TxtStr.Replace(C12Off, Space(0))
        TxtStr = TxtStr.Replace(InitPrn, Space(0))
        WrtViewFile = TxtStr
    End Function

    ''' <summary>
    ''' Unlisted flags are reformatted, for example "FORMASTR1" becomes "FORM ASTR-1" and "FORMST4"
    ''' becomes "FORM ST-4". The ST3e heading overrides every case.
    ''' </summary>
    Private Sub SetHead(ByVal RepFlg As String)
        Select Case RepFlg
            Case "CHALLAN" : lblHead.Text = "CHALLAN"
            Case "SRVGLOBAL" : lblHead.Text = "GLOBAL SERVICE TAX REPORT"
            Case "SRVSUMMARY" : lblHead.Text = "SERVICE TAX SUMMARY"
            Case "SRVSTATE" : lblHead.Text = "STATEMENT OF SERVICE TAX"
            Case Else : lblHead.Text = RepFlg.Replace("FORMASTR", "FORM ASTR-").Replace("FORMST", "FORM ST-")
        End Select
        If IsST3eFile Then lblHead.Text = "ST-3 e-FILE (XML)"
    End Sub

#Region " Panels, keys and printing --------------------------------------"
    ''' <summary>
    ''' Closes the whole form. BtnExit_Click, by contrast, only returns from the selection panel to
    ''' the setup panel.
    ''' </summary>
    Private Sub BtnExt_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnExt.Click
        Me.Close()
    End Sub

    Private Sub BtnExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        PnlSel.Visible = False : PnlPrnSel.Visible = True : PnlPrnSel.BringToFront() : BtnGnrt.Focus()
    End Sub

    Private Sub BtnDosBack_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnDosBack.Click
        PnlDosView.Visible = False : PnlSel.Visible = True : PnlSel.BringToFront() : BtnView.Focus()
    End Sub

    Private Sub BtnViewBack_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnViewBack.Click
        PnlSpcPrnt.Visible = False : PnlSel.Visible = True : PnlSel.BringToFront() : BtnView.Focus()
    End Sub

    Private Sub BtnWnBack_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnWnBack.Click
        PnlWnPrntSt.Visible = False : PnlSel.Visible = True : PnlSel.BringToFront() : BtnPrnt.Focus()
    End Sub

    Private Sub btnPrintPrev_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrintPrev.Click
        WebBrowser1.ShowPrintPreviewDialog()
    End Sub

    Private Sub BtnSaveHtm_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnSaveHtm.Click
        ' LblFlName holds a full path, so FileFrmt overwrites the same file with the browser's
        ' current document text.
        Call FileFrmt(STAXFILEPATH, LblFlName.Text, WebBrowser1.DocumentText)
    End Sub

    Private Sub BtnMail_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnMail.Click
        ' The mail panel opens with the generated file as the attachment and OwnerEmail as the
        ' sender.
        PnlSel.Visible = False : PnlEmail.Visible = True : PnlEmail.BringToFront() : TxtAttach.Text = LblFlName.Text : txtFrom.Text = OwnerEmail : TxtCC.Focus()
    End Sub

    Private Sub BtnFile_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnFile.Click
        ' The extension list is set to match the file type chosen in CmbFlTy.
        PnlFile.Visible = True : PnlFile.BringToFront() : CmbExtn.SelectedIndex = CmbExtn.FindString(CmbFlTy.Text) : TxtFlNm.Focus()
    End Sub

    Private Sub BtnFlBack_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnFlBack.Click
        PnlFile.Visible = False : BtnFile.Focus()
    End Sub

    ''' <summary>
    ''' COPY: the report under the file panel's name and extension in STAXFILE; .Doc is the Word form of it.
    ''' </summary>
    Private Sub BtnFlSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnFlSave.Click
        ' The target name is built before the empty-name check. An empty name only returns focus
        ' to the name box. A ".Doc" choice converts the file to Word, and any other choice copies
        ' it, overwriting an existing file.
        Dim FlNm As String = STAXFILEPATH & "\" & TxtFlNm.Text.Trim & CmbExtn.Text
        If TxtFlNm.Text.Trim = "" Then TxtFlNm.Focus() : Exit Sub
        Try
            If CmbExtn.Text = ".Doc" Then GenerateWordViewFile(LblFlName.Text, FlNm) Else File.Copy(LblFlName.Text, FlNm, True)
            Call BtnFlBack_Click(sender, e)
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub BtnExport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnExport.Click
        ' Only .DOC opens the Word view; .TXT, .HTML and .XML all use the HTML view.
        Call ShowHtmlAndWord(LblFlName.Text, IIf(CmbFlTy.Text = ".DOC", WORDVIEW, HTMLVIEW))
    End Sub

    Private Sub Button5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' The printer name changes only when the dialog returns OK.
        Using Dlg As New PrintDialog With {.PrinterSettings = New PrinterSettings}
            If Dlg.ShowDialog() = DialogResult.OK Then TxtPrntName.Text = Dlg.PrinterSettings.PrinterName
        End Using
    End Sub

    ''' <summary>
    ''' Dos: the file as generated, copies times, to LPT1 or the port/file typed under OTHER. Windows: Class1 prints
    ''' the chosen pages on the chosen printer.
    ''' </summary>
    Private Sub BrnWnPrnt_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BrnWnPrnt.Click
        ' In Dos mode the whole file is read and repeated once per copy into one write to LPT1 or
        ' the typed target. For example, 3 copies writes the text three times back to back. In
        ' Windows mode a new PrintDocument gets the copy count, the printer name if one is typed,
        ' and the page range when RdSelPg is set. On success the print panel closes; on error it
        ' stays open with focus on the printer name.
        Try
            If DosFlg = True Then
                File.WriteAllText(IIf(RdLpt1.Checked, "LPT1", TxtOthPrnt.Text.Trim), String.Concat(Linq.Enumerable.Repeat(File.ReadAllText(LblFlName.Text), CInt(TxtNCopy.Value))))
            Else
                Cl.pd = New PrintDocument : Cl.pd.PrinterSettings.Copies = TxtNCopy.Value
                If TxtPrntName.Text.Trim <> "" Then Cl.pd.PrinterSettings.PrinterName = TxtPrntName.Text.Trim
                If RdSelPg.Checked Then Cl.pd.PrinterSettings.PrintRange = PrintRange.SomePages : Cl.pd.PrinterSettings.FromPage = TxtPgFrom.Value : Cl.pd.PrinterSettings.ToPage = TxtPgTo.Value
                topmargin = Val(TxtWinTop.Text) : leftmargin = Val(TxtWinLeft.Text)
                Cl.startwinfile(WinFileName, pageoddeven)
            End If
            Call BtnWnBack_Click(sender, e)
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical) : TxtPrntName.Focus()
        End Try
    End Sub

    Private Sub RdAllPg_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RdAllPg.CheckedChanged, RdSelPg.CheckedChanged, RdOddPg.CheckedChanged, RdEvenPg.CheckedChanged
        TxtPgFrom.Enabled = RdSelPg.Checked : TxtPgTo.Enabled = RdSelPg.Checked
        ' pageoddeven becomes "ODD" or "EVEN", and stays empty for all pages or a chosen range.
        pageoddeven = IIf(RdOddPg.Checked, "ODD", IIf(RdEvenPg.Checked, "EVEN", ""))
    End Sub

    Private Sub RdDos_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RdDos.CheckedChanged, RdWin.CheckedChanged, RdSpec.CheckedChanged
        ' Special output has no page settings, and the character option applies only to Dos.
        PnlPrnSet.Enabled = Not RdSpec.Checked : ChkPrntChr.Enabled = RdDos.Checked
    End Sub

    Private Sub RdLpt1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RdLpt1.CheckedChanged, RdOther.CheckedChanged
        TxtOthPrnt.Visible = RdOther.Checked
    End Sub

    Private Sub PnlWnPrntSt_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PnlWnPrntSt.VisibleChanged
        ' Each time the print panel opens, it resets to all pages and one copy.
        If PnlWnPrntSt.Visible Then RdAllPg.Checked = True : TxtNCopy.Value = 1
    End Sub

    ''' <summary>
    ''' Print, e-mail, copy and export need the generated file.
    ''' </summary>
    Private Sub LblFlName_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblFlName.TextChanged, PnlSel.VisibleChanged
        ' Output buttons are enabled only when the file named in LblFlName exists, and are checked
        ' again whenever PnlSel changes visibility. The type list is refilled only when the label
        ' itself changes.
        BtnPrnt.Enabled = File.Exists(LblFlName.Text) : BtnMail.Enabled = BtnPrnt.Enabled : BtnFile.Enabled = BtnPrnt.Enabled : BtnExport.Enabled = BtnPrnt.Enabled
        If sender Is LblFlName Then Call FillFlTyCombo()
    End Sub

    Private Sub ChkPrntChr_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ChkPrntChr.KeyDown, CmbExtn.KeyDown, CmbFlTy.KeyDown, TxtNCopy.KeyDown, RdAllPg.KeyDown, RdDos.KeyDown, RdEvenPg.KeyDown, RdLpt1.KeyDown, RdOddPg.KeyDown, RdOther.KeyDown, RdSelPg.KeyDown, RdSpec.KeyDown, RdWin.KeyDown
        ' All listed controls hand their keys to the shared ContKyDwn routine.
        ContKyDwn(sender, e)
    End Sub

    ''' <summary>
    ''' The keys PnlDosView names: Ctrl+F search, F3 continue the search, Alt+L go to a line.
    ''' </summary>
    Private Sub RtbDosView_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RtbDosView.KeyDown
        ' Ctrl+F asks for text, prefilled with the last search, and starts again from the top.
        ' Find returns -1 when there is no match, so the +1 gives 0, which reports "not found" and
        ' restarts the next F3 from the top. A match at 40 makes the next search start at 41.
        If e.Control And e.KeyCode = Keys.F Then SearchStr = InputBox("Search", , SearchStr) : SearchInd = 0
        If SearchStr <> "" And ((e.Control And e.KeyCode = Keys.F) Or e.KeyCode = Keys.F3) Then
            SearchInd = RtbDosView.Find(SearchStr, SearchInd, RichTextBoxFinds.None) + 1
            If SearchInd = 0 Then MsgBox("'" & SearchStr & "' not found.", MsgBoxStyle.Information)
        ElseIf e.Alt And e.KeyCode = Keys.L Then
            LnInd = Math.Min(Math.Max(Val(InputBox("Go to Line No.")), 1), RtbDosView.Lines.Length)
            RtbDosView.Select(RtbDosView.GetFirstCharIndexFromLine(LnInd - 1), 0) : RtbDosView.ScrollToCaret()
        End If
    End Sub

    Private Sub Preview_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Preview.KeyDown
        ' Escape closes the print preview.
        If e.KeyCode = Keys.Escape Then Preview.Close()
    End Sub
#End Region

#End Region

End Class
