<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDateSetup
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
        Me.DGrdDue = New System.Windows.Forms.DataGridView
        Me.ChkRndOff = New System.Windows.Forms.CheckBox
        Me.ChkOPTaxes = New System.Windows.Forms.CheckBox
        Me.ChkCVTaxes = New System.Windows.Forms.CheckBox
        Me.LblExplorer = New System.Windows.Forms.Label
        Me.TxtExplorer = New System.Windows.Forms.TextBox
        Me.LblExcel = New System.Windows.Forms.Label
        Me.TxtExcel = New System.Windows.Forms.TextBox
        Me.LblWord = New System.Windows.Forms.Label
        Me.TxtWord = New System.Windows.Forms.TextBox
        Me.LblAcrobat = New System.Windows.Forms.Label
        Me.TxtAcrobat = New System.Windows.Forms.TextBox
        Me.BtnSave = New System.Windows.Forms.Button
        Me.BtnBack = New System.Windows.Forms.Button
        CType(Me.DGrdDue, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.LblTitle.Text = "SOFTWARE SETUP"
        Me.LblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DGrdDue
        '
        Me.DGrdDue.AllowUserToAddRows = False
        Me.DGrdDue.AllowUserToDeleteRows = False
        Me.DGrdDue.BackgroundColor = System.Drawing.Color.White
        Me.DGrdDue.Location = New System.Drawing.Point(10, 35)
        Me.DGrdDue.Name = "DGrdDue"
        Me.DGrdDue.RowHeadersWidth = 10
        Me.DGrdDue.Size = New System.Drawing.Size(400, 480)
        Me.DGrdDue.TabIndex = 0
        '
        'ChkRndOff
        '
        Me.ChkRndOff.Location = New System.Drawing.Point(430, 40)
        Me.ChkRndOff.Name = "ChkRndOff"
        Me.ChkRndOff.Size = New System.Drawing.Size(350, 20)
        Me.ChkRndOff.TabIndex = 1
        Me.ChkRndOff.Text = "Round off CENVAT credit amounts"
        '
        'ChkOPTaxes
        '
        Me.ChkOPTaxes.Location = New System.Drawing.Point(430, 70)
        Me.ChkOPTaxes.Name = "ChkOPTaxes"
        Me.ChkOPTaxes.Size = New System.Drawing.Size(350, 20)
        Me.ChkOPTaxes.TabIndex = 2
        Me.ChkOPTaxes.Text = "Output service values include tax"
        '
        'ChkCVTaxes
        '
        Me.ChkCVTaxes.Location = New System.Drawing.Point(430, 100)
        Me.ChkCVTaxes.Name = "ChkCVTaxes"
        Me.ChkCVTaxes.Size = New System.Drawing.Size(350, 20)
        Me.ChkCVTaxes.TabIndex = 3
        Me.ChkCVTaxes.Text = "CENVAT credit values include tax"
        '
        'Program paths
        '
        Me.LblExplorer.Location = New System.Drawing.Point(430, 145)
        Me.LblExplorer.Name = "LblExplorer"
        Me.LblExplorer.Size = New System.Drawing.Size(350, 18)
        Me.LblExplorer.Text = "Internet Explorer"
        Me.TxtExplorer.Location = New System.Drawing.Point(430, 165)
        Me.TxtExplorer.Name = "TxtExplorer"
        Me.TxtExplorer.Size = New System.Drawing.Size(350, 21)
        Me.TxtExplorer.TabIndex = 4
        Me.LblExcel.Location = New System.Drawing.Point(430, 195)
        Me.LblExcel.Name = "LblExcel"
        Me.LblExcel.Size = New System.Drawing.Size(350, 18)
        Me.LblExcel.Text = "Excel"
        Me.TxtExcel.Location = New System.Drawing.Point(430, 215)
        Me.TxtExcel.Name = "TxtExcel"
        Me.TxtExcel.Size = New System.Drawing.Size(350, 21)
        Me.TxtExcel.TabIndex = 5
        Me.LblWord.Location = New System.Drawing.Point(430, 245)
        Me.LblWord.Name = "LblWord"
        Me.LblWord.Size = New System.Drawing.Size(350, 18)
        Me.LblWord.Text = "Word"
        Me.TxtWord.Location = New System.Drawing.Point(430, 265)
        Me.TxtWord.Name = "TxtWord"
        Me.TxtWord.Size = New System.Drawing.Size(350, 21)
        Me.TxtWord.TabIndex = 6
        Me.LblAcrobat.Location = New System.Drawing.Point(430, 295)
        Me.LblAcrobat.Name = "LblAcrobat"
        Me.LblAcrobat.Size = New System.Drawing.Size(350, 18)
        Me.LblAcrobat.Text = "Acrobat Reader"
        Me.TxtAcrobat.Location = New System.Drawing.Point(430, 315)
        Me.TxtAcrobat.Name = "TxtAcrobat"
        Me.TxtAcrobat.Size = New System.Drawing.Size(350, 21)
        Me.TxtAcrobat.TabIndex = 7
        '
        'BtnSave
        '
        Me.BtnSave.Location = New System.Drawing.Point(600, 475)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(84, 40)
        Me.BtnSave.TabIndex = 8
        Me.BtnSave.Text = "F10." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "SAVE"
        '
        'BtnBack
        '
        Me.BtnBack.Location = New System.Drawing.Point(696, 475)
        Me.BtnBack.Name = "BtnBack"
        Me.BtnBack.Size = New System.Drawing.Size(84, 40)
        Me.BtnBack.TabIndex = 9
        Me.BtnBack.Text = "Esc." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "BACK"
        '
        'FrmDateSetup
        '
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(796, 526)
        Me.ControlBox = False
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.LblTitle, Me.DGrdDue, Me.ChkRndOff, Me.ChkOPTaxes, Me.ChkCVTaxes, Me.LblExplorer, Me.TxtExplorer, _
            Me.LblExcel, Me.TxtExcel, Me.LblWord, Me.TxtWord, Me.LblAcrobat, Me.TxtAcrobat, Me.BtnSave, Me.BtnBack})
        Me.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "FrmDateSetup"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        CType(Me.DGrdDue, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents DGrdDue As System.Windows.Forms.DataGridView
    Friend WithEvents ChkRndOff As System.Windows.Forms.CheckBox
    Friend WithEvents ChkOPTaxes As System.Windows.Forms.CheckBox
    Friend WithEvents ChkCVTaxes As System.Windows.Forms.CheckBox
    Friend WithEvents LblExplorer As System.Windows.Forms.Label
    Friend WithEvents TxtExplorer As System.Windows.Forms.TextBox
    Friend WithEvents LblExcel As System.Windows.Forms.Label
    Friend WithEvents TxtExcel As System.Windows.Forms.TextBox
    Friend WithEvents LblWord As System.Windows.Forms.Label
    Friend WithEvents TxtWord As System.Windows.Forms.TextBox
    Friend WithEvents LblAcrobat As System.Windows.Forms.Label
    Friend WithEvents TxtAcrobat As System.Windows.Forms.TextBox
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents BtnBack As System.Windows.Forms.Button
End Class
