<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CommPMast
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
        Me.PnlDGrd = New System.Windows.Forms.Panel
        Me.DGrdLst = New System.Windows.Forms.DataGridView
        Me.BtnSel = New System.Windows.Forms.Button
        Me.BtnNew = New System.Windows.Forms.Button
        Me.BtnMod = New System.Windows.Forms.Button
        Me.BtnRem = New System.Windows.Forms.Button
        Me.PnlEntr = New System.Windows.Forms.Panel
        Me.LblName = New System.Windows.Forms.Label
        Me.TxtName = New System.Windows.Forms.TextBox
        Me.LblRegNo = New System.Windows.Forms.Label
        Me.TxtRegNo = New System.Windows.Forms.TextBox
        Me.LblAddr = New System.Windows.Forms.Label
        Me.TxtAddr = New System.Windows.Forms.TextBox
        Me.BtnSave = New System.Windows.Forms.Button
        Me.BtnBack = New System.Windows.Forms.Button
        Me.PnlDGrd.SuspendLayout()
        CType(Me.DGrdLst, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlEntr.SuspendLayout()
        Me.SuspendLayout()
        '
        'LblTitle
        '
        Me.LblTitle.BackColor = System.Drawing.Color.Thistle
        Me.LblTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblTitle.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LblTitle.ForeColor = System.Drawing.Color.Navy
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(720, 26)
        Me.LblTitle.Text = "PARTY LIST"
        Me.LblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlDGrd
        '
        Me.PnlDGrd.Controls.AddRange(New System.Windows.Forms.Control() {Me.DGrdLst, Me.BtnSel, Me.BtnNew, Me.BtnMod, Me.BtnRem})
        Me.PnlDGrd.Location = New System.Drawing.Point(0, 28)
        Me.PnlDGrd.Name = "PnlDGrd"
        Me.PnlDGrd.Size = New System.Drawing.Size(720, 300)
        Me.DGrdLst.AllowUserToAddRows = False
        Me.DGrdLst.AllowUserToDeleteRows = False
        Me.DGrdLst.BackgroundColor = System.Drawing.Color.White
        Me.DGrdLst.Location = New System.Drawing.Point(10, 5)
        Me.DGrdLst.MultiSelect = False
        Me.DGrdLst.Name = "DGrdLst"
        Me.DGrdLst.ReadOnly = True
        Me.DGrdLst.RowHeadersWidth = 10
        Me.DGrdLst.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGrdLst.Size = New System.Drawing.Size(700, 240)
        Me.DGrdLst.TabIndex = 0
        Me.BtnSel.Location = New System.Drawing.Point(10, 252)
        Me.BtnSel.Name = "BtnSel"
        Me.BtnSel.Size = New System.Drawing.Size(84, 40)
        Me.BtnSel.TabIndex = 1
        Me.BtnSel.Text = "Enter." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "SELECT"
        Me.BtnNew.Location = New System.Drawing.Point(100, 252)
        Me.BtnNew.Name = "BtnNew"
        Me.BtnNew.Size = New System.Drawing.Size(84, 40)
        Me.BtnNew.TabIndex = 2
        Me.BtnNew.Text = "F2." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "NEW"
        Me.BtnMod.Location = New System.Drawing.Point(190, 252)
        Me.BtnMod.Name = "BtnMod"
        Me.BtnMod.Size = New System.Drawing.Size(84, 40)
        Me.BtnMod.TabIndex = 3
        Me.BtnMod.Text = "F3." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "MODIFY"
        Me.BtnRem.Location = New System.Drawing.Point(280, 252)
        Me.BtnRem.Name = "BtnRem"
        Me.BtnRem.Size = New System.Drawing.Size(84, 40)
        Me.BtnRem.TabIndex = 4
        Me.BtnRem.Text = "F4." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "REMOVE"
        '
        'PnlEntr
        '
        Me.PnlEntr.BackColor = System.Drawing.Color.White
        Me.PnlEntr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlEntr.Controls.AddRange(New System.Windows.Forms.Control() {Me.LblName, Me.TxtName, Me.LblRegNo, Me.TxtRegNo, Me.LblAddr, Me.TxtAddr, Me.BtnSave, Me.BtnBack})
        Me.PnlEntr.Location = New System.Drawing.Point(0, 28)
        Me.PnlEntr.Name = "PnlEntr"
        Me.PnlEntr.Size = New System.Drawing.Size(720, 300)
        Me.PnlEntr.Visible = False
        Me.LblName.Location = New System.Drawing.Point(20, 23)
        Me.LblName.Name = "LblName"
        Me.LblName.Size = New System.Drawing.Size(130, 18)
        Me.LblName.Text = "Party Name"
        Me.TxtName.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtName.Location = New System.Drawing.Point(160, 20)
        Me.TxtName.MaxLength = 100
        Me.TxtName.Name = "TxtName"
        Me.TxtName.Size = New System.Drawing.Size(400, 21)
        Me.TxtName.TabIndex = 0
        Me.LblRegNo.Location = New System.Drawing.Point(20, 58)
        Me.LblRegNo.Name = "LblRegNo"
        Me.LblRegNo.Size = New System.Drawing.Size(130, 18)
        Me.LblRegNo.Text = "Registration No."
        Me.TxtRegNo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtRegNo.Location = New System.Drawing.Point(160, 55)
        Me.TxtRegNo.MaxLength = 50
        Me.TxtRegNo.Name = "TxtRegNo"
        Me.TxtRegNo.Size = New System.Drawing.Size(200, 21)
        Me.TxtRegNo.TabIndex = 1
        Me.LblAddr.Location = New System.Drawing.Point(20, 93)
        Me.LblAddr.Name = "LblAddr"
        Me.LblAddr.Size = New System.Drawing.Size(130, 18)
        Me.LblAddr.Text = "Address"
        Me.TxtAddr.Location = New System.Drawing.Point(160, 90)
        Me.TxtAddr.MaxLength = 255
        Me.TxtAddr.Name = "TxtAddr"
        Me.TxtAddr.Size = New System.Drawing.Size(540, 21)
        Me.TxtAddr.TabIndex = 2
        Me.BtnSave.Location = New System.Drawing.Point(530, 252)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(84, 40)
        Me.BtnSave.TabIndex = 3
        Me.BtnSave.Text = "F10." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "SAVE"
        Me.BtnBack.Location = New System.Drawing.Point(620, 252)
        Me.BtnBack.Name = "BtnBack"
        Me.BtnBack.Size = New System.Drawing.Size(84, 40)
        Me.BtnBack.TabIndex = 4
        Me.BtnBack.Text = "Esc." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "BACK"
        '
        'CommPMast
        '
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(720, 330)
        Me.ControlBox = False
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.PnlEntr, Me.PnlDGrd, Me.LblTitle})
        Me.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "CommPMast"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.PnlDGrd.ResumeLayout(False)
        CType(Me.DGrdLst, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlEntr.ResumeLayout(False)
        Me.PnlEntr.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents PnlDGrd As System.Windows.Forms.Panel
    Friend WithEvents DGrdLst As System.Windows.Forms.DataGridView
    Friend WithEvents BtnSel As System.Windows.Forms.Button
    Friend WithEvents BtnNew As System.Windows.Forms.Button
    Friend WithEvents BtnMod As System.Windows.Forms.Button
    Friend WithEvents BtnRem As System.Windows.Forms.Button
    Friend WithEvents PnlEntr As System.Windows.Forms.Panel
    Friend WithEvents LblName As System.Windows.Forms.Label
    Friend WithEvents TxtName As System.Windows.Forms.TextBox
    Friend WithEvents LblRegNo As System.Windows.Forms.Label
    Friend WithEvents TxtRegNo As System.Windows.Forms.TextBox
    Friend WithEvents LblAddr As System.Windows.Forms.Label
    Friend WithEvents TxtAddr As System.Windows.Forms.TextBox
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents BtnBack As System.Windows.Forms.Button
End Class
