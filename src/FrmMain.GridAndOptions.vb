' Drives the start screen, which has a grid panel for picking an assessee, a panel for changing
' the financial year, and a set of option buttons that each open a form. With ColAdd True,
' FillGrid only builds the grid columns; without it, FillGrid loads rows from the SASS table.
' Picking a row through btnproceed_Click reopens the assessee connection and refreshes the labels
' via ShowAssInfo. GoProceed opens the form for the checked option, and when it has set a caption
' on ServMDI it hides this form and shows ServMDI; FrmMain_VisibleChanged hides ServMDI again
' whenever this form reappears. Closing the form closes the shared connections and ends the
' program.
Imports System.Data.OleDb
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' ColAdd True only defines the six columns and skins the grid; the default False path fills
    ''' rows and needs those columns to exist already, because it addresses cells by column name.
    ''' </summary>
    Public Sub FillGrid(Optional ByVal ColAdd As Boolean = False)
        Try
            If ColAdd = True Then
                GrdColAdd(dg, "assessee", "ASSESSEE", 345, True, True, False, True, True, False)
                GrdColAdd(dg, "status", "STATUS", 145, True, True, False, True, True, False)
                ' Freezing a DataGridView column also freezes every column to its left, so
                ' ASSESSEE and STATUS stay in view when the grid scrolls sideways.
                dg.Columns("status").Frozen = True
                GrdColAdd(dg, "pan", "PAN", 85, True, True, False, True, True, False)
                GrdColAdd(dg, "ph", "PHONE", 85, True, True, False, True, True, False)
                GrdColAdd(dg, "area", "AREA", 100, True, True, False, True, True, False)
                ' The id column carries tabid, which btnproceed_Click reads as AssId for the
                ' chosen row.
                GrdColAdd(dg, "id", "ID", 50, False, False, False, True, True, False)
                DGridSkin(dg, True, False)
            Else
                ' Rows are cleared first so that the counter j, starting at 0, always matches the
                ' index of the row just added.
                If dg.Rows.Count > 0 Then
                    dg.Rows.Clear()
                    dg.RowCount = 0
                End If
                ' Rows arrive ordered by name, so the grid lists assessees alphabetically; the
                ' command runs on the shared StructM connection, which must already be open.
                StructM.cmd = New OleDbCommand("SELECT * FROM SASS ORDER BY name", StructM.con)
                StructM.dr = StructM.cmd.ExecuteReader()
                Dim j As Integer = 0
                While StructM.dr.Read
                    dg.Rows.Add(1)
                    dg.Rows(j).Cells("assessee").Value = StructM.dr("name")
                    dg.Rows(j).Cells("status").Value = UCase(GetStStr(StructM.dr("CATEGORY"), True))
                    dg.Rows(j).Cells("pan").Value = StructM.dr("PANO")
                    dg.Rows(j).Cells("ph").Value = StructM.dr("RPHONE")
                    dg.Rows(j).Cells("area").Value = StructM.dr("RAREA")
                    dg.Rows(j).Cells("id").Value = StructM.dr("tabid")
                    j = j + 1
                    ' AllowAss above zero caps the rows loaded: with AllowAss = 3, rows 0 to 2 are
                    ' added, j reaches 3 and the loop exits; zero or less loads every row.
                    If AllowAss > 0 Then
                        If j >= AllowAss Then Exit While
                    End If
                End While
                DisposeCmd(StructM.cmd, StructM.dr, Nothing)
            End If
            VisFlg = False

        Catch
            ' Any failure is reported in a message box, and focus still returns to the grid
            ' afterwards.
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
        dg.Focus()
    End Sub

    Private Sub FrmMain_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        ' Comparison binds tighter than And, so this reads as Alt held together with Space; it is
        ' tested before the plain Enter/Space branch so that Alt+Space minimises instead of
        ' proceeding.
        If e.Alt And e.KeyCode = Keys.Space Then
            e.Handled = True
            BtnMinMz_Click(sender, e)
        ElseIf e.KeyCode = Keys.D AndAlso e.Alt = True Then
            FrmRectify.Show()
        ElseIf e.KeyCode = Keys.Escape Then
            e.Handled = True
            BtnClose_Click(sender, e)
            Exit Sub
        ElseIf (e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Space) And PnlGrid.Visible = False Then
            GoProceed()
            Exit Sub
        End If

        ' F5 and F7 fall through from the chain above, so they work whether or not the grid is
        ' showing.
        Select Case e.KeyCode
            Case Keys.F5
                BtnChngAss_Click(sender, e)
            Case Keys.F7
                BtnChngYear_Click(sender, e)
        End Select

        ' Enter reaches here only while the grid is visible, where it selects the current row just
        ' like F10.
        If PnlGrid.Visible = True Then
            If e.KeyCode = Keys.F10 Or e.KeyCode = Keys.Enter Then
                e.Handled = True
                btnproceed_Click(sender, e)
            ElseIf e.KeyCode = Keys.Escape Then
                e.Handled = True
                BtnClose_Click(sender, e)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Clicking any of these options opens its form at once, without needing Enter.
    ''' </summary>
    Private Sub RdCollectorate_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RdCollectorate.MouseClick, _
    RdBanks.MouseClick, RdDivision.MouseClick, RdRange.MouseClick, RdServRate.MouseClick, RdServCatg.MouseClick, RdAssessee.MouseClick, _
    RdIntRate.MouseClick, RdOPut.MouseClick, RdServDistr.MouseClick, RdServRecvd.MouseClick, RdOpnCrdDet.MouseClick, _
    RdCenVat.MouseClick, RdDocDet.MouseClick, RdChallan.MouseClick, RdFormST3.MouseClick, RdFormST1.MouseClick, RdeRetST3.MouseClick, RdRetReg.MouseClick, rdDtSetup.MouseClick, rdXlsImp.MouseClick, rdXmlImp.MouseClick, rdPreValidate.MouseClick, rdSTaxGlobal.MouseClick, rdState.MouseClick, RdMerge.MouseClick, rdNotification.MouseClick, rdCircular.MouseClick, rdSTaxSummary.MouseClick, rdLogin.MouseClick

        GoProceed()

    End Sub

    Public Sub SetBtnClr(ByVal BtnBkClr As Color)
    End Sub

    ''' <summary>
    ''' The caption is reset to empty first so that only a branch that sets it makes this form hide
    ''' below; options that leave it empty open their form while this screen stays up.
    ''' </summary>
    Public Sub GoProceed()
        SetSTaxMastData()
        ServMDI.tStripFrmNm.Text = ""
        ServMDI.Label1.Text = Label5.Text

        ' Nothing opens while PnlMain is disabled, which BtnChngYear_Click does while the year
        ' panel is open.
        If PnlMain.Enabled = True Then
            If RdCollectorate.Checked Then
                STaxMast.HelpType = STaxMast.COLLECTORATE : STaxMast.Show()
            ElseIf RdRange.Checked Then
                STaxMast.HelpType = STaxMast.RANGE : STaxMast.Show()
            ElseIf RdDivision.Checked Then
                STaxMast.HelpType = STaxMast.DIVISION : STaxMast.Show()
            ElseIf RdBanks.Checked Then
                STaxMast.HelpType = STaxMast.BANKS : STaxMast.Show()
            ElseIf RdRetReg.Checked Then
                ServMDI.tStripFrmNm.Text = "RETURN REGISTER"
                FrmRetReg.Show()
            ElseIf RdAssessee.Checked Then
                CompMast.Show()
            ElseIf RdServCatg.Checked Then
                ServCtgMast.Show()
            ElseIf RdServRate.Checked Then
                ServRateMast.EntryFlg = ServRateMast.SERVTAXRATE : ServRateMast.Show()
            ElseIf RdIntRate.Checked Then
                ServRateMast.EntryFlg = ServRateMast.INTERESTRATE : ServRateMast.Show()
            ElseIf rdDtSetup.Checked Then
                ServMDI.tStripFrmNm.Text = "SOFTWARE SETUP"
                FrmDateSetup.Show()
            ElseIf RdOPut.Checked Then
                ServMDI.tStripFrmNm.Text = "OUTPUT SERVICES"
                FrmOutPut.Show()
            ElseIf RdCenVat.Checked Then
                ServMDI.tStripFrmNm.Text = "CENVAT CREDIT DETAILS"
                FrmCenVat.Show()
            ElseIf RdChallan.Checked Then
                ServMDI.tStripFrmNm.Text = "CHALLAN DETAILS"
                FrmChalDet.Show()
            ElseIf RdDocDet.Checked Then
                ServMDI.tStripFrmNm.Text = "DOCUMENT DETAILS"
                FrmDocDet.Show()
            ElseIf RdFormST3.Checked Then
                ServMDI.tStripFrmNm.Text = "RETURN FORM ST-3"
                FrmPrntDet.Show()
            ElseIf RdServRecvd.Checked Then
                FrmIPServD.EntType = FrmIPServD.IPSERVRECEIVED : FrmIPServD.Show()
            ElseIf RdServDistr.Checked Then
                FrmIPServD.EntType = FrmIPServD.IPSERVDISTRIBUTED : FrmIPServD.Show()
            ElseIf RdOpnCrdDet.Checked Then
                FrmOpnCrdDet.Show()
            ElseIf RdFormST1.Checked Then
                PrntRepFlg = "FORMST1"
                PrintOpt.Show() : ServMDI.tStripFrmNm.Text = "RETURN FORM ST-1"
            ElseIf RdeRetST3.Checked Then
                FrmPrntDet.Show() : ServMDI.tStripFrmNm.Text = "e-RETURN ST-3"
            ElseIf rdXlsImp.Checked Then
                FrmImport.Show() : ServMDI.tStripFrmNm.Text = "IMPORT CENVAT FROM EXCEL SHEET"
            ElseIf rdXmlImp.Checked Then
                XmlImport.Show() : ServMDI.tStripFrmNm.Text = "XML IMPORT"
            ElseIf rdPreValidate.Checked Then
                FrmPreValid.Show() : ServMDI.tStripFrmNm.Text = "RETURN PRE-VALIDATION"
            ElseIf rdSTaxGlobal.Checked Then
                PrntRepFlg = "SRVGLOBAL"
                PrintOpt.Show() : ServMDI.tStripFrmNm.Text = "SERVICE TAX GLOBAL REPORT"
            ElseIf rdSTaxSummary.Checked Then
                PrntRepFlg = "SRVSUMMARY"
                PrintOpt.Show() : ServMDI.tStripFrmNm.Text = "SERVICE TAX SUMMARY REPORT"
            ElseIf rdState.Checked Then
                PrntRepFlg = "SRVSTATE"
                FrmStatement.Show() : ServMDI.tStripFrmNm.Text = "SERVICE TAX STATEMENT"
            ElseIf RdMerge.Checked Then
                ServMDI.tStripFrmNm.Text = "MERGE SERVICE CATEGORY"
                FrmMergeServ.Show()
            ElseIf rdNotification.Checked Then
                ServMDI.tStripFrmNm.Text = "NOTIFICATION"
                FrmNotif.OptFlag = FrmNotif.NOTIFICATION
                FrmNotif.Show()
            ElseIf rdCircular.Checked Then
                ServMDI.tStripFrmNm.Text = "CIRCULAR"
                FrmNotif.OptFlag = FrmNotif.CIRCULARS
                FrmNotif.Show()
            ElseIf rdLogin.Checked Then
                ServMDI.tStripFrmNm.Text = "LOGIN"
                UploadXML.Show()
            End If
        End If

        ' A non-empty trimmed caption means a workspace form was chosen: this form hides and
        ' ServMDI takes over until FrmMain_VisibleChanged hides it again when this form returns.
        If Not ServMDI.tStripFrmNm.Text.Trim = "" Then
            Me.Hide()
            ServMDI.Show()
        End If

    End Sub

    ''' <summary>
    ''' Connections are closed before End, which stops the whole application at once rather than
    ''' only this form.
    ''' </summary>
    Private Sub FrmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        StructAss.CloseConnection(StructAss)
        StructY.CloseConnection(StructY)
        StructM.CloseConnection(StructM)
        StructSM.CloseConnection(StructM)
        End
    End Sub

    Private Sub PnlMain_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PnlMain.EnabledChanged
        If Not PnlMain.Enabled Then
            SetBtnClr(Color.MistyRose)
        Else
            SetBtnClr(OrgBtnClr)
        End If
    End Sub

    ''' <summary>
    ''' Rows are reloaded from the database each time the picker opens, so changes made elsewhere
    ''' show up.
    ''' </summary>
    Private Sub BtnChngAss_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnChngAss.Click
        FillGrid()
        PnlGrid.BringToFront()
        PnlGrid.Visible = True
        dg.Focus()
    End Sub

    ''' <summary>
    ''' The current assessee connection is closed before the selected id is read, and OpnAssCon then
    ''' opens one for that id; an error such as an empty grid with no current row lands in the
    ''' message box.
    ''' </summary>
    Private Sub btnproceed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnproceed.Click

        Try
            StructAss.CloseConnection(StructAss)
            AssId = dg.CurrentRow.Cells("id").Value
            OpnAssCon()
            ShowAssInfo()
            BtnOpnFld.Text = AssId.ToString
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
        ' The grid panel is hidden whether or not the switch succeeded.
        BtnDgback_Click(sender, e)

    End Sub

    Sub ShowAssInfo()
        ' Adding 1 binds tighter than &, so FinYear 2015 shows as F.Y.  2015 - 2016.
        lblFinYear.Text = "F.Y.  " & FinYear & " - " & FinYear + 1
        lblFYMain.Text = "FY " & FinYear & " - " & FinYear + 1
        lblAssName.Text = AssName
        LblStaxNo.Text = STAXRegNo
        ' AssRetType 1 reads MONTHLY and any other value QUARTERLY.
        LblChlType.Text = IIf(AssRetType = 1, "MONTHLY", "QUARTERLY")
        LblDispStat.Text = GetStStr(AssStatus, True)
        LblContact.Text = Mobile
        BtnOpnFld.Text = AssId
    End Sub

    Private Sub BtnDgback_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDgBack.Click
        PnlGrid.Visible = False
    End Sub

    Private Sub txtSearch_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtsearch.TextChanged
        ' An empty grid has nothing to search, so the search helper is skipped.
        If dg.Rows.Count < 1 Then Exit Sub
        check4Search(dg, colindex, txtsearch, False, False)
    End Sub

    Private Sub txtSearch_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtsearch.KeyDown
        ' Arrow and page keys pass focus to the grid so the user can move from the search box to
        ' the rows.
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.PageUp Then dg.Focus()
    End Sub

    Private Sub dg_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg.CellEnter
        ClearSearchTB(e, txtsearch, Nothing)
    End Sub

    Private Sub dg_keypress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles dg.KeyPress
        ' Characters typed while the grid has focus are handed to DGrdForSearch along with the
        ' search box.
        DGrdForSearch(e.KeyChar, txtsearch)
    End Sub

    Private Sub DG_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dg.KeyDown
        ' Moving by keyboard clears the search text so the next typed characters start a new
        ' search.
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.PageUp Then txtsearch.Text = ""
    End Sub

    Private Sub dg_CellMouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dg.CellMouseDoubleClick
        ' RowIndex is -1 for the column header, which must not select an assessee.
        If e.RowIndex < 0 Then Exit Sub
        btnproceed_Click(sender, e)
    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        ' Close goes one level back: first the grid panel, then the form itself, which raises
        ' FrmMain_FormClosing.
        If PnlGrid.Visible Then BtnDgback_Click(sender, e) Else Me.Close()
    End Sub

    Private Sub BtnMinMz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnMinMz.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub FrmMain_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        SplashScrn.Hide()
        ' Pairs with GoProceed, which hides this form and shows ServMDI, so only one of the two is
        ' on screen.
        If Me.Visible Then ServMDI.Hide()
    End Sub

    Private Sub BtnOpnFld_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOpnFld.Click
        ' The folder path is wrapped in quotes so Explorer receives it as one argument even when
        ' it contains spaces.
        If My.Computer.FileSystem.DirectoryExists(ASSPATH) Then Shell("Explorer.exe """ & ASSPATH & """", AppWinStyle.MaximizedFocus)
    End Sub

    Private Sub BtnChngYear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnChngYear.Click
        ' The same button opens the year panel on the first press and applies the chosen year on
        ' the second.
        If pnlChYear.Visible = False Then
            CmbFinYr.Text = FinYear & " - " & FinYear + 1
            pnlChYear.Visible = True : pnlChYear.BringToFront()
            ' Disabling PnlMain blocks GoProceed until a year is applied.
            PnlMain.Enabled = False
            CmbFinYr.Focus()
        Else
            Try
                If Not IsDemoFlag Then
                    Dim OldYr As String = FinYear
                    ' The first four characters of the combo text are taken as the year, so 2015 -
                    ' 2016 gives 2015.
                    FinYear = Mid(CmbFinYr.Text, 1, 4)
                    If Not CheckRunKey() Then
                        MsgBox("Your Software is not Activated for FY " & FinYear & "-" & FinYear + 1 & vbCrLf & _
                               "Select Financial Year from MAIN login Screen !")
                        ' If the year is not activated, the old year is restored and the panel
                        ' stays open with PnlMain still disabled.
                        FinYear = OldYr : CmbFinYr.Focus() : Exit Sub
                    Else
                        PictureBox2.Visible = True
                    End If
                Else
                    PictureBox2.Visible = False
                End If
            Catch
            End Try

            ' Errors in the activation check are swallowed, and the year is taken from the combo
            ' again here, so such an error still lets the new year apply.
            FinYear = Mid(CmbFinYr.Text, 1, 4)
            ' AssYear is one past FinYear, so FinYear 2015 gives AssYear 2016.
            AssYear = FinYear + 1
            lblFinYear.Text = FinYear & " - " & FinYear + 1
            lblFYMain.Text = "FY " & FinYear & " - " & FinYear + 1
            ' Both connections are reopened for the new year, the year connection first and then
            ' the assessee one.
            OpnYearCon()
            OpnAssCon()
            pnlChYear.Visible = False
            PnlMain.Enabled = True
            RdAssessee.Focus()
        End If
        ' These lines run after either press, except when the activation check returned early.
        rdState.Visible = False
        RdeRetST3.Enabled = True
        RdFormST3.Enabled = True

    End Sub

    Private Sub FrmMain_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' When GoROCProceed is False, the activation form is shown modally and this screen is
        ' closed once the dialog returns.
        If GoROCProceed = False Then
            Me.Enabled = False
            actform.ShowDialog()
            actform.BringToFront()
            actform.Close()
            Me.Enabled = True : Me.Close() ' Exit closes the start screen; Mono left it open while disabled under the dialog
        Else
            Me.Enabled = True
            RdAssessee.Focus()
        End If
    End Sub

    Private Sub CmbFinYr_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbFinYr.KeyDown
        ContKyDwn(sender, e)
    End Sub

    Private Sub Label5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label5.Click
        ' The notes file opens in Notepad only when the file at IexplorerPath also exists; VB
        ' strings have no escape sequences, so \nService.txt here is a backslash followed by a
        ' file name, not a newline.
        If My.Computer.FileSystem.FileExists(IexplorerPath) Then
            If My.Computer.FileSystem.FileExists(eSUPPORTPATH & "\nService.txt") Then
                Shell("NOTEPAD """ & eSUPPORTPATH & "\nService.txt""", AppWinStyle.NormalFocus)
            Else
                MsgBox("File not found !")
            End If
        End If
    End Sub

End Class
