<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmImport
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
        Me.Label3 = New System.Windows.Forms.Label
        Me.TxtImpPath = New System.Windows.Forms.TextBox
        Me.BtnBrowse = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.BtnImport = New System.Windows.Forms.Button
        Me.CmbIAllServ = New System.Windows.Forms.ComboBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.optAll = New System.Windows.Forms.RadioButton
        Me.optSelected = New System.Windows.Forms.RadioButton
        Me.chkInput = New System.Windows.Forms.CheckBox
        Me.chkCapital = New System.Windows.Forms.CheckBox
        Me.chkIServices = New System.Windows.Forms.CheckBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.optPanel = New System.Windows.Forms.Panel
        Me.ChkLTU = New System.Windows.Forms.CheckBox
        Me.ChkOthr = New System.Windows.Forms.CheckBox
        Me.ChkDistr = New System.Windows.Forms.CheckBox
        Me.optPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Gainsboro
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label3.Font = New System.Drawing.Font("Arial", 17.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Maroon
        Me.Label3.Location = New System.Drawing.Point(0, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(794, 39)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "IMPORT CENVAT CREDIT FROM EXCEL SHEET"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtImpPath
        '
        Me.TxtImpPath.BackColor = System.Drawing.Color.White
        Me.TxtImpPath.Location = New System.Drawing.Point(73, 157)
        Me.TxtImpPath.Name = "TxtImpPath"
        Me.TxtImpPath.ReadOnly = True
        Me.TxtImpPath.Size = New System.Drawing.Size(606, 20)
        Me.TxtImpPath.TabIndex = 24
        '
        'BtnBrowse
        '
        Me.BtnBrowse.BackColor = System.Drawing.Color.Snow
        Me.BtnBrowse.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBrowse.Location = New System.Drawing.Point(684, 155)
        Me.BtnBrowse.Name = "BtnBrowse"
        Me.BtnBrowse.Size = New System.Drawing.Size(62, 23)
        Me.BtnBrowse.TabIndex = 23
        Me.BtnBrowse.Text = "Browse"
        Me.BtnBrowse.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(69, 135)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(113, 13)
        Me.Label4.TabIndex = 22
        Me.Label4.Text = "Select Import File Path"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'BtnImport
        '
        Me.BtnImport.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnImport.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnImport.Location = New System.Drawing.Point(573, 249)
        Me.BtnImport.Name = "BtnImport"
        Me.BtnImport.Size = New System.Drawing.Size(106, 61)
        Me.BtnImport.TabIndex = 25
        Me.BtnImport.Text = "IMPORT DATA" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "F5"
        Me.BtnImport.UseVisualStyleBackColor = False
        '
        'CmbIAllServ
        '
        Me.CmbIAllServ.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbIAllServ.FormattingEnabled = True
        Me.CmbIAllServ.Location = New System.Drawing.Point(255, 156)
        Me.CmbIAllServ.Name = "CmbIAllServ"
        Me.CmbIAllServ.Size = New System.Drawing.Size(424, 21)
        Me.CmbIAllServ.TabIndex = 27
        Me.CmbIAllServ.Visible = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(76, 402)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(230, 57)
        Me.Button1.TabIndex = 28
        Me.Button1.Text = "COPY DEFAULT MELLAVEL EXCEL SHEET FOR TAX CREDIT DETAILS"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'optAll
        '
        Me.optAll.AutoSize = True
        Me.optAll.Checked = True
        Me.optAll.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optAll.Location = New System.Drawing.Point(164, 198)
        Me.optAll.Name = "optAll"
        Me.optAll.Size = New System.Drawing.Size(41, 20)
        Me.optAll.TabIndex = 29
        Me.optAll.TabStop = True
        Me.optAll.Text = "All"
        Me.optAll.UseVisualStyleBackColor = True
        '
        'optSelected
        '
        Me.optSelected.AutoSize = True
        Me.optSelected.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSelected.Location = New System.Drawing.Point(164, 221)
        Me.optSelected.Name = "optSelected"
        Me.optSelected.Size = New System.Drawing.Size(133, 20)
        Me.optSelected.TabIndex = 30
        Me.optSelected.Text = "Selected Category"
        Me.optSelected.UseVisualStyleBackColor = True
        '
        'chkInput
        '
        Me.chkInput.AutoSize = True
        Me.chkInput.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkInput.Location = New System.Drawing.Point(23, 13)
        Me.chkInput.Name = "chkInput"
        Me.chkInput.Size = New System.Drawing.Size(62, 20)
        Me.chkInput.TabIndex = 31
        Me.chkInput.Text = "Inputs"
        Me.chkInput.UseVisualStyleBackColor = True
        '
        'chkCapital
        '
        Me.chkCapital.AutoSize = True
        Me.chkCapital.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCapital.Location = New System.Drawing.Point(23, 36)
        Me.chkCapital.Name = "chkCapital"
        Me.chkCapital.Size = New System.Drawing.Size(109, 20)
        Me.chkCapital.TabIndex = 32
        Me.chkCapital.Text = "Capital Goods"
        Me.chkCapital.UseVisualStyleBackColor = True
        '
        'chkIServices
        '
        Me.chkIServices.AutoSize = True
        Me.chkIServices.Checked = True
        Me.chkIServices.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIServices.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkIServices.Location = New System.Drawing.Point(23, 59)
        Me.chkIServices.Name = "chkIServices"
        Me.chkIServices.Size = New System.Drawing.Size(108, 20)
        Me.chkIServices.TabIndex = 33
        Me.chkIServices.Text = "Input Services"
        Me.chkIServices.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(69, 198)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(85, 16)
        Me.Label1.TabIndex = 34
        Me.Label1.Text = "Input Options"
        '
        'optPanel
        '
        Me.optPanel.Controls.Add(Me.ChkLTU)
        Me.optPanel.Controls.Add(Me.ChkOthr)
        Me.optPanel.Controls.Add(Me.ChkDistr)
        Me.optPanel.Controls.Add(Me.chkIServices)
        Me.optPanel.Controls.Add(Me.chkCapital)
        Me.optPanel.Controls.Add(Me.chkInput)
        Me.optPanel.Enabled = False
        Me.optPanel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPanel.Location = New System.Drawing.Point(183, 247)
        Me.optPanel.Name = "optPanel"
        Me.optPanel.Size = New System.Drawing.Size(263, 89)
        Me.optPanel.TabIndex = 35
        '
        'ChkLTU
        '
        Me.ChkLTU.AutoSize = True
        Me.ChkLTU.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkLTU.Location = New System.Drawing.Point(154, 36)
        Me.ChkLTU.Name = "ChkLTU"
        Me.ChkLTU.Size = New System.Drawing.Size(49, 20)
        Me.ChkLTU.TabIndex = 36
        Me.ChkLTU.Text = "LTU"
        Me.ChkLTU.UseVisualStyleBackColor = True
        '
        'ChkOthr
        '
        Me.ChkOthr.AutoSize = True
        Me.ChkOthr.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkOthr.Location = New System.Drawing.Point(154, 59)
        Me.ChkOthr.Name = "ChkOthr"
        Me.ChkOthr.Size = New System.Drawing.Size(66, 20)
        Me.ChkOthr.TabIndex = 35
        Me.ChkOthr.Text = "Others"
        Me.ChkOthr.UseVisualStyleBackColor = True
        '
        'ChkDistr
        '
        Me.ChkDistr.AutoSize = True
        Me.ChkDistr.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkDistr.Location = New System.Drawing.Point(154, 13)
        Me.ChkDistr.Name = "ChkDistr"
        Me.ChkDistr.Size = New System.Drawing.Size(86, 20)
        Me.ChkDistr.TabIndex = 34
        Me.ChkDistr.Text = "Distributor"
        Me.ChkDistr.UseVisualStyleBackColor = True
        '
        'FrmImport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(794, 524)
        Me.ControlBox = False
        Me.Controls.Add(Me.optPanel)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.optSelected)
        Me.Controls.Add(Me.optAll)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.BtnImport)
        Me.Controls.Add(Me.BtnBrowse)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TxtImpPath)
        Me.Controls.Add(Me.CmbIAllServ)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "FrmImport"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.optPanel.ResumeLayout(False)
        Me.optPanel.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TxtImpPath As System.Windows.Forms.TextBox
    Friend WithEvents BtnBrowse As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents BtnImport As System.Windows.Forms.Button
    Friend WithEvents CmbIAllServ As System.Windows.Forms.ComboBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents optAll As System.Windows.Forms.RadioButton
    Friend WithEvents optSelected As System.Windows.Forms.RadioButton
    Friend WithEvents chkInput As System.Windows.Forms.CheckBox
    Friend WithEvents chkCapital As System.Windows.Forms.CheckBox
    Friend WithEvents chkIServices As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents optPanel As System.Windows.Forms.Panel
    Friend WithEvents ChkLTU As System.Windows.Forms.CheckBox
    Friend WithEvents ChkOthr As System.Windows.Forms.CheckBox
    Friend WithEvents ChkDistr As System.Windows.Forms.CheckBox
End Class
