''' <summary>
''' An MDI parent window that shows the current assessee's details, the financial and assessment
''' years and a running clock, and takes turns being visible with FrmMain. Showing it hides FrmMain
''' and refreshes its labels through SetDispText. Hiding it resets LoadFrm and shows FrmMain again.
''' Escape and the exit buttons close the active child first, and hide this form only when no child
''' is open, so hiding is how control goes back to FrmMain.
''' </summary>
Public Class ServMDI
    Public LoadFrm As Integer
    Public ReadOnly COMPMASTER = 1

    Private Sub ServMDI_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Form_Skin(Me)
        Call SetDispText()
        Me.Top = 0
        Me.Left = 0
    End Sub

    ''' <summary>
    ''' Resets every label to a placeholder heading and blanks, then fills them from shared globals
    ''' only when LblData is True. A FinYear of 5 shows "FY 5-6".
    ''' </summary>
    Public Sub SetDispText(Optional ByVal LblData As Boolean = True)
        LblAssessee.Text = "MELLAVEL TECHNOLOGY INDIA LIMITED"
        lblRegNo.Text = ""
        lblStatus.Text = ""
        lblPan.Text = ""
        lblMobile.Text = ""

        tStripFY.Text = "FY " & FinYear & "-" & (FinYear + 1)
        tStripAY.Text = "AY " & AssYear & "-" & (AssYear + 1)

        If LblData = True Then
            LblAssessee.Text = AssName

            lblRegNo.Text = "Reg. #" & STAXRegNo
            lblStatus.Text = "Status  :  " & GetStStr(AssStatus, True)
            lblPan.Text = "PAN  :  " & AssPAN

            If Not IsNothing(RPhone) Then
                lblMobile.Text = IIf(RPhone.Trim <> "", "Phone  : (R)" & RPhone, "")
            End If
            ' The mobile number is appended only when the residence phone already put text in
            ' lblMobile, so a mobile number on its own is not displayed.
            If Not IsNothing(Mobile) Then
                lblMobile.Text += IIf(lblMobile.Text.Trim <> "" And Mobile.Trim <> "", ",(M)" & Mobile, "")
            End If

            LblChlType.Text = IIf(AssRetType = 1, "MONTHLY", "QUARTERLY")
            tStripFY.Text = "FY " & FinYear & "-" & (FinYear + 1)
            tStripAY.Text = "AY " & AssYear & "-" & (AssYear + 1)
            LblChlType.Text = IIf(AssRetType = 1, "MONTHLY", "QUARTERLY")
        End If
        ' This lookup runs whether or not LblData is set, so IEPATH is refreshed on every call.
        eFileModule.IEPATH = GetValue(StructM.con, "SELECT Explorer FROM SOFTSETUP WHERE TABID=1", True)
    End Sub

    Private Sub ServMDI_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' Alt+Space minimizes the form, Escape acts like the exit button, and Alt+K opens the
        ' calculator.
        If e.Alt = True And e.KeyCode = Keys.Space Then
            e.Handled = True
            Call BtnMinMz_Click(sender, e)
        ElseIf e.KeyCode = Keys.Escape Then
            e.Handled = True
            Call BtnExt_Click(sender, e)
        ElseIf e.KeyCode = Keys.K Then
            If e.Alt Then Shell("CALC.EXE", vbNormalFocus)
        End If
    End Sub

    Private Sub ServMDI_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Shows the time on a 12-hour clock with an AM/PM marker.
        tStripDt.Text = Format(Now(), "dd/MM/yyyy hh:mm:ss tt")
    End Sub

    Private Sub BtnMinMz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnMin.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub ServMDI_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' Either visibility change hides the splash screen, so the two main forms swap places.
        SplashScrn.Hide()
        If Me.Visible = False Then
            LoadFrm = 0
            FrmMain.Show()
        ElseIf Me.Visible = True Then
            FrmMain.Hide()
            Me.Text = "FENRAVO"
            Call SetDispText()
        End If

    End Sub

    Private Sub BtnExt_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnExit.Click, BtnExt.Click
        ' If closing fails, the catch hides the form instead, so Escape still returns control to
        ' FrmMain.
        Try
            If MdiChildren.Length >= 1 Then
                ActiveMdiChild.Close()
            ElseIf MdiChildren.Length = 0 Then
                Me.Hide()
            End If
        Catch
            Me.Hide()
        End Try

    End Sub

    Private Sub ServMDI_MaximizedBoundsChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.MaximizedBoundsChanged
        If Me.WindowState = FormWindowState.Maximized Then
            ActiveMdiChild.Focus()
        End If
    End Sub

    Private Sub ServMDI_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        ' Whenever a repaint happens while FrmMain is visible, this form hides itself so only one
        ' of the two forms stays on screen.
        If FrmMain.Visible Then Me.Hide()
    End Sub
End Class
