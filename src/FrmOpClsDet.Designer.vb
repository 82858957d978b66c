<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmOpClsDet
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
        Me.CmbPrd = New System.Windows.Forms.ComboBox
        Me.DGrdLst = New System.Windows.Forms.DataGridView
        Me.BtnBack = New System.Windows.Forms.Button
        CType(Me.DGrdLst, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LblTitle
        '
        Me.LblTitle.BackColor = System.Drawing.Color.Thistle
        Me.LblTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblTitle.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LblTitle.ForeColor = System.Drawing.Color.Navy
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(700, 26)
        Me.LblTitle.Text = "OPENING AND CLOSING BALANCE"
        Me.LblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CmbPrd
        '
        Me.CmbPrd.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbPrd.Items.AddRange(New Object() {"April - September", "October - March", "April - March"})
        Me.CmbPrd.Location = New System.Drawing.Point(10, 35)
        Me.CmbPrd.Name = "CmbPrd"
        Me.CmbPrd.Size = New System.Drawing.Size(200, 23)
        Me.CmbPrd.TabIndex = 0
        '
        'DGrdLst
        '
        Me.DGrdLst.AllowUserToAddRows = False
        Me.DGrdLst.AllowUserToDeleteRows = False
        Me.DGrdLst.BackgroundColor = System.Drawing.Color.White
        Me.DGrdLst.Location = New System.Drawing.Point(10, 65)
        Me.DGrdLst.Name = "DGrdLst"
        Me.DGrdLst.ReadOnly = True
        Me.DGrdLst.RowHeadersWidth = 10
        Me.DGrdLst.Size = New System.Drawing.Size(680, 360)
        Me.DGrdLst.TabIndex = 1
        '
        'BtnBack
        '
        Me.BtnBack.Location = New System.Drawing.Point(606, 435)
        Me.BtnBack.Name = "BtnBack"
        Me.BtnBack.Size = New System.Drawing.Size(84, 40)
        Me.BtnBack.TabIndex = 2
        Me.BtnBack.Text = "Esc." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "BACK"
        '
        'FrmOpClsDet
        '
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(700, 485)
        Me.ControlBox = False
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.LblTitle, Me.CmbPrd, Me.DGrdLst, Me.BtnBack})
        Me.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "FrmOpClsDet"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        CType(Me.DGrdLst, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents CmbPrd As System.Windows.Forms.ComboBox
    Friend WithEvents DGrdLst As System.Windows.Forms.DataGridView
    Friend WithEvents BtnBack As System.Windows.Forms.Button
End Class
