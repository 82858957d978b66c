<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmStatement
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
        Me.LblTitle = New System.Windows.Forms.Label
        Me.PnlEntr = New System.Windows.Forms.Panel
        Me.Label5 = New System.Windows.Forms.Label
        Me.TxtIntUptoDt = New myNTOOL.imsTools.Mydate1.MyDate
        Me.ChkAnnxInput = New System.Windows.Forms.CheckBox
        Me.ChkAnnxIDist = New System.Windows.Forms.CheckBox
        Me.ChkAnnxIntr = New System.Windows.Forms.CheckBox
        Me.ChkAnnxChal = New System.Windows.Forms.CheckBox
        Me.ChkAnnxOPut = New System.Windows.Forms.CheckBox
        Me.CboHalf = New System.Windows.Forms.ComboBox
        Me.BtnStat = New System.Windows.Forms.Button
        Me.BtnBack = New System.Windows.Forms.Button
        Me.Label291 = New System.Windows.Forms.Label
        Me.PnlEntr.SuspendLayout()
        Me.SuspendLayout()
        '
        'LblTitle
        '
        Me.LblTitle.BackColor = System.Drawing.Color.Thistle
        Me.LblTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblTitle.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle.ForeColor = System.Drawing.Color.Navy
        Me.LblTitle.Location = New System.Drawing.Point(0, 0)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(794, 26)
        Me.LblTitle.TabIndex = 107
        Me.LblTitle.Text = "SERVICE TAX STATEMENT"
        Me.LblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlEntr
        '
        Me.PnlEntr.BackColor = System.Drawing.Color.White
        Me.PnlEntr.Controls.Add(Me.Label5)
        Me.PnlEntr.Controls.Add(Me.TxtIntUptoDt)
        Me.PnlEntr.Controls.Add(Me.ChkAnnxInput)
        Me.PnlEntr.Controls.Add(Me.ChkAnnxIDist)
        Me.PnlEntr.Controls.Add(Me.ChkAnnxIntr)
        Me.PnlEntr.Controls.Add(Me.ChkAnnxChal)
        Me.PnlEntr.Controls.Add(Me.ChkAnnxOPut)
        Me.PnlEntr.Controls.Add(Me.CboHalf)
        Me.PnlEntr.Controls.Add(Me.BtnStat)
        Me.PnlEntr.Controls.Add(Me.BtnBack)
        Me.PnlEntr.Controls.Add(Me.Label291)
        Me.PnlEntr.Location = New System.Drawing.Point(35, 29)
        Me.PnlEntr.Name = "PnlEntr"
        Me.PnlEntr.Size = New System.Drawing.Size(726, 492)
        Me.PnlEntr.TabIndex = 106
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(171, 171)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(132, 15)
        Me.Label5.TabIndex = 54
        Me.Label5.Text = "Interest Calculate Upto"
        '
        'TxtIntUptoDt
        '
        Me.TxtIntUptoDt.ActiveBackColor = System.Drawing.Color.Yellow
        Me.TxtIntUptoDt.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.TxtIntUptoDt.ActiveForeColor = System.Drawing.Color.Red
        Me.TxtIntUptoDt.AllowBlank = True
        Me.TxtIntUptoDt.BackColor = System.Drawing.Color.White
        Me.TxtIntUptoDt.CalOnUp = False
        Me.TxtIntUptoDt.calVisible = False
        Me.TxtIntUptoDt.ForeColor = System.Drawing.Color.Black
        Me.TxtIntUptoDt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtIntUptoDt.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.TxtIntUptoDt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtIntUptoDt.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.TxtIntUptoDt.Location = New System.Drawing.Point(309, 168)
        Me.TxtIntUptoDt.Mask = "00/00/0000"
        Me.TxtIntUptoDt.MaxDate = New Date(CType(0, Long))
        Me.TxtIntUptoDt.MinDate = New Date(CType(0, Long))
        Me.TxtIntUptoDt.Name = "TxtIntUptoDt"
        Me.TxtIntUptoDt.ShowCalButton = False
        Me.TxtIntUptoDt.Size = New System.Drawing.Size(67, 21)
        Me.TxtIntUptoDt.TabIndex = 53
        Me.TxtIntUptoDt.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.TxtIntUptoDt.ToolTipText = "Invalid Date !!"
        Me.TxtIntUptoDt.ValidatingType = GetType(Date)
        '
        'ChkAnnxInput
        '
        Me.ChkAnnxInput.AutoSize = True
        Me.ChkAnnxInput.BackColor = System.Drawing.Color.Transparent
        Me.ChkAnnxInput.Checked = True
        Me.ChkAnnxInput.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkAnnxInput.Location = New System.Drawing.Point(404, 78)
        Me.ChkAnnxInput.Name = "ChkAnnxInput"
        Me.ChkAnnxInput.Size = New System.Drawing.Size(218, 19)
        Me.ChkAnnxInput.TabIndex = 16
        Me.ChkAnnxInput.Text = "Print Annexure of Input Credit Detail"
        Me.ChkAnnxInput.UseMnemonic = False
        Me.ChkAnnxInput.UseVisualStyleBackColor = False
        '
        'ChkAnnxIDist
        '
        Me.ChkAnnxIDist.AutoSize = True
        Me.ChkAnnxIDist.BackColor = System.Drawing.Color.Transparent
        Me.ChkAnnxIDist.Checked = True
        Me.ChkAnnxIDist.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkAnnxIDist.Location = New System.Drawing.Point(404, 124)
        Me.ChkAnnxIDist.Name = "ChkAnnxIDist"
        Me.ChkAnnxIDist.Size = New System.Drawing.Size(285, 19)
        Me.ChkAnnxIDist.TabIndex = 15
        Me.ChkAnnxIDist.Text = "Print Annexure of Input Service Distributor Detail"
        Me.ChkAnnxIDist.UseMnemonic = False
        Me.ChkAnnxIDist.UseVisualStyleBackColor = False
        '
        'ChkAnnxIntr
        '
        Me.ChkAnnxIntr.AutoSize = True
        Me.ChkAnnxIntr.BackColor = System.Drawing.Color.Transparent
        Me.ChkAnnxIntr.Checked = True
        Me.ChkAnnxIntr.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkAnnxIntr.Location = New System.Drawing.Point(404, 101)
        Me.ChkAnnxIntr.Name = "ChkAnnxIntr"
        Me.ChkAnnxIntr.Size = New System.Drawing.Size(196, 19)
        Me.ChkAnnxIntr.TabIndex = 14
        Me.ChkAnnxIntr.Text = "Print Annexure of Interest Detail"
        Me.ChkAnnxIntr.UseMnemonic = False
        Me.ChkAnnxIntr.UseVisualStyleBackColor = False
        '
        'ChkAnnxChal
        '
        Me.ChkAnnxChal.AutoSize = True
        Me.ChkAnnxChal.BackColor = System.Drawing.Color.Transparent
        Me.ChkAnnxChal.Checked = True
        Me.ChkAnnxChal.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkAnnxChal.Location = New System.Drawing.Point(404, 55)
        Me.ChkAnnxChal.Name = "ChkAnnxChal"
        Me.ChkAnnxChal.Size = New System.Drawing.Size(198, 19)
        Me.ChkAnnxChal.TabIndex = 9
        Me.ChkAnnxChal.Text = "Print Annexure of Challan Detail"
        Me.ChkAnnxChal.UseMnemonic = False
        Me.ChkAnnxChal.UseVisualStyleBackColor = False
        '
        'ChkAnnxOPut
        '
        Me.ChkAnnxOPut.AutoSize = True
        Me.ChkAnnxOPut.BackColor = System.Drawing.Color.Transparent
        Me.ChkAnnxOPut.Checked = True
        Me.ChkAnnxOPut.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkAnnxOPut.Location = New System.Drawing.Point(404, 32)
        Me.ChkAnnxOPut.Name = "ChkAnnxOPut"
        Me.ChkAnnxOPut.Size = New System.Drawing.Size(220, 19)
        Me.ChkAnnxOPut.TabIndex = 8
        Me.ChkAnnxOPut.Text = "Print Annexure of Output Tax Service"
        Me.ChkAnnxOPut.UseMnemonic = False
        Me.ChkAnnxOPut.UseVisualStyleBackColor = False
        '
        'CboHalf
        '
        Me.CboHalf.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboHalf.FormattingEnabled = True
        Me.CboHalf.Items.AddRange(New Object() {"1st Half", "2nd Half"})
        Me.CboHalf.Location = New System.Drawing.Point(254, 30)
        Me.CboHalf.Name = "CboHalf"
        Me.CboHalf.Size = New System.Drawing.Size(112, 23)
        Me.CboHalf.TabIndex = 2
        '
        'BtnStat
        '
        Me.BtnStat.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnStat.Location = New System.Drawing.Point(323, 241)
        Me.BtnStat.Name = "BtnStat"
        Me.BtnStat.Size = New System.Drawing.Size(220, 45)
        Me.BtnStat.TabIndex = 10
        Me.BtnStat.Text = "Generate Statement of Service Tax"
        Me.BtnStat.UseVisualStyleBackColor = False
        '
        'BtnBack
        '
        Me.BtnBack.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnBack.Location = New System.Drawing.Point(165, 246)
        Me.BtnBack.Name = "BtnBack"
        Me.BtnBack.Size = New System.Drawing.Size(56, 40)
        Me.BtnBack.TabIndex = 11
        Me.BtnBack.Text = "F6" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Back"
        Me.BtnBack.UseVisualStyleBackColor = False
        '
        'Label291
        '
        Me.Label291.AutoSize = True
        Me.Label291.BackColor = System.Drawing.Color.Transparent
        Me.Label291.Location = New System.Drawing.Point(171, 34)
        Me.Label291.Name = "Label291"
        Me.Label291.Size = New System.Drawing.Size(66, 15)
        Me.Label291.TabIndex = 13
        Me.Label291.Text = "Select Half"
        '
        'FrmStatement
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(794, 524)
        Me.ControlBox = False
        Me.Controls.Add(Me.LblTitle)
        Me.Controls.Add(Me.PnlEntr)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "FrmStatement"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.PnlEntr.ResumeLayout(False)
        Me.PnlEntr.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents PnlEntr As System.Windows.Forms.Panel
    Friend WithEvents BtnStat As System.Windows.Forms.Button
    Friend WithEvents BtnBack As System.Windows.Forms.Button
    Friend WithEvents CboHalf As System.Windows.Forms.ComboBox
    Friend WithEvents ChkAnnxChal As System.Windows.Forms.CheckBox
    Friend WithEvents ChkAnnxOPut As System.Windows.Forms.CheckBox
    Friend WithEvents ChkAnnxIntr As System.Windows.Forms.CheckBox
    Friend WithEvents ChkAnnxIDist As System.Windows.Forms.CheckBox
    Friend WithEvents ChkAnnxInput As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TxtIntUptoDt As myNTOOL.imsTools.Mydate1.MyDate
    Friend WithEvents Label291 As System.Windows.Forms.Label
End Class
