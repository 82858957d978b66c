<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class XmlImport
    Inherits System.Windows.Forms.Form

    Dim OldYEARPATH As String = ""
    ''' <summary>
    ''' Dim at class level makes this field Private, so only code inside XmlImport can read or
    ''' change it.
    ''' </summary>
    Dim XMLFLStr As String = ""
    ''' <summary>
    ''' A valid grid row index is never negative, so -1 matches no row until one is stored.
    ''' </summary>
    Dim PrevRowId As Integer = -1

    ''' <summary>
    ''' InitializeComponent must run first; until it does, every control field below is Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose, not from the finalizer, where
        ' managed objects may already be gone.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base Dispose runs on every path, even when disposing is False or components is
        ' Nothing, so the form's own handle and child controls are still released.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.btnIexit = New System.Windows.Forms.Button()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.PnlIGrid = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ChkCommAt = New System.Windows.Forms.CheckBox()
        Me.OptNone = New System.Windows.Forms.RadioButton()
        Me.OptUpdtData = New System.Windows.Forms.RadioButton()
        Me.OptUpdtMast = New System.Windows.Forms.RadioButton()
        Me.OptNew = New System.Windows.Forms.RadioButton()
        Me.LblPeriod = New System.Windows.Forms.Label()
        Me.LblAssYear = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.LblSTCNo = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.LblAssessee = New System.Windows.Forms.Label()
        Me.Prgbar1 = New System.Windows.Forms.ProgressBar()
        Me.btnInew = New System.Windows.Forms.Button()
        Me.BtnImport = New System.Windows.Forms.Button()
        Me.btnIremov = New System.Windows.Forms.Button()
        Me.dg = New System.Windows.Forms.DataGridView()
        Me.xSTATUS = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.xmlfile = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PnlIGrid.SuspendLayout()
        CType(Me.dg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnIexit
        '
        Me.btnIexit.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnIexit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnIexit.FlatAppearance.BorderSize = 0
        Me.btnIexit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnIexit.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnIexit.ForeColor = System.Drawing.Color.Red
        Me.btnIexit.Location = New System.Drawing.Point(759, 10)
        Me.btnIexit.Name = "btnIexit"
        Me.btnIexit.Size = New System.Drawing.Size(25, 22)
        Me.btnIexit.TabIndex = 425
        Me.btnIexit.TabStop = False
        Me.btnIexit.Text = "X"
        Me.btnIexit.UseVisualStyleBackColor = False
        '
        'lblTitle
        '
        Me.lblTitle.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblTitle.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.ForeColor = System.Drawing.Color.Maroon
        Me.lblTitle.Location = New System.Drawing.Point(0, 0)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(796, 43)
        Me.lblTitle.TabIndex = 426
        Me.lblTitle.Text = "I M P O R T  -  X M L    (SERVICE TAX e-RETURN)"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblTitle.UseMnemonic = False
        '
        'PnlIGrid
        '
        Me.PnlIGrid.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlIGrid.Controls.Add(Me.Label2)
        Me.PnlIGrid.Controls.Add(Me.ChkCommAt)
        Me.PnlIGrid.Controls.Add(Me.OptNone)
        Me.PnlIGrid.Controls.Add(Me.OptUpdtData)
        Me.PnlIGrid.Controls.Add(Me.OptUpdtMast)
        Me.PnlIGrid.Controls.Add(Me.OptNew)
        Me.PnlIGrid.Controls.Add(Me.LblPeriod)
        Me.PnlIGrid.Controls.Add(Me.btnIexit)
        Me.PnlIGrid.Controls.Add(Me.LblAssYear)
        Me.PnlIGrid.Controls.Add(Me.lblTitle)
        Me.PnlIGrid.Controls.Add(Me.Label4)
        Me.PnlIGrid.Controls.Add(Me.LblSTCNo)
        Me.PnlIGrid.Controls.Add(Me.Label3)
        Me.PnlIGrid.Controls.Add(Me.LblAssessee)
        Me.PnlIGrid.Controls.Add(Me.Prgbar1)
        Me.PnlIGrid.Controls.Add(Me.btnInew)
        Me.PnlIGrid.Controls.Add(Me.BtnImport)
        Me.PnlIGrid.Controls.Add(Me.btnIremov)
        Me.PnlIGrid.Controls.Add(Me.dg)
        Me.PnlIGrid.Controls.Add(Me.Label1)
        Me.PnlIGrid.Location = New System.Drawing.Point(0, 2)
        Me.PnlIGrid.Name = "PnlIGrid"
        Me.PnlIGrid.Size = New System.Drawing.Size(796, 524)
        Me.PnlIGrid.TabIndex = 429
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label2.ForeColor = System.Drawing.Color.Maroon
        Me.Label2.Location = New System.Drawing.Point(568, 340)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(223, 15)
        Me.Label2.TabIndex = 448
        Me.Label2.Text = "By default considered as office address"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label2.UseMnemonic = False
        '
        'ChkCommAt
        '
        Me.ChkCommAt.AutoSize = True
        Me.ChkCommAt.Location = New System.Drawing.Point(573, 360)
        Me.ChkCommAt.Name = "ChkCommAt"
        Me.ChkCommAt.Size = New System.Drawing.Size(210, 17)
        Me.ChkCommAt.TabIndex = 5
        Me.ChkCommAt.Text = "Consider address as residence address"
        Me.ChkCommAt.UseVisualStyleBackColor = True
        '
        'OptNone
        '
        Me.OptNone.AutoSize = True
        Me.OptNone.Checked = True
        Me.OptNone.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptNone.Location = New System.Drawing.Point(393, 344)
        Me.OptNone.Name = "OptNone"
        Me.OptNone.Size = New System.Drawing.Size(55, 19)
        Me.OptNone.TabIndex = 4
        Me.OptNone.TabStop = True
        Me.OptNone.Text = "None"
        Me.OptNone.UseVisualStyleBackColor = True
        '
        'OptUpdtData
        '
        Me.OptUpdtData.AutoSize = True
        Me.OptUpdtData.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptUpdtData.Location = New System.Drawing.Point(393, 320)
        Me.OptUpdtData.Name = "OptUpdtData"
        Me.OptUpdtData.Size = New System.Drawing.Size(147, 19)
        Me.OptUpdtData.TabIndex = 3
        Me.OptUpdtData.Text = "Update Only year Data"
        Me.OptUpdtData.UseVisualStyleBackColor = True
        '
        'OptUpdtMast
        '
        Me.OptUpdtMast.AutoSize = True
        Me.OptUpdtMast.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptUpdtMast.Location = New System.Drawing.Point(393, 296)
        Me.OptUpdtMast.Name = "OptUpdtMast"
        Me.OptUpdtMast.Size = New System.Drawing.Size(183, 19)
        Me.OptUpdtMast.TabIndex = 2
        Me.OptUpdtMast.Text = "Update Master and data both"
        Me.OptUpdtMast.UseVisualStyleBackColor = True
        '
        'OptNew
        '
        Me.OptNew.AutoSize = True
        Me.OptNew.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptNew.Location = New System.Drawing.Point(393, 272)
        Me.OptNew.Name = "OptNew"
        Me.OptNew.Size = New System.Drawing.Size(157, 19)
        Me.OptNew.TabIndex = 1
        Me.OptNew.Text = "Add as a new Assessee"
        Me.OptNew.UseVisualStyleBackColor = True
        '
        'LblPeriod
        '
        Me.LblPeriod.AutoSize = True
        Me.LblPeriod.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblPeriod.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LblPeriod.ForeColor = System.Drawing.Color.Maroon
        Me.LblPeriod.Location = New System.Drawing.Point(474, 212)
        Me.LblPeriod.Name = "LblPeriod"
        Me.LblPeriod.Size = New System.Drawing.Size(50, 15)
        Me.LblPeriod.TabIndex = 439
        Me.LblPeriod.Text = "PERIOD"
        Me.LblPeriod.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblPeriod.UseMnemonic = False
        '
        'LblAssYear
        '
        Me.LblAssYear.AutoSize = True
        Me.LblAssYear.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblAssYear.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LblAssYear.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblAssYear.Location = New System.Drawing.Point(493, 128)
        Me.LblAssYear.Name = "LblAssYear"
        Me.LblAssYear.Size = New System.Drawing.Size(64, 15)
        Me.LblAssYear.TabIndex = 438
        Me.LblAssYear.Text = "ASS.YEAR"
        Me.LblAssYear.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblAssYear.UseMnemonic = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label4.ForeColor = System.Drawing.Color.Maroon
        Me.Label4.Location = New System.Drawing.Point(390, 212)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 15)
        Me.Label4.TabIndex = 434
        Me.Label4.Text = "PERIOD :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label4.UseMnemonic = False
        '
        'LblSTCNo
        '
        Me.LblSTCNo.AutoSize = True
        Me.LblSTCNo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblSTCNo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LblSTCNo.ForeColor = System.Drawing.Color.Maroon
        Me.LblSTCNo.Location = New System.Drawing.Point(474, 189)
        Me.LblSTCNo.Name = "LblSTCNo"
        Me.LblSTCNo.Size = New System.Drawing.Size(53, 15)
        Me.LblSTCNo.TabIndex = 433
        Me.LblSTCNo.Text = "STC NO."
        Me.LblSTCNo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblSTCNo.UseMnemonic = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.ForeColor = System.Drawing.Color.Maroon
        Me.Label3.Location = New System.Drawing.Point(390, 189)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(59, 15)
        Me.Label3.TabIndex = 432
        Me.Label3.Text = "STC NO. :"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label3.UseMnemonic = False
        '
        'LblAssessee
        '
        Me.LblAssessee.AutoSize = True
        Me.LblAssessee.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblAssessee.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LblAssessee.ForeColor = System.Drawing.Color.Maroon
        Me.LblAssessee.Location = New System.Drawing.Point(390, 159)
        Me.LblAssessee.Name = "LblAssessee"
        Me.LblAssessee.Size = New System.Drawing.Size(104, 15)
        Me.LblAssessee.TabIndex = 431
        Me.LblAssessee.Text = "ASSESSEE NAME"
        Me.LblAssessee.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblAssessee.UseMnemonic = False
        '
        'Prgbar1
        '
        Me.Prgbar1.Location = New System.Drawing.Point(6, 482)
        Me.Prgbar1.Name = "Prgbar1"
        Me.Prgbar1.Size = New System.Drawing.Size(785, 34)
        Me.Prgbar1.TabIndex = 426
        Me.Prgbar1.Visible = False
        '
        'btnInew
        '
        Me.btnInew.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnInew.Location = New System.Drawing.Point(6, 435)
        Me.btnInew.Name = "btnInew"
        Me.btnInew.Size = New System.Drawing.Size(117, 41)
        Me.btnInew.TabIndex = 6
        Me.btnInew.Text = "F2." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Add XML"
        Me.btnInew.UseVisualStyleBackColor = True
        '
        'BtnImport
        '
        Me.BtnImport.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnImport.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnImport.Location = New System.Drawing.Point(254, 435)
        Me.BtnImport.Name = "BtnImport"
        Me.BtnImport.Size = New System.Drawing.Size(117, 41)
        Me.BtnImport.TabIndex = 7
        Me.BtnImport.TabStop = False
        Me.BtnImport.Text = "F10" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Import XML"
        Me.BtnImport.UseVisualStyleBackColor = False
        '
        'btnIremov
        '
        Me.btnIremov.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnIremov.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnIremov.Location = New System.Drawing.Point(130, 435)
        Me.btnIremov.Name = "btnIremov"
        Me.btnIremov.Size = New System.Drawing.Size(117, 41)
        Me.btnIremov.TabIndex = 8
        Me.btnIremov.Text = "F4." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Remove XML"
        Me.btnIremov.UseVisualStyleBackColor = False
        '
        'dg
        '
        Me.dg.AllowUserToAddRows = False
        Me.dg.AllowUserToDeleteRows = False
        Me.dg.AllowUserToOrderColumns = True
        Me.dg.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.dg.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dg.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCells
        Me.dg.BackgroundColor = System.Drawing.Color.Cornsilk
        Me.dg.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dg.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.LightYellow
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dg.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dg.ColumnHeadersHeight = 35
        Me.dg.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dg.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.xSTATUS, Me.xmlfile})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Arial", 8.0!)
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dg.DefaultCellStyle = DataGridViewCellStyle3
        Me.dg.EnableHeadersVisualStyles = False
        Me.dg.Location = New System.Drawing.Point(3, 46)
        Me.dg.MultiSelect = False
        Me.dg.Name = "dg"
        Me.dg.ReadOnly = True
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Arial", 8.0!)
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dg.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dg.RowHeadersVisible = False
        Me.dg.RowHeadersWidth = 10
        Me.dg.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dg.Size = New System.Drawing.Size(369, 374)
        Me.dg.TabIndex = 9
        '
        'xSTATUS
        '
        Me.xSTATUS.HeaderText = "STATUS"
        Me.xSTATUS.Name = "xSTATUS"
        Me.xSTATUS.ReadOnly = True
        Me.xSTATUS.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.xSTATUS.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.xSTATUS.Width = 50
        '
        'xmlfile
        '
        Me.xmlfile.HeaderText = "XML FILE PATH"
        Me.xmlfile.Name = "xmlfile"
        Me.xmlfile.ReadOnly = True
        Me.xmlfile.Width = 290
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Gainsboro
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(355, 242)
        Me.Label1.Name = "Label1"
        Me.Label1.Padding = New System.Windows.Forms.Padding(30, 0, 0, 0)
        Me.Label1.Size = New System.Drawing.Size(440, 20)
        Me.Label1.TabIndex = 446
        Me.Label1.Text = "OPTION FOR DUPLICATE PAN"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.UseMnemonic = False
        '
        'XmlImport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(796, 526)
        Me.Controls.Add(Me.PnlIGrid)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "XmlImport"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "XmlImport"
        Me.PnlIGrid.ResumeLayout(False)
        Me.PnlIGrid.PerformLayout()
        CType(Me.dg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these fields; assigning a new control to a field
    ''' moves those handlers to it.
    ''' </summary>
    Friend WithEvents btnIexit As System.Windows.Forms.Button
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents PnlIGrid As System.Windows.Forms.Panel
    ''' <summary>
    ''' Users cannot add or delete rows and MultiSelect is off, so rows come only from code and at
    ''' most one row is selected at a time.
    ''' </summary>
    Friend WithEvents dg As System.Windows.Forms.DataGridView
    Friend WithEvents btnInew As System.Windows.Forms.Button
    Friend WithEvents BtnImport As System.Windows.Forms.Button
    Friend WithEvents btnIremov As System.Windows.Forms.Button
    ''' <summary>
    ''' The bar starts hidden, so code must make it visible before any progress shows.
    ''' </summary>
    Friend WithEvents Prgbar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents LblSTCNo As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LblAssessee As System.Windows.Forms.Label
    Friend WithEvents LblAssYear As System.Windows.Forms.Label
    Friend WithEvents LblPeriod As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' OptNone, OptUpdtData, OptUpdtMast and OptNew share PnlIGrid as parent, so checking one
    ''' clears the others; OptNone starts checked.
    ''' </summary>
    Friend WithEvents OptNone As System.Windows.Forms.RadioButton
    Friend WithEvents OptUpdtData As System.Windows.Forms.RadioButton
    Friend WithEvents OptUpdtMast As System.Windows.Forms.RadioButton
    Friend WithEvents OptNew As System.Windows.Forms.RadioButton
    Friend WithEvents ChkCommAt As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    ''' <summary>
    ''' The column and grid are both read-only, so the user cannot tick this box; only code sets it.
    ''' </summary>
    Friend WithEvents xSTATUS As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents xmlfile As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
