''' <summary>
''' Small top-most progress window that callers open with ShowPrgsForm and advance with
''' ShowProgress. LocX and LocY set where it opens, and both being zero means it is centred on
''' screen. Escape or Alt+F4 fill the bar and close the form.
''' </summary>
Public Class FrmPrgBar
    Public LocX, LocY As Integer
    Private Sub Btnexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ProgressBar1.Value = ProgressBar1.Maximum
        Me.Close()
    End Sub

    Private Sub FrmPrgBar_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' And binds tighter than Or, so this reads as Escape, or Alt together with F4.
        If e.KeyCode = Windows.Forms.Keys.Escape Or e.Alt And e.KeyCode = Windows.Forms.Keys.F4 Then
            e.Handled = True
            Call Btnexit_Click(sender, e)
        End If
    End Sub
    Private Sub FrmPrgBar_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.TopMost = True
            Form_Skin(Me)
        Catch ex As Exception : MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source) : End Try
        ' The form is centred only when both values are zero. A location such as (0, 200) is used
        ' as given.
        If LocX = 0 And LocY = 0 Then
            Me.CenterToScreen()
        Else
            Me.Location = New Point(LocX, LocY)
        End If
        Me.Refresh() : lblWait.Refresh() : ProgressBar1.Refresh()
    End Sub

    Public Sub ShowProgress()
        ' The bar never overflows, because Maximum grows by one step first. With Value 95, Step 10
        ' and Maximum 100, Maximum becomes 110 and Value becomes 105.
        If ProgressBar1.Value + ProgressBar1.Step > ProgressBar1.Maximum Then
            ProgressBar1.Maximum += ProgressBar1.Step
        End If
        ProgressBar1.Value += ProgressBar1.Step
    End Sub

    Public Sub ShowPrgsForm(Optional ByVal pTitle As String = "")
        Me.Show()
        ' An empty title shows the default wait text. The Refresh calls paint the label and bar
        ' right away instead of waiting for the next paint message.
        lblWait.Text = IIf(pTitle = "", "Please Wait ...", pTitle)
        lblWait.Refresh() : ProgressBar1.Refresh()
    End Sub
End Class
