''' <summary>
''' Lets the user start a service tax statement by setting PrntRepFlg and opening PrintOpt, and
''' defaults the interest-up-to date to today.
''' </summary>
Public Class FrmStatement

    Private Sub BtnStat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStat.Click
        ' The flag is set before PrintOpt is shown, so it is already in place when that form
        ' opens.
        PrntRepFlg = "SRVSTATE"
        PrintOpt.Show()
        ServMDI.tStripFrmNm.Text = "SERVICE TAX STATEMENT"
    End Sub

    Private Sub BtnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBack.Click
        Me.Close()
    End Sub

    Private Sub FrmStatement_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closing this form also hides ServMDI.
        ServMDI.Hide()
    End Sub

    Private Sub FrmStatement_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The form stays hidden while Tool.SetMdiChild runs and is shown again afterwards.
        Me.Hide()
        Tool.SetMdiChild(Me)
        Me.Show()
        TxtIntUptoDt.Text = Format(Now.Date, "dd/MM/yyyy")

    End Sub

    Private Sub CmbStatType_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CboHalf.KeyDown, ChkAnnxChal.KeyDown, ChkAnnxOPut.KeyDown, ChkAnnxIntr.KeyDown, ChkAnnxIDist.KeyDown, ChkAnnxInput.KeyDown
        ' Key presses from the half-year combo and every annexure checkbox are passed to
        ' Tool.ContKyDwn.
        Call Tool.ContKyDwn(sender, e)
    End Sub

End Class
