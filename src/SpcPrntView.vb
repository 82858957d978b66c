''' <summary>
''' A print-view form that previews, prints or closes the content of its hosted web browser, using
''' buttons or the keys F7 (preview), F8 (print) and F6 or Escape (close). The same key map is
''' handled at form level and in the browser's PreviewKeyDown. Load shows the panel and passes the
''' form to Tool.SetMdiChild.
''' </summary>
Public Class SpcPrntView
    Private Sub BtnPrnPrvw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrnPrvw.Click
        ' Refresh reloads the browser's current document before the preview dialog opens, so the
        ' preview shows its latest content.
        WebBrsPrnt.Refresh()
        WebBrsPrnt.ShowPrintPreviewDialog()
    End Sub

    Private Sub BtnSPrnt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSPrnt.Click
        WebBrsPrnt.ShowPrintDialog()
    End Sub

    Private Sub BtnSPrntBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSPrntBack.Click
        Me.Close()
    End Sub

    Private Sub SpcPrntView_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub

    Private Sub SpcPrntView_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F7
                BtnPrnPrvw_Click(sender, e)
            Case Keys.F6, Keys.Escape
                ' The key is marked handled before the form closes, so it is not processed
                ' further.
                e.Handled = True
                BtnSPrntBack_Click(sender, e)
            Case Keys.F8
                BtnSPrnt_Click(sender, e)
        End Select
    End Sub

    Private Sub SpcPrntView_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PnlSpcPrnt.Visible = True
        Tool.SetMdiChild(Me)
    End Sub

    ''' <summary>
    ''' PreviewKeyDownEventArgs has no Handled property, so unlike the form handler this one cannot
    ''' mark Escape or F6 as handled.
    ''' </summary>
    Private Sub WebBrsPrnt_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles WebBrsPrnt.PreviewKeyDown
        Select Case e.KeyCode
            Case Keys.F7
                BtnPrnPrvw_Click(sender, e)
            Case Keys.F6, Keys.Escape
                BtnSPrntBack_Click(sender, e)
            Case Keys.F8
                BtnSPrnt_Click(sender, e)
        End Select
    End Sub

End Class
