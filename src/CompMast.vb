' Edits the assessee's master record. On load it fills the lookup combos from CMAST and PAY, reads
' the SASS row for Tool.AssId into the controls and reads three flags from SRET. SaveDetails
' writes the controls back to SASS and SRET through several UPDATE statements. BtnSave_Click first
' renumbers the CHAL periods if the challan type changed, then saves and closes. A ten-row grid
' holds service categories, which are edited through a pick-list panel, and function keys in
' CompMast_KeyDown route to the same button handlers.
Imports myNTOOL.ExcelTool

Partial Public Class CompMast
    Inherits Form

#Region "Methods"

    ''' <summary>
    ''' SASS updates run on Tool.StructM.con and are limited to the Tool.AssId row, so they change
    ''' nothing if that row is absent. The SRET updates run on Tool.StructAss.con with no WHERE, so
    ''' they set those columns on every SRET row there. CATEGORY and PANO are shown on load but
    ''' never written here.
    ''' </summary>
    Sub SaveDetails()

        ' Neither box checked leaves 0, and the load code reads that back as both unchecked, since
        ' 0 Mod 2 = 0 and 0 < 2.
        Dim b4BsnssCntrUdptd As Integer = 0
        If ChkServPrvd.Checked And ChkServRecpt.Checked Then
            b4BsnssCntrUdptd = 3
        ElseIf ChkServPrvd.Checked And ChkServRecpt.Checked = False Then
            b4BsnssCntrUdptd = 1
        ElseIf ChkServPrvd.Checked = False And ChkServRecpt.Checked Then
            b4BsnssCntrUdptd = 2
        End If

        ' Text is written inside quoted literals with each single quote doubled, so O'Neil becomes
        ' O''Neil. Combo indexes are stored one-based to match the "- 1" on load, so an empty
        ' selection (-1) is saved as 0. Checkboxes use 2/1 or 1/0 codes, which the load
        ' comparisons expect. The lookup columns take whatever Tool.GetSetComboId returns for the
        ' combo text, the same ids that load later passes back to it with False.
        Tool.DBQuery(Tool.StructM.con, "Update SASS Set ASSNAME = '" & TxtAssNm.Text.Replace("'", "''") & "'," _
                     & "NAME = '" & TxtCompNm.Text.Replace("'", "''") & "',NAME1 = '" & TxtCompNm1.Text.Replace("'", "''") & "'," _
                     & "STAXNO = '" & TxtSTaxCode.Text.Replace("'", "''") & "',REGNO = '" & TxtSTaxReg.Text.Replace("'", "''") & "'," _
                     & "PANNAME = '" & TxtPanName.Text.Replace("'", "''") & "'," _
                     & "RETURN = " & CmbChlType.SelectedIndex + 1 & ",[DATE] = '" & TxtBusCmDate.SetDateInSaveFormat() & "'," _
                     & "[NATIONAL] = " & IIf(ChkPrvBothServ.Checked = True, 2, 1) & ",NATURE = " & IIf(RdMorePrems.Checked = True, 2, 1) & "," _
                     & "VNAME = '" & TxtContNm.Text.Replace("'", "''") & "',VCAP = '" & TxtContDesg.Text.Replace("'", "''") & "'," _
                     & "VADD1 = '" & TxtAddr1.Text.Replace("'", "''") & "',VADD2 = '" & TxtAddr2.Text.Replace("'", "''") & "',VADD3 = '" & TxtAddr3.Text.Replace("'", "''") & "'," _
                     & "AMEND = " & CmbApplType.SelectedIndex + 1 & ",DAMEND = '" & TxtAmdntDate.SetDateInSaveFormat() & "'," _
                     & "LTAXPAYR = " & IIf(ChkLTaxPyr.Checked = True, 1, 0) & ",LTUCITYNM = '" & TxtLtuNm.Text.Replace("'", "''") & "'," _
                     & "LSTAX = " & b4BsnssCntrUdptd & "," _
                     & "OSTAX1 = " & IIf(ChkInpServDist.Checked = True, 2, 1) & ",OSTAX2 = " & IIf(ChkAnyPrvTx.Checked = True, 2, 1) & "," _
                     & "COLRT = " & Tool.GetSetComboId(CmbCollectr.Text, True, 0) & ",RANGE = " & Tool.GetSetComboId(CmbRange.Text, True, 0) & "," _
                     & "BANKS = " & Tool.GetSetComboId(CmbChlBank.Text, True, 0) & ",DIVSN = " & Tool.GetSetComboId(CmbDiv.Text, True, 0) & "," _
                     & "FBANK = " & Tool.GetSetComboId(CmbFclPnBank.Text, True, 0) & "," _
                     & "PRMCODENO = '" & TxtPremCode.Text.Replace("'", "''") & "',OADD1 = '" & TxtPremAdd1.Text.Replace("'", "''") & "',OADD2 = '" & TxtPremAdd2.Text.Replace("'", "''") & "'," _
                     & "OAREA = '" & TxtPremAdd3.Text.Replace("'", "''") & "',OCITY= '" & TxtPremAdd4.Text.Replace("'", "''") & "'," _
                     & "OPIN= '" & TxtPremPin.Text.Replace("'", "''") & "',OSTATE = '" & TxtPremAdd5.Text.Replace("'", "''") & "',COMPTYPE = " & CmbPubPvt.SelectedIndex + 1 _
                     & " WHERE TABID = " & Tool.AssId, True)
        ' Stored as 1 or 0, and load checks it with = 1.
        Tool.DBQuery(Tool.StructM.con, "UPDATE SASS SET [TOVER60LAKHS] = " & IIf(ChkTOver60Lakhs.Checked, 1, 0) & " WHERE TABID = " & Tool.AssId, True)
        ' Grid rows 0 to 9 map to CAT01 to CAT10, so the grid needs at least ten rows, which load
        ' creates. Blank rows are passed to GetSetComboId like any other.
        Tool.DBQuery(Tool.StructM.con, "Update SASS Set CAT01 = " & Tool.GetSetComboId(DGrdServCatg.Rows.Item(0).Cells(0).Value, True, 0) _
                     & ",CAT02 = " & Tool.GetSetComboId(DGrdServCatg.Rows.Item(1).Cells(0).Value, True, 0) _
                     & ",CAT03 = " & Tool.GetSetComboId(DGrdServCatg.Rows.Item(2).Cells(0).Value, True, 0) & "," _
                     & "CAT04 = " & Tool.GetSetComboId(DGrdServCatg.Rows.Item(3).Cells(0).Value, True, 0) _
                     & ",CAT05 = " & Tool.GetSetComboId(DGrdServCatg.Rows.Item(4).Cells(0).Value, True, 0) _
                     & ",CAT06 = " & Tool.GetSetComboId(DGrdServCatg.Rows.Item(5).Cells(0).Value, True, 0) & "," _
                     & "CAT07 = " & Tool.GetSetComboId(DGrdServCatg.Rows.Item(6).Cells(0).Value, True, 0) _
                     & ",CAT08 = " & Tool.GetSetComboId(DGrdServCatg.Rows.Item(7).Cells(0).Value, True, 0) _
                     & ",CAT09 = " & Tool.GetSetComboId(DGrdServCatg.Rows.Item(8).Cells(0).Value, True, 0) & "," _
                     & "CAT10 = " & Tool.GetSetComboId(DGrdServCatg.Rows.Item(9).Cells(0).Value, True, 0) _
                     & " WHERE TABID = " & Tool.AssId, True)
        ' E3 mirrors the checkbox that also sets NATIONAL to 2. Load takes that box from NATIONAL
        ' and never reads E3 back.
        Tool.DBQuery(Tool.StructAss.con, "Update SRET Set [E3] = '" & IIf(ChkPrvBothServ.Checked = True, "Y", "N") & "',[E1] = '" _
                     & IIf(ChkExmpServ.Checked = True, "Y", "N") & "',[E2] = '" & IIf(ChkMfgExmGds.Checked = True, "Y", "N") & "'", True)
        Tool.DBQuery(Tool.StructM.con, "UPDATE SASS SET [PPHONE] = '" & TxtPhone.Text.Replace("'", "''") & "',[PMOBILE] = '" _
                     & TxtMobile.Text.Replace("'", "''") & "',[PEMAIL] = '" & TxteMail.Text.Replace("'", "''") & "' WHERE TABID = " & Tool.AssId, False)
        Tool.DBQuery(Tool.StructAss.con, "Update SRET Set [E6] = '" & IIf(ChkMantSepAcCVAT.Checked = True, "Y", "N") & "'", True)
        Tool.DBQuery(Tool.StructM.con, "UPDATE SASS SET [HUFIND] = " & IIf(chkHUF.Checked = True, 1, 0) & " WHERE TABID = " & Tool.AssId, False)
    End Sub

#End Region

#Region "Button"

    ''' <summary>
    ''' The challan type already stored is compared with the new choice before anything is saved, so
    ''' CHAL periods are renumbered only on a real change. A stored 0, as for a record never saved,
    ''' skips the remap.
    ''' </summary>
    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Try
            Dim ChlTyp As Integer = CInt(Tool.GetValue(Tool.StructM.con, "SELECT RETURN FROM SASS WHERE TABID = " & Tool.AssId, True))
            If ChlTyp > 0 Then
                If ChlTyp <> CmbChlType.SelectedIndex + 1 Then

                    ' Index 0 (value 1) is Monthly and index 1 (value 2) is Quarterly, as the
                    ' messages show. CHAL.MONTH holds 1 to 4 for quarters or 1 to 12 for months.
                    Select Case CmbChlType.SelectedIndex + 1
                        Case 1

                            MsgBox("CHALLAN TYPE CHANGED FROM 'Quarterly' TO 'Monthly' !" & vbNewLine _
                                   & "Please Re-check all the Challan detail before preparing Return !", MsgBoxStyle.Information)
                            ' Each quarter moves to its last month, working from the highest down.
                            ' Each new value (12, 9, 6, 3) is then never matched by a later WHERE.
                            ' Starting with 1 to 3 would let the 3 to 9 step catch quarter 1 and
                            ' move it to 9.
                            Tool.DBQuery(Tool.StructAss.con, "UPDATE CHAL SET [MONTH] = 12 WHERE [MONTH] = 4", True)
                            Tool.DBQuery(Tool.StructAss.con, "UPDATE CHAL SET [MONTH] = 9 WHERE [MONTH] = 3", True)
                            Tool.DBQuery(Tool.StructAss.con, "UPDATE CHAL SET [MONTH] = 6 WHERE [MONTH] = 2", True)
                            Tool.DBQuery(Tool.StructAss.con, "UPDATE CHAL SET [MONTH] = 3 WHERE [MONTH] = 1", True)

                        Case 2

                            MsgBox("CHALLAN TYPE CHANGED FROM 'Monthly' TO 'Quarterly' !" & vbNewLine _
                                   & "Please Re-check all the Challan detail before preparing Return !", MsgBoxStyle.Information)
                            ' Months fold into quarters in ascending order, so month 5 becomes 2.
                            ' Each result (1 to 4) is below every month a later step looks for.
                            ' Running 10 to 12 first would produce 4, which the 4 to 6 step would
                            ' then change to 2.
                            Tool.DBQuery(Tool.StructAss.con, "UPDATE CHAL SET [MONTH] = 1 WHERE ([MONTH] = 1 OR [MONTH] = 2 OR [MONTH] = 3)", True)
                            Tool.DBQuery(Tool.StructAss.con, "UPDATE CHAL SET [MONTH] = 2 WHERE ([MONTH] = 4 OR [MONTH] = 5 OR [MONTH] = 6)", True)
                            Tool.DBQuery(Tool.StructAss.con, "UPDATE CHAL SET [MONTH] = 3 WHERE ([MONTH] = 7 OR [MONTH] = 8 OR [MONTH] = 9)", True)
                            Tool.DBQuery(Tool.StructAss.con, "UPDATE CHAL SET [MONTH] = 4 WHERE ([MONTH] = 10 OR [MONTH] = 11 OR [MONTH] = 12)", True)

                    End Select

                End If
            End If
        Catch
            ' Any failure in the check or the remap shows the error and returns before
            ' SaveDetails. The form stays open and nothing is saved.
            MsgBox(Err.Description, MsgBoxStyle.Critical)
            Exit Sub
        End Try
        ' This runs only when the remap above completed without an error, so the new challan type
        ' is saved together with the converted periods.
        SaveDetails()
        ' Closing raises CompMast_FormClosing, which refreshes the main screen.
        Me.Close()
    End Sub


    ''' <summary>
    ''' All ten options are reset to transparent first, so only the control that just took focus
    ''' stays highlighted. sender is typed Object, so setting its BackColor is bound at run time.
    ''' </summary>
    Private Sub ChkAnyPrvTx_GotFocus(sender As Object, e As EventArgs) Handles ChkAnyPrvTx.GotFocus, ChkInpServDist.GotFocus, ChkLTaxPyr.GotFocus, ChkPrvBothServ.GotFocus, ChkServPrvd.GotFocus, ChkServRecpt.GotFocus, ChkExmpServ.GotFocus, ChkMfgExmGds.GotFocus, RdMorePrems.GotFocus, RdOnePrems.GotFocus
        ChkAnyPrvTx.BackColor = Color.Transparent
        ChkInpServDist.BackColor = Color.Transparent
        ChkLTaxPyr.BackColor = Color.Transparent
        ChkPrvBothServ.BackColor = Color.Transparent
        ChkServPrvd.BackColor = Color.Transparent
        ChkServRecpt.BackColor = Color.Transparent
        ChkExmpServ.BackColor = Color.Transparent
        ChkMfgExmGds.BackColor = Color.Transparent
        RdMorePrems.BackColor = Color.Transparent
        RdOnePrems.BackColor = Color.Transparent
        sender.BackColor = Color.WhiteSmoke
    End Sub

    Private Sub ChkAnyPrvTx_KeyDown(sender As Object, e As KeyEventArgs) Handles ChkAnyPrvTx.KeyDown, ChkInpServDist.KeyDown, ChkLTaxPyr.KeyDown, ChkPrvBothServ.KeyDown, ChkServPrvd.KeyDown, ChkServRecpt.KeyDown, ChkExmpServ.KeyDown, ChkMfgExmGds.KeyDown, RdMorePrems.KeyDown, RdOnePrems.KeyDown
        Tool.ContKyDwn(sender, e)
    End Sub

    ''' <summary>
    ''' SaveDetails runs first so the stored record matches the screen. Tool.PrntRepFlg is set
    ''' before PrintOpt is shown.
    ''' </summary>
    Private Sub BtnRetST1_Click(sender As Object, e As EventArgs) Handles BtnRetST1.Click
        SaveDetails()
        Tool.PrntRepFlg = "FORMST1"
        PrintOpt.Show()
    End Sub

    Private Sub BtnPartner_Click(sender As Object, e As EventArgs) Handles BtnPartner.Click
        PartMast.Show()
    End Sub

    ''' <summary>
    ''' Add and Remove stay disabled while the pick panel is open, so the grid cannot change under
    ''' it. BtnServBack_Click enables them again.
    ''' </summary>
    Private Sub btnSrvAdd_Click(sender As Object, e As EventArgs) Handles btnSrvAdd.Click
        PnlServLst.Visible = True
        PnlServLst.BringToFront()
        btnSrvAdd.Enabled = False
        btnServRemove.Enabled = False
        CmbCatgLst.SelectedIndex = 0
        CmbCatgLst.Focus()
    End Sub

    ''' <summary>
    ''' The chosen category goes into the first row that is Nothing or blank. Removal keeps filled
    ''' rows together at the top, so the rows checked before that one are all the filled rows. A
    ''' case-insensitive match among them stops with the duplicate message and leaves the panel
    ''' open. If all ten rows are filled, nothing is added.
    ''' </summary>
    Private Sub btnServSave_Click(sender As Object, e As EventArgs) Handles btnServSave.Click
        For i As Integer = 0 To (DGrdServCatg.Rows.Count - 1)
            If IsNothing(DGrdServCatg.Rows(i).Cells(0).Value) Then
                DGrdServCatg.Rows(i).Cells(0).Value = CmbCatgLst.Text
                Exit For
            ElseIf DGrdServCatg.Rows(i).Cells(0).Value.ToString.Trim = "" Then
                DGrdServCatg.Rows(i).Cells(0).Value = CmbCatgLst.Text
                Exit For
            ElseIf UCase(DGrdServCatg.Rows(i).Cells(0).Value.ToString.Trim) = UCase(CmbCatgLst.Text.Trim) Then
                MsgBox(Tool.padright(CmbCatgLst.Text, 150, " "c).Trim & " is already Available !" & vbNewLine & "Duplicate Service Not Allowed ?", MsgBoxStyle.Critical, "Duplicate Service")
                CmbCatgLst.Focus()
                Exit Sub
            End If
        Next
        BtnServBack_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Both buttons are enabled again, then Add is disabled when the tenth row holds a category,
    ''' because no free row is left.
    ''' </summary>
    Private Sub BtnServBack_Click(sender As Object, e As EventArgs) Handles BtnServBack.Click
        PnlServLst.Visible = False
        btnSrvAdd.Enabled = True
        btnServRemove.Enabled = True
        If IsNothing(DGrdServCatg.Rows(DGrdServCatg.Rows.Count - 1).Cells(0).Value) Then
            btnSrvAdd.Enabled = True
        ElseIf DGrdServCatg.Rows(DGrdServCatg.Rows.Count - 1).Cells(0).Value.ToString.Trim <> "" Then
            btnSrvAdd.Enabled = False
        End If
        DGrdServCatg.Focus()
    End Sub


    ''' <summary>
    ''' Only a filled current row is handled. When its text runs past 150 characters, the part from
    ''' position 150 is read as the category id and checked with Tool.CheckCatgInUse. A category in
    ''' use is refused before the row is touched.
    ''' </summary>
    Private Sub btnServRemove_Click(sender As Object, e As EventArgs) Handles btnServRemove.Click
        If Not IsNothing(DGrdServCatg.CurrentRow.Cells(0).Value) Then
            Dim CtIUd As Boolean = False
            If DGrdServCatg.CurrentRow.Cells(0).Value.ToString.Length > 150 Then
                If Tool.CheckCatgInUse(CDbl(DGrdServCatg.CurrentRow.Cells(0).Value.ToString.Substring(150))) Then
                    CtIUd = True
                End If
            End If
            If CtIUd = True Then
                MsgBox("'" & DGrdServCatg.CurrentRow.Cells(0).Value.ToString().Substring(0, 150).Trim & "' is already in used !" & vbNewLine & "You can not remove selected Service.", MsgBoxStyle.Critical, "Not Remove")
                DGrdServCatg.Focus()
                Exit Sub
            End If
            DGrdServCatg.CurrentRow.Cells(0).Value = ""
            ' The emptied row is bubbled down to the bottom. Removing A from A, B, C gives B at
            ' row 0, then C at row 1, with "" moving on to the last row. Filled rows stay
            ' together, and each Value must be non-Nothing for ToString, which the "" rows from
            ' load ensure.
            For i As Integer = DGrdServCatg.CurrentRow.Index To (DGrdServCatg.Rows.Count - 1)
                If DGrdServCatg.Rows(i).Cells(0).Value.ToString.Trim = "" Then
                    If i < (DGrdServCatg.Rows.Count - 1) Then
                        DGrdServCatg.Rows(i).Cells(0).Value = DGrdServCatg.Rows(i + 1).Cells(0).Value
                        DGrdServCatg.Rows(i + 1).Cells(0).Value = ""
                    End If
                End If
            Next
            ' Add is enabled only when the bottom row is now free.
            If DGrdServCatg.Rows(DGrdServCatg.Rows.Count - 1).Cells(0).Value.ToString.Trim = "" Then
                btnSrvAdd.Enabled = True
            End If
        End If
    End Sub


    Private Sub CmbCatgLst_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CmbCatgLst.KeyPress
        Tool.ContKyPress(sender, e)
    End Sub

    ' Each of these buttons brings up its own panel of the assessee's details in place of the others.
    Private Sub BtnServCatg_Click(sender As Object, e As EventArgs) Handles BtnServCatg.Click, BtnContPers.Click, BtnPrntDet.Click, BtnChlDet.Click, BtnPremise.Click
        ' The sender's position among the five buttons selects the panel at the same position. The
        ' sender must be one of those buttons, and CompMast_KeyDown passes one.
        Dim Pnl() As Panel = {PnlServCatg, PnlContPers, PnlPrntDet, PnlChlDet, PnlPrmsDet}
        Dim i As Integer = Array.IndexOf(New Button() {BtnServCatg, BtnContPers, BtnPrntDet, BtnChlDet, BtnPremise}, sender)
        For j As Integer = 0 To Pnl.Length - 1
            Pnl(j).Visible = (j = i)
        Next
        Pnl(i).BringToFront()
    End Sub

#End Region

#Region "Form"

    ''' <summary>
    ''' Fills the masters' lists and shows the assessee's SASS row and the return flags SaveDetails
    ''' writes.
    ''' </summary>
    Private Sub CompMast_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Hide()
        Tool.SetMdiChild(Me)
        ServMDI.tStripFrmNm.Text = "ASSESSEE DETAIL"
        Dim Cmbs() As ComboBox = {CmbCollectr, CmbDiv, CmbRange, CmbChlBank, CmbFclPnBank}
        For i As Integer = 0 To 4
            ' CMAST TYPE 1 collectorate, 2 division, 3 range, 4 banks (both bank lists).
            Tool.FillComboWithId(Cmbs(i), "SELECT NAME,TabId FROM CMAST WHERE TYPE = " & Math.Min(i + 1, 4) & " ORDER BY NAME", Tool.StructSM.con)
        Next
        Tool.FillComboWithId(CmbCatgLst, "SELECT NAME,TabId FROM PAY ORDER BY NAME", Tool.StructSM.con, 150, False)
        ' SaveDetails reads the ten category rows CAT01 to CAT10.
        DGrdServCatg.Columns.Add("CATG", "")
        DGrdServCatg.Columns(0).Width = DGrdServCatg.Width - 30
        For i As Integer = 1 To 10 : DGrdServCatg.Rows.Add("") : Next ' empty rows hold "", as BtnServBack_Click expects

        ' If no SASS row matches, the controls keep their defaults and Dr.Read skips the whole
        ' block.
        Dim Cmd As New OleDb.OleDbCommand("SELECT * FROM SASS WHERE TABID = ?", Tool.StructM.con)
        Cmd.Parameters.AddWithValue("?", Tool.AssId)
        Dim Dr As OleDb.OleDbDataReader = Cmd.ExecuteReader
        If Dr.Read Then
            TxtAssNm.Text = Dr("ASSNAME").ToString : TxtCompNm.Text = Dr("NAME").ToString : TxtCompNm1.Text = Dr("NAME1").ToString
            TxtPan.Text = Dr("PANO").ToString : TxtPanName.Text = Dr("PANNAME").ToString
            ' Status and PAN are display-only here, because SaveDetails never writes CATEGORY or
            ' PANO.
            CmbStatus.SelectedIndex = CmbStatus.FindString(Tool.GetStStr(Val(Dr("CATEGORY").ToString)))
            TxtSTaxCode.Text = Dr("STAXNO").ToString : TxtSTaxReg.Text = Dr("REGNO").ToString
            ' A stored 0 or empty value gives Val 0, so the index becomes -1, which clears the
            ' selection. Saving such a combo writes 0 back.
            CmbChlType.SelectedIndex = Val(Dr("RETURN").ToString) - 1
            TxtBusCmDate.SetDateInShowFormat(Dr("DATE").ToString, False)
            ChkPrvBothServ.Checked = (Val(Dr("NATIONAL").ToString) = 2)
            RdMorePrems.Checked = (Val(Dr("NATURE").ToString) = 2) : RdOnePrems.Checked = Not RdMorePrems.Checked
            TxtContNm.Text = Dr("VNAME").ToString : TxtContDesg.Text = Dr("VCAP").ToString
            TxtAddr1.Text = Dr("VADD1").ToString : TxtAddr2.Text = Dr("VADD2").ToString : TxtAddr3.Text = Dr("VADD3").ToString
            CmbApplType.SelectedIndex = Val(Dr("AMEND").ToString) - 1
            TxtAmdntDate.SetDateInShowFormat(Dr("DAMEND").ToString, False)
            ChkLTaxPyr.Checked = (Val(Dr("LTAXPAYR").ToString) = 1) : TxtLtuNm.Text = Dr("LTUCITYNM").ToString
            ' LSTAX 1 provider, 2 recipient, 3 both.
            ChkServPrvd.Checked = (Val(Dr("LSTAX").ToString) Mod 2 = 1) : ChkServRecpt.Checked = (Val(Dr("LSTAX").ToString) >= 2)
            ChkInpServDist.Checked = (Val(Dr("OSTAX1").ToString) = 2) : ChkAnyPrvTx.Checked = (Val(Dr("OSTAX2").ToString) = 2)
            Tool.GetSetComboId(CmbCollectr, False, Val(Dr("COLRT").ToString)) : Tool.GetSetComboId(CmbRange, False, Val(Dr("RANGE").ToString))
            Tool.GetSetComboId(CmbChlBank, False, Val(Dr("BANKS").ToString)) : Tool.GetSetComboId(CmbDiv, False, Val(Dr("DIVSN").ToString))
            Tool.GetSetComboId(CmbFclPnBank, False, Val(Dr("FBANK").ToString))
            TxtPremCode.Text = Dr("PRMCODENO").ToString : TxtPremAdd1.Text = Dr("OADD1").ToString : TxtPremAdd2.Text = Dr("OADD2").ToString
            TxtPremAdd3.Text = Dr("OAREA").ToString : TxtPremAdd4.Text = Dr("OCITY").ToString : TxtPremPin.Text = Dr("OPIN").ToString : TxtPremAdd5.Text = Dr("OSTATE").ToString
            CmbPubPvt.SelectedIndex = Val(Dr("COMPTYPE").ToString) - 1
            ChkTOver60Lakhs.Checked = (Val(Dr("TOVER60LAKHS").ToString) = 1)
            TxtPhone.Text = Dr("PPHONE").ToString : TxtMobile.Text = Dr("PMOBILE").ToString : TxteMail.Text = Dr("PEMAIL").ToString
            chkHUF.Checked = (Val(Dr("HUFIND").ToString) = 1)
            ' Each stored CATnn id is compared with the id part of every list item. A row stays ""
            ' when no item carries that id, for example when the stored id is 0.
            For i As Integer = 1 To 10
                For Each Itm As String In CmbCatgLst.Items
                    If Val(Itm.Substring(150)) = Val(Dr("CAT" & i.ToString("00")).ToString) Then DGrdServCatg.Rows(i - 1).Cells(0).Value = Itm
                Next
            Next
        End If
        Tool.DisposeCmd(Cmd, Dr)
        ' Here GetValue returns the first SRET row as an array in SELECT order, so Ef(0) is E1,
        ' Ef(1) is E2 and Ef(2) is E6.
        Dim Ef() As Object = Tool.GetValue(Tool.StructAss.con, "SELECT E1,E2,E6 FROM SRET", False)
        ChkExmpServ.Checked = (Ef(0) = "Y") : ChkMfgExmGds.Checked = (Ef(1) = "Y") : ChkMantSepAcCVAT.Checked = (Ef(2) = "Y")
    End Sub

    Private Sub CompMast_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' F2, F3, F5, F7 and F9 map by position to the five panel buttons. The matching Button is
        ' passed as sender so that Array.IndexOf in BtnServCatg_Click finds it.
        Dim i As Integer = Array.IndexOf(New Keys() {Keys.F2, Keys.F3, Keys.F5, Keys.F7, Keys.F9}, e.KeyCode)
        If i >= 0 Then BtnServCatg_Click((New Button() {BtnServCatg, BtnContPers, BtnPrntDet, BtnChlDet, BtnPremise})(i), e)
        Select Case e.KeyCode
            Case Keys.F8 : BtnPartner_Click(sender, e)
            ' F10 takes the same path as the Save button, including the challan remap and the
            ' close.
            Case Keys.F10 : BtnSave_Click(sender, e)
            Case Keys.F11 : BtnRetST1_Click(sender, e)
            Case Keys.Escape
                e.Handled = True
                ' Escape first closes the category pick panel if it is open, and only otherwise
                ' closes the form.
                If PnlServLst.Visible Then BtnServBack_Click(sender, e) Else Me.Close()
        End Select
    End Sub

    ' Back on the start screen, which shows the details as saved.
    Private Sub CompMast_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' This runs on every close, whether or not SaveDetails ran first, and ServMDI is hidden
        ' afterwards.
        Tool.GetAssMastVal()
        FrmMain.ShowAssInfo()
        ServMDI.Hide()
    End Sub

#End Region

End Class
