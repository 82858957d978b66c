Partial Class FrmChalDet
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'TxtChlCCCash
        '
        Me.TxtChlCCCash.TabIndex = 11
        Me.TxtChlCCCash.TableName = ""
        Me.TxtChlCCCash.Text = "0"
        Me.TxtChlCCCash.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(465, 3)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(29, 14)
        Me.Label23.TabIndex = 263
        Me.Label23.Text = "SBC"
        '
        'Button4
        '
        Me.Button4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.Location = New System.Drawing.Point(10, 82)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(543, 22)
        Me.Button4.TabIndex = 230
        Me.Button4.TabStop = False
        Me.Button4.Text = "Press button for Entry of CENVAT Credit utilized for other payments"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(560, 212)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(126, 14)
        Me.Label18.TabIndex = 229
        Me.Label18.Text = "Any other paid (Specify)"
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.LightGray
        Me.Label17.Location = New System.Drawing.Point(1, 109)
        Me.Label17.Name = "Label17"
        Me.Label17.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.Label17.Size = New System.Drawing.Size(552, 16)
        Me.Label17.TabIndex = 228
        Me.Label17.Text = "OTHER ADJUSTMENT"
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.LightGray
        Me.Label16.Location = New System.Drawing.Point(1, 39)
        Me.Label16.Name = "Label16"
        Me.Label16.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.Label16.Size = New System.Drawing.Size(552, 16)
        Me.Label16.TabIndex = 227
        Me.Label16.Text = "CENVAT CREDIT UTILIZED"
        '
        'BtnRule64C
        '
        Me.BtnRule64C.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnRule64C.Location = New System.Drawing.Point(156, 202)
        Me.BtnRule64C.Name = "BtnRule64C"
        Me.BtnRule64C.Size = New System.Drawing.Size(30, 22)
        Me.BtnRule64C.TabIndex = 3
        Me.BtnRule64C.TabStop = False
        Me.BtnRule64C.Text = "F7"
        Me.BtnRule64C.UseVisualStyleBackColor = True
        '
        'BtnRule64A
        '
        Me.BtnRule64A.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnRule64A.Location = New System.Drawing.Point(156, 178)
        Me.BtnRule64A.Name = "BtnRule64A"
        Me.BtnRule64A.Size = New System.Drawing.Size(30, 22)
        Me.BtnRule64A.TabIndex = 2
        Me.BtnRule64A.TabStop = False
        Me.BtnRule64A.Text = "F4"
        Me.BtnRule64A.UseVisualStyleBackColor = True
        '
        'BtnRule63
        '
        Me.BtnRule63.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnRule63.Location = New System.Drawing.Point(156, 154)
        Me.BtnRule63.Name = "BtnRule63"
        Me.BtnRule63.Size = New System.Drawing.Size(30, 22)
        Me.BtnRule63.TabIndex = 1
        Me.BtnRule63.TabStop = False
        Me.BtnRule63.Text = "F3"
        Me.BtnRule63.UseVisualStyleBackColor = True
        '
        'TxtChlSheBkAdj
        '
        Me.TxtChlSheBkAdj.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtChlSheBkAdj.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlSheBkAdj.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlSheBkAdj.AllowHelp = False
        Me.TxtChlSheBkAdj.AllowsNegative = False
        Me.TxtChlSheBkAdj.AllowsSpaces = True
        Me.TxtChlSheBkAdj.AllowType = False
        Me.TxtChlSheBkAdj.AlphaCase = myNTOOL.imsTools.myTextbox1.myTextbox.AlphabetCase.Upper
        Me.TxtChlSheBkAdj.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtChlSheBkAdj.CharCase = False
        Me.TxtChlSheBkAdj.conStr = Nothing
        Me.TxtChlSheBkAdj.DecimalsPlaces = CType(2, Short)
        Me.TxtChlSheBkAdj.EnableHelpButton = False
        Me.TxtChlSheBkAdj.ForeColor = System.Drawing.Color.Black
        Me.TxtChlSheBkAdj.HasParentCntrl = True
        Me.TxtChlSheBkAdj.HelpFieldName = ""
        Me.TxtChlSheBkAdj.HelpImage = Nothing
        Me.TxtChlSheBkAdj.HelpKeyField = ""
        Me.TxtChlSheBkAdj.InActiveBackColor = System.Drawing.Color.White
        Me.TxtChlSheBkAdj.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlSheBkAdj.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlSheBkAdj.Location = New System.Drawing.Point(369, 227)
        Me.TxtChlSheBkAdj.MaxLength = 20
        Me.TxtChlSheBkAdj.MaxValue = 999999999999999.0R
        Me.TxtChlSheBkAdj.MinValue = 0R
        Me.TxtChlSheBkAdj.myFlag = myNTOOL.imsTools.myTextbox1.myTextbox.myFlag1._with
        Me.TxtChlSheBkAdj.myPhone = myNTOOL.imsTools.myTextbox1.myTextbox.myPhone1._8
        Me.TxtChlSheBkAdj.Name = "TxtChlSheBkAdj"
        Me.TxtChlSheBkAdj.OpenHelpUp = False
        Me.TxtChlSheBkAdj.PinCode = False
        Me.TxtChlSheBkAdj.Size = New System.Drawing.Size(73, 21)
        Me.TxtChlSheBkAdj.TabIndex = 63
        Me.TxtChlSheBkAdj.TableName = ""
        Me.TxtChlSheBkAdj.Text = "0"
        Me.TxtChlSheBkAdj.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtChlEduBkAdj
        '
        Me.TxtChlEduBkAdj.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtChlEduBkAdj.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlEduBkAdj.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlEduBkAdj.AllowHelp = False
        Me.TxtChlEduBkAdj.AllowsNegative = False
        Me.TxtChlEduBkAdj.AllowsSpaces = True
        Me.TxtChlEduBkAdj.AllowType = False
        Me.TxtChlEduBkAdj.AlphaCase = myNTOOL.imsTools.myTextbox1.myTextbox.AlphabetCase.Upper
        Me.TxtChlEduBkAdj.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtChlEduBkAdj.CharCase = False
        Me.TxtChlEduBkAdj.conStr = Nothing
        Me.TxtChlEduBkAdj.DecimalsPlaces = CType(2, Short)
        Me.TxtChlEduBkAdj.EnableHelpButton = False
        Me.TxtChlEduBkAdj.ForeColor = System.Drawing.Color.Black
        Me.TxtChlEduBkAdj.HasParentCntrl = True
        Me.TxtChlEduBkAdj.HelpFieldName = ""
        Me.TxtChlEduBkAdj.HelpImage = Nothing
        Me.TxtChlEduBkAdj.HelpKeyField = ""
        Me.TxtChlEduBkAdj.InActiveBackColor = System.Drawing.Color.White
        Me.TxtChlEduBkAdj.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlEduBkAdj.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlEduBkAdj.Location = New System.Drawing.Point(280, 227)
        Me.TxtChlEduBkAdj.MaxLength = 20
        Me.TxtChlEduBkAdj.MaxValue = 999999999999999.0R
        Me.TxtChlEduBkAdj.MinValue = 0R
        Me.TxtChlEduBkAdj.myFlag = myNTOOL.imsTools.myTextbox1.myTextbox.myFlag1._with
        Me.TxtChlEduBkAdj.myPhone = myNTOOL.imsTools.myTextbox1.myTextbox.myPhone1._8
        Me.TxtChlEduBkAdj.Name = "TxtChlEduBkAdj"
        Me.TxtChlEduBkAdj.OpenHelpUp = False
        Me.TxtChlEduBkAdj.PinCode = False
        Me.TxtChlEduBkAdj.Size = New System.Drawing.Size(82, 21)
        Me.TxtChlEduBkAdj.TabIndex = 62
        Me.TxtChlEduBkAdj.TableName = ""
        Me.TxtChlEduBkAdj.Text = "0"
        Me.TxtChlEduBkAdj.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtChlTxBkAdj
        '
        Me.TxtChlTxBkAdj.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtChlTxBkAdj.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlTxBkAdj.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlTxBkAdj.AllowHelp = False
        Me.TxtChlTxBkAdj.AllowsNegative = False
        Me.TxtChlTxBkAdj.AllowsSpaces = True
        Me.TxtChlTxBkAdj.AllowType = False
        Me.TxtChlTxBkAdj.AlphaCase = myNTOOL.imsTools.myTextbox1.myTextbox.AlphabetCase.Upper
        Me.TxtChlTxBkAdj.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtChlTxBkAdj.CharCase = False
        Me.TxtChlTxBkAdj.conStr = Nothing
        Me.TxtChlTxBkAdj.DecimalsPlaces = CType(2, Short)
        Me.TxtChlTxBkAdj.EnableHelpButton = False
        Me.TxtChlTxBkAdj.ForeColor = System.Drawing.Color.Black
        Me.TxtChlTxBkAdj.HasParentCntrl = True
        Me.TxtChlTxBkAdj.HelpFieldName = ""
        Me.TxtChlTxBkAdj.HelpImage = Nothing
        Me.TxtChlTxBkAdj.HelpKeyField = ""
        Me.TxtChlTxBkAdj.InActiveBackColor = System.Drawing.Color.White
        Me.TxtChlTxBkAdj.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlTxBkAdj.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlTxBkAdj.Location = New System.Drawing.Point(192, 227)
        Me.TxtChlTxBkAdj.MaxLength = 20
        Me.TxtChlTxBkAdj.MaxValue = 999999999999999.0R
        Me.TxtChlTxBkAdj.MinValue = 0R
        Me.TxtChlTxBkAdj.myFlag = myNTOOL.imsTools.myTextbox1.myTextbox.myFlag1._with
        Me.TxtChlTxBkAdj.myPhone = myNTOOL.imsTools.myTextbox1.myTextbox.myPhone1._8
        Me.TxtChlTxBkAdj.Name = "TxtChlTxBkAdj"
        Me.TxtChlTxBkAdj.OpenHelpUp = False
        Me.TxtChlTxBkAdj.PinCode = False
        Me.TxtChlTxBkAdj.Size = New System.Drawing.Size(82, 21)
        Me.TxtChlTxBkAdj.TabIndex = 61
        Me.TxtChlTxBkAdj.TableName = ""
        Me.TxtChlTxBkAdj.Text = "0"
        Me.TxtChlTxBkAdj.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtChlSheR64c
        '
        Me.TxtChlSheR64c.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtChlSheR64c.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlSheR64c.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlSheR64c.AllowHelp = False
        Me.TxtChlSheR64c.AllowsNegative = False
        Me.TxtChlSheR64c.AllowsSpaces = True
        Me.TxtChlSheR64c.AllowType = False
        Me.TxtChlSheR64c.AlphaCase = myNTOOL.imsTools.myTextbox1.myTextbox.AlphabetCase.Upper
        Me.TxtChlSheR64c.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtChlSheR64c.CharCase = False
        Me.TxtChlSheR64c.conStr = Nothing
        Me.TxtChlSheR64c.DecimalsPlaces = CType(2, Short)
        Me.TxtChlSheR64c.EnableHelpButton = False
        Me.TxtChlSheR64c.ForeColor = System.Drawing.Color.Black
        Me.TxtChlSheR64c.HasParentCntrl = True
        Me.TxtChlSheR64c.HelpFieldName = ""
        Me.TxtChlSheR64c.HelpImage = Nothing
        Me.TxtChlSheR64c.HelpKeyField = ""
        Me.TxtChlSheR64c.InActiveBackColor = System.Drawing.Color.White
        Me.TxtChlSheR64c.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlSheR64c.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlSheR64c.Location = New System.Drawing.Point(369, 203)
        Me.TxtChlSheR64c.MaxLength = 20
        Me.TxtChlSheR64c.MaxValue = 999999999999999.0R
        Me.TxtChlSheR64c.MinValue = 0R
        Me.TxtChlSheR64c.myFlag = myNTOOL.imsTools.myTextbox1.myTextbox.myFlag1._with
        Me.TxtChlSheR64c.myPhone = myNTOOL.imsTools.myTextbox1.myTextbox.myPhone1._8
        Me.TxtChlSheR64c.Name = "TxtChlSheR64c"
        Me.TxtChlSheR64c.OpenHelpUp = False
        Me.TxtChlSheR64c.PinCode = False
        Me.TxtChlSheR64c.Size = New System.Drawing.Size(73, 21)
        Me.TxtChlSheR64c.TabIndex = 53
        Me.TxtChlSheR64c.TableName = ""
        Me.TxtChlSheR64c.Text = "0"
        Me.TxtChlSheR64c.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtChlEduR64c
        '
        Me.TxtChlEduR64c.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtChlEduR64c.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlEduR64c.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlEduR64c.AllowHelp = False
        Me.TxtChlEduR64c.AllowsNegative = False
        Me.TxtChlEduR64c.AllowsSpaces = True
        Me.TxtChlEduR64c.AllowType = False
        Me.TxtChlEduR64c.AlphaCase = myNTOOL.imsTools.myTextbox1.myTextbox.AlphabetCase.Upper
        Me.TxtChlEduR64c.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtChlEduR64c.CharCase = False
        Me.TxtChlEduR64c.conStr = Nothing
        Me.TxtChlEduR64c.DecimalsPlaces = CType(2, Short)
        Me.TxtChlEduR64c.EnableHelpButton = False
        Me.TxtChlEduR64c.ForeColor = System.Drawing.Color.Black
        Me.TxtChlEduR64c.HasParentCntrl = True
        Me.TxtChlEduR64c.HelpFieldName = ""
        Me.TxtChlEduR64c.HelpImage = Nothing
        Me.TxtChlEduR64c.HelpKeyField = ""
        Me.TxtChlEduR64c.InActiveBackColor = System.Drawing.Color.White
        Me.TxtChlEduR64c.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlEduR64c.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlEduR64c.Location = New System.Drawing.Point(280, 203)
        Me.TxtChlEduR64c.MaxLength = 20
        Me.TxtChlEduR64c.MaxValue = 999999999999999.0R
        Me.TxtChlEduR64c.MinValue = 0R
        Me.TxtChlEduR64c.myFlag = myNTOOL.imsTools.myTextbox1.myTextbox.myFlag1._with
        Me.TxtChlEduR64c.myPhone = myNTOOL.imsTools.myTextbox1.myTextbox.myPhone1._8
        Me.TxtChlEduR64c.Name = "TxtChlEduR64c"
        Me.TxtChlEduR64c.OpenHelpUp = False
        Me.TxtChlEduR64c.PinCode = False
        Me.TxtChlEduR64c.Size = New System.Drawing.Size(82, 21)
        Me.TxtChlEduR64c.TabIndex = 52
        Me.TxtChlEduR64c.TableName = ""
        Me.TxtChlEduR64c.Text = "0"
        Me.TxtChlEduR64c.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtChlTxR64c
        '
        Me.TxtChlTxR64c.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtChlTxR64c.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlTxR64c.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlTxR64c.AllowHelp = False
        Me.TxtChlTxR64c.AllowsNegative = False
        Me.TxtChlTxR64c.AllowsSpaces = True
        Me.TxtChlTxR64c.AllowType = False
        Me.TxtChlTxR64c.AlphaCase = myNTOOL.imsTools.myTextbox1.myTextbox.AlphabetCase.Upper
        Me.TxtChlTxR64c.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtChlTxR64c.CharCase = False
        Me.TxtChlTxR64c.conStr = Nothing
        Me.TxtChlTxR64c.DecimalsPlaces = CType(2, Short)
        Me.TxtChlTxR64c.EnableHelpButton = False
        Me.TxtChlTxR64c.ForeColor = System.Drawing.Color.Black
        Me.TxtChlTxR64c.HasParentCntrl = True
        Me.TxtChlTxR64c.HelpFieldName = ""
        Me.TxtChlTxR64c.HelpImage = Nothing
        Me.TxtChlTxR64c.HelpKeyField = ""
        Me.TxtChlTxR64c.InActiveBackColor = System.Drawing.Color.White
        Me.TxtChlTxR64c.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlTxR64c.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlTxR64c.Location = New System.Drawing.Point(192, 203)
        Me.TxtChlTxR64c.MaxLength = 20
        Me.TxtChlTxR64c.MaxValue = 999999999999999.0R
        Me.TxtChlTxR64c.MinValue = 0R
        Me.TxtChlTxR64c.myFlag = myNTOOL.imsTools.myTextbox1.myTextbox.myFlag1._with
        Me.TxtChlTxR64c.myPhone = myNTOOL.imsTools.myTextbox1.myTextbox.myPhone1._8
        Me.TxtChlTxR64c.Name = "TxtChlTxR64c"
        Me.TxtChlTxR64c.OpenHelpUp = False
        Me.TxtChlTxR64c.PinCode = False
        Me.TxtChlTxR64c.Size = New System.Drawing.Size(82, 21)
        Me.TxtChlTxR64c.TabIndex = 51
        Me.TxtChlTxR64c.TableName = ""
        Me.TxtChlTxR64c.Text = "0"
        Me.TxtChlTxR64c.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(7, 230)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(118, 15)
        Me.Label9.TabIndex = 198
        Me.Label9.Text = "By Book Adjustment "
        Me.Label9.UseMnemonic = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(7, 206)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(131, 15)
        Me.Label10.TabIndex = 197
        Me.Label10.Text = "Excess Tax Rule 6(4C)"
        Me.Label10.UseMnemonic = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(560, 28)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(125, 15)
        Me.Label8.TabIndex = 190
        Me.Label8.Text = "Interest Paid (ECess)"
        '
        'TxtChlIntECs
        '
        Me.TxtChlIntECs.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtChlIntECs.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlIntECs.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlIntECs.AllowHelp = False
        Me.TxtChlIntECs.AllowsNegative = False
        Me.TxtChlIntECs.AllowsSpaces = True
        Me.TxtChlIntECs.AllowType = False
        Me.TxtChlIntECs.AlphaCase = myNTOOL.imsTools.myTextbox1.myTextbox.AlphabetCase.Upper
        Me.TxtChlIntECs.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtChlIntECs.CharCase = False
        Me.TxtChlIntECs.conStr = Nothing
        Me.TxtChlIntECs.DecimalsPlaces = CType(2, Short)
        Me.TxtChlIntECs.EnableHelpButton = False
        Me.TxtChlIntECs.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtChlIntECs.ForeColor = System.Drawing.Color.Black
        Me.TxtChlIntECs.HasParentCntrl = True
        Me.TxtChlIntECs.HelpFieldName = ""
        Me.TxtChlIntECs.HelpImage = Nothing
        Me.TxtChlIntECs.HelpKeyField = ""
        Me.TxtChlIntECs.InActiveBackColor = System.Drawing.Color.White
        Me.TxtChlIntECs.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlIntECs.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlIntECs.Location = New System.Drawing.Point(688, 24)
        Me.TxtChlIntECs.MaxLength = 20
        Me.TxtChlIntECs.MaxValue = 999999999999999.0R
        Me.TxtChlIntECs.MinValue = 0R
        Me.TxtChlIntECs.myFlag = myNTOOL.imsTools.myTextbox1.myTextbox.myFlag1._with
        Me.TxtChlIntECs.myPhone = myNTOOL.imsTools.myTextbox1.myTextbox.myPhone1._8
        Me.TxtChlIntECs.Name = "TxtChlIntECs"
        Me.TxtChlIntECs.OpenHelpUp = False
        Me.TxtChlIntECs.PinCode = False
        Me.TxtChlIntECs.Size = New System.Drawing.Size(88, 20)
        Me.TxtChlIntECs.TabIndex = 221
        Me.TxtChlIntECs.TableName = ""
        Me.TxtChlIntECs.Text = "0"
        Me.TxtChlIntECs.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(560, 49)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(112, 15)
        Me.Label7.TabIndex = 188
        Me.Label7.Text = "Interest Paid (SHE)"
        '
        'TxtChlIntSHE
        '
        Me.TxtChlIntSHE.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtChlIntSHE.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlIntSHE.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlIntSHE.AllowHelp = False
        Me.TxtChlIntSHE.AllowsNegative = False
        Me.TxtChlIntSHE.AllowsSpaces = True
        Me.TxtChlIntSHE.AllowType = False
        Me.TxtChlIntSHE.AlphaCase = myNTOOL.imsTools.myTextbox1.myTextbox.AlphabetCase.Upper
        Me.TxtChlIntSHE.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtChlIntSHE.CharCase = False
        Me.TxtChlIntSHE.conStr = Nothing
        Me.TxtChlIntSHE.DecimalsPlaces = CType(2, Short)
        Me.TxtChlIntSHE.EnableHelpButton = False
        Me.TxtChlIntSHE.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtChlIntSHE.ForeColor = System.Drawing.Color.Black
        Me.TxtChlIntSHE.HasParentCntrl = True
        Me.TxtChlIntSHE.HelpFieldName = ""
        Me.TxtChlIntSHE.HelpImage = Nothing
        Me.TxtChlIntSHE.HelpKeyField = ""
        Me.TxtChlIntSHE.InActiveBackColor = System.Drawing.Color.White
        Me.TxtChlIntSHE.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlIntSHE.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlIntSHE.Location = New System.Drawing.Point(688, 45)
        Me.TxtChlIntSHE.MaxLength = 20
        Me.TxtChlIntSHE.MaxValue = 999999999999999.0R
        Me.TxtChlIntSHE.MinValue = 0R
        Me.TxtChlIntSHE.myFlag = myNTOOL.imsTools.myTextbox1.myTextbox.myFlag1._with
        Me.TxtChlIntSHE.myPhone = myNTOOL.imsTools.myTextbox1.myTextbox.myPhone1._8
        Me.TxtChlIntSHE.Name = "TxtChlIntSHE"
        Me.TxtChlIntSHE.OpenHelpUp = False
        Me.TxtChlIntSHE.PinCode = False
        Me.TxtChlIntSHE.Size = New System.Drawing.Size(88, 20)
        Me.TxtChlIntSHE.TabIndex = 222
        Me.TxtChlIntSHE.TableName = ""
        Me.TxtChlIntSHE.Text = "0"
        Me.TxtChlIntSHE.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label287
        '
        Me.Label287.AutoSize = True
        Me.Label287.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label287.Location = New System.Drawing.Point(560, 196)
        Me.Label287.Name = "Label287"
        Me.Label287.Size = New System.Drawing.Size(79, 15)
        Me.Label287.TabIndex = 186
        Me.Label287.Text = "Sec.73A Paid"
        '
        'Label286
        '
        Me.Label286.AutoSize = True
        Me.Label286.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label286.Location = New System.Drawing.Point(560, 112)
        Me.Label286.Name = "Label286"
        Me.Label286.Size = New System.Drawing.Size(47, 15)
        Me.Label286.TabIndex = 185
        Me.Label286.Text = "Penalty"
        '
        'Label272
        '
        Me.Label272.AutoSize = True
        Me.Label272.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label272.Location = New System.Drawing.Point(560, 7)
        Me.Label272.Name = "Label272"
        Me.Label272.Size = New System.Drawing.Size(113, 15)
        Me.Label272.TabIndex = 183
        Me.Label272.Text = "Interest Paid (STax)"
        '
        'TxtChl73A
        '
        Me.TxtChl73A.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtChl73A.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChl73A.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtChl73A.AllowHelp = False
        Me.TxtChl73A.AllowsNegative = False
        Me.TxtChl73A.AllowsSpaces = True
        Me.TxtChl73A.AllowType = False
        Me.TxtChl73A.AlphaCase = myNTOOL.imsTools.myTextbox1.myTextbox.AlphabetCase.Upper
        Me.TxtChl73A.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtChl73A.CharCase = False
        Me.TxtChl73A.conStr = Nothing
        Me.TxtChl73A.DecimalsPlaces = CType(2, Short)
        Me.TxtChl73A.EnableHelpButton = False
        Me.TxtChl73A.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtChl73A.ForeColor = System.Drawing.Color.Black
        Me.TxtChl73A.HasParentCntrl = True
        Me.TxtChl73A.HelpFieldName = ""
        Me.TxtChl73A.HelpImage = Nothing
        Me.TxtChl73A.HelpKeyField = ""
        Me.TxtChl73A.InActiveBackColor = System.Drawing.Color.White
        Me.TxtChl73A.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChl73A.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtChl73A.Location = New System.Drawing.Point(688, 194)
        Me.TxtChl73A.MaxLength = 20
        Me.TxtChl73A.MaxValue = 999999999999999.0R
        Me.TxtChl73A.MinValue = 0R
        Me.TxtChl73A.myFlag = myNTOOL.imsTools.myTextbox1.myTextbox.myFlag1._with
        Me.TxtChl73A.myPhone = myNTOOL.imsTools.myTextbox1.myTextbox.myPhone1._8
        Me.TxtChl73A.Name = "TxtChl73A"
        Me.TxtChl73A.OpenHelpUp = False
        Me.TxtChl73A.PinCode = False
        Me.TxtChl73A.Size = New System.Drawing.Size(88, 20)
        Me.TxtChl73A.TabIndex = 229
        Me.TxtChl73A.TableName = ""
        Me.TxtChl73A.Text = "0"
        Me.TxtChl73A.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtChlPenlt
        '
        Me.TxtChlPenlt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtChlPenlt.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlPenlt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlPenlt.AllowHelp = False
        Me.TxtChlPenlt.AllowsNegative = False
        Me.TxtChlPenlt.AllowsSpaces = True
        Me.TxtChlPenlt.AllowType = False
        Me.TxtChlPenlt.AlphaCase = myNTOOL.imsTools.myTextbox1.myTextbox.AlphabetCase.Upper
        Me.TxtChlPenlt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtChlPenlt.CharCase = False
        Me.TxtChlPenlt.conStr = Nothing
        Me.TxtChlPenlt.DecimalsPlaces = CType(2, Short)
        Me.TxtChlPenlt.EnableHelpButton = False
        Me.TxtChlPenlt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtChlPenlt.ForeColor = System.Drawing.Color.Black
        Me.TxtChlPenlt.HasParentCntrl = True
        Me.TxtChlPenlt.HelpFieldName = ""
        Me.TxtChlPenlt.HelpImage = Nothing
        Me.TxtChlPenlt.HelpKeyField = ""
        Me.TxtChlPenlt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtChlPenlt.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlPenlt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlPenlt.Location = New System.Drawing.Point(688, 108)
        Me.TxtChlPenlt.MaxLength = 20
        Me.TxtChlPenlt.MaxValue = 999999999999999.0R
        Me.TxtChlPenlt.MinValue = 0R
        Me.TxtChlPenlt.myFlag = myNTOOL.imsTools.myTextbox1.myTextbox.myFlag1._with
        Me.TxtChlPenlt.myPhone = myNTOOL.imsTools.myTextbox1.myTextbox.myPhone1._8
        Me.TxtChlPenlt.Name = "TxtChlPenlt"
        Me.TxtChlPenlt.OpenHelpUp = False
        Me.TxtChlPenlt.PinCode = False
        Me.TxtChlPenlt.Size = New System.Drawing.Size(88, 20)
        Me.TxtChlPenlt.TabIndex = 225
        Me.TxtChlPenlt.TableName = ""
        Me.TxtChlPenlt.Text = "0"
        Me.TxtChlPenlt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtChlOthAmt
        '
        Me.TxtChlOthAmt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtChlOthAmt.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlOthAmt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlOthAmt.AllowHelp = False
        Me.TxtChlOthAmt.AllowsNegative = False
        Me.TxtChlOthAmt.AllowsSpaces = True
        Me.TxtChlOthAmt.AllowType = False
        Me.TxtChlOthAmt.AlphaCase = myNTOOL.imsTools.myTextbox1.myTextbox.AlphabetCase.Upper
        Me.TxtChlOthAmt.BackColor = System.Drawing.Color.White
        Me.TxtChlOthAmt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtChlOthAmt.CharCase = False
        Me.TxtChlOthAmt.conStr = Nothing
        Me.TxtChlOthAmt.DecimalsPlaces = CType(2, Short)
        Me.TxtChlOthAmt.EnableHelpButton = False
        Me.TxtChlOthAmt.ForeColor = System.Drawing.Color.Black
        Me.TxtChlOthAmt.HasParentCntrl = True
        Me.TxtChlOthAmt.HelpFieldName = ""
        Me.TxtChlOthAmt.HelpImage = Nothing
        Me.TxtChlOthAmt.HelpKeyField = ""
        Me.TxtChlOthAmt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtChlOthAmt.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlOthAmt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlOthAmt.Location = New System.Drawing.Point(688, 226)
        Me.TxtChlOthAmt.MaxLength = 20
        Me.TxtChlOthAmt.MaxValue = 999999999999999.0R
        Me.TxtChlOthAmt.MinValue = 0R
        Me.TxtChlOthAmt.myFlag = myNTOOL.imsTools.myTextbox1.myTextbox.myFlag1._with
        Me.TxtChlOthAmt.myPhone = myNTOOL.imsTools.myTextbox1.myTextbox.myPhone1._8
        Me.TxtChlOthAmt.Name = "TxtChlOthAmt"
        Me.TxtChlOthAmt.OpenHelpUp = False
        Me.TxtChlOthAmt.PinCode = False
        Me.TxtChlOthAmt.Size = New System.Drawing.Size(88, 21)
        Me.TxtChlOthAmt.TabIndex = 231
        Me.TxtChlOthAmt.TableName = ""
        Me.TxtChlOthAmt.Text = "0"
        Me.TxtChlOthAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtChlInt
        '
        Me.TxtChlInt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtChlInt.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlInt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlInt.AllowHelp = False
        Me.TxtChlInt.AllowsNegative = False
        Me.TxtChlInt.AllowsSpaces = True
        Me.TxtChlInt.AllowType = False
        Me.TxtChlInt.AlphaCase = myNTOOL.imsTools.myTextbox1.myTextbox.AlphabetCase.Upper
        Me.TxtChlInt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtChlInt.CharCase = False
        Me.TxtChlInt.conStr = Nothing
        Me.TxtChlInt.DecimalsPlaces = CType(2, Short)
        Me.TxtChlInt.EnableHelpButton = False
        Me.TxtChlInt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtChlInt.ForeColor = System.Drawing.Color.Black
        Me.TxtChlInt.HasParentCntrl = True
        Me.TxtChlInt.HelpFieldName = ""
        Me.TxtChlInt.HelpImage = Nothing
        Me.TxtChlInt.HelpKeyField = ""
        Me.TxtChlInt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtChlInt.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlInt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlInt.Location = New System.Drawing.Point(688, 3)
        Me.TxtChlInt.MaxLength = 20
        Me.TxtChlInt.MaxValue = 999999999999999.0R
        Me.TxtChlInt.MinValue = 0R
        Me.TxtChlInt.myFlag = myNTOOL.imsTools.myTextbox1.myTextbox.myFlag1._with
        Me.TxtChlInt.myPhone = myNTOOL.imsTools.myTextbox1.myTextbox.myPhone1._8
        Me.TxtChlInt.Name = "TxtChlInt"
        Me.TxtChlInt.OpenHelpUp = False
        Me.TxtChlInt.PinCode = False
        Me.TxtChlInt.Size = New System.Drawing.Size(88, 20)
        Me.TxtChlInt.TabIndex = 220
        Me.TxtChlInt.TableName = ""
        Me.TxtChlInt.Text = "0"
        Me.TxtChlInt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtChlSheR64a
        '
        Me.TxtChlSheR64a.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtChlSheR64a.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlSheR64a.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlSheR64a.AllowHelp = False
        Me.TxtChlSheR64a.AllowsNegative = False
        Me.TxtChlSheR64a.AllowsSpaces = True
        Me.TxtChlSheR64a.AllowType = False
        Me.TxtChlSheR64a.AlphaCase = myNTOOL.imsTools.myTextbox1.myTextbox.AlphabetCase.Upper
        Me.TxtChlSheR64a.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtChlSheR64a.CharCase = False
        Me.TxtChlSheR64a.conStr = Nothing
        Me.TxtChlSheR64a.DecimalsPlaces = CType(2, Short)
        Me.TxtChlSheR64a.EnableHelpButton = False
        Me.TxtChlSheR64a.ForeColor = System.Drawing.Color.Black
        Me.TxtChlSheR64a.HasParentCntrl = True
        Me.TxtChlSheR64a.HelpFieldName = ""
        Me.TxtChlSheR64a.HelpImage = Nothing
        Me.TxtChlSheR64a.HelpKeyField = ""
        Me.TxtChlSheR64a.InActiveBackColor = System.Drawing.Color.White
        Me.TxtChlSheR64a.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlSheR64a.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlSheR64a.Location = New System.Drawing.Point(369, 179)
        Me.TxtChlSheR64a.MaxLength = 20
        Me.TxtChlSheR64a.MaxValue = 999999999999999.0R
        Me.TxtChlSheR64a.MinValue = 0R
        Me.TxtChlSheR64a.myFlag = myNTOOL.imsTools.myTextbox1.myTextbox.myFlag1._with
        Me.TxtChlSheR64a.myPhone = myNTOOL.imsTools.myTextbox1.myTextbox.myPhone1._8
        Me.TxtChlSheR64a.Name = "TxtChlSheR64a"
        Me.TxtChlSheR64a.OpenHelpUp = False
        Me.TxtChlSheR64a.PinCode = False
        Me.TxtChlSheR64a.Size = New System.Drawing.Size(73, 21)
        Me.TxtChlSheR64a.TabIndex = 43
        Me.TxtChlSheR64a.TableName = ""
        Me.TxtChlSheR64a.Text = "0"
        Me.TxtChlSheR64a.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtChlEduR64a
        '
        Me.TxtChlEduR64a.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtChlEduR64a.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlEduR64a.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlEduR64a.AllowHelp = False
        Me.TxtChlEduR64a.AllowsNegative = False
        Me.TxtChlEduR64a.AllowsSpaces = True
        Me.TxtChlEduR64a.AllowType = False
        Me.TxtChlEduR64a.AlphaCase = myNTOOL.imsTools.myTextbox1.myTextbox.AlphabetCase.Upper
        Me.TxtChlEduR64a.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtChlEduR64a.CharCase = False
        Me.TxtChlEduR64a.conStr = Nothing
        Me.TxtChlEduR64a.DecimalsPlaces = CType(2, Short)
        Me.TxtChlEduR64a.EnableHelpButton = False
        Me.TxtChlEduR64a.ForeColor = System.Drawing.Color.Black
        Me.TxtChlEduR64a.HasParentCntrl = True
        Me.TxtChlEduR64a.HelpFieldName = ""
        Me.TxtChlEduR64a.HelpImage = Nothing
        Me.TxtChlEduR64a.HelpKeyField = ""
        Me.TxtChlEduR64a.InActiveBackColor = System.Drawing.Color.White
        Me.TxtChlEduR64a.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlEduR64a.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlEduR64a.Location = New System.Drawing.Point(280, 179)
        Me.TxtChlEduR64a.MaxLength = 20
        Me.TxtChlEduR64a.MaxValue = 999999999999999.0R
        Me.TxtChlEduR64a.MinValue = 0R
        Me.TxtChlEduR64a.myFlag = myNTOOL.imsTools.myTextbox1.myTextbox.myFlag1._with
        Me.TxtChlEduR64a.myPhone = myNTOOL.imsTools.myTextbox1.myTextbox.myPhone1._8
        Me.TxtChlEduR64a.Name = "TxtChlEduR64a"
        Me.TxtChlEduR64a.OpenHelpUp = False
        Me.TxtChlEduR64a.PinCode = False
        Me.TxtChlEduR64a.Size = New System.Drawing.Size(82, 21)
        Me.TxtChlEduR64a.TabIndex = 42
        Me.TxtChlEduR64a.TableName = ""
        Me.TxtChlEduR64a.Text = "0"
        Me.TxtChlEduR64a.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtChlTxR64a
        '
        Me.TxtChlTxR64a.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtChlTxR64a.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlTxR64a.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlTxR64a.AllowHelp = False
        Me.TxtChlTxR64a.AllowsNegative = False
        Me.TxtChlTxR64a.AllowsSpaces = True
        Me.TxtChlTxR64a.AllowType = False
        Me.TxtChlTxR64a.AlphaCase = myNTOOL.imsTools.myTextbox1.myTextbox.AlphabetCase.Upper
        Me.TxtChlTxR64a.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtChlTxR64a.CharCase = False
        Me.TxtChlTxR64a.conStr = Nothing
        Me.TxtChlTxR64a.DecimalsPlaces = CType(2, Short)
        Me.TxtChlTxR64a.EnableHelpButton = False
        Me.TxtChlTxR64a.ForeColor = System.Drawing.Color.Black
        Me.TxtChlTxR64a.HasParentCntrl = True
        Me.TxtChlTxR64a.HelpFieldName = ""
        Me.TxtChlTxR64a.HelpImage = Nothing
        Me.TxtChlTxR64a.HelpKeyField = ""
        Me.TxtChlTxR64a.InActiveBackColor = System.Drawing.Color.White
        Me.TxtChlTxR64a.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlTxR64a.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlTxR64a.Location = New System.Drawing.Point(192, 179)
        Me.TxtChlTxR64a.MaxLength = 20
        Me.TxtChlTxR64a.MaxValue = 999999999999999.0R
        Me.TxtChlTxR64a.MinValue = 0R
        Me.TxtChlTxR64a.myFlag = myNTOOL.imsTools.myTextbox1.myTextbox.myFlag1._with
        Me.TxtChlTxR64a.myPhone = myNTOOL.imsTools.myTextbox1.myTextbox.myPhone1._8
        Me.TxtChlTxR64a.Name = "TxtChlTxR64a"
        Me.TxtChlTxR64a.OpenHelpUp = False
        Me.TxtChlTxR64a.PinCode = False
        Me.TxtChlTxR64a.Size = New System.Drawing.Size(82, 21)
        Me.TxtChlTxR64a.TabIndex = 41
        Me.TxtChlTxR64a.TableName = ""
        Me.TxtChlTxR64a.Text = "0"
        Me.TxtChlTxR64a.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtChlSheR63
        '
        Me.TxtChlSheR63.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtChlSheR63.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlSheR63.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlSheR63.AllowHelp = False
        Me.TxtChlSheR63.AllowsNegative = False
        Me.TxtChlSheR63.AllowsSpaces = True
        Me.TxtChlSheR63.AllowType = False
        Me.TxtChlSheR63.AlphaCase = myNTOOL.imsTools.myTextbox1.myTextbox.AlphabetCase.Upper
        Me.TxtChlSheR63.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtChlSheR63.CharCase = False
        Me.TxtChlSheR63.conStr = Nothing
        Me.TxtChlSheR63.DecimalsPlaces = CType(2, Short)
        Me.TxtChlSheR63.EnableHelpButton = False
        Me.TxtChlSheR63.ForeColor = System.Drawing.Color.Black
        Me.TxtChlSheR63.HasParentCntrl = True
        Me.TxtChlSheR63.HelpFieldName = ""
        Me.TxtChlSheR63.HelpImage = Nothing
        Me.TxtChlSheR63.HelpKeyField = ""
        Me.TxtChlSheR63.InActiveBackColor = System.Drawing.Color.White
        Me.TxtChlSheR63.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlSheR63.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlSheR63.Location = New System.Drawing.Point(369, 154)
        Me.TxtChlSheR63.MaxLength = 20
        Me.TxtChlSheR63.MaxValue = 999999999999999.0R
        Me.TxtChlSheR63.MinValue = 0R
        Me.TxtChlSheR63.myFlag = myNTOOL.imsTools.myTextbox1.myTextbox.myFlag1._with
        Me.TxtChlSheR63.myPhone = myNTOOL.imsTools.myTextbox1.myTextbox.myPhone1._8
        Me.TxtChlSheR63.Name = "TxtChlSheR63"
        Me.TxtChlSheR63.OpenHelpUp = False
        Me.TxtChlSheR63.PinCode = False
        Me.TxtChlSheR63.Size = New System.Drawing.Size(73, 21)
        Me.TxtChlSheR63.TabIndex = 33
        Me.TxtChlSheR63.TableName = ""
        Me.TxtChlSheR63.Text = "0"
        Me.TxtChlSheR63.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtChlEduR63
        '
        Me.TxtChlEduR63.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtChlEduR63.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlEduR63.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlEduR63.AllowHelp = False
        Me.TxtChlEduR63.AllowsNegative = False
        Me.TxtChlEduR63.AllowsSpaces = True
        Me.TxtChlEduR63.AllowType = False
        Me.TxtChlEduR63.AlphaCase = myNTOOL.imsTools.myTextbox1.myTextbox.AlphabetCase.Upper
        Me.TxtChlEduR63.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtChlEduR63.CharCase = False
        Me.TxtChlEduR63.conStr = Nothing
        Me.TxtChlEduR63.DecimalsPlaces = CType(2, Short)
        Me.TxtChlEduR63.EnableHelpButton = False
        Me.TxtChlEduR63.ForeColor = System.Drawing.Color.Black
        Me.TxtChlEduR63.HasParentCntrl = True
        Me.TxtChlEduR63.HelpFieldName = ""
        Me.TxtChlEduR63.HelpImage = Nothing
        Me.TxtChlEduR63.HelpKeyField = ""
        Me.TxtChlEduR63.InActiveBackColor = System.Drawing.Color.White
        Me.TxtChlEduR63.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlEduR63.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlEduR63.Location = New System.Drawing.Point(280, 154)
        Me.TxtChlEduR63.MaxLength = 20
        Me.TxtChlEduR63.MaxValue = 999999999999999.0R
        Me.TxtChlEduR63.MinValue = 0R
        Me.TxtChlEduR63.myFlag = myNTOOL.imsTools.myTextbox1.myTextbox.myFlag1._with
        Me.TxtChlEduR63.myPhone = myNTOOL.imsTools.myTextbox1.myTextbox.myPhone1._8
        Me.TxtChlEduR63.Name = "TxtChlEduR63"
        Me.TxtChlEduR63.OpenHelpUp = False
        Me.TxtChlEduR63.PinCode = False
        Me.TxtChlEduR63.Size = New System.Drawing.Size(82, 21)
        Me.TxtChlEduR63.TabIndex = 32
        Me.TxtChlEduR63.TableName = ""
        Me.TxtChlEduR63.Text = "0"
        Me.TxtChlEduR63.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtChlTxR63
        '
        Me.TxtChlTxR63.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtChlTxR63.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlTxR63.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlTxR63.AllowHelp = False
        Me.TxtChlTxR63.AllowsNegative = False
        Me.TxtChlTxR63.AllowsSpaces = True
        Me.TxtChlTxR63.AllowType = False
        Me.TxtChlTxR63.AlphaCase = myNTOOL.imsTools.myTextbox1.myTextbox.AlphabetCase.Upper
        Me.TxtChlTxR63.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtChlTxR63.CharCase = False
        Me.TxtChlTxR63.conStr = Nothing
        Me.TxtChlTxR63.DecimalsPlaces = CType(2, Short)
        Me.TxtChlTxR63.EnableHelpButton = False
        Me.TxtChlTxR63.ForeColor = System.Drawing.Color.Black
        Me.TxtChlTxR63.HasParentCntrl = True
        Me.TxtChlTxR63.HelpFieldName = ""
        Me.TxtChlTxR63.HelpImage = Nothing
        Me.TxtChlTxR63.HelpKeyField = ""
        Me.TxtChlTxR63.InActiveBackColor = System.Drawing.Color.White
        Me.TxtChlTxR63.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlTxR63.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlTxR63.Location = New System.Drawing.Point(192, 154)
        Me.TxtChlTxR63.MaxLength = 20
        Me.TxtChlTxR63.MaxValue = 999999999999999.0R
        Me.TxtChlTxR63.MinValue = 0R
        Me.TxtChlTxR63.myFlag = myNTOOL.imsTools.myTextbox1.myTextbox.myFlag1._with
        Me.TxtChlTxR63.myPhone = myNTOOL.imsTools.myTextbox1.myTextbox.myPhone1._8
        Me.TxtChlTxR63.Name = "TxtChlTxR63"
        Me.TxtChlTxR63.OpenHelpUp = False
        Me.TxtChlTxR63.PinCode = False
        Me.TxtChlTxR63.Size = New System.Drawing.Size(82, 21)
        Me.TxtChlTxR63.TabIndex = 31
        Me.TxtChlTxR63.TableName = ""
        Me.TxtChlTxR63.Text = "0"
        Me.TxtChlTxR63.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtChlSheAdjPay
        '
        Me.TxtChlSheAdjPay.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtChlSheAdjPay.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlSheAdjPay.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlSheAdjPay.AllowHelp = False
        Me.TxtChlSheAdjPay.AllowsNegative = False
        Me.TxtChlSheAdjPay.AllowsSpaces = True
        Me.TxtChlSheAdjPay.AllowType = False
        Me.TxtChlSheAdjPay.AlphaCase = myNTOOL.imsTools.myTextbox1.myTextbox.AlphabetCase.Upper
        Me.TxtChlSheAdjPay.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtChlSheAdjPay.CharCase = False
        Me.TxtChlSheAdjPay.conStr = Nothing
        Me.TxtChlSheAdjPay.DecimalsPlaces = CType(2, Short)
        Me.TxtChlSheAdjPay.EnableHelpButton = False
        Me.TxtChlSheAdjPay.ForeColor = System.Drawing.Color.Black
        Me.TxtChlSheAdjPay.HasParentCntrl = True
        Me.TxtChlSheAdjPay.HelpFieldName = ""
        Me.TxtChlSheAdjPay.HelpImage = Nothing
        Me.TxtChlSheAdjPay.HelpKeyField = ""
        Me.TxtChlSheAdjPay.InActiveBackColor = System.Drawing.Color.White
        Me.TxtChlSheAdjPay.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlSheAdjPay.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlSheAdjPay.Location = New System.Drawing.Point(369, 130)
        Me.TxtChlSheAdjPay.MaxLength = 20
        Me.TxtChlSheAdjPay.MaxValue = 999999999999999.0R
        Me.TxtChlSheAdjPay.MinValue = 0R
        Me.TxtChlSheAdjPay.myFlag = myNTOOL.imsTools.myTextbox1.myTextbox.myFlag1._with
        Me.TxtChlSheAdjPay.myPhone = myNTOOL.imsTools.myTextbox1.myTextbox.myPhone1._8
        Me.TxtChlSheAdjPay.Name = "TxtChlSheAdjPay"
        Me.TxtChlSheAdjPay.OpenHelpUp = False
        Me.TxtChlSheAdjPay.PinCode = False

    End Sub


End Class
