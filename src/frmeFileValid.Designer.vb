<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmeFileValid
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
        Me.LblXmlFl = New System.Windows.Forms.Label
        Me.pnlValid = New System.Windows.Forms.Panel
        Me.LblValid = New System.Windows.Forms.Label
        Me.BtnUpload = New System.Windows.Forms.Button
        Me.pnlErrXml = New System.Windows.Forms.Panel
        Me.LblErr = New System.Windows.Forms.Label
        Me.DgErr = New System.Windows.Forms.DataGridView
        Me.desc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.LnNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.BtnBack = New System.Windows.Forms.Button
        Me.pnlValid.SuspendLayout()
        Me.pnlErrXml.SuspendLayout()
        CType(Me.DgErr, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.LblTitle.Text = "ST-3 e-FILE VALIDATION"
        Me.LblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblXmlFl.Location = New System.Drawing.Point(10, 32)
        Me.LblXmlFl.Name = "LblXmlFl"
        Me.LblXmlFl.Size = New System.Drawing.Size(776, 18)
        '
        'pnlValid
        '
        Me.pnlValid.Controls.AddRange(New System.Windows.Forms.Control() {Me.LblValid, Me.BtnUpload})
        Me.pnlValid.Location = New System.Drawing.Point(3, 55)
        Me.pnlValid.Name = "pnlValid"
        Me.pnlValid.Size = New System.Drawing.Size(788, 410)
        Me.LblValid.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold)
        Me.LblValid.ForeColor = System.Drawing.Color.DarkGreen
        Me.LblValid.Location = New System.Drawing.Point(10, 150)
        Me.LblValid.Name = "LblValid"
        Me.LblValid.Size = New System.Drawing.Size(768, 30)
        Me.LblValid.Text = "The XML file is valid and ready for upload."
        Me.LblValid.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.BtnUpload.Location = New System.Drawing.Point(352, 200)
        Me.BtnUpload.Name = "BtnUpload"
        Me.BtnUpload.Size = New System.Drawing.Size(84, 40)
        Me.BtnUpload.TabIndex = 0
        Me.BtnUpload.Text = "F10." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "UPLOAD"
        '
        'pnlErrXml
        '
        Me.pnlErrXml.Controls.AddRange(New System.Windows.Forms.Control() {Me.LblErr, Me.DgErr})
        Me.pnlErrXml.Location = New System.Drawing.Point(3, 55)
        Me.pnlErrXml.Name = "pnlErrXml"
        Me.pnlErrXml.Size = New System.Drawing.Size(788, 410)
        Me.pnlErrXml.Visible = False
        Me.LblErr.ForeColor = System.Drawing.Color.Maroon
        Me.LblErr.Location = New System.Drawing.Point(10, 5)
        Me.LblErr.Name = "LblErr"
        Me.LblErr.Size = New System.Drawing.Size(768, 18)
        Me.LblErr.Text = "The XML file does not match the return's schema:"
        '
        'DgErr
        '
        Me.DgErr.AllowUserToAddRows = False
        Me.DgErr.AllowUserToDeleteRows = False
        Me.DgErr.BackgroundColor = System.Drawing.Color.White
        Me.DgErr.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.desc, Me.LnNo, Me.ColNo})
        Me.DgErr.Location = New System.Drawing.Point(10, 28)
        Me.DgErr.Name = "DgErr"
        Me.DgErr.ReadOnly = True
        Me.DgErr.RowHeadersWidth = 50
        Me.DgErr.Size = New System.Drawing.Size(768, 375)
        Me.DgErr.TabIndex = 0
        Me.desc.HeaderText = "DESCRIPTION"
        Me.desc.Name = "desc"
        Me.desc.Width = 560
        Me.LnNo.HeaderText = "LINE"
        Me.LnNo.Name = "LnNo"
        Me.LnNo.Width = 70
        Me.ColNo.HeaderText = "POSITION"
        Me.ColNo.Name = "ColNo"
        Me.ColNo.Width = 70
        '
        'BtnBack
        '
        Me.BtnBack.Location = New System.Drawing.Point(702, 475)
        Me.BtnBack.Name = "BtnBack"
        Me.BtnBack.Size = New System.Drawing.Size(84, 40)
        Me.BtnBack.TabIndex = 1
        Me.BtnBack.Text = "Esc." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "BACK"
        '
        'frmeFileValid
        '
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(796, 526)
        Me.ControlBox = False
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.pnlErrXml, Me.pnlValid, Me.LblXmlFl, Me.LblTitle, Me.BtnBack})
        Me.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "frmeFileValid"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.pnlValid.ResumeLayout(False)
        Me.pnlErrXml.ResumeLayout(False)
        CType(Me.DgErr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents LblXmlFl As System.Windows.Forms.Label
    Friend WithEvents pnlValid As System.Windows.Forms.Panel
    Friend WithEvents LblValid As System.Windows.Forms.Label
    Friend WithEvents BtnUpload As System.Windows.Forms.Button
    Friend WithEvents pnlErrXml As System.Windows.Forms.Panel
    Friend WithEvents LblErr As System.Windows.Forms.Label
    Friend WithEvents DgErr As System.Windows.Forms.DataGridView
    Friend WithEvents desc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LnNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BtnBack As System.Windows.Forms.Button
End Class
