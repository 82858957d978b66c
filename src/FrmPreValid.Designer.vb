<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPreValid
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.dg = New System.Windows.Forms.DataGridView
        Me.fieldnm = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.fielddesc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.fieldopt = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColBtn = New System.Windows.Forms.DataGridViewButtonColumn
        Me.FormId = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.idcntrl = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.pTabid = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.lblTitle = New System.Windows.Forms.Label
        Me.btnBack = New System.Windows.Forms.Button
        Me.Label291 = New System.Windows.Forms.Label
        Me.CmbQrt = New System.Windows.Forms.ComboBox
        CType(Me.dg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dg
        '
        Me.dg.AllowUserToAddRows = False
        Me.dg.AllowUserToDeleteRows = False
        Me.dg.AllowUserToOrderColumns = True
        Me.dg.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.dg.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dg.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dg.BackgroundColor = System.Drawing.Color.Cornsilk
        Me.dg.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dg.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dg.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.dg.ColumnHeadersHeight = 30
        Me.dg.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dg.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.fieldnm, Me.fielddesc, Me.fieldopt, Me.ColBtn, Me.FormId, Me.idcntrl, Me.pTabid})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dg.DefaultCellStyle = DataGridViewCellStyle2
        Me.dg.EnableHeadersVisualStyles = False
        Me.dg.Location = New System.Drawing.Point(8, 58)
        Me.dg.MultiSelect = False
        Me.dg.Name = "dg"
        Me.dg.ReadOnly = True
        Me.dg.RowHeadersVisible = False
        Me.dg.RowHeadersWidth = 20
        Me.dg.Size = New System.Drawing.Size(779, 460)
        Me.dg.TabIndex = 207
        '
        'fieldnm
        '
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.fieldnm.DefaultCellStyle = DataGridViewCellStyle3
        Me.fieldnm.HeaderText = "FIELD NAME"
        Me.fieldnm.Name = "fieldnm"
        Me.fieldnm.ReadOnly = True
        Me.fieldnm.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.fieldnm.Width = 170
        '
        'fielddesc
        '
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.fielddesc.DefaultCellStyle = DataGridViewCellStyle4
        Me.fielddesc.HeaderText = "FIELD DESCRIPTION"
        Me.fielddesc.Name = "fielddesc"
        Me.fielddesc.ReadOnly = True
        Me.fielddesc.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.fielddesc.Width = 421
        '
        'fieldopt
        '
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.fieldopt.DefaultCellStyle = DataGridViewCellStyle5
        Me.fieldopt.HeaderText = "OPTION"
        Me.fieldopt.Name = "fieldopt"
        Me.fieldopt.ReadOnly = True
        Me.fieldopt.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.fieldopt.Width = 150
        '
        'ColBtn
        '
        Me.ColBtn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColBtn.HeaderText = "EDIT"
        Me.ColBtn.Name = "ColBtn"
        Me.ColBtn.ReadOnly = True
        Me.ColBtn.Width = 35
        '
        'FormId
        '
        Me.FormId.HeaderText = "FORM ID"
        Me.FormId.Name = "FormId"
        Me.FormId.ReadOnly = True
        Me.FormId.Width = 50
        '
        'idcntrl
        '
        Me.idcntrl.HeaderText = "CONTROL ID"
        Me.idcntrl.Name = "idcntrl"
        Me.idcntrl.ReadOnly = True
        '
        'pTabid
        '
        Me.pTabid.HeaderText = "RECORD TAB ID"
        Me.pTabid.Name = "pTabid"
        Me.pTabid.ReadOnly = True
        '
        'lblTitle
        '
        Me.lblTitle.BackColor = System.Drawing.Color.Gainsboro
        Me.lblTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblTitle.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.ForeColor = System.Drawing.Color.Maroon
        Me.lblTitle.Location = New System.Drawing.Point(0, 0)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(796, 24)
        Me.lblTitle.TabIndex = 209
        Me.lblTitle.Text = "MANDATORY FIELDS FOR ST3 e-Return"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblTitle.UseMnemonic = False
        '
        'btnBack
        '
        Me.btnBack.BackColor = System.Drawing.Color.Gainsboro
        Me.btnBack.FlatAppearance.BorderSize = 0
        Me.btnBack.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBack.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBack.ForeColor = System.Drawing.Color.Red
        Me.btnBack.Location = New System.Drawing.Point(766, -1)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(28, 22)
        Me.btnBack.TabIndex = 246
        Me.btnBack.Text = "X"
        Me.btnBack.UseVisualStyleBackColor = False
        '
        'Label291
        '
        Me.Label291.AutoSize = True
        Me.Label291.BackColor = System.Drawing.Color.Transparent
        Me.Label291.Location = New System.Drawing.Point(12, 34)
        Me.Label291.Name = "Label291"
        Me.Label291.Size = New System.Drawing.Size(42, 13)
        Me.Label291.TabIndex = 248
        Me.Label291.Text = "Quarter"
        '
        'CmbQrt
        '
        Me.CmbQrt.BackColor = System.Drawing.Color.White
        Me.CmbQrt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbQrt.FormattingEnabled = True
        Me.CmbQrt.Items.AddRange(New Object() {"April - June", "July - September", "October - December", "January - March"})
        Me.CmbQrt.Location = New System.Drawing.Point(63, 31)
        Me.CmbQrt.Name = "CmbQrt"
        Me.CmbQrt.Size = New System.Drawing.Size(133, 21)
        Me.CmbQrt.TabIndex = 247
        '
        'FrmPreValid
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Snow
        Me.ClientSize = New System.Drawing.Size(796, 526)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label291)
        Me.Controls.Add(Me.CmbQrt)
        Me.Controls.Add(Me.btnBack)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.dg)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "FrmPreValid"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        CType(Me.dg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dg As System.Windows.Forms.DataGridView
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents btnBack As System.Windows.Forms.Button
    Friend WithEvents fieldnm As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents fielddesc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents fieldopt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColBtn As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents FormId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents idcntrl As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents pTabid As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label291 As System.Windows.Forms.Label
    Friend WithEvents CmbQrt As System.Windows.Forms.ComboBox
End Class
