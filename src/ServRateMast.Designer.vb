<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ServRateMast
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
        Me.PnlDGrdLst = New System.Windows.Forms.Panel
        Me.DGrdLst = New System.Windows.Forms.DataGridView
        Me.BtnNew = New System.Windows.Forms.Button
        Me.BtnMod = New System.Windows.Forms.Button
        Me.BtnRem = New System.Windows.Forms.Button
        Me.PnlEntr = New System.Windows.Forms.Panel
        Me.LblFromDate = New System.Windows.Forms.Label
        Me.TxtFromDate = New myNTOOL.imsTools.Mydate1.MyDate
        Me.LblToDate = New System.Windows.Forms.Label
        Me.TxtToDate = New myNTOOL.imsTools.Mydate1.MyDate
        Me.LblSTRate = New System.Windows.Forms.Label
        Me.TxtSTRate = New System.Windows.Forms.TextBox
        Me.LblECRate = New System.Windows.Forms.Label
        Me.TxtECRate = New System.Windows.Forms.TextBox
        Me.LblSHERate = New System.Windows.Forms.Label
        Me.TxtSHERate = New System.Windows.Forms.TextBox
        Me.LblSBCRate = New System.Windows.Forms.Label
        Me.TxtSBCRate = New System.Windows.Forms.TextBox
        Me.LblKCCRate = New System.Windows.Forms.Label
        Me.TxtKCCRate = New System.Windows.Forms.TextBox
        Me.BtnSave = New System.Windows.Forms.Button
        Me.BtnBack = New System.Windows.Forms.Button
        Me.PnlDGrdLst.SuspendLayout()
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
        Me.LblTitle.Size = New System.Drawing.Size(796, 26)
        Me.LblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlDGrdLst
        '
        Me.PnlDGrdLst.Controls.AddRange(New System.Windows.Forms.Control() {Me.DGrdLst, Me.BtnNew, Me.BtnMod, Me.BtnRem})
        Me.PnlDGrdLst.Location = New System.Drawing.Point(3, 28)
        Me.PnlDGrdLst.Name = "PnlDGrdLst"
        Me.PnlDGrdLst.Size = New System.Drawing.Size(788, 495)
        '
        'DGrdLst
        '
        Me.DGrdLst.AllowUserToAddRows = False
        Me.DGrdLst.AllowUserToDeleteRows = False
        Me.DGrdLst.BackgroundColor = System.Drawing.Color.White
        Me.DGrdLst.Location = New System.Drawing.Point(10, 10)
        Me.DGrdLst.MultiSelect = False
        Me.DGrdLst.Name = "DGrdLst"
        Me.DGrdLst.ReadOnly = True
        Me.DGrdLst.RowHeadersWidth = 10
        Me.DGrdLst.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGrdLst.Size = New System.Drawing.Size(768, 420)
        Me.DGrdLst.TabIndex = 0
        '
        'BtnNew
        '
        Me.BtnNew.Location = New System.Drawing.Point(10, 440)
        Me.BtnNew.Name = "BtnNew"
        Me.BtnNew.Size = New System.Drawing.Size(84, 40)
        Me.BtnNew.TabIndex = 1
        Me.BtnNew.Text = "F2." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "NEW"
        '
        'BtnMod
        '
        Me.BtnMod.Location = New System.Drawing.Point(100, 440)
        Me.BtnMod.Name = "BtnMod"
        Me.BtnMod.Size = New System.Drawing.Size(84, 40)
        Me.BtnMod.TabIndex = 2
        Me.BtnMod.Text = "F3." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "MODIFY"
        '
        'BtnRem
        '
        Me.BtnRem.Location = New System.Drawing.Point(190, 440)
        Me.BtnRem.Name = "BtnRem"
        Me.BtnRem.Size = New System.Drawing.Size(84, 40)
        Me.BtnRem.TabIndex = 3
        Me.BtnRem.Text = "F4." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "REMOVE"
        '
        'PnlEntr
        '
        Me.PnlEntr.BackColor = System.Drawing.Color.White
        Me.PnlEntr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlEntr.Controls.AddRange(New System.Windows.Forms.Control() {Me.LblFromDate, Me.TxtFromDate, Me.LblToDate, Me.TxtToDate, Me.LblSTRate, Me.TxtSTRate, Me.LblECRate, Me.TxtECRate, Me.LblSHERate, Me.TxtSHERate, Me.LblSBCRate, Me.TxtSBCRate, Me.LblKCCRate, Me.TxtKCCRate, Me.BtnSave, Me.BtnBack})
        Me.PnlEntr.Location = New System.Drawing.Point(3, 28)
        Me.PnlEntr.Name = "PnlEntr"
        Me.PnlEntr.Size = New System.Drawing.Size(788, 495)
        Me.PnlEntr.Visible = False
        '
        'Entry labels and boxes
        '
        Me.LblFromDate.Location = New System.Drawing.Point(20, 23)
        Me.LblFromDate.Name = "LblFromDate"
        Me.LblFromDate.Size = New System.Drawing.Size(110, 18)
        Me.LblFromDate.Text = "From Date"
        Me.TxtFromDate.Location = New System.Drawing.Point(140, 20)
        Me.TxtFromDate.Name = "TxtFromDate"
        Me.TxtFromDate.Size = New System.Drawing.Size(90, 21)
        Me.TxtFromDate.TabIndex = 0
        Me.LblToDate.Location = New System.Drawing.Point(260, 23)
        Me.LblToDate.Name = "LblToDate"
        Me.LblToDate.Size = New System.Drawing.Size(70, 18)
        Me.LblToDate.Text = "To Date"
        Me.TxtToDate.Location = New System.Drawing.Point(340, 20)
        Me.TxtToDate.Name = "TxtToDate"
        Me.TxtToDate.Size = New System.Drawing.Size(90, 21)
        Me.TxtToDate.TabIndex = 1
        Me.LblSTRate.Location = New System.Drawing.Point(20, 58)
        Me.LblSTRate.Name = "LblSTRate"
        Me.LblSTRate.Size = New System.Drawing.Size(110, 18)
        Me.LblSTRate.Text = "Service Tax %"
        Me.TxtSTRate.Location = New System.Drawing.Point(140, 55)
        Me.TxtSTRate.Name = "TxtSTRate"
        Me.TxtSTRate.Size = New System.Drawing.Size(90, 21)
        Me.TxtSTRate.TabIndex = 2
        Me.LblECRate.Location = New System.Drawing.Point(20, 93)
        Me.LblECRate.Name = "LblECRate"
        Me.LblECRate.Size = New System.Drawing.Size(110, 18)
        Me.LblECRate.Text = "Edu. Cess %"
        Me.TxtECRate.Location = New System.Drawing.Point(140, 90)
        Me.TxtECRate.Name = "TxtECRate"
        Me.TxtECRate.Size = New System.Drawing.Size(90, 21)
        Me.TxtECRate.TabIndex = 3
        Me.LblSHERate.Location = New System.Drawing.Point(20, 128)
        Me.LblSHERate.Name = "LblSHERate"
        Me.LblSHERate.Size = New System.Drawing.Size(110, 18)
        Me.LblSHERate.Text = "SHE Cess %"
        Me.TxtSHERate.Location = New System.Drawing.Point(140, 125)
        Me.TxtSHERate.Name = "TxtSHERate"
        Me.TxtSHERate.Size = New System.Drawing.Size(90, 21)
        Me.TxtSHERate.TabIndex = 4
        Me.LblSBCRate.Location = New System.Drawing.Point(20, 163)
        Me.LblSBCRate.Name = "LblSBCRate"
        Me.LblSBCRate.Size = New System.Drawing.Size(110, 18)
        Me.LblSBCRate.Text = "SBC %"
        Me.TxtSBCRate.Location = New System.Drawing.Point(140, 160)
        Me.TxtSBCRate.Name = "TxtSBCRate"
        Me.TxtSBCRate.Size = New System.Drawing.Size(90, 21)
        Me.TxtSBCRate.TabIndex = 5
        Me.LblKCCRate.Location = New System.Drawing.Point(20, 198)
        Me.LblKCCRate.Name = "LblKCCRate"
        Me.LblKCCRate.Size = New System.Drawing.Size(110, 18)
        Me.LblKCCRate.Text = "KKC %"
        Me.TxtKCCRate.Location = New System.Drawing.Point(140, 195)
        Me.TxtKCCRate.Name = "TxtKCCRate"
        Me.TxtKCCRate.Size = New System.Drawing.Size(90, 21)
        Me.TxtKCCRate.TabIndex = 6
        '
        'BtnSave
        '
        Me.BtnSave.Location = New System.Drawing.Point(600, 440)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(84, 40)
        Me.BtnSave.TabIndex = 7
        Me.BtnSave.Text = "F10." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "SAVE"
        '
        'BtnBack
        '
        Me.BtnBack.Location = New System.Drawing.Point(690, 440)
        Me.BtnBack.Name = "BtnBack"
        Me.BtnBack.Size = New System.Drawing.Size(84, 40)
        Me.BtnBack.TabIndex = 8
        Me.BtnBack.Text = "Esc." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "BACK"
        '
        'ServRateMast
        '
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(796, 526)
        Me.ControlBox = False
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.PnlEntr, Me.PnlDGrdLst, Me.LblTitle})
        Me.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "ServRateMast"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.PnlDGrdLst.ResumeLayout(False)
        CType(Me.DGrdLst, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlEntr.ResumeLayout(False)
        Me.PnlEntr.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents PnlDGrdLst As System.Windows.Forms.Panel
    Friend WithEvents DGrdLst As System.Windows.Forms.DataGridView
    Friend WithEvents BtnNew As System.Windows.Forms.Button
    Friend WithEvents BtnMod As System.Windows.Forms.Button
    Friend WithEvents BtnRem As System.Windows.Forms.Button
    Friend WithEvents PnlEntr As System.Windows.Forms.Panel
    Friend WithEvents LblFromDate As System.Windows.Forms.Label
    Friend WithEvents TxtFromDate As myNTOOL.imsTools.Mydate1.MyDate
    Friend WithEvents LblToDate As System.Windows.Forms.Label
    Friend WithEvents TxtToDate As myNTOOL.imsTools.Mydate1.MyDate
    Friend WithEvents LblSTRate As System.Windows.Forms.Label
    Friend WithEvents TxtSTRate As System.Windows.Forms.TextBox
    Friend WithEvents LblECRate As System.Windows.Forms.Label
    Friend WithEvents TxtECRate As System.Windows.Forms.TextBox
    Friend WithEvents LblSHERate As System.Windows.Forms.Label
    Friend WithEvents TxtSHERate As System.Windows.Forms.TextBox
    Friend WithEvents LblSBCRate As System.Windows.Forms.Label
    Friend WithEvents TxtSBCRate As System.Windows.Forms.TextBox
    Friend WithEvents LblKCCRate As System.Windows.Forms.Label
    Friend WithEvents TxtKCCRate As System.Windows.Forms.TextBox
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents BtnBack As System.Windows.Forms.Button
End Class
