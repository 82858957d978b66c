' Lets the user view and edit return-filing details and twelve monthly (or four quarterly) dates
' for rows of the PSET table. The form switches between a grid panel listing the rows and an entry
' panel for one row. Opening a row copies its grid cells into the entry controls through ShowRec.
' Saving writes an UPDATE keyed on the row's TABID, hands the edited values to SetContr4Grid for
' the grid, and then returns to the list.
Imports myNTOOL
Public Class FrmRetReg

  Private Sub FrmRetReg_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    ServMDI.Hide()
  End Sub

  Private Sub FrmRetReg_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
    ' Shared keys go through FrmSetKeyDown first; F5 (open details) and F7 (refresh) are handled
    ' here only while the grid panel is showing.
    FrmSetKeyDown(e, Me, PnlDGrd, PnlEntr, Nothing, BtnRetDet, Nothing, BtnQry, BtnPrnt, Nothing, BtnSave, BtnBack)
    If PnlDGrd.Visible Then
      Select Case e.KeyCode
        Case Keys.F5
          BtnRetDet_Click(sender, e)
        Case Keys.F7
          BtnRefDet_Click(sender, e)
      End Select
    End If
  End Sub

  Private Sub FrmRetReg_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    ' The form stays hidden while it is attached as an MDI child, PSET is passed to
    ' UpdtDBNullField and the grid is wired, and is shown only after those steps.
    Me.Hide()
    SetMdiChild(Me)
    Tool.UpdtDBNullField(StructY.con, "PSET")
    SetHelpPath(Me, True, "")
    SetContr4Grid(DGrdLst, BtnRetDet, Nothing, BtnPrnt, False, Nothing)
    Me.Show()
  End Sub

  Private Sub BtnRetDet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRetDet.Click
    PnlDGrd.Visible = False
    PnlEntr.Visible = True
    PnlEntr.BringToFront()
    ' ShowRec fills the controls before focus moves, so the first status combo already shows the
    ' row's value when it gets focus.
    ShowRec()
    CmbRetSt1.Focus()
  End Sub

  Sub ShowRec()
    ' With an empty grid nothing is copied, so the entry controls keep whatever they held before.
    If DGrdLst.Rows.Count > 0 Then
      TxtAssName.Text = DGrdLst.CurrentRow.Cells("ASSNAME").Value
      TxtFlNo.Text = DGrdLst.CurrentRow.Cells("FILENO").Value
      TxtChlType.Text = DGrdLst.CurrentRow.Cells("CHLTYPE").Value

      CmbRetSt1.SelectedIndex = 0
      ' Status codes are 1-based and the combo index is 0-based: R1STATUS 3 selects index 2, and
      ' saving writes 2 + 1 = 3 back. A code of 1 or less stays at index 0.
      If DGrdLst.CurrentRow.Cells("R1STATUS").Value > 1 Then CmbRetSt1.SelectedIndex = Val(DGrdLst.CurrentRow.Cells("R1STATUS").Value) - 1
      ' The text comes from the DR1DATE cell, but saving writes it to R1DATE after
      ' SetDateInSaveFormat; the second return uses DR2DATE and R2DATE the same way.
      TxtRetSubDt1.Text = DGrdLst.CurrentRow.Cells("DR1DATE").Value
      TxtRetRecNo1.Text = DGrdLst.CurrentRow.Cells("R1NO").Value
      TxtRetRem1.Text = DGrdLst.CurrentRow.Cells("R1REASON").Value
      CmbRetSt2.SelectedIndex = 0
      If DGrdLst.CurrentRow.Cells("R2STATUS").Value > 1 Then CmbRetSt2.SelectedIndex = Val(DGrdLst.CurrentRow.Cells("R2STATUS").Value) - 1
      TxtRetSubDt2.Text = DGrdLst.CurrentRow.Cells("DR2DATE").Value
      TxtRetRecNo2.Text = DGrdLst.CurrentRow.Cells("R2NO").Value
      TxtRetRem2.Text = DGrdLst.CurrentRow.Cells("R2REASON").Value

      ' DC1 to DC12 fill the boxes from April to March, and saving writes them back to C1 to C12
      ' in the same order.
      TxtAprDt.Text = DGrdLst.CurrentRow.Cells("DC1").Value
      TxtMayDt.Text = DGrdLst.CurrentRow.Cells("DC2").Value
      TxtJunDt.Text = DGrdLst.CurrentRow.Cells("DC3").Value
      TxtJulDt.Text = DGrdLst.CurrentRow.Cells("DC4").Value
      TxtAugDt.Text = DGrdLst.CurrentRow.Cells("DC5").Value
      TxtSepDt.Text = DGrdLst.CurrentRow.Cells("DC6").Value
      TxtOctDt.Text = DGrdLst.CurrentRow.Cells("DC7").Value
      TxtNovDt.Text = DGrdLst.CurrentRow.Cells("DC8").Value
      TxtDecDt.Text = DGrdLst.CurrentRow.Cells("DC9").Value
      TxtJanDt.Text = DGrdLst.CurrentRow.Cells("DC10").Value
      TxtFebDt.Text = DGrdLst.CurrentRow.Cells("DC11").Value
      TxtMarDt.Text = DGrdLst.CurrentRow.Cells("DC12").Value

      ' Labels and visibility are reset on every call, because a quarterly row shown earlier
      ' leaves them renamed and hidden.
      LblApr.Text = "April" : LblMay.Text = "May" : LblJun.Text = "June" : LblJul.Text = "July"
      LblAug.Visible = True : TxtAugDt.Visible = True
      LblSep.Visible = True : TxtSepDt.Visible = True
      LblOct.Visible = True : TxtOctDt.Visible = True
      LblNov.Visible = True : TxtNovDt.Visible = True
      LblDec.Visible = True : TxtDecDt.Visible = True
      LblJan.Visible = True : TxtJanDt.Visible = True
      LblFeb.Visible = True : TxtFebDt.Visible = True
      LblMar.Visible = True : TxtMarDt.Visible = True
      ' A challan type starting with "Q" is quarterly: the first four boxes are relabelled as
      ' quarters and the other eight are hidden. The hidden boxes still hold their DC values, and
      ' saving still writes them.
      If Mid(TxtChlType.Text, 1, 1) = "Q" Then
        LblApr.Text = "April - June"
        LblMay.Text = "July - September"
        LblJun.Text = "October - December"
        LblJul.Text = "January - March"
        LblAug.Visible = False : TxtAugDt.Visible = False
        LblSep.Visible = False : TxtSepDt.Visible = False
        LblOct.Visible = False : TxtOctDt.Visible = False
        LblNov.Visible = False : TxtNovDt.Visible = False
        LblDec.Visible = False : TxtDecDt.Visible = False
        LblJan.Visible = False : TxtJanDt.Visible = False
        LblFeb.Visible = False : TxtFebDt.Visible = False
        LblMar.Visible = False : TxtMarDt.Visible = False
      End If

    End If
  End Sub

  Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
    ' With no current row there is nothing to update, so the form just goes back to the list.
    If DGrdLst.CurrentRow Is Nothing Then BtnBack_Click(sender, e) : Exit Sub
    ' Single quotes in free-text fields are doubled before being placed inside the quoted SQL
    ' literals. Status columns get the combo index + 1, matching the decoding in ShowRec.
    DBQuery(StructY.con, "UPDATE PSET SET " + _
    "[R1STATUS] = " + CStr(CmbRetSt1.SelectedIndex + 1) + _
    ",[R1STATUSDESC] = '" + Replace(CmbRetSt1.Text, "'", "''") + _
    "',[R1DATE] = '" + TxtRetSubDt1.SetDateInSaveFormat + _
    "',[R1NO] = '" + Replace(TxtRetRecNo1.Text, "'", "''") + _
    "',[R1REASON] = '" + Replace(TxtRetRem1.Text, "'", "''") + _
    "'," + _
    "[R2STATUS] = " + CStr(CmbRetSt2.SelectedIndex + 1) + _
    ",[R2STATUSDESC] = '" + Replace(CmbRetSt2.Text, "'", "''") + _
    "',[R2DATE] = '" + TxtRetSubDt2.SetDateInSaveFormat + _
    "',[R2NO] = '" + Replace(TxtRetRecNo2.Text, "'", "''") + _
    "',[R2REASON] = '" + Replace(TxtRetRem2.Text, "'", "''") + _
    "'," + _
    "[C1] = '" + TxtAprDt.SetDateInSaveFormat + _
    "',[C2] = '" + TxtMayDt.SetDateInSaveFormat + _
    "',[C3] = '" + TxtJunDt.SetDateInSaveFormat + _
    "',[C4] = '" + TxtJulDt.SetDateInSaveFormat + _
    "',[C5] = '" + TxtAugDt.SetDateInSaveFormat + _
    "',[C6] = '" + TxtSepDt.SetDateInSaveFormat + _
    "'," + _
    "[C7] = '" + TxtOctDt.SetDateInSaveFormat + _
    "',[C8] = '" + TxtNovDt.SetDateInSaveFormat + _
    "',[C9] = '" + TxtDecDt.SetDateInSaveFormat + _
    "',[C10] = '" + TxtJanDt.SetDateInSaveFormat + _
    "',[C11] = '" + TxtFebDt.SetDateInSaveFormat + _
    "',[C12] = '" + TxtMarDt.SetDateInSaveFormat + _
    "' WHERE TABID = " & DGrdLst.CurrentRow.Cells("TABID").Value, True)

    ' The values are passed in this fixed order, ending with TABID and the two 1-based status
    ' codes. Any change to the array must be matched by the code that receives it.
    SetContr4Grid(DGrdLst, BtnRetDet, Nothing, BtnPrnt, False, _
                   {TxtFlNo.Text, _
                   TxtAssName.Text, _
                   TxtChlType.Text, _
                   DGrdLst.CurrentRow.Cells("ASSSTATUS").Value, _
                   CmbRetSt1.Text, _
                   TxtRetSubDt1.Text, _
                   TxtRetRecNo1.Text, _
                   CmbRetSt2.Text, _
                   TxtRetSubDt2.Text, _
                   TxtRetRecNo2.Text, _
                   TxtAprDt.Text, _
                   TxtMayDt.Text, _
                   TxtJunDt.Text, _
                   TxtJulDt.Text, _
                   TxtAugDt.Text, _
                   TxtSepDt.Text, _
                   TxtOctDt.Text, _
                   TxtNovDt.Text, _
                   TxtDecDt.Text, _
                   TxtJanDt.Text, _
                   TxtFebDt.Text, _
                   TxtMarDt.Text, _
                   TxtRetRem1.Text, _
                   TxtRetRem2.Text, _
                   DGrdLst.CurrentRow.Cells("TABID").Value, _
                   CmbRetSt1.SelectedIndex + 1, _
                   CmbRetSt2.SelectedIndex + 1})
    BtnBack_Click(sender, e)
  End Sub

  Private Sub BtnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBack.Click
    PnlEntr.Visible = False
    PnlDGrd.Visible = True
    PnlDGrd.BringToFront()
    DGrdLst.Focus()
  End Sub

  ''' <summary>
  ''' One handler serves both status combos.
  ''' </summary>
  Private Sub CmbRetSt1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbRetSt1.KeyDown, CmbRetSt2.KeyDown
    ContKyDwn(sender, e)
  End Sub

  Private Sub BtnRefDet_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnRefDet.Click
    ' RefreshRetDetails runs first, and then the grid panel is reloaded from its DbSourcePath
    ' using MstrPswd.
    RefreshRetDetails(0)
    myNTOOL.imsTools.ToolModule.SetDllGridFld(PnlDGrd, PnlDGrd.DbSourcePath, "", MstrPswd, False)
  End Sub

  Private Sub CmbRetSt1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CmbRetSt1.KeyPress, CmbRetSt2.KeyPress
    ContKyPress(sender, e)
  End Sub

End Class
