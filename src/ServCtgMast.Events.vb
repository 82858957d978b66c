' Maintains the service category records of the PAY table through a list panel and an entry panel
' on one form. Load fills the picker combos from CMAST, fills the e-file name list and binds the
' grid. New and Modify disable the list and show the entry panel, and Modify also loads the
' selected row through ShowRec. Save writes the panel back by TabId and reloads the grid, and Back
' restores the list. AddFlg, set by New or Modify, is the state that Save depends on.
Partial Public Class ServCtgMast
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Closing this form hides the ServMDI container and brings FrmMain back.
    ''' </summary>
    Private Sub ServCtgMast_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Call ServMDI.Hide()
        FrmMain.Show()

    End Sub

    ''' <summary>
    ''' The shared form key handling runs first for every key, and F7 is then handled here only
    ''' while the entry panel is open, so it does nothing from the list.
    ''' </summary>
    Private Sub ServCtgMast_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        'Form set key down
        Call FrmSetKeyDown(e, Me, PnlDGrdLst, PnlEntr, BtnNew, BtnMod, BtnRem, BtnQry, BtnPrnt, Nothing, BtnSave, BtnBack)

        If PnlEntr.Visible = True Then
            Select Case e.KeyCode
                Case Windows.Forms.Keys.F7
                    BtnChlDet_Click(sender, e)
            End Select
        End If

    End Sub

    ''' <summary>
    ''' The form is hidden before SetMdiChild attaches it to the MDI parent.
    ''' </summary>
    Private Sub ServCtgMast_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Hide()
        Call SetMdiChild(Me)
        ' BtnRem and TxtSearch_TextChanged both look this column up by the name NAME, so they
        ' depend on this rename.
        Me.DGrdLst.Columns.Item("SNAME").Name = "NAME"

        Call UpdtDBNullField(StructSM.con, "PAY")
        PnlDGrdLst.DbSourcePath = LanFilePath & "\data\STAXMAST.mdb"

        ' Each picker is filled from CMAST by TYPE: 1 for collectorate, 2 for division, 3 for
        ' range and 4 for banks. The challan bank and the facility bank therefore share the same
        ' list.
        Call FillComboWithId(CmbCollectr, "SELECT NAME,TabId FROM CMAST WHERE TYPE = 1 ORDER BY NAME", StructSM.con, 150, True)
        Call FillComboWithId(CmbDiv, "SELECT NAME,TabId FROM CMAST WHERE TYPE = 2 ORDER BY NAME", StructSM.con, 150, True)
        Call FillComboWithId(CmbRange, "SELECT NAME,TabId FROM CMAST WHERE TYPE = 3 ORDER BY NAME", StructSM.con, 150, True)
        Call FillComboWithId(CmbChlBank, "SELECT NAME,TabId FROM CMAST WHERE TYPE = 4 ORDER BY NAME", StructSM.con, 150, True)
        Call FillComboWithId(CmbFclPnBank, "SELECT NAME,TabId FROM CMAST WHERE TYPE = 4 ORDER BY NAME", StructSM.con, 150, True)

        Call FillTextList()
        Call SetHelpPath(Me, False, "STAXMAST.MDB")

        ' The grid is bound here from STAXMAST.MDB, sorted by name. SetContr4Grid then sets the
        ' state of Modify, Remove and Print from the grid's contents.
        Call myNTOOL.imsTools.ToolModule.SetDllGridFld(PnlDGrdLst, DATAPATH & "\STAXMAST.MDB", " ORDER BY NAME", STaxPswd, False)
        Call SetContr4Grid(DGrdLst, BtnMod, BtnRem, BtnPrnt, True, Nothing)
        ServMDI.tStripFrmNm.Text = "SERVICE CATEGORY MASTER"

    End Sub

    Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNew.Click

        ' AddFlg is passed to GetTabId on save, so it decides which TabId the UPDATE targets.
        AddFlg = True
        PnlDGrdLst.Enabled = False
        PnlEntr.Visible = True
        PnlEntr.BringToFront()
        ' A new category gets an editable e-file name with free typing allowed. ShowRec disables
        ' this box on modify until chkEdteName is ticked.
        CmbeFileCatgNm.Enabled = True
        CmbeFileCatgNm.DropDownStyle = ComboBoxStyle.DropDown
        Call ClearText(Me, PnlEntr)
        TxtCatgName.Focus()

    End Sub

    Private Sub BtnMod_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnMod.Click

        AddFlg = False
        PnlDGrdLst.Enabled = False
        PnlEntr.Visible = True
        PnlEntr.BringToFront()
        Call ShowRec()
        TxtCatgName.Focus()

    End Sub

    ''' <summary>
    ''' Fills the entry panel from the PAY row whose TabId matches the current grid row, and does
    ''' nothing when the grid is empty.
    ''' </summary>
    Private Sub ShowRec()

        If DGrdLst.Rows.Count > 0 Then
            StructM.cmd = New OleDb.OleDbCommand("Select * from Pay where TabId = ?", StructSM.con)
            StructM.cmd.Parameters.AddWithValue("?", DGrdLst.CurrentRow.Cells("TABID").Value)
            StructM.dr = StructM.cmd.ExecuteReader

            StructM.dr.Read()
            ' The result of Read is ignored, so HasRows is the guard. When no row matches, the
            ' panel keeps whatever ClearText or an earlier record left in it.
            If StructM.dr.HasRows Then
                TxtCatgName.Text = StructM.dr.Item("NAME").ToString
                CmbeFileCatgNm.Text = StructM.dr.Item("EFILETEXT").ToString
                ' The TabId picks the e-file box style. For example, TabId 5001 gives an editable
                ' drop-down, while TabId 12 gives a simple box.
                If Val(StructM.dr.Item("TABID").ToString) > 5000 Then CmbeFileCatgNm.DropDownStyle = ComboBoxStyle.DropDown Else CmbeFileCatgNm.DropDownStyle = ComboBoxStyle.Simple

                CmbeFileCatgNm.Enabled = False
                TxtEffDate.SetDateInShowFormat(StructM.dr.Item("FROMDATE").ToString, False)
                TxtAbatmt.Text = StructM.dr.Item("AMENT").ToString
                TxtNotifSr.Text = StructM.dr.Item("SRNOTIF").ToString
                TxtSec65.Text = StructM.dr.Item("CLAUSE65").ToString
                TxtMinCode.Text = StructM.dr.Item("MHCODE").ToString
                TxtTxColCode.Text = StructM.dr.Item("SHCODE1").ToString
                TxtOthRecCode.Text = StructM.dr.Item("SHCODE2").ToString
                TxtDedCode.Text = StructM.dr.Item("SHCODE3").ToString

                TxtMinAcNo.Text = StructM.dr.Item("ACCODE").ToString
                TxtTxColAcNo.Text = StructM.dr.Item("ACCODE1").ToString
                TxtOthRecAcNo.Text = StructM.dr.Item("ACCODE2").ToString
                TxtDedAcNo.Text = StructM.dr.Item("ACCODE3").ToString

                TxtTxColSCCD.Text = StructM.dr.Item("SCCD1").ToString
                TxtOthRecSCCD.Text = StructM.dr.Item("SCCD2").ToString
                TxtDedSCCD.Text = StructM.dr.Item("SCCD3").ToString

                ' SPCRTAVAIL is stored as 1 or 0. Setting the check box also fires
                ' ChkSpcRate_CheckedChanged, which shows or hides the rate panel.
                ChkSpcRate.Checked = IIf(Val(StructM.dr.Item("SPCRTAVAIL").ToString) = 1, True, False)
                TxtStRate.Text = StructM.dr.Item("STRATE").ToString
                TxtEducRate.Text = StructM.dr.Item("ECRATE").ToString
                TxtSheRate.Text = StructM.dr.Item("SHERATE").ToString

                ' Columns C1 to C5 hold CMAST TabIds, and they are mapped back to the combos in
                ' the same order that BtnSave writes them.
                Call GetSetComboId(CmbCollectr, False, CDbl(StructM.dr.Item("C1").ToString))
                Call GetSetComboId(CmbDiv, False, CDbl(StructM.dr.Item("C2").ToString))
                Call GetSetComboId(CmbRange, False, CDbl(StructM.dr.Item("C3").ToString))
                Call GetSetComboId(CmbChlBank, False, CDbl(StructM.dr.Item("C4").ToString))
                Call GetSetComboId(CmbFclPnBank, False, CDbl(StructM.dr.Item("C5").ToString))

                ' Item throws when a column is absent from the row. The empty Catch then skips the
                ' rest of this block, so a missing PENACCD also leaves LblDeptDesc unchanged.
                Try
                    txtPenAcNo.Text = StructM.dr.Item("PENACCD").ToString
                    LblDeptDesc.Text = StructM.dr.Item("DEPTDESC").ToString
                Catch
                End Try

                ' SBC and KC are guarded separately, so their absence does not affect the fields
                ' above.
                Try
                    txtSBC.Text = StructM.dr.Item("SBC").ToString
                    txtKC.Text = StructM.dr.Item("KC").ToString
                Catch
                End Try

            End If

            ' The shared command and reader are released here, before the entry panel is used.
            Call DisposeCmd(StructM.cmd, StructM.dr, Nothing)
        End If

    End Sub

    ''' <summary>
    ''' Asks before deleting, and No is the default answer.
    ''' </summary>
    Private Sub BtnRem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRem.Click

        If DGrdLst.Rows.Count > 0 Then

            If MsgBox("Would you like to remove Service Category : " & _
                      DGrdLst.CurrentRow.Cells("Name").Value & " ?", MsgBoxStyle.DefaultButton2 + _
                      MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

                ' After the delete, the row is taken out of the grid directly, so the list is not
                ' reloaded.
                Call DBQuery(StructSM.con, "Delete * from Pay where TabId = " & DGrdLst.CurrentRow.Cells("TABID").Value, True)
                DGrdLst.Rows.Remove(DGrdLst.CurrentRow)

            End If
        End If
        ' Focus returns to the grid whether or not anything was removed.
        DGrdLst.Focus()

    End Sub

    ''' <summary>
    ''' Saves the entry panel to its PAY row (a new row for an add), in the columns ShowRec reads
    ''' back, then reloads the list.
    ''' </summary>
    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click

        ' A blank or all-space name stops the save, and nothing is written.
        If TxtCatgName.Text.Trim = "" Then
            MsgBox("Please enter Name !", MsgBoxStyle.Information) : TxtCatgName.Focus()
            Exit Sub
        End If

        ' OleDb binds ? placeholders by position, not by name. The 29 SET values and the WHERE
        ' TabId must be added in exactly this order.
        Dim Cmd As New OleDb.OleDbCommand("UPDATE PAY SET [NAME] = ?,[EFILETEXT] = ?,[FROMDATE] = ?,[AMENT] = ?,[SRNOTIF] = ?,[CLAUSE65] = ?,[MHCODE] = ?,[SHCODE1] = ?,[SHCODE2] = ?,[SHCODE3] = ?," &
                                          "[ACCODE] = ?,[ACCODE1] = ?,[ACCODE2] = ?,[ACCODE3] = ?,[SCCD1] = ?,[SCCD2] = ?,[SCCD3] = ?,[SPCRTAVAIL] = ?,[STRATE] = ?,[ECRATE] = ?,[SHERATE] = ?," &
                                          "[C1] = ?,[C2] = ?,[C3] = ?,[C4] = ?,[C5] = ?,[PENACCD] = ?,[SBC] = ?,[KC] = ? WHERE TABID = ?", StructSM.con)
        Try
            ' The array holds 30 values that match the placeholders one for one, with GetTabId
            ' last for the WHERE clause. Inserting a column means inserting its value at the same
            ' position in both lists.
            For Each v As Object In New Object() {TxtCatgName.Text.Trim, CmbeFileCatgNm.Text.Trim, TxtEffDate.SetDateInSaveFormat, TxtAbatmt.Value, TxtNotifSr.Text, TxtSec65.Text,
                                                  TxtMinCode.Text, TxtTxColCode.Text, TxtOthRecCode.Text, TxtDedCode.Text, TxtMinAcNo.Text, TxtTxColAcNo.Text, TxtOthRecAcNo.Text, TxtDedAcNo.Text,
                                                  TxtTxColSCCD.Text, TxtOthRecSCCD.Text, TxtDedSCCD.Text, IIf(ChkSpcRate.Checked, 1, 0), TxtStRate.Value, TxtEducRate.Value, TxtSheRate.Value,
                                                  GetSetComboId(CmbCollectr.Text, True, 0), GetSetComboId(CmbDiv.Text, True, 0), GetSetComboId(CmbRange.Text, True, 0),
                                                  GetSetComboId(CmbChlBank.Text, True, 0), GetSetComboId(CmbFclPnBank.Text, True, 0), txtPenAcNo.Text, txtSBC.Value, txtKC.Value,
                                                  GetTabId(AddFlg, StructSM.con, "PAY", DGrdLst)}
                Cmd.Parameters.AddWithValue("?", v)
            Next
            ' Any failure in building the values or in running the UPDATE is only reported. The
            ' dispose, reload and Back below still run, so the entry panel closes either way.
            Cmd.ExecuteNonQuery()
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
        Call DisposeCmd(Cmd, Nothing)
        Call UpdtDBNullField(StructSM.con, "PAY")

        ' The grid is reloaded so that a new or renamed category appears in name order.
        Call myNTOOL.imsTools.ToolModule.SetDllGridFld(PnlDGrdLst, DATAPATH & "\STAXMAST.MDB", " ORDER BY NAME", STaxPswd, False)
        Call SetContr4Grid(DGrdLst, BtnMod, BtnRem, BtnPrnt, True, Nothing)
        ' Returns to the list panel the same way the Back button does.
        BtnBack_Click(sender, e)

    End Sub

    ' The reverse of BtnNew and BtnMod.
    Private Sub BtnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBack.Click
        ' Hiding the challan panel too means it starts closed the next time the entry panel opens.
        PnlChlDet.Visible = False
        PnlEntr.Visible = False
        PnlDGrdLst.Enabled = True
        DGrdLst.Focus()
    End Sub

    ' F7 shows or hides the default challan masters of the category.
    Private Sub BtnChlDet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnChlDet.Click
        ' The same key or button press toggles the panel, so a second F7 hides it again.
        PnlChlDet.Visible = Not PnlChlDet.Visible
        PnlChlDet.BringToFront()
        CmbCollectr.Focus()
    End Sub

    ''' <summary>
    ''' Lists the e-file names the categories already carry, for the e-file name of a new
    ''' category.
    ''' </summary>
    Private Sub FillTextList()
        ' The list is cleared first, so calling this again does not duplicate entries.
        CmbeFileCatgNm.Items.Clear()
        Dim Cmd As New OleDb.OleDbCommand("SELECT DISTINCT EFILETEXT FROM PAY ORDER BY EFILETEXT", StructSM.con)
        Dim Dr As OleDb.OleDbDataReader = Cmd.ExecuteReader
        Do While Dr.Read
            ' Blank or all-space e-file names are skipped, while the other names are added with
            ' their spacing unchanged.
            If Dr(0).ToString.Trim <> "" Then CmbeFileCatgNm.Items.Add(Dr(0).ToString)
        Loop
        Call DisposeCmd(Cmd, Dr)
    End Sub

    Private Sub ChkSpcRate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkSpcRate.CheckedChanged
        ' The rate fields are visible only while a special rate is marked as available.
        PnlSpcRate.Visible = ChkSpcRate.Checked
    End Sub

    Private Sub chkEdteName_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkEdteName.CheckedChanged
        ' Ticking this unlocks the e-file name that ShowRec locks on modify.
        CmbeFileCatgNm.Enabled = chkEdteName.Checked
    End Sub

    ' An e-file name picked for a category still unnamed names it too.
    Private Sub CmbeFileCatgNm_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbeFileCatgNm.SelectedIndexChanged
        If TxtCatgName.Text.Trim = "" Then TxtCatgName.Text = CmbeFileCatgNm.Text
    End Sub

    ''' <summary>
    ''' Shared key handling for the pickers and the e-file controls.
    ''' </summary>
    Private Sub CmbChlBank_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbChlBank.KeyDown, CmbCollectr.KeyDown, CmbDiv.KeyDown, CmbFclPnBank.KeyDown, CmbRange.KeyDown, CmbeFileCatgNm.KeyDown, chkEdteName.KeyDown
        ContKyDwn(sender, e)
    End Sub

    ''' <summary>
    ''' Shared key-press handling for the five CMAST pickers.
    ''' </summary>
    Private Sub CmbChlBank_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CmbChlBank.KeyPress, CmbCollectr.KeyPress, CmbDiv.KeyPress, CmbFclPnBank.KeyPress, CmbRange.KeyPress
        ContKyPress(sender, e)
    End Sub

    Private Sub DGrdLst_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGrdLst.CellEnter
        ' Entering a grid cell goes through ClearSearchTB with the search box.
        ClearSearchTB(e, TxtSearch, Nothing)
    End Sub

    Private Sub DGrdLst_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DGrdLst.KeyDown, TxtSearch.KeyDown
        ' Moving through the list starts a new search.
        Select Case e.KeyCode
            Case Keys.Up, Keys.Down, Keys.PageUp, Keys.PageDown
                TxtSearch.Text = ""
        End Select
    End Sub

    Private Sub TxtSearch_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSearch.TextChanged
        ' Each change to the search text runs a search of the NAME column.
        check4Search(DGrdLst, DGrdLst.Columns("NAME").Index, TxtSearch)
    End Sub

End Class
