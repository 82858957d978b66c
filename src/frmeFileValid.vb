Public Class frmeFileValid
  ''' <summary>
  ''' Cleared by FrmSTReturn before an upload.
  ''' </summary>
  Public IsRectifiedRet As Boolean = False

  ''' <summary>
  ''' PrintOpt numbers the error rows in their headers; Mono's row header takes only text.
  ''' </summary>
  Private Class RowNoCell
    Inherits DataGridViewRowHeaderCell
    Protected Overrides Function SetValue(ByVal rowIndex As Integer, ByVal value As Object) As Boolean
      Return MyBase.SetValue(rowIndex, value & "")
    End Function
  End Class

  Sub New()
    InitializeComponent()
    DgErr.RowTemplate.HeaderCell = New RowNoCell
  End Sub

  Private Sub frmeFileValid_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    ' PrintOpt hides itself while its validation result is shown.
    For Each f As Form In ServMDI.MdiChildren
      If TypeOf f Is PrintOpt Then f.Visible = True
    Next
  End Sub

  Private Sub frmeFileValid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
    Select Case e.KeyCode
      Case Keys.F10
        If pnlValid.Visible Then BtnUpload.PerformClick()
      Case Keys.Escape, Keys.F6
        e.Handled = True
        BtnBack.PerformClick()
    End Select
  End Sub

  Private Sub frmeFileValid_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    SetMdiChild(Me)
    LblXmlFl.Text = XMLLocation
  End Sub

  ''' <summary>
  ''' Hands the validated file (XMLLocation) to the upload screen.
  ''' </summary>
  Private Sub BtnUpload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUpload.Click
    UploadXML.Show()
  End Sub

  Private Sub BtnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBack.Click
    Me.Close()
  End Sub
End Class
