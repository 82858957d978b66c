<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDocDet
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
        Me.LblMon = New System.Windows.Forms.Label
        Me.CmbMonQtr = New System.Windows.Forms.ComboBox
        Me.BtnMonSel = New System.Windows.Forms.Button
        Me.DGrdLst = New System.Windows.Forms.DataGridView
        Me.BtnNew = New System.Windows.Forms.Button
        Me.BtnMod = New System.Windows.Forms.Button
        Me.BtnRem = New System.Windows.Forms.Button
        Me.PnlEntr = New System.Windows.Forms.Panel
        Me.LblDocFor = New System.Windows.Forms.Label
        Me.CmbDocFor = New System.Windows.Forms.ComboBox
        Me.LblDocNo = New System.Windows.Forms.Label
        Me.TxtDocNo = New System.Windows.Forms.TextBox
        Me.LblDocDate = New System.Windows.Forms.Label
        Me.TxtDocDate = New myNTOOL.imsTools.Mydate1.MyDate
        Me.LblAmount = New System.Windows.Forms.Label
        Me.txtAmount = New System.Windows.Forms.TextBox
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
        Me.LblTitle.Size = New System.Drawing.Size(796, 26)
        Me.LblTitle.Text = "SOURCE DOCUMENT DETAILS"
        Me.LblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlDGrd
        '
        Me.PnlDGrd.Controls.AddRange(New System.Windows.Forms.Control() {Me.LblMon, Me.CmbMonQtr, Me.BtnMonSel, Me.DGrdLst, Me.BtnNew, Me.BtnMod, Me.BtnRem})
        Me.PnlDGrd.Location = New System.Drawing.Point(3, 28)
        Me.PnlDGrd.Name = "PnlDGrd"
        Me.PnlDGrd.Size = New System.Drawing.Size(788, 495)
        Me.LblMon.Location = New System.Drawing.Point(10, 13)
        Me.LblMon.Name = "LblMon"
        Me.LblMon.Size = New System.Drawing.Size(50, 18)
        Me.LblMon.Text = "Month"
        Me.CmbMonQtr.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbMonQtr.Location = New System.Drawing.Point(63, 10)
        Me.CmbMonQtr.Name = "CmbMonQtr"
        Me.CmbMonQtr.Size = New System.Drawing.Size(159, 23)
        Me.CmbMonQtr.TabIndex = 0
        Me.BtnMonSel.Location = New System.Drawing.Point(230, 9)
        Me.BtnMonSel.Name = "BtnMonSel"
        Me.BtnMonSel.Size = New System.Drawing.Size(59, 24)
        Me.BtnMonSel.TabIndex = 1
        Me.BtnMonSel.Text = "F5. OK"
        '
        'DGrdLst
        '
        Me.DGrdLst.AllowUserToAddRows = False
        Me.DGrdLst.AllowUserToDeleteRows = False
        Me.DGrdLst.BackgroundColor = System.Drawing.Color.White
        Me.DGrdLst.Location = New System.Drawing.Point(10, 40)
        Me.DGrdLst.MultiSelect = False
        Me.DGrdLst.Name = "DGrdLst"
        Me.DGrdLst.ReadOnly = True
        Me.DGrdLst.RowHeadersWidth = 10
        Me.DGrdLst.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGrdLst.Size = New System.Drawing.Size(768, 390)
        Me.DGrdLst.TabIndex = 2
        '
        'BtnNew, BtnMod, BtnRem
        '
        Me.BtnNew.Location = New System.Drawing.Point(10, 440)
        Me.BtnNew.Name = "BtnNew"
        Me.BtnNew.Size = New System.Drawing.Size(84, 40)
        Me.BtnNew.TabIndex = 3
        Me.BtnNew.Text = "F2." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "NEW"
        Me.BtnMod.Location = New System.Drawing.Point(100, 440)
        Me.BtnMod.Name = "BtnMod"
        Me.BtnMod.Size = New System.Drawing.Size(84, 40)
        Me.BtnMod.TabIndex = 4
        Me.BtnMod.Text = "F3." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "MODIFY"
        Me.BtnRem.Location = New System.Drawing.Point(190, 440)
        Me.BtnRem.Name = "BtnRem"
        Me.BtnRem.Size = New System.Drawing.Size(84, 40)
        Me.BtnRem.TabIndex = 5
        Me.BtnRem.Text = "F4." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "REMOVE"
        '
        'PnlEntr
        '
        Me.PnlEntr.BackColor = System.Drawing.Color.White
        Me.PnlEntr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlEntr.Controls.AddRange(New System.Windows.Forms.Control() {Me.LblDocFor, Me.CmbDocFor, Me.LblDocNo, Me.TxtDocNo, Me.LblDocDate, Me.TxtDocDate, Me.LblAmount, Me.txtAmount, Me.BtnSave, Me.BtnBack})
        Me.PnlEntr.Location = New System.Drawing.Point(3, 28)
        Me.PnlEntr.Name = "PnlEntr"
        Me.PnlEntr.Size = New System.Drawing.Size(788, 495)
        Me.PnlEntr.Visible = False
        Me.LblDocFor.Location = New System.Drawing.Point(20, 23)
        Me.LblDocFor.Name = "LblDocFor"
        Me.LblDocFor.Size = New System.Drawing.Size(130, 18)
        Me.LblDocFor.Text = "Payment Type"
        Me.CmbDocFor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbDocFor.Location = New System.Drawing.Point(160, 20)
        Me.CmbDocFor.Name = "CmbDocFor"
        Me.CmbDocFor.Size = New System.Drawing.Size(400, 23)
        Me.CmbDocFor.TabIndex = 0
        Me.LblDocNo.Location = New System.Drawing.Point(20, 58)
        Me.LblDocNo.Name = "LblDocNo"
        Me.LblDocNo.Size = New System.Drawing.Size(130, 18)
        Me.LblDocNo.Text = "Document No./Period"
        Me.TxtDocNo.Location = New System.Drawing.Point(160, 55)
        Me.TxtDocNo.MaxLength = 50
        Me.TxtDocNo.Name = "TxtDocNo"
        Me.TxtDocNo.Size = New System.Drawing.Size(400, 21)
        Me.TxtDocNo.TabIndex = 1
        Me.LblDocDate.Location = New System.Drawing.Point(20, 93)
        Me.LblDocDate.Name = "LblDocDate"
        Me.LblDocDate.Size = New System.Drawing.Size(130, 18)
        Me.LblDocDate.Text = "Date"
        Me.TxtDocDate.Location = New System.Drawing.Point(160, 90)
        Me.TxtDocDate.Name = "TxtDocDate"
        Me.TxtDocDate.Size = New System.Drawing.Size(90, 21)
        Me.TxtDocDate.TabIndex = 2
        Me.LblAmount.Location = New System.Drawing.Point(20, 128)
        Me.LblAmount.Name = "LblAmount"
        Me.LblAmount.Size = New System.Drawing.Size(130, 18)
        Me.LblAmount.Text = "Amount"
        Me.txtAmount.Location = New System.Drawing.Point(160, 125)
        Me.txtAmount.Name = "txtAmount"
        Me.txtAmount.Size = New System.Drawing.Size(120, 21)
        Me.txtAmount.TabIndex = 3
        Me.txtAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.BtnSave.Location = New System.Drawing.Point(600, 440)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(84, 40)
        Me.BtnSave.TabIndex = 4
        Me.BtnSave.Text = "F10." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "SAVE"
        Me.BtnBack.Location = New System.Drawing.Point(690, 440)
        Me.BtnBack.Name = "BtnBack"
        Me.BtnBack.Size = New System.Drawing.Size(84, 40)
        Me.BtnBack.TabIndex = 5
        Me.BtnBack.Text = "Esc." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "BACK"
        '
        'FrmDocDet
        '
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(796, 526)
        Me.ControlBox = False
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.PnlEntr, Me.PnlDGrd, Me.LblTitle})
        Me.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "FrmDocDet"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.PnlDGrd.ResumeLayout(False)
        CType(Me.DGrdLst, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlEntr.ResumeLayout(False)
        Me.PnlEntr.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents PnlDGrd As System.Windows.Forms.Panel
    Friend WithEvents LblMon As System.Windows.Forms.Label
    Friend WithEvents CmbMonQtr As System.Windows.Forms.ComboBox
    Friend WithEvents BtnMonSel As System.Windows.Forms.Button
    Friend WithEvents DGrdLst As System.Windows.Forms.DataGridView
    Friend WithEvents BtnNew As System.Windows.Forms.Button
    Friend WithEvents BtnMod As System.Windows.Forms.Button
    Friend WithEvents BtnRem As System.Windows.Forms.Button
    Friend WithEvents PnlEntr As System.Windows.Forms.Panel
    Friend WithEvents LblDocFor As System.Windows.Forms.Label
    Friend WithEvents CmbDocFor As System.Windows.Forms.ComboBox
    Friend WithEvents LblDocNo As System.Windows.Forms.Label
    Friend WithEvents TxtDocNo As System.Windows.Forms.TextBox
    Friend WithEvents LblDocDate As System.Windows.Forms.Label
    Friend WithEvents TxtDocDate As myNTOOL.imsTools.Mydate1.MyDate
    Friend WithEvents LblAmount As System.Windows.Forms.Label
    Friend WithEvents txtAmount As System.Windows.Forms.TextBox
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents BtnBack As System.Windows.Forms.Button
End Class
