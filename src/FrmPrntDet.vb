''' <summary>
''' Keeps the print settings of each return in the SRET table, with a grid panel listing the saved
''' rows, an entry panel for one row and a note panel over the entry panel. Load builds the period
''' list and fills the grid, and goes straight to a new entry when the grid is empty. New or Modify
''' sets AddFlg and opens the entry panel, and ShowRec loads the chosen row into the controls and
''' into NoteArr. The note buttons edit NoteArr through the note panel, with NoteFlg naming the open
''' slot. Save runs SaveRecord, which writes every control and note to the row and reloads SetupArr,
''' then hands off to FrmSTReturn or PrintOpt.
''' </summary>
Public Class FrmPrntDet

    ''' <summary>
    ''' NoteArr has nine slots (0 to 8): slots 0-6 hold NT1-NT7 and slots 7-8 hold NT9 and NT10.
    ''' AddFlg is True from New until a save, and it makes SaveRecord and
    ''' CmbHalf_SelectedIndexChanged treat the entry as new. NoteFlg is the slot that
    ''' BtnNoteBack_Click writes back to.
    ''' </summary>
    Dim NoteArr(8) As String, AddFlg As Boolean = False, NoteFlg As Integer = 0

    Private Sub FrmPrntDet_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' When FrmPreValid has a nonzero FormId1, closing goes back to its ShowPreValidation.
        ' Otherwise the MDI host is hidden and FrmMain is shown again.
        If FrmPreValid.FormId1 > 0 Then
            FrmPreValid.ShowPreValidation()
        Else
            ServMDI.Hide()
            FrmMain.Show()
        End If
    End Sub

    Private Sub FrmPrntDet_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' While the note panel is open, F6 or Esc closes it through BtnNoteBack_Click, so the
        ' typed text is kept in NoteArr. The key is marked handled.
        If PnlNote.Visible And (e.KeyCode = Keys.F6 Or e.KeyCode = Keys.Escape) Then
            e.Handled = True
            Call BtnNoteBack_Click(sender, e)
        Else
            ' All other keys go first to the shared FrmSetKeyDown with this form's panels and
            ' buttons. The function keys below only act on an enabled entry panel, and each only
            ' when its button is visible, which the checkbox handlers tie to the print choice.
            FrmSetKeyDown(e, Me, PnlDGrd, PnlEntr, BtnNew, BtnMod, BtnRem, Nothing, Nothing, BtnExit, BtnSave, BtnBack)
            If PnlEntr.Visible And PnlEntr.Enabled Then
                Select Case e.KeyCode
                    Case Keys.F2
                        If BtnNoteStax.Visible Then Call BtnNoteStax_Click(sender, e)
                    Case Keys.F3
                        If BtnNoteChl.Visible Then Call BtnNoteChl_Click(sender, e)
                    Case Keys.F4
                        If BtnNoteInt.Visible Then Call BtnNoteInt_Click(sender, e)
                    Case Keys.F5
                        ' F5 serves two buttons. The additional-information note wins, and the XML
                        ' button is used only when that note button is hidden.
                        If BtnNoteAddInf.Visible Then
                            Call BtnNoteAddInf_Click(sender, e)
                        ElseIf BtnXMLFile.Visible Then
                            Call BtnXMLFile_Click(sender, e)
                        End If
                    Case Keys.F7
                        If BtnNoteStxCrdt.Visible Then Call BtnNoteStxCrdt_Click(sender, e)
                    Case Keys.F8
                        If BtnNoteOServ.Visible Then Call BtnNoteOServ_Click(sender, e)
                    Case Keys.F9
                        If BtnNoteDistr.Visible Then Call BtnNoteDistr_Click(sender, e)
                    Case Keys.F11
                        If BtnPrevValid.Visible Then Call BtnPrevValid_Click(sender, e)
                End Select
            End If
        End If
    End Sub

    Private Sub FrmPrntDet_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The form stays hidden while it is made an MDI child and the grid is filled, and it is
        ' shown once the buttons are set.
        Me.Hide()
        SetMdiChild(Me)

        ' Item order in CmbHalf defines the stored period. SaveRecord writes SelectedIndex + 1 and
        ' FillGrd reads item HALF - 1, so HALF 2 shows "July-September". For FinYear values not
        ' tested here, the designer's items are kept.
        If FinYear = 2012 Then
            CmbHalf.Items.Clear()
            CmbHalf.Items.Add("April-June")
            CmbHalf.Items.Add("July-September")
            If FinYear = 2012 Then
                CmbHalf.Items.Add("October-March")
            Else
                CmbHalf.Items.Add("October-December")
                CmbHalf.Items.Add("January-March")
            End If
            CmbHalf.SelectedIndex = 0
        ElseIf FinYear = 2017 Then
            CmbHalf.Items.Clear()
            CmbHalf.Items.Add("April-June")
        End If

        FillGrd()

        ' In ST3 e-file mode on FrmMain, the F10 save button is relabelled for the Excel e-file
        ' and the XML button is offered.
        If FrmMain.RdeRetST3.Checked Then
            BtnSave.Text = "F10" & vbCrLf & "e-File (Excel Sheet)"
            BtnXMLFile.Visible = True
        Else
            BtnXMLFile.Visible = False
        End If
        Me.Show()

        ' An empty grid opens a new entry at once.
        If DGrdLst.Rows.Count > 0 Then
            DGrdLst.Focus()
        Else
            Call BtnNew_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from every SRET row. RowCnt counts only the rows that filled completely.
    ''' </summary>
    Public Sub FillGrd()
        Dim RowCnt As Integer = 0
        DGrdLst.Rows.Clear()

        StructAss.cmd = New OleDb.OleDbCommand("SELECT * FROM SRET", StructAss.con)
        StructAss.dr = StructAss.cmd.ExecuteReader()
        While StructAss.dr.Read
            Try
                ' The row is added before its cells are set. If a cell throws, for example HALF 0
                ' asking for CmbHalf item -1, the Catch removes that partial row and RowCnt does
                ' not move, so the next record reuses the index.
                DGrdLst.Rows.Add(1)
                DGrdLst.Rows(RowCnt).Cells("RETHALF").Value = CmbHalf.Items.Item(CInt(Val(StructAss.dr.Item("HALF").ToString) - 1))
                DGrdLst.Rows(RowCnt).Cells("RETDATE").Value = SetDateInShowFormat(StructAss.dr.Item("DATE").ToString)
                DGrdLst.Rows(RowCnt).Cells("PLACE").Value = StructAss.dr.Item("PLACE").ToString
                DGrdLst.Rows(RowCnt).Cells("TABID").Value = StructAss.dr.Item("TABID").ToString
                RowCnt += 1
            Catch
                If DGrdLst.Rows.Count > RowCnt Then DGrdLst.Rows.RemoveAt(RowCnt)
            End Try
        End While

        ' The reader and command kept in the shared StructAss fields are disposed before
        ' SetContr4Grid is given the grid and the modify and remove buttons.
        DisposeCmd(StructAss.cmd, StructAss.dr, Nothing)
        SetContr4Grid(DGrdLst, BtnMod, BtnRem, Nothing, True, Nothing)
    End Sub

    Private Sub BtnNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnNew.Click
        ' With AddFlg set, SaveRecord gets a new TABID and a period change refills the interest
        ' date.
        AddFlg = True
        PnlDGrd.Visible = False
        PnlEntr.Visible = True
        ClearText(Me, PnlEntr)

        ' NoteArr is passed to afill with an empty string and 0. ShowRec does not run for a new
        ' entry, so the slots would otherwise keep the last record's notes.
        afill(NoteArr, "", 0)

        ' Checking these boxes fires their CheckedChanged handlers, which enable the page-break
        ' box and show the note button, but only if the state actually changes.
        ChkPSTax.Checked = True
        ChkPChlDet.Checked = True

        TxtNextStax.Text = "Y"
        TxtNextChl.Text = "Y"
        TxtNextInt.Text = "Y"
        TxtNextAddInfo.Text = "Y"
        TxtNextStxCrdt.Text = "Y"
        TxtNextOServ.Text = "Y"
        TxtNextDistr.Text = "Y"

        ChkDepIntr.Checked = True
        ChkLateFile.Checked = True
        ChkAuth.Checked = True

        ' Index 16 of DueDtArr is the same slot that CmbHalf_SelectedIndexChanged uses for period
        ' index 0.
        TxtIntUptoDt.Text = SetDateInShowFormat(DueDtArr(16))
        CmbHalf.Focus()
    End Sub

    ''' <summary>
    ''' Loads the current grid row's record into the entry panel. Period, place and date come from
    ''' the grid cells, which FillGrd already put in shown form, and the rest comes from the SRET
    ''' row.
    ''' </summary>
    Private Sub ShowRec()
        If DGrdLst.Rows.Count > 0 Then
            TxtIntUptoDt.Text = ""
            StructAss.cmd = New OleDb.OleDbCommand("SELECT * FROM SRET WHERE TABID = " & DGrdLst.CurrentRow.Cells("TABID").Value, StructAss.con)
            StructAss.dr = StructAss.cmd.ExecuteReader()
            ' If no row comes back, nothing is assigned. The controls keep their earlier values
            ' and only the interest date stays blank.
            StructAss.dr.Read()
            If StructAss.dr.HasRows Then
                CmbHalf.Text = DGrdLst.CurrentRow.Cells("RETHALF").Value
                TxtPlace.Text = DGrdLst.CurrentRow.Cells("PLACE").Value
                TxtRetDate.Text = DGrdLst.CurrentRow.Cells("RETDATE").Value
                ' The Y/N text columns and the numeric OPT columns both become checkbox states. An
                ' OPT value of 1 means checked.
                ChkRevsRet.Checked = IIf(StructAss.dr.Item("REVISED").ToString = "Y", True, False)
                TxtSTaxNotPaid.Text = StructAss.dr.Item("STNOTPAID").ToString
                ChkPayExmServ.Checked = IIf(StructAss.dr.Item("E4").ToString = "Y", True, False)
                ChkPayCenvat.Checked = IIf(StructAss.dr.Item("E5").ToString = "Y", True, False)
                ChkPSTax.Checked = IIf(Val(StructAss.dr.Item("OPT1").ToString) = 1, True, False)
                ChkPChlDet.Checked = IIf(Val(StructAss.dr.Item("OPT4").ToString) = 1, True, False)
                ChkPInt.Checked = IIf(Val(StructAss.dr.Item("OPT5").ToString) = 1, True, False)
                ChkPAddInfo.Checked = IIf(Val(StructAss.dr.Item("OPT2").ToString) = 1, True, False)
                ChkPSTaxCrdt.Checked = IIf(Val(StructAss.dr.Item("OPT3").ToString) = 1, True, False)
                ChkPOServ.Checked = IIf(Val(StructAss.dr.Item("OPT6").ToString) = 1, True, False)
                ChkPDistr.Checked = IIf(Val(StructAss.dr.Item("OPT7").ToString) = 1, True, False)

                ' The P columns pair with the text boxes out of order (P3 to additional
                ' information, P4 to other services, P5 to interest, P6 to credit). SaveRecord
                ' writes them back with the same pairing.
                TxtNextStax.Text = StructAss.dr.Item("P1").ToString
                TxtNextChl.Text = StructAss.dr.Item("P2").ToString
                TxtNextInt.Text = StructAss.dr.Item("P5").ToString
                TxtNextAddInfo.Text = StructAss.dr.Item("P3").ToString
                TxtNextStxCrdt.Text = StructAss.dr.Item("P6").ToString
                TxtNextOServ.Text = StructAss.dr.Item("P4").ToString
                TxtNextDistr.Text = StructAss.dr.Item("P7").ToString

                TxtStrpNo.Text = StructAss.dr.Item("PRAC1").ToString
                TxtStrpName.Text = StructAss.dr.Item("PRAC2").ToString

                ' NT1-NT7 fill slots 0-6 in order, matching the indexes the note buttons pass to
                ' ShowNoteDet.
                NoteArr(0) = StructAss.dr.Item("NT1").ToString
                NoteArr(1) = StructAss.dr.Item("NT2").ToString
                NoteArr(2) = StructAss.dr.Item("NT3").ToString
                NoteArr(3) = StructAss.dr.Item("NT4").ToString
                NoteArr(4) = StructAss.dr.Item("NT5").ToString
                NoteArr(5) = StructAss.dr.Item("NT6").ToString
                NoteArr(6) = StructAss.dr.Item("NT7").ToString
                TxtIntUptoDt.Text = SetDateInShowFormat(StructAss.dr.Item("INTUPTODT").ToString)

                ' These columns are compared without ToString or Val. A failure on one skips the
                ' rest of this block, and the Catch leaves those checkboxes at their previous
                ' state.
                Try
                    ChkDepIntr.Checked = IIf(StructAss.dr.Item("INTRDEP") = 1, True, False)
                    ChkLateFile.Checked = IIf(StructAss.dr.Item("LATEFILE") = 1, True, False)
                    ChkAuth.Checked = IIf(StructAss.dr.Item("RETAUTH") = 1, True, False)
                Catch
                End Try

                ' The output and Rule 6 block is guarded the same way. NT9 and NT10 go to slots 7
                ' and 8.
                Try
                    ChkOPut.Checked = IIf(StructAss.dr.Item("OPT9") = 1, True, False)
                    TxtNextOPut.Text = StructAss.dr.Item("P9").ToString
                    ChkRule6.Checked = IIf(StructAss.dr.Item("OPT10") = 1, True, False)
                    TxtNextRule.Text = StructAss.dr.Item("P10").ToString
                    NoteArr(7) = StructAss.dr.Item("NT9").ToString
                    NoteArr(8) = StructAss.dr.Item("NT10").ToString
                Catch
                End Try
            End If
            DisposeCmd(StructAss.cmd, StructAss.dr, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' AddFlg is cleared so that SaveRecord updates the selected row's TABID.
    ''' </summary>
    Private Sub BtnMod_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnMod.Click
        AddFlg = False
        PnlDGrd.Visible = False
        PnlEntr.Visible = True

        Call ShowRec()

        CmbHalf.Focus()
    End Sub

    Private Sub BtnRem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnRem.Click
        If DGrdLst.Rows.Count > 0 Then
            ' The confirmation defaults to No. The row is deleted by the current grid row's TABID
            ' and then removed from the grid without a reload.
            If MsgBox("Would you like to remove Print Details : " & DGrdLst.CurrentRow.Cells("RETHALF").Value & " ?", MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                DBQuery(StructAss.con, "DELETE * FROM SRET WHERE TABID = " & DGrdLst.CurrentRow.Cells("TABID").Value, True)
                DGrdLst.Rows.Remove(DGrdLst.CurrentRow)
                SetContr4Grid(DGrdLst, BtnMod, BtnRem, Nothing, True, Nothing)
            End If
        End If
        DGrdLst.Focus()
    End Sub

    Private Sub BtnOExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Doubles single quotes so that text can sit inside the quoted literals of SaveRecord's
    ''' statements. For example, A'B becomes A''B.
    ''' </summary>
    Private Function SqlText(ByVal Value As String) As String
        Return Replace(Value, "'", "''")
    End Function

    ''' <summary>
    ''' Every write is an UPDATE keyed by the TABID from GetTabId, so for a new entry the row must
    ''' already exist under that id when these run.
    ''' </summary>
    Private Sub SaveRecord()
        Dim Tabid As Integer = CInt(GetTabId(AddFlg, StructAss.con, "SRET", DGrdLst))
        ' Half is stored 1-based: "July-September", at index 1, is saved as 2. STNOTPAID is
        ' written unquoted from the numeric Value of its box.
        DBQuery(StructAss.con, "UPDATE SRET SET [Half] = " & CmbHalf.SelectedIndex + 1 & _
                                   ",[PLACE] = '" & SqlText(TxtPlace.Text) & "',[DATE] = '" & TxtRetDate.SetDateInSaveFormat & "'," & _
                                   "[REVISED] = '" & IIf(ChkRevsRet.Checked, "Y", "N") & "',[STNOTPAID] = " & TxtSTaxNotPaid.Value & "," & _
                                   "[E4] = '" & IIf(ChkPayExmServ.Checked, "Y", "N") & "',[E5] = '" & IIf(ChkPayCenvat.Checked, "Y", "N") & "'," & _
                                   "[OPT1] = " & IIf(ChkPSTax.Checked, 1, 0) & ",[OPT4] = " & IIf(ChkPChlDet.Checked, 1, 0) & ",[OPT5] = " & IIf(ChkPInt.Checked, 1, 0) & "," & _
                                   "[OPT2] = " & IIf(ChkPAddInfo.Checked, 1, 0) & ",[OPT3] = " & IIf(ChkPSTaxCrdt.Checked, 1, 0) & ",[OPT6] = " & IIf(ChkPOServ.Checked, 1, 0) & ",[OPT7] = " & IIf(ChkPDistr.Checked, 1, 0) & "," & _
                                   "[P1] = '" & SqlText(TxtNextStax.Text) & "',[P2] = '" & SqlText(TxtNextChl.Text) & "',[P5] = '" & SqlText(TxtNextInt.Text) & "',[P3] = '" & SqlText(TxtNextAddInfo.Text) & "'," & _
                                   "[P6] = '" & SqlText(TxtNextStxCrdt.Text) & "',[P4] = '" & SqlText(TxtNextOServ.Text) & "',[P7] = '" & SqlText(TxtNextDistr.Text) & "'," & _
                                   "[PRAC1] = '" & SqlText(TxtStrpNo.Text) & "',[PRAC2] = '" & SqlText(TxtStrpName.Text) & "'" & _
                                   " WHERE TABID = " & Tabid, True)

        ' The notes, interest date, declarations and the output and Rule 6 block are written in
        ' separate statements, grouped like the guarded blocks of ShowRec.
        DBQuery(StructAss.con, "UPDATE SRET SET [NT1] = '" & SqlText(NoteArr(0)) & "',[NT2] = '" & SqlText(NoteArr(1)) & "',[NT3] = '" & SqlText(NoteArr(2)) & "',[NT4] = '" & SqlText(NoteArr(3)) & "',[NT5] = '" & SqlText(NoteArr(4)) & "',[NT6] = '" & SqlText(NoteArr(5)) & "',[NT7] = '" & SqlText(NoteArr(6)) & "' WHERE TABID = " & Tabid, True)
        DBQuery(StructAss.con, "UPDATE SRET SET [INTUPTODT] = '" & TxtIntUptoDt.SetDateInSaveFormat & "' WHERE TABID = " & Tabid, True)
        DBQuery(StructAss.con, "UPDATE SRET SET [INTRDEP] = " & IIf(ChkDepIntr.Checked, 1, 0) & ",[LATEFILE] = " & IIf(ChkLateFile.Checked, 1, 0) & ",[RETAUTH] = " & IIf(ChkAuth.Checked, 1, 0) & " WHERE TABID = " & Tabid, True)
        DBQuery(StructAss.con, "UPDATE SRET SET [OPT9] = " & IIf(ChkOPut.Checked, 1, 0) & ",[P9] = '" & SqlText(TxtNextOPut.Text) & "',[OPT10] = " & IIf(ChkRule6.Checked, 1, 0) & ",[P10] = '" & SqlText(TxtNextRule.Text) & "',[NT9] = '" & SqlText(NoteArr(7)) & "',[NT10] = '" & SqlText(NoteArr(8)) & "' WHERE TABID = " & Tabid, True)
        ' SetupArr is refreshed from the saved row so that the print, e-file and XML steps that
        ' follow read the current values.
        GetSetUpVal(Tabid)
    End Sub

    Private Sub BtnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        SaveRecord()

        ' After an add, the grid is reloaded and its last row is made current. AddFlg is then
        ' cleared so a second save of the same entry updates that row.
        If AddFlg Then
            FillGrd()
            DGrdLst.CurrentCell = DGrdLst(0, DGrdLst.Rows.Count - 1)
        End If
        AddFlg = False

        ' In ST3 e-file mode this form is disabled while FrmSTReturn is open. Otherwise PrntRepFlg
        ' is set to "FORMST3" before PrintOpt is shown.
        If FrmMain.RdeRetST3.Checked Then
            Me.Enabled = False
            FrmSTReturn.Show()
        Else
            PrntRepFlg = "FORMST3"
            PrintOpt.Show()
        End If
    End Sub

    Private Sub BtnBack_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnBack.Click
        ' Under pre-validation, Back closes the form and FormClosing returns to FrmPreValid.
        ' Otherwise the grid is reloaded and the list is shown again.
        If FrmPreValid.FormId1 > 0 Then
            Call BtnOExit_Click(sender, e)
        Else
            Call FillGrd()
            PnlEntr.Visible = False
            PnlDGrd.Visible = True
            DGrdLst.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Each print-section checkbox enables its page-break box and shows its note button. A hidden
    ''' note button also blocks its function key in the form's KeyDown.
    ''' </summary>
    Public Sub EnbDsbPrntCont(ByVal ChkNm As CheckBox, ByRef TxtNextNm As myNTOOL.imsTools.myTextbox1.MyTextbox, ByRef BtnNoteNm As Button)
        TxtNextNm.Enabled = ChkNm.Checked
        BtnNoteNm.Visible = ChkNm.Checked
    End Sub

    Private Sub ChkPSTax_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkPSTax.CheckedChanged
        EnbDsbPrntCont(sender, TxtNextStax, BtnNoteStax)
    End Sub

    Private Sub ChkPChlDet_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkPChlDet.CheckedChanged
        EnbDsbPrntCont(sender, TxtNextChl, BtnNoteChl)
    End Sub

    Private Sub ChkPInt_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkPInt.CheckedChanged
        EnbDsbPrntCont(sender, TxtNextInt, BtnNoteInt)

        ' The interest checkbox also shows or hides the interest-upto date and its label.
        Label5.Visible = ChkPInt.Checked
        TxtIntUptoDt.Visible = ChkPInt.Checked
    End Sub

    Private Sub ChkPAddInfo_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkPAddInfo.CheckedChanged
        EnbDsbPrntCont(sender, TxtNextAddInfo, BtnNoteAddInf)
    End Sub

    Private Sub ChkPSTaxCrdt_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkPSTaxCrdt.CheckedChanged
        EnbDsbPrntCont(sender, TxtNextStxCrdt, BtnNoteStxCrdt)
    End Sub

    Private Sub ChkPOServ_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkPOServ.CheckedChanged
        EnbDsbPrntCont(sender, TxtNextOServ, BtnNoteOServ)
    End Sub

    Private Sub ChkPDistr_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkPDistr.CheckedChanged
        EnbDsbPrntCont(sender, TxtNextDistr, BtnNoteDistr)
    End Sub

    ''' <summary>
    ''' NoteFlg remembers which slot is open. Disabling the entry panel keeps input on the note
    ''' panel and also stops the F2-F11 block in KeyDown, which needs an enabled entry panel.
    ''' </summary>
    Public Sub ShowNoteDet(ByVal ArrInd As Integer, ByVal NtTitle As String)
        NoteFlg = ArrInd
        LblNoteTitle.Text = NtTitle
        TxtCmnNote.Text = NoteArr(ArrInd)
        PnlEntr.Enabled = False
        PnlNote.Visible = True
        PnlNote.BringToFront()
        TxtCmnNote.Focus()
    End Sub

    Private Sub BtnNoteStax_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnNoteStax.Click
        ShowNoteDet(0, "Note after Self Assessment Memorandum & Acknowledgement")
    End Sub
    Private Sub BtnNoteChl_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnNoteChl.Click
        ShowNoteDet(1, "Note after Challan Details")
    End Sub
    Private Sub BtnNoteInt_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnNoteInt.Click
        ShowNoteDet(2, "Note after Interest Calculation Worksheet")
    End Sub
    Private Sub BtnNoteAddInf_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnNoteAddInf.Click
        ShowNoteDet(3, "Note after Additional Information")
    End Sub
    Private Sub BtnNoteStxCrdt_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnNoteStxCrdt.Click
        ShowNoteDet(4, "Note after Credit Form")
    End Sub
    Private Sub BtnNoteOServ_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnNoteOServ.Click
        ShowNoteDet(5, "Note after Annexure of Abatment")
    End Sub
    Private Sub BtnNoteDistr_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnNoteDistr.Click
        ShowNoteDet(6, "Note after Detail of Service tax Credit Distribution")
    End Sub

    Private Sub BtnNoteBack_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnNoteBack.Click
        ' The text lives only in NoteArr until SaveRecord writes it to the NT columns.
        NoteArr(NoteFlg) = TxtCmnNote.Text
        PnlNote.Visible = False
        PnlEntr.Enabled = True
        PnlEntr.BringToFront()
    End Sub

    Private Sub ChkPAddInfo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
                Handles ChkLateFile.KeyDown, ChkAuth.KeyDown, ChkRevsRet.KeyDown, _
                ChkPSTax.KeyDown, ChkPOServ.KeyDown, ChkPInt.KeyDown, ChkPChlDet.KeyDown, ChkPayExmServ.KeyDown, _
                ChkPayCenvat.KeyDown, ChkPSTaxCrdt.KeyDown, ChkPAddInfo.KeyDown, ChkPDistr.KeyDown, ChkDepIntr.KeyDown, _
                CmbHalf.KeyDown
        ContKyDwn(sender, e)
    End Sub

    ''' <summary>
    ''' Limits the page-break boxes to upper-case Y or N.
    ''' </summary>
    Private Sub TxtNextAddInfo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtNextStax.KeyPress, TxtNextOServ.KeyPress, TxtNextInt.KeyPress, TxtNextDistr.KeyPress, TxtNextChl.KeyPress, TxtNextAddInfo.KeyPress, TxtNextStxCrdt.KeyPress
        YesNoKeyCheck(sender, e, True)
    End Sub

    Private Sub CmbHalf_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbHalf.SelectedIndexChanged
        ' Only a new entry gets a date filled from DueDtArr at index 16 plus the period, so index
        ' 2 reads slot 18. An index past the end of the array falls back to its last element.
        If AddFlg Then
            Try
                TxtIntUptoDt.Text = SetDateInShowFormat(DueDtArr(CmbHalf.SelectedIndex + 16))
            Catch
                TxtIntUptoDt.Text = SetDateInShowFormat(DueDtArr(DueDtArr.Length - 1))
            End Try
        End If

        ' For later periods or years, the XML button is hidden in ST3 e-file mode.
        If (FinYear = 2012 And CmbHalf.SelectedIndex >= 1) Or FinYear > 2012 Then
            If FrmMain.RdeRetST3.Checked Then
                BtnXMLFile.Visible = False
            Else

            End If
        End If
    End Sub

    Private Sub BtnXMLFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnXMLFile.Click
        ' The record is saved first so SetupArr matches the screen. IsST3eFile is set before
        ' PrintOpt is shown, and this form stays disabled.
        SaveRecord()
        If MsgBox("It is advisable to use e-Return XML file generated from Excel Sheet provided by ACES by clicking e-File (Excel Sheet) button" & vbCrLf & _
                  "Still for Comparision you can generate direct XML File" & vbCrLf & vbCrLf & _
                  "Would you like to Generate Direct XML file ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Me.Enabled = False
            PrintOpt.IsST3eFile = True
            PrintOpt.Show()
        End If
    End Sub

    Private Sub BtnPrevValid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrevValid.Click
        ' The record is saved and the period index passed to FrmPreValid. Its period combo is
        ' locked so validation runs on the same period.
        SaveRecord()
        Me.Hide()
        FrmPreValid.CmbQrt.Enabled = False
        FrmPreValid.CmbQrt.SelectedIndex = CmbHalf.SelectedIndex
        FrmPreValid.Show()
    End Sub

    Private Sub BtnNoteOput_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnNoteOput.Click
        ' Slots 7 and 8 are saved to NT9 and NT10.
        ShowNoteDet(7, "Note after Detail of Output")
    End Sub

    Private Sub BtnNoteRule_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnNoteRule.Click
        ShowNoteDet(8, "Note after Detail of Rule 6 (Challan)")
    End Sub

    Private Sub ChkOPut_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkOPut.CheckedChanged
        EnbDsbPrntCont(sender, TxtNextOPut, BtnNoteOput)
    End Sub

    Private Sub ChkRule6_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkRule6.CheckedChanged
        EnbDsbPrntCont(sender, TxtNextRule, BtnNoteRule)
    End Sub

    ''' <summary>
    ''' Loads the saved return Tabid into SetupArr, the slots the ST-3 print, the e-file and the XML
    ''' read: 1 date (shown form), 2 place, 3 period, 4-6 and 13-14, 23, 31, 46, 48 the parts to
    ''' print (OPT), 10-12, 15, 24, 32, 47, 49 their page breaks (P), 16-18 the declarations, 25-30,
    ''' 33, 50, 51 the notes, 34 revised, 35 tax not paid, 8 and 39-43 the CENVAT answers (E6, E1-E5),
    ''' 44-45 the STRP.
    ''' </summary>
    Private Sub GetSetUpVal(ByVal Tabid As Integer)
        ' Position i in Col is SetupArr slot i. A "-" leaves that slot untouched, so for example
        ' Col(3) = "HALF" puts the stored 1-based period in SetupArr(3).
        Dim Col() As String = Split("- DATE PLACE HALF OPT1 OPT2 OPT3 - E6 - P2 P3 P6 OPT4 OPT5 P5 INTRDEP LATEFILE RETAUTH - - - - OPT6 P4 " & _
                                    "NT1 NT2 NT3 NT4 NT5 NT6 OPT7 P7 NT7 REVISED STNOTPAID - - - E1 E2 E3 E4 E5 PRAC1 PRAC2 OPT9 P9 OPT10 P10 NT9 NT10")
        ' UpdtDBNullField runs on SRET before the read. The loop copies the Dr values straight,
        ' without ToString or null checks.
        UpdtDBNullField(StructAss.con, "SRET")
        ' OleDb binds "?" by position, so the single parameter is the TABID.
        Dim Cmd As New OleDb.OleDbCommand("SELECT * FROM SRET WHERE TABID = ?", StructAss.con)
        Cmd.Parameters.AddWithValue("?", Tabid)
        Dim Dr As OleDb.OleDbDataReader = Cmd.ExecuteReader
        If Dr.Read Then
            For i As Integer = 0 To Col.Length - 1
                If Col(i) <> "-" Then SetupArr(i) = Dr(Col(i))
            Next
            ' Slot 1 first gets the raw DATE from the loop and is then replaced by its shown form.
            SetupArr(1) = SetDateInShowFormat(Dr("DATE").ToString)
        End If
        DisposeCmd(Cmd, Dr)
    End Sub

    ''' <summary>
    ''' A Y/N answer box takes only Y or N (and editing keys), upper-cased when UpperCase is set.
    ''' </summary>
    Private Sub YesNoKeyCheck(ByVal sender As Object, ByVal e As KeyPressEventArgs, ByVal UpperCase As Boolean)
        ' Control characters such as Backspace pass through untouched.
        If Char.IsControl(e.KeyChar) Then Exit Sub
        If UpperCase Then e.KeyChar = Char.ToUpper(e.KeyChar)
        ' Setting Handled discards the key. For example, "y" becomes "Y" and is kept, while "x" is
        ' dropped.
        e.Handled = (UCase(e.KeyChar) <> "Y" And UCase(e.KeyChar) <> "N")
    End Sub

End Class
