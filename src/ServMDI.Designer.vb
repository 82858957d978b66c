<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ServMDI
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ServMDI))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.tStripFrmNm = New System.Windows.Forms.ToolStripStatusLabel
        Me.tStripFY = New System.Windows.Forms.ToolStripStatusLabel
        Me.tStripAY = New System.Windows.Forms.ToolStripStatusLabel
        Me.tStripDt = New System.Windows.Forms.ToolStripStatusLabel
        Me.lblMobile = New System.Windows.Forms.Label
        Me.lblStatus = New System.Windows.Forms.Label
        Me.lblPan = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.LblAssessee = New System.Windows.Forms.Label
        Me.lblRegNo = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.BtnMin = New System.Windows.Forms.Button
        Me.BtnExit = New System.Windows.Forms.Button
        Me.BtnExt = New System.Windows.Forms.Button
        Me.LblChlType = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.AutoSize = False
        Me.StatusStrip1.BackColor = System.Drawing.Color.GhostWhite
        Me.StatusStrip1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusStrip1.GripMargin = New System.Windows.Forms.Padding(0)
        Me.StatusStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Visible
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tStripFrmNm, Me.tStripFY, Me.tStripAY, Me.tStripDt})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 578)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.StatusStrip1.ShowItemToolTips = True
        Me.StatusStrip1.Size = New System.Drawing.Size(800, 22)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 111
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'tStripFrmNm
        '
        Me.tStripFrmNm.AutoSize = False
        Me.tStripFrmNm.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.tStripFrmNm.BorderStyle = System.Windows.Forms.Border3DStyle.Raised
        Me.tStripFrmNm.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tStripFrmNm.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tStripFrmNm.ForeColor = System.Drawing.Color.Brown
        Me.tStripFrmNm.Margin = New System.Windows.Forms.Padding(2, 3, 0, 2)
        Me.tStripFrmNm.Name = "tStripFrmNm"
        Me.tStripFrmNm.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.tStripFrmNm.Size = New System.Drawing.Size(500, 17)
        Me.tStripFrmNm.Text = "FORM NAME"
        Me.tStripFrmNm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tStripFY
        '
        Me.tStripFY.AutoSize = False
        Me.tStripFY.BorderSides = CType((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.tStripFY.BorderStyle = System.Windows.Forms.Border3DStyle.Raised
        Me.tStripFY.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tStripFY.ForeColor = System.Drawing.Color.Black
        Me.tStripFY.Name = "tStripFY"
        Me.tStripFY.Size = New System.Drawing.Size(80, 17)
        Me.tStripFY.Text = "FY 2007-2008"
        Me.tStripFY.ToolTipText = "FY 2007-2008"
        '
        'tStripAY
        '
        Me.tStripAY.AutoSize = False
        Me.tStripAY.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.tStripAY.BorderStyle = System.Windows.Forms.Border3DStyle.Raised
        Me.tStripAY.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tStripAY.ForeColor = System.Drawing.Color.Black
        Me.tStripAY.Name = "tStripAY"
        Me.tStripAY.Size = New System.Drawing.Size(80, 17)
        Me.tStripAY.Text = "AY 2008-2009"
        Me.tStripAY.ToolTipText = "AY 2008-2009"
        '
        'tStripDt
        '
        Me.tStripDt.AutoSize = False
        Me.tStripDt.AutoToolTip = True
        Me.tStripDt.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.tStripDt.BorderStyle = System.Windows.Forms.Border3DStyle.Raised
        Me.tStripDt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tStripDt.Name = "tStripDt"
        Me.tStripDt.Size = New System.Drawing.Size(130, 17)
        Me.tStripDt.Text = "00/00/0000 00:00:00 AM "
        Me.tStripDt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMobile
        '
        Me.lblMobile.BackColor = System.Drawing.Color.Azure
        Me.lblMobile.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMobile.ForeColor = System.Drawing.Color.SlateBlue
        Me.lblMobile.Location = New System.Drawing.Point(228, 26)
        Me.lblMobile.Name = "lblMobile"
        Me.lblMobile.Size = New System.Drawing.Size(198, 23)
        Me.lblMobile.TabIndex = 331
        Me.lblMobile.Text = "(M) 09292929292"
        Me.lblMobile.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblStatus
        '
        Me.lblStatus.BackColor = System.Drawing.Color.Azure
        Me.lblStatus.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus.ForeColor = System.Drawing.Color.SlateBlue
        Me.lblStatus.Location = New System.Drawing.Point(427, 26)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(183, 23)
        Me.lblStatus.TabIndex = 330
        Me.lblStatus.Text = "Status : Individual (Sr.Citizen)"
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPan
        '
        Me.lblPan.BackColor = System.Drawing.Color.Azure
        Me.lblPan.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPan.ForeColor = System.Drawing.Color.SlateBlue
        Me.lblPan.Location = New System.Drawing.Point(611, 26)
        Me.lblPan.Name = "lblPan"
        Me.lblPan.Padding = New System.Windows.Forms.Padding(9, 0, 0, 0)
        Me.lblPan.Size = New System.Drawing.Size(187, 23)
        Me.lblPan.TabIndex = 329
        Me.lblPan.Text = "PAN : AABBC4344A"
        Me.lblPan.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Lavender
        Me.Label8.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(639, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Padding = New System.Windows.Forms.Padding(0, 0, 10, 0)
        Me.Label8.Size = New System.Drawing.Size(161, 25)
        Me.Label8.TabIndex = 328
        Me.Label8.Text = "FenraVo"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Beige
        Me.Label11.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Purple
        Me.Label11.Location = New System.Drawing.Point(1, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(141, 25)
        Me.Label11.TabIndex = 326
        Me.Label11.Text = "MELLAVEL"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblAssessee
        '
        Me.LblAssessee.BackColor = System.Drawing.Color.White
        Me.LblAssessee.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAssessee.ForeColor = System.Drawing.Color.DarkGreen
        Me.LblAssessee.Location = New System.Drawing.Point(1, 0)
        Me.LblAssessee.Name = "LblAssessee"
        Me.LblAssessee.Size = New System.Drawing.Size(797, 25)
        Me.LblAssessee.TabIndex = 325
        Me.LblAssessee.Text = "ASSESSEE NAME"
        Me.LblAssessee.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRegNo
        '
        Me.lblRegNo.BackColor = System.Drawing.Color.Azure
        Me.lblRegNo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRegNo.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblRegNo.Location = New System.Drawing.Point(-2, 26)
        Me.lblRegNo.Name = "lblRegNo"
        Me.lblRegNo.Size = New System.Drawing.Size(140, 23)
        Me.lblRegNo.TabIndex = 334
        Me.lblRegNo.Text = "Reg. # : 12345678901"
        Me.lblRegNo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'BtnMin
        '
        Me.BtnMin.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnMin.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.BtnMin.FlatAppearance.BorderSize = 0
        Me.BtnMin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnMin.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnMin.ForeColor = System.Drawing.Color.Maroon
        Me.BtnMin.Location = New System.Drawing.Point(742, 26)
        Me.BtnMin.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnMin.Name = "BtnMin"
        Me.BtnMin.Padding = New System.Windows.Forms.Padding(0, 0, 0, 4)
        Me.BtnMin.Size = New System.Drawing.Size(28, 23)
        Me.BtnMin.TabIndex = 347
        Me.BtnMin.TabStop = False
        Me.BtnMin.Text = "--"
        Me.BtnMin.UseVisualStyleBackColor = False
        '
        'BtnExit
        '
        Me.BtnExit.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnExit.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.BtnExit.FlatAppearance.BorderSize = 0
        Me.BtnExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnExit.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnExit.ForeColor = System.Drawing.Color.Red
        Me.BtnExit.Location = New System.Drawing.Point(770, 26)
        Me.BtnExit.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Size = New System.Drawing.Size(28, 23)
        Me.BtnExit.TabIndex = 356
        Me.BtnExit.TabStop = False
        Me.BtnExit.Text = "X"
        Me.BtnExit.UseVisualStyleBackColor = False
        '
        'BtnExt
        '
        Me.BtnExt.BackColor = System.Drawing.Color.Red
        Me.BtnExt.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnExt.ForeColor = System.Drawing.Color.White
        Me.BtnExt.Location = New System.Drawing.Point(556, 26)
        Me.BtnExt.Name = "BtnExt"
        Me.BtnExt.Size = New System.Drawing.Size(28, 23)
        Me.BtnExt.TabIndex = 349
        Me.BtnExt.TabStop = False
        Me.BtnExt.Text = "X"
        Me.BtnExt.UseVisualStyleBackColor = False
        '
        'LblChlType
        '
        Me.LblChlType.BackColor = System.Drawing.Color.Azure
        Me.LblChlType.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblChlType.ForeColor = System.Drawing.Color.SlateBlue
        Me.LblChlType.Location = New System.Drawing.Point(139, 26)
        Me.LblChlType.Name = "LblChlType"
        Me.LblChlType.Size = New System.Drawing.Size(88, 23)
        Me.LblChlType.TabIndex = 405
        Me.LblChlType.Text = "QUARTERLY"
        Me.LblChlType.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(770, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(30, 16)
        Me.Label1.TabIndex = 407
        Me.Label1.Text = "11.3"
        '
        'ServMDI
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(800, 600)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.BtnMin)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.lblRegNo)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.BtnExit)
        Me.Controls.Add(Me.LblAssessee)
        Me.Controls.Add(Me.lblMobile)
        Me.Controls.Add(Me.LblChlType)
        Me.Controls.Add(Me.BtnExt)
        Me.Controls.Add(Me.lblPan)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.KeyPreview = True
        Me.Name = "ServMDI"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "FENRAVO"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblMobile As System.Windows.Forms.Label
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents lblPan As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents LblAssessee As System.Windows.Forms.Label
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents tStripFrmNm As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tStripFY As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tStripAY As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tStripDt As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblRegNo As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents BtnMin As System.Windows.Forms.Button
    Friend WithEvents BtnExit As System.Windows.Forms.Button
    Friend WithEvents BtnExt As System.Windows.Forms.Button
    Friend WithEvents LblChlType As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label

End Class
