' On closing, hides ServMDI when it holds exactly one MDI child, and re-enables FrmPrntDet if that
' form is visible.
Partial Public Class PrintOpt
    Inherits System.Windows.Forms.Form

    Private Sub PrintOpt_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If ServMDI.MdiChildren.Length = 1 Then
            Call ServMDI.Hide()
        End If
        If FrmPrntDet.Visible Then
            FrmPrntDet.Enabled = True
        End If
    End Sub

End Class
