Imports System.Data.OleDb

''' <summary>
''' Keeps the STAXRATE rows of one RATETYPE, chosen by EntryFlg. EntryFlg must be set before Load,
''' because Load picks the labels from it and FillGrd filters by it. The list panel and the entry
''' panel take turns being visible.
''' </summary>
Public Class ServRateMast
  ''' <summary>
  ''' STAXRATE.RATETYPE values: GetCatgDateRateArr reads type 1 (3 is the composition scheme) and the
  ''' interest calculation reads type 2, taking STRATE, ECRATE and SHERATE as its rates.
  ''' </summary>
  Public Const SERVTAXRATE As Integer = 1, INTERESTRATE As Integer = 2
  ''' <summary>
  ''' Defaults to service tax rates. Set it to INTERESTRATE before the form loads to list and edit
  ''' interest rates instead.
  ''' </summary>
  Public EntryFlg As Integer = SERVTAXRATE
  ''' <summary>
  ''' Set by BtnNew and BtnMod, and passed to GetTabId in BtnSave.
  ''' </summary>
  Dim AddFlg As Boolean = False

  Private Sub ServRateMast_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    ServMDI.Hide()
  End Sub

  Private Sub ServRateMast_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
    FrmSetKeyDown(e, Me, PnlDGrdLst, PnlEntr, BtnNew, BtnMod, BtnRem, Nothing, Nothing, Nothing, BtnSave, BtnBack)
  End Sub

  Private Sub ServRateMast_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    SetMdiChild(Me)
    LblTitle.Text = IIf(EntryFlg = INTERESTRATE, "INTEREST RATE", "SERVICE TAX RATE")
    ServMDI.tStripFrmNm.Text = LblTitle.Text
    ' Rows.Add in FillGrd fills cells by position, so the order of these columns must match the
    ' order of the values there. The names are also the keys that BtnMod and BtnRem read.
    GrdColAdd(DGrdLst, "FROMDATE", "FROM DATE", 90)
    GrdColAdd(DGrdLst, "TODATE", "TO DATE", 90)
    GrdColAdd(DGrdLst, "STRATE", IIf(EntryFlg = INTERESTRATE, "RATE 1 %", "S.TAX %"), 80, False)
    GrdColAdd(DGrdLst, "ECRATE", IIf(EntryFlg = INTERESTRATE, "RATE 2 %", "EDU.CESS %"), 80, False)
    GrdColAdd(DGrdLst, "SHERATE", IIf(EntryFlg = INTERESTRATE, "RATE 3 %", "SHE CESS %"), 80, False)
    GrdColAdd(DGrdLst, "SBCRATE", "SBC %", 70, False, EntryFlg = SERVTAXRATE)
    GrdColAdd(DGrdLst, "KCCRATE", "KKC %", 70, False, EntryFlg = SERVTAXRATE)
    GrdColAdd(DGrdLst, "TOTEFFRATE", "EFFECTIVE %", 90, False, EntryFlg = SERVTAXRATE)
    GrdColAdd(DGrdLst, "TabId", "TABID", 10, True, False)
    ' Hiding the SBC and KKC boxes matches BtnSave, which saves 0 for both unless EntryFlg is
    ' SERVTAXRATE.
    If EntryFlg = INTERESTRATE Then
      LblSTRate.Text = "Rate 1 %" : LblECRate.Text = "Rate 2 %" : LblSHERate.Text = "Rate 3 %"
      LblSBCRate.Visible = False : TxtSBCRate.Visible = False
      LblKCCRate.Visible = False : TxtKCCRate.Visible = False
    End If
    FillGrd()
  End Sub

  ''' <summary>
  ''' Rebuilds the grid from scratch. Val turns an empty rate into 0, so interest rows show 0 as
  ''' their effective rate.
  ''' </summary>
  Sub FillGrd()
    DGrdLst.Rows.Clear()
    StructSM.cmd = New OleDbCommand("SELECT * FROM STAXRATE WHERE RATETYPE = ? ORDER BY TABID", StructSM.con)
    StructSM.cmd.Parameters.AddWithValue("@RATETYPE", EntryFlg)
    StructSM.dr = StructSM.cmd.ExecuteReader
    Do While StructSM.dr.Read
      DGrdLst.Rows.Add(SetDateInShowFormat(StructSM.dr("FROMDATE")), SetDateInShowFormat(StructSM.dr("TODATE")), _
        Val(StructSM.dr("STRATE").ToString), Val(StructSM.dr("ECRATE").ToString), Val(StructSM.dr("SHERATE").ToString), _
        Val(StructSM.dr("SBCRATE").ToString), Val(StructSM.dr("KCCRATE").ToString), Val(StructSM.dr("TOTEFFRATE").ToString), StructSM.dr("TABID"))
    Loop
    DisposeCmd(StructSM.cmd, StructSM.dr, Nothing)
    SetContr4Grid(DGrdLst, BtnMod, BtnRem, Nothing, True, Nothing)
  End Sub

  Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNew.Click
    AddFlg = True
    ClearText(Me, PnlEntr)
    ShowEntry()
  End Sub

  Private Sub BtnMod_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnMod.Click
    ' With no current row, Modify does nothing. Otherwise the boxes are loaded from the grid
    ' cells, not from the database, so dates arrive in show format.
    If DGrdLst.CurrentRow Is Nothing Then Exit Sub
    AddFlg = False
    With DGrdLst.CurrentRow
      TxtFromDate.Text = .Cells("FROMDATE").Value
      TxtToDate.Text = .Cells("TODATE").Value
      TxtSTRate.Text = .Cells("STRATE").Value
      TxtECRate.Text = .Cells("ECRATE").Value
      TxtSHERate.Text = .Cells("SHERATE").Value
      TxtSBCRate.Text = .Cells("SBCRATE").Value
      TxtKCCRate.Text = .Cells("KCCRATE").Value
    End With
    ShowEntry()
  End Sub

  Private Sub ShowEntry()
    PnlDGrdLst.Visible = False
    PnlEntr.Visible = True
    PnlEntr.BringToFront()
    TxtFromDate.Focus()
  End Sub

  Private Sub BtnRem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRem.Click
    ' After the parameterized delete removes the row, SetContr4Grid is called again on the changed
    ' grid, as FillGrd calls it after a load.
    If DGrdLst.Rows.Count > 0 Then
      If MsgBox("Would you like to remove the rate from " & DGrdLst.CurrentRow.Cells("FROMDATE").Value & " ?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) = MsgBoxResult.Yes Then
        Dim cmd As New OleDbCommand("DELETE FROM STAXRATE WHERE TABID = ?", StructSM.con)
        cmd.Parameters.AddWithValue("@TABID", DGrdLst.CurrentRow.Cells("TabId").Value)
        cmd.ExecuteNonQuery() : cmd.Dispose()
        DGrdLst.Rows.Remove(DGrdLst.CurrentRow)
        SetContr4Grid(DGrdLst, BtnMod, BtnRem, Nothing, True, Nothing)
      End If
    End If
    DGrdLst.Focus()
  End Sub

  Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
    ' Only the From Date is checked. The To Date is saved as whatever SetDateInSaveFormat returns
    ' for it.
    If TxtFromDate.SetDateInSaveFormat() = "" Then
      MsgBox("Please enter a valid From Date !", MsgBoxStyle.Information) : TxtFromDate.Focus()
      Exit Sub
    End If
    Dim St As Double = Val(TxtSTRate.Text), Ec As Double = Val(TxtECRate.Text), She As Double = Val(TxtSHERate.Text)
    Dim Sbc As Double = 0, Kcc As Double = 0, TotRate As Double = 0
    ' A service tax rate is effective at tax + cess on the tax + SBC + KKC: 12 with 2 and 1 gives 12.36.
    If EntryFlg = SERVTAXRATE Then
      ' Interest entries keep Sbc, Kcc and TotRate at 0. The total is rounded to 4 decimals before
      ' it is saved.
      Sbc = Val(TxtSBCRate.Text) : Kcc = Val(TxtKCCRate.Text)
      TotRate = Math.Round(St + St * (Ec + She) / 100 + Sbc + Kcc, 4)
    End If
    ' The UPDATE changes only a row whose TABID matches. An add therefore depends on GetTabId,
    ' given AddFlg, producing a TABID that a row carries.
    Dim TabId As Double = GetTabId(AddFlg, StructSM.con, "STAXRATE", DGrdLst)
    Dim cmd As New OleDbCommand("UPDATE STAXRATE SET [FROMDATE] = ?,[TODATE] = ?,[STRATE] = ?,[ECRATE] = ?,[SHERATE] = ?," & _
      "[SBCRATE] = ?,[KCCRATE] = ?,[TOTEFFRATE] = ?,[RATETYPE] = ? WHERE TABID = ?", StructSM.con)
    ' OleDb matches parameters by position, not by name. These must be added in the same order as
    ' the ? marks in the SQL.
    With cmd.Parameters
      .AddWithValue("@FROMDATE", TxtFromDate.SetDateInSaveFormat())
      .AddWithValue("@TODATE", TxtToDate.SetDateInSaveFormat())
      .AddWithValue("@STRATE", St)
      .AddWithValue("@ECRATE", Ec)
      .AddWithValue("@SHERATE", She)
      .AddWithValue("@SBCRATE", Sbc)
      .AddWithValue("@KCCRATE", Kcc)
      .AddWithValue("@TOTEFFRATE", TotRate)
      .AddWithValue("@RATETYPE", EntryFlg)
      .AddWithValue("@TABID", TabId)
    End With
    ' If the update fails, the error is shown, but the grid still reloads and the entry panel
    ' closes, so the typed values are lost.
    Try
      cmd.ExecuteNonQuery()
    Catch
      MsgBox(Err.Description, MsgBoxStyle.Critical)
    End Try
    cmd.Dispose()
    FillGrd()
    BtnBack_Click(sender, e)
  End Sub

  Private Sub BtnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBack.Click
    PnlEntr.Visible = False
    PnlDGrdLst.Visible = True
    PnlDGrdLst.BringToFront()
    DGrdLst.Focus()
  End Sub

  ''' <summary>
  ''' All entry boxes share one key handler.
  ''' </summary>
  Private Sub TxtFromDate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtFromDate.KeyDown, TxtToDate.KeyDown, TxtSTRate.KeyDown, TxtECRate.KeyDown, TxtSHERate.KeyDown, TxtSBCRate.KeyDown, TxtKCCRate.KeyDown
    ContKyDwn(sender, e)
  End Sub
End Class
