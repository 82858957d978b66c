<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UploadXML
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LblTitle = New System.Windows.Forms.Label
        Me.LblUserName = New System.Windows.Forms.Label
        Me.TxtUserName = New System.Windows.Forms.TextBox
        Me.LblPassword = New System.Windows.Forms.Label
        Me.TxtPassword = New System.Windows.Forms.TextBox
        Me.ChkRemember = New System.Windows.Forms.CheckBox
        Me.LblXmlFl = New System.Windows.Forms.Label
        Me.TxtXmlFl = New System.Windows.Forms.TextBox
        Me.BtnBrowse = New System.Windows.Forms.Button
        Me.LblStatus = New System.Windows.Forms.Label
        Me.BtnUpload = New System.Windows.Forms.Button
        Me.BtnBack = New System.Windows.Forms.Button
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser
        Me.SuspendLayout()
        '
        'LblTitle
        '
        Me.LblTitle.BackColor = System.Drawing.Color.Thistle
        Me.LblTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblTitle.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LblTitle.ForeColor = System.Drawing.Color.Navy
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(796, 26)
        Me.LblTitle.Text = "LOGIN AND UPLOAD e-RETURN"
        Me.LblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Login and file
        '
        Me.LblUserName.Location = New System.Drawing.Point(20, 53)
        Me.LblUserName.Name = "LblUserName"
        Me.LblUserName.Size = New System.Drawing.Size(130, 18)
        Me.LblUserName.Text = "User Name"
        Me.TxtUserName.Location = New System.Drawing.Point(160, 50)
        Me.TxtUserName.MaxLength = 50
        Me.TxtUserName.Name = "TxtUserName"
        Me.TxtUserName.Size = New System.Drawing.Size(250, 21)
        Me.TxtUserName.TabIndex = 0
        Me.LblPassword.Location = New System.Drawing.Point(20, 88)
        Me.LblPassword.Name = "LblPassword"
        Me.LblPassword.Size = New System.Drawing.Size(130, 18)
        Me.LblPassword.Text = "Password"
        Me.TxtPassword.Location = New System.Drawing.Point(160, 85)
        Me.TxtPassword.MaxLength = 50
        Me.TxtPassword.Name = "TxtPassword"
        Me.TxtPassword.Size = New System.Drawing.Size(250, 21)
        Me.TxtPassword.TabIndex = 1
        Me.TxtPassword.UseSystemPasswordChar = True
        Me.ChkRemember.Location = New System.Drawing.Point(160, 115)
        Me.ChkRemember.Name = "ChkRemember"
        Me.ChkRemember.Size = New System.Drawing.Size(250, 20)
        Me.ChkRemember.TabIndex = 2
        Me.ChkRemember.Text = "Remember password"
        Me.LblXmlFl.Location = New System.Drawing.Point(20, 158)
        Me.LblXmlFl.Name = "LblXmlFl"
        Me.LblXmlFl.Size = New System.Drawing.Size(130, 18)
        Me.LblXmlFl.Text = "XML File"
        Me.TxtXmlFl.Location = New System.Drawing.Point(160, 155)
        Me.TxtXmlFl.Name = "TxtXmlFl"
        Me.TxtXmlFl.Size = New System.Drawing.Size(520, 21)
        Me.TxtXmlFl.TabIndex = 3
        Me.BtnBrowse.Location = New System.Drawing.Point(690, 153)
        Me.BtnBrowse.Name = "BtnBrowse"
        Me.BtnBrowse.Size = New System.Drawing.Size(84, 25)
        Me.BtnBrowse.TabIndex = 4
        Me.BtnBrowse.Text = "Browse"
        Me.LblStatus.ForeColor = System.Drawing.Color.Maroon
        Me.LblStatus.Location = New System.Drawing.Point(20, 200)
        Me.LblStatus.Name = "LblStatus"
        Me.LblStatus.Size = New System.Drawing.Size(754, 60)
        '
        'WebBrowser1: the department's site
        '
        Me.WebBrowser1.Location = New System.Drawing.Point(20, 265)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(754, 200)
        '
        'BtnUpload
        '
        Me.BtnUpload.Location = New System.Drawing.Point(606, 475)
        Me.BtnUpload.Name = "BtnUpload"
        Me.BtnUpload.Size = New System.Drawing.Size(84, 40)
        Me.BtnUpload.TabIndex = 5
        Me.BtnUpload.Text = "F10." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "UPLOAD"
        '
        'BtnBack
        '
        Me.BtnBack.Location = New System.Drawing.Point(702, 475)
        Me.BtnBack.Name = "BtnBack"
        Me.BtnBack.Size = New System.Drawing.Size(84, 40)
        Me.BtnBack.TabIndex = 6
        Me.BtnBack.Text = "Esc." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "BACK"
        '
        'UploadXML
        '
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(796, 526)
        Me.ControlBox = False
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.LblTitle, Me.LblUserName, Me.TxtUserName, Me.LblPassword, Me.TxtPassword, Me.ChkRemember, _
            Me.LblXmlFl, Me.TxtXmlFl, Me.BtnBrowse, Me.LblStatus, Me.WebBrowser1, Me.BtnUpload, Me.BtnBack})
        Me.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "UploadXML"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents LblUserName As System.Windows.Forms.Label
    Friend WithEvents TxtUserName As System.Windows.Forms.TextBox
    Friend WithEvents LblPassword As System.Windows.Forms.Label
    Friend WithEvents TxtPassword As System.Windows.Forms.TextBox
    Friend WithEvents ChkRemember As System.Windows.Forms.CheckBox
    Friend WithEvents LblXmlFl As System.Windows.Forms.Label
    Friend WithEvents TxtXmlFl As System.Windows.Forms.TextBox
    Friend WithEvents BtnBrowse As System.Windows.Forms.Button
    Friend WithEvents LblStatus As System.Windows.Forms.Label
    Friend WithEvents BtnUpload As System.Windows.Forms.Button
    Friend WithEvents BtnBack As System.Windows.Forms.Button
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
End Class
