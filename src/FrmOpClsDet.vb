Public Class FrmOpClsDet
  ''' <summary>
  ''' Set by ShowOpeningBalDet before Show: the half to open on (1 April-September, 2 October-March,
  ''' 3 the year) and the tax head as the caller numbers it, which CalCrUt (CENVAT credit, from
  ''' FrmChalDet) and CaliDist (distributed credit, from FrmIPServD) take as their tFlag.
  ''' </summary>
  Public HalfFlg As Integer = 1
  Public DispTaxFlg As Integer = 1

  Private Sub FrmOpClsDet_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    ' ShowOpeningBalDet disabled the screen it was called from.
    For Each f As Form In ServMDI.MdiChildren
      If TypeOf f Is FrmChalDet OrElse TypeOf f Is FrmIPServD Then f.Enabled = True
    Next
  End Sub

  Private Sub FrmOpClsDet_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
    Select Case e.KeyCode
      Case Keys.Escape, Keys.F6, Keys.F10
        e.Handled = True
        BtnBack.PerformClick()
    End Select
  End Sub

  Private Sub FrmOpClsDet_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    SetMdiChild(Me)
    GrdColAdd(DGrdLst, "MONTH", "MONTH", 160)
    GrdColAdd(DGrdLst, "CREDIT", "CREDIT", 150, False)
    GrdColAdd(DGrdLst, "UTILISED", "UTILISED", 150, False)
    GrdColAdd(DGrdLst, "BALANCE", "BALANCE", 150, False)
    CmbPrd.SelectedIndex = IIf(HalfFlg >= 1 And HalfFlg <= 3, HalfFlg - 1, 0)
  End Sub

  Private Sub CmbPrd_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbPrd.SelectedIndexChanged
    FillGrd()
  End Sub

  ''' <summary>
  ''' The opening row, each month's credit, utilisation and balance, and the closing total of the
  ''' chosen period.
  ''' </summary>
  Sub FillGrd()
    Dim RetArr As ArrayList = Nothing
    Dim DistFlg As Boolean = False
    ' ShowOpeningBalDet disabled its caller; from FrmIPServD the credit shown is the distributed one.
    For Each f As Form In ServMDI.MdiChildren
      If TypeOf f Is FrmIPServD AndAlso Not f.Enabled Then DistFlg = True
    Next
    If DistFlg Then
      RetArr = CaliDist(CmbPrd.SelectedIndex + 1, DispTaxFlg)
    Else
      RetArr = CalCrUt(CmbPrd.SelectedIndex + 1, Nothing, Nothing, Nothing, 0, DispTaxFlg)
    End If
    DGrdLst.Rows.Clear()
    For Each Row As Object In RetArr
      DGrdLst.Rows.Add(Row(0), Row(1), Row(2), Row(3))
    Next
  End Sub

  Private Sub BtnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBack.Click
    Me.Close()
  End Sub
End Class
