Partial Class FrmChalDet
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        '
        'TxtChlSheAdjPay
        '
        Me.TxtChlSheAdjPay.Size = New System.Drawing.Size(73, 21)
        Me.TxtChlSheAdjPay.TabIndex = 25
        Me.TxtChlSheAdjPay.TableName = ""
        Me.TxtChlSheAdjPay.Text = "0"
        Me.TxtChlSheAdjPay.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtChlEduAdjPay
        '
        Me.TxtChlEduAdjPay.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtChlEduAdjPay.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlEduAdjPay.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlEduAdjPay.AllowHelp = False
        Me.TxtChlEduAdjPay.AllowsNegative = False
        Me.TxtChlEduAdjPay.AllowsSpaces = True
        Me.TxtChlEduAdjPay.AllowType = False
        Me.TxtChlEduAdjPay.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtChlEduAdjPay.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtChlEduAdjPay.CharCase = False
        Me.TxtChlEduAdjPay.conStr = Nothing
        Me.TxtChlEduAdjPay.DecimalsPlaces = CType(2, Short)
        Me.TxtChlEduAdjPay.EnableHelpButton = False
        Me.TxtChlEduAdjPay.ForeColor = System.Drawing.Color.Black
        Me.TxtChlEduAdjPay.HasParentCntrl = True
        Me.TxtChlEduAdjPay.HelpFieldName = ""
        Me.TxtChlEduAdjPay.HelpImage = Nothing
        Me.TxtChlEduAdjPay.HelpKeyField = ""
        Me.TxtChlEduAdjPay.InActiveBackColor = System.Drawing.Color.White
        Me.TxtChlEduAdjPay.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlEduAdjPay.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlEduAdjPay.Location = New System.Drawing.Point(280, 130)
        Me.TxtChlEduAdjPay.MaxLength = 20
        Me.TxtChlEduAdjPay.MaxValue = 999999999999999.0R
        Me.TxtChlEduAdjPay.MinValue = 0R
        Me.TxtChlEduAdjPay.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.TxtChlEduAdjPay.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.DefaultPhone
        Me.TxtChlEduAdjPay.Name = "TxtChlEduAdjPay"
        Me.TxtChlEduAdjPay.OpenHelpUp = False
        Me.TxtChlEduAdjPay.PinCode = False
        Me.TxtChlEduAdjPay.Size = New System.Drawing.Size(82, 21)
        Me.TxtChlEduAdjPay.TabIndex = 24
        Me.TxtChlEduAdjPay.TableName = ""
        Me.TxtChlEduAdjPay.Text = "0"
        Me.TxtChlEduAdjPay.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtChlTxAdjPay
        '
        Me.TxtChlTxAdjPay.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtChlTxAdjPay.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlTxAdjPay.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlTxAdjPay.AllowHelp = False
        Me.TxtChlTxAdjPay.AllowsNegative = False
        Me.TxtChlTxAdjPay.AllowsSpaces = True
        Me.TxtChlTxAdjPay.AllowType = False
        Me.TxtChlTxAdjPay.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtChlTxAdjPay.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtChlTxAdjPay.CharCase = False
        Me.TxtChlTxAdjPay.conStr = Nothing
        Me.TxtChlTxAdjPay.DecimalsPlaces = CType(2, Short)
        Me.TxtChlTxAdjPay.EnableHelpButton = False
        Me.TxtChlTxAdjPay.ForeColor = System.Drawing.Color.Black
        Me.TxtChlTxAdjPay.HasParentCntrl = True
        Me.TxtChlTxAdjPay.HelpFieldName = ""
        Me.TxtChlTxAdjPay.HelpImage = Nothing
        Me.TxtChlTxAdjPay.HelpKeyField = ""
        Me.TxtChlTxAdjPay.InActiveBackColor = System.Drawing.Color.White
        Me.TxtChlTxAdjPay.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlTxAdjPay.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlTxAdjPay.Location = New System.Drawing.Point(192, 130)
        Me.TxtChlTxAdjPay.MaxLength = 20
        Me.TxtChlTxAdjPay.MaxValue = 999999999999999.0R
        Me.TxtChlTxAdjPay.MinValue = 0R
        Me.TxtChlTxAdjPay.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.TxtChlTxAdjPay.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.DefaultPhone
        Me.TxtChlTxAdjPay.Name = "TxtChlTxAdjPay"
        Me.TxtChlTxAdjPay.OpenHelpUp = False
        Me.TxtChlTxAdjPay.PinCode = False
        Me.TxtChlTxAdjPay.Size = New System.Drawing.Size(82, 21)
        Me.TxtChlTxAdjPay.TabIndex = 23
        Me.TxtChlTxAdjPay.TableName = ""
        Me.TxtChlTxAdjPay.Text = "0"
        Me.TxtChlTxAdjPay.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtChlSheCVat
        '
        Me.TxtChlSheCVat.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtChlSheCVat.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlSheCVat.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlSheCVat.AllowHelp = False
        Me.TxtChlSheCVat.AllowsNegative = False
        Me.TxtChlSheCVat.AllowsSpaces = True
        Me.TxtChlSheCVat.AllowType = False
        Me.TxtChlSheCVat.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtChlSheCVat.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtChlSheCVat.CharCase = False
        Me.TxtChlSheCVat.conStr = Nothing
        Me.TxtChlSheCVat.DecimalsPlaces = CType(2, Short)
        Me.TxtChlSheCVat.EnableHelpButton = False
        Me.TxtChlSheCVat.ForeColor = System.Drawing.Color.Black
        Me.TxtChlSheCVat.HasParentCntrl = True
        Me.TxtChlSheCVat.HelpFieldName = ""
        Me.TxtChlSheCVat.HelpImage = Nothing
        Me.TxtChlSheCVat.HelpKeyField = ""
        Me.TxtChlSheCVat.InActiveBackColor = System.Drawing.Color.White
        Me.TxtChlSheCVat.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlSheCVat.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlSheCVat.Location = New System.Drawing.Point(369, 58)
        Me.TxtChlSheCVat.MaxLength = 20
        Me.TxtChlSheCVat.MaxValue = 999999999999999.0R
        Me.TxtChlSheCVat.MinValue = 0R
        Me.TxtChlSheCVat.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.TxtChlSheCVat.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.DefaultPhone
        Me.TxtChlSheCVat.Name = "TxtChlSheCVat"
        Me.TxtChlSheCVat.OpenHelpUp = False
        Me.TxtChlSheCVat.PinCode = False
        Me.TxtChlSheCVat.Size = New System.Drawing.Size(73, 21)
        Me.TxtChlSheCVat.TabIndex = 15
        Me.TxtChlSheCVat.TableName = ""
        Me.TxtChlSheCVat.Text = "0"
        Me.TxtChlSheCVat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtChlEduCVat
        '
        Me.TxtChlEduCVat.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtChlEduCVat.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlEduCVat.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlEduCVat.AllowHelp = False
        Me.TxtChlEduCVat.AllowsNegative = False
        Me.TxtChlEduCVat.AllowsSpaces = True
        Me.TxtChlEduCVat.AllowType = False
        Me.TxtChlEduCVat.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtChlEduCVat.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtChlEduCVat.CharCase = False
        Me.TxtChlEduCVat.conStr = Nothing
        Me.TxtChlEduCVat.DecimalsPlaces = CType(2, Short)
        Me.TxtChlEduCVat.EnableHelpButton = False
        Me.TxtChlEduCVat.ForeColor = System.Drawing.Color.Black
        Me.TxtChlEduCVat.HasParentCntrl = True
        Me.TxtChlEduCVat.HelpFieldName = ""
        Me.TxtChlEduCVat.HelpImage = Nothing
        Me.TxtChlEduCVat.HelpKeyField = ""
        Me.TxtChlEduCVat.InActiveBackColor = System.Drawing.Color.White
        Me.TxtChlEduCVat.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlEduCVat.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlEduCVat.Location = New System.Drawing.Point(280, 58)
        Me.TxtChlEduCVat.MaxLength = 20
        Me.TxtChlEduCVat.MaxValue = 999999999999999.0R
        Me.TxtChlEduCVat.MinValue = 0R
        Me.TxtChlEduCVat.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.TxtChlEduCVat.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.DefaultPhone
        Me.TxtChlEduCVat.Name = "TxtChlEduCVat"
        Me.TxtChlEduCVat.OpenHelpUp = False
        Me.TxtChlEduCVat.PinCode = False
        Me.TxtChlEduCVat.Size = New System.Drawing.Size(82, 21)
        Me.TxtChlEduCVat.TabIndex = 14
        Me.TxtChlEduCVat.TableName = ""
        Me.TxtChlEduCVat.Text = "0"
        Me.TxtChlEduCVat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtChlTxCVat
        '
        Me.TxtChlTxCVat.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtChlTxCVat.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlTxCVat.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlTxCVat.AllowHelp = False
        Me.TxtChlTxCVat.AllowsNegative = False
        Me.TxtChlTxCVat.AllowsSpaces = True
        Me.TxtChlTxCVat.AllowType = False
        Me.TxtChlTxCVat.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtChlTxCVat.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtChlTxCVat.CharCase = False
        Me.TxtChlTxCVat.conStr = Nothing
        Me.TxtChlTxCVat.DecimalsPlaces = CType(2, Short)
        Me.TxtChlTxCVat.EnableHelpButton = False
        Me.TxtChlTxCVat.ForeColor = System.Drawing.Color.Black
        Me.TxtChlTxCVat.HasParentCntrl = True
        Me.TxtChlTxCVat.HelpFieldName = ""
        Me.TxtChlTxCVat.HelpImage = Nothing
        Me.TxtChlTxCVat.HelpKeyField = ""
        Me.TxtChlTxCVat.InActiveBackColor = System.Drawing.Color.White
        Me.TxtChlTxCVat.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlTxCVat.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlTxCVat.Location = New System.Drawing.Point(192, 58)
        Me.TxtChlTxCVat.MaxLength = 20
        Me.TxtChlTxCVat.MaxValue = 999999999999999.0R
        Me.TxtChlTxCVat.MinValue = 0R
        Me.TxtChlTxCVat.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.TxtChlTxCVat.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.DefaultPhone
        Me.TxtChlTxCVat.Name = "TxtChlTxCVat"
        Me.TxtChlTxCVat.OpenHelpUp = False
        Me.TxtChlTxCVat.PinCode = False
        Me.TxtChlTxCVat.Size = New System.Drawing.Size(82, 21)
        Me.TxtChlTxCVat.TabIndex = 13
        Me.TxtChlTxCVat.TableName = ""
        Me.TxtChlTxCVat.Text = "0"
        Me.TxtChlTxCVat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtChlSheCash
        '
        Me.TxtChlSheCash.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtChlSheCash.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlSheCash.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlSheCash.AllowHelp = False
        Me.TxtChlSheCash.AllowsNegative = False
        Me.TxtChlSheCash.AllowsSpaces = True
        Me.TxtChlSheCash.AllowType = False
        Me.TxtChlSheCash.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtChlSheCash.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtChlSheCash.CharCase = False
        Me.TxtChlSheCash.conStr = Nothing
        Me.TxtChlSheCash.DecimalsPlaces = CType(2, Short)
        Me.TxtChlSheCash.EnableHelpButton = False
        Me.TxtChlSheCash.ForeColor = System.Drawing.Color.Black
        Me.TxtChlSheCash.HasParentCntrl = True
        Me.TxtChlSheCash.HelpFieldName = ""
        Me.TxtChlSheCash.HelpImage = Nothing
        Me.TxtChlSheCash.HelpKeyField = ""
        Me.TxtChlSheCash.InActiveBackColor = System.Drawing.Color.White
        Me.TxtChlSheCash.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlSheCash.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlSheCash.Location = New System.Drawing.Point(369, 17)
        Me.TxtChlSheCash.MaxLength = 20
        Me.TxtChlSheCash.MaxValue = 999999999999999.0R
        Me.TxtChlSheCash.MinValue = 0R
        Me.TxtChlSheCash.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.TxtChlSheCash.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.DefaultPhone
        Me.TxtChlSheCash.Name = "TxtChlSheCash"
        Me.TxtChlSheCash.OpenHelpUp = False
        Me.TxtChlSheCash.PinCode = False
        Me.TxtChlSheCash.Size = New System.Drawing.Size(73, 21)
        Me.TxtChlSheCash.TabIndex = 10
        Me.TxtChlSheCash.TableName = ""
        Me.TxtChlSheCash.Text = "0"
        Me.TxtChlSheCash.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtChlEduCash
        '
        Me.TxtChlEduCash.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtChlEduCash.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlEduCash.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlEduCash.AllowHelp = False
        Me.TxtChlEduCash.AllowsNegative = False
        Me.TxtChlEduCash.AllowsSpaces = True
        Me.TxtChlEduCash.AllowType = False
        Me.TxtChlEduCash.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtChlEduCash.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtChlEduCash.CharCase = False
        Me.TxtChlEduCash.conStr = Nothing
        Me.TxtChlEduCash.DecimalsPlaces = CType(2, Short)
        Me.TxtChlEduCash.EnableHelpButton = False
        Me.TxtChlEduCash.ForeColor = System.Drawing.Color.Black
        Me.TxtChlEduCash.HasParentCntrl = True
        Me.TxtChlEduCash.HelpFieldName = ""
        Me.TxtChlEduCash.HelpImage = Nothing
        Me.TxtChlEduCash.HelpKeyField = ""
        Me.TxtChlEduCash.InActiveBackColor = System.Drawing.Color.White
        Me.TxtChlEduCash.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlEduCash.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlEduCash.Location = New System.Drawing.Point(280, 17)
        Me.TxtChlEduCash.MaxLength = 20
        Me.TxtChlEduCash.MaxValue = 999999999999999.0R
        Me.TxtChlEduCash.MinValue = 0R
        Me.TxtChlEduCash.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.TxtChlEduCash.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.DefaultPhone
        Me.TxtChlEduCash.Name = "TxtChlEduCash"
        Me.TxtChlEduCash.OpenHelpUp = False
        Me.TxtChlEduCash.PinCode = False
        Me.TxtChlEduCash.Size = New System.Drawing.Size(82, 21)
        Me.TxtChlEduCash.TabIndex = 9
        Me.TxtChlEduCash.TableName = ""
        Me.TxtChlEduCash.Text = "0"
        Me.TxtChlEduCash.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtChlTxCash
        '
        Me.TxtChlTxCash.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtChlTxCash.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlTxCash.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlTxCash.AllowHelp = False
        Me.TxtChlTxCash.AllowsNegative = False
        Me.TxtChlTxCash.AllowsSpaces = True
        Me.TxtChlTxCash.AllowType = False
        Me.TxtChlTxCash.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtChlTxCash.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtChlTxCash.CharCase = False
        Me.TxtChlTxCash.conStr = Nothing
        Me.TxtChlTxCash.DecimalsPlaces = CType(2, Short)
        Me.TxtChlTxCash.EnableHelpButton = False
        Me.TxtChlTxCash.ForeColor = System.Drawing.Color.Black
        Me.TxtChlTxCash.HasParentCntrl = True
        Me.TxtChlTxCash.HelpFieldName = ""
        Me.TxtChlTxCash.HelpImage = Nothing
        Me.TxtChlTxCash.HelpKeyField = ""
        Me.TxtChlTxCash.InActiveBackColor = System.Drawing.Color.White
        Me.TxtChlTxCash.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlTxCash.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlTxCash.Location = New System.Drawing.Point(192, 17)
        Me.TxtChlTxCash.MaxLength = 20
        Me.TxtChlTxCash.MaxValue = 999999999999999.0R
        Me.TxtChlTxCash.MinValue = 0R
        Me.TxtChlTxCash.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.TxtChlTxCash.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.DefaultPhone
        Me.TxtChlTxCash.Name = "TxtChlTxCash"
        Me.TxtChlTxCash.OpenHelpUp = False
        Me.TxtChlTxCash.PinCode = False
        Me.TxtChlTxCash.Size = New System.Drawing.Size(82, 21)
        Me.TxtChlTxCash.TabIndex = 8
        Me.TxtChlTxCash.TableName = ""
        Me.TxtChlTxCash.Text = "0"
        Me.TxtChlTxCash.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label284
        '
        Me.Label284.AutoSize = True
        Me.Label284.BackColor = System.Drawing.Color.Transparent
        Me.Label284.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label284.Location = New System.Drawing.Point(381, 2)
        Me.Label284.Name = "Label284"
        Me.Label284.Size = New System.Drawing.Size(59, 14)
        Me.Label284.TabIndex = 152
        Me.Label284.Text = "SHE Cess"
        '
        'Label283
        '
        Me.Label283.AutoSize = True
        Me.Label283.BackColor = System.Drawing.Color.Transparent
        Me.Label283.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label283.Location = New System.Drawing.Point(273, 1)
        Me.Label283.Name = "Label283"
        Me.Label283.Size = New System.Drawing.Size(92, 14)
        Me.Label283.TabIndex = 151
        Me.Label283.Text = "Education Cess"
        Me.Label283.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label282
        '
        Me.Label282.AutoSize = True
        Me.Label282.BackColor = System.Drawing.Color.Transparent
        Me.Label282.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label282.Location = New System.Drawing.Point(206, 1)
        Me.Label282.Name = "Label282"
        Me.Label282.Size = New System.Drawing.Size(69, 14)
        Me.Label282.TabIndex = 150
        Me.Label282.Text = "Service Tax"
        '
        'Label281
        '
        Me.Label281.AutoSize = True
        Me.Label281.BackColor = System.Drawing.Color.Transparent
        Me.Label281.Location = New System.Drawing.Point(7, 182)
        Me.Label281.Name = "Label281"
        Me.Label281.Size = New System.Drawing.Size(129, 15)
        Me.Label281.TabIndex = 149
        Me.Label281.Text = "Excess Tax Rule 6(4A)"
        Me.Label281.UseMnemonic = False
        '
        'Label280
        '
        Me.Label280.AutoSize = True
        Me.Label280.BackColor = System.Drawing.Color.Transparent
        Me.Label280.Location = New System.Drawing.Point(7, 157)
        Me.Label280.Name = "Label280"
        Me.Label280.Size = New System.Drawing.Size(122, 15)
        Me.Label280.TabIndex = 148
        Me.Label280.Text = "Excess Tax Rule 6(3)"
        Me.Label280.UseMnemonic = False
        '
        'Label279
        '
        Me.Label279.AutoSize = True
        Me.Label279.BackColor = System.Drawing.Color.Transparent
        Me.Label279.Location = New System.Drawing.Point(7, 133)
        Me.Label279.Name = "Label279"
        Me.Label279.Size = New System.Drawing.Size(160, 15)
        Me.Label279.TabIndex = 147
        Me.Label279.Text = "Adjusted Tax Pay in Advance"
        Me.Label279.UseMnemonic = False
        '
        'Label278
        '
        Me.Label278.AutoSize = True
        Me.Label278.BackColor = System.Drawing.Color.Transparent
        Me.Label278.Location = New System.Drawing.Point(7, 61)
        Me.Label278.Name = "Label278"
        Me.Label278.Size = New System.Drawing.Size(168, 15)
        Me.Label278.TabIndex = 146
        Me.Label278.Text = "for Service tax, Cess payment"
        '
        'Label271
        '
        Me.Label271.AutoSize = True
        Me.Label271.BackColor = System.Drawing.Color.Transparent
        Me.Label271.Location = New System.Drawing.Point(7, 20)
        Me.Label271.Name = "Label271"
        Me.Label271.Size = New System.Drawing.Size(81, 15)
        Me.Label271.TabIndex = 145
        Me.Label271.Text = "Paid In Cash "
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(560, 174)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(55, 15)
        Me.Label11.TabIndex = 202
        Me.Label11.Text = "Late Fee"
        '
        'TxtChllatFee
        '
        Me.TxtChllatFee.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtChllatFee.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChllatFee.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtChllatFee.AllowHelp = False
        Me.TxtChllatFee.AllowsNegative = False
        Me.TxtChllatFee.AllowsSpaces = True
        Me.TxtChllatFee.AllowType = False
        Me.TxtChllatFee.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtChllatFee.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtChllatFee.CharCase = False
        Me.TxtChllatFee.conStr = Nothing
        Me.TxtChllatFee.DecimalsPlaces = CType(2, Short)
        Me.TxtChllatFee.EnableHelpButton = False
        Me.TxtChllatFee.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtChllatFee.ForeColor = System.Drawing.Color.Black
        Me.TxtChllatFee.HasParentCntrl = True
        Me.TxtChllatFee.HelpFieldName = ""
        Me.TxtChllatFee.HelpImage = Nothing
        Me.TxtChllatFee.HelpKeyField = ""
        Me.TxtChllatFee.InActiveBackColor = System.Drawing.Color.White
        Me.TxtChllatFee.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChllatFee.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtChllatFee.Location = New System.Drawing.Point(688, 172)
        Me.TxtChllatFee.MaxLength = 20
        Me.TxtChllatFee.MaxValue = 999999999999999.0R
        Me.TxtChllatFee.MinValue = 0R
        Me.TxtChllatFee.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.TxtChllatFee.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.DefaultPhone
        Me.TxtChllatFee.Name = "TxtChllatFee"
        Me.TxtChllatFee.OpenHelpUp = False
        Me.TxtChllatFee.PinCode = False
        Me.TxtChllatFee.Size = New System.Drawing.Size(88, 20)
        Me.TxtChllatFee.TabIndex = 228
        Me.TxtChllatFee.TableName = ""
        Me.TxtChllatFee.Text = "0"
        Me.TxtChllatFee.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label290
        '
        Me.Label290.BackColor = System.Drawing.Color.White
        Me.Label290.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label290.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label290.Location = New System.Drawing.Point(555, 0)
        Me.Label290.Name = "Label290"
        Me.Label290.Padding = New System.Windows.Forms.Padding(3, 2, 0, 0)
        Me.Label290.Size = New System.Drawing.Size(225, 248)
        Me.Label290.TabIndex = 216
        Me.Label290.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'pnlOthCenCrd
        '
        Me.pnlOthCenCrd.BackColor = System.Drawing.Color.Beige
        Me.pnlOthCenCrd.Controls.Add(Me.Label22)
        Me.pnlOthCenCrd.Controls.Add(Me.TxtOCRDESC)
        Me.pnlOthCenCrd.Controls.Add(Me.TxtChlStLTU)
        Me.pnlOthCenCrd.Controls.Add(Me.TxtChlStICgd)
        Me.pnlOthCenCrd.Controls.Add(Me.btnCenOBack)
        Me.pnlOthCenCrd.Controls.Add(Me.Label19)
        Me.pnlOthCenCrd.Controls.Add(Me.Label20)
        Me.pnlOthCenCrd.Controls.Add(Me.TxtChlTxCVatSHE)
        Me.pnlOthCenCrd.Controls.Add(Me.TxtChlDutyAmt)
        Me.pnlOthCenCrd.Controls.Add(Me.Label15)
        Me.pnlOthCenCrd.Controls.Add(Me.TxtChlTxCVatEC)
        Me.pnlOthCenCrd.Controls.Add(Me.TxtChlStR63)
        Me.pnlOthCenCrd.Controls.Add(Me.Label21)
        Me.pnlOthCenCrd.Controls.Add(Me.TxtChlSheLTU)
        Me.pnlOthCenCrd.Controls.Add(Me.Label13)
        Me.pnlOthCenCrd.Controls.Add(Me.Label12)
        Me.pnlOthCenCrd.Controls.Add(Me.TxtChlEduLTU)
        Me.pnlOthCenCrd.Controls.Add(Me.TxtChlSHEOthAmt)
        Me.pnlOthCenCrd.Controls.Add(Me.TxtChlEduOthAmt)
        Me.pnlOthCenCrd.Controls.Add(Me.TxtChlEduICgd)
        Me.pnlOthCenCrd.Controls.Add(Me.TxtChlSTOthAmt)
        Me.pnlOthCenCrd.Controls.Add(Me.TxtChlSheICgd)
        Me.pnlOthCenCrd.Controls.Add(Me.Label14)
        Me.pnlOthCenCrd.Location = New System.Drawing.Point(0, 269)
        Me.pnlOthCenCrd.Name = "pnlOthCenCrd"
        Me.pnlOthCenCrd.Size = New System.Drawing.Size(555, 183)
        Me.pnlOthCenCrd.TabIndex = 201
        Me.pnlOthCenCrd.Visible = False
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Location = New System.Drawing.Point(119, 162)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(70, 15)
        Me.Label22.TabIndex = 232
        Me.Label22.Text = "Description"
        Me.Label22.UseMnemonic = False
        '
        'TxtOCRDESC
        '
        Me.TxtOCRDESC.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtOCRDESC.ActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtOCRDESC.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtOCRDESC.AllowHelp = False
        Me.TxtOCRDESC.AllowsNegative = False
        Me.TxtOCRDESC.AllowsSpaces = True
        Me.TxtOCRDESC.AllowType = False
        Me.TxtOCRDESC.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtOCRDESC.BackColor = System.Drawing.Color.White
        Me.TxtOCRDESC.CharCase = True
        Me.TxtOCRDESC.conStr = Nothing
        Me.TxtOCRDESC.DecimalsPlaces = CType(0, Short)
        Me.TxtOCRDESC.EnableHelpButton = False
        Me.TxtOCRDESC.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtOCRDESC.ForeColor = System.Drawing.Color.Black
        Me.TxtOCRDESC.HasParentCntrl = True
        Me.TxtOCRDESC.HelpFieldName = ""
        Me.TxtOCRDESC.HelpImage = Nothing
        Me.TxtOCRDESC.HelpKeyField = ""
        Me.TxtOCRDESC.InActiveBackColor = System.Drawing.Color.White
        Me.TxtOCRDESC.InActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtOCRDESC.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtOCRDESC.Location = New System.Drawing.Point(195, 160)
        Me.TxtOCRDESC.MaxLength = 100
        Me.TxtOCRDESC.MaxValue = 999999999999999.0R
        Me.TxtOCRDESC.MinValue = 0R
        Me.TxtOCRDESC.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.All
        Me.TxtOCRDESC.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.DefaultPhone
        Me.TxtOCRDESC.Name = "TxtOCRDESC"
        Me.TxtOCRDESC.OpenHelpUp = False
        Me.TxtOCRDESC.PinCode = False
        Me.TxtOCRDESC.Size = New System.Drawing.Size(355, 21)
        Me.TxtOCRDESC.TabIndex = 14
        Me.TxtOCRDESC.TableName = ""
        '
        'TxtChlStLTU
        '
        Me.TxtChlStLTU.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtChlStLTU.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlStLTU.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlStLTU.AllowHelp = False
        Me.TxtChlStLTU.AllowsNegative = False
        Me.TxtChlStLTU.AllowsSpaces = True
        Me.TxtChlStLTU.AllowType = False
        Me.TxtChlStLTU.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtChlStLTU.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtChlStLTU.CharCase = False
        Me.TxtChlStLTU.conStr = Nothing
        Me.TxtChlStLTU.DecimalsPlaces = CType(2, Short)
        Me.TxtChlStLTU.EnableHelpButton = False
        Me.TxtChlStLTU.ForeColor = System.Drawing.Color.Black
        Me.TxtChlStLTU.HasParentCntrl = True
        Me.TxtChlStLTU.HelpFieldName = ""
        Me.TxtChlStLTU.HelpImage = Nothing
        Me.TxtChlStLTU.HelpKeyField = ""
        Me.TxtChlStLTU.InActiveBackColor = System.Drawing.Color.White
        Me.TxtChlStLTU.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlStLTU.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlStLTU.Location = New System.Drawing.Point(194, 115)
        Me.TxtChlStLTU.MaxLength = 20
        Me.TxtChlStLTU.MaxValue = 999999999999999.0R
        Me.TxtChlStLTU.MinValue = 0R
        Me.TxtChlStLTU.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.TxtChlStLTU.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.DefaultPhone
        Me.TxtChlStLTU.Name = "TxtChlStLTU"
        Me.TxtChlStLTU.OpenHelpUp = False
        Me.TxtChlStLTU.PinCode = False
        Me.TxtChlStLTU.Size = New System.Drawing.Size(82, 21)
        Me.TxtChlStLTU.TabIndex = 8
        Me.TxtChlStLTU.TableName = ""
        Me.TxtChlStLTU.Text = "0"
        Me.TxtChlStLTU.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtChlStICgd
        '
        Me.TxtChlStICgd.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtChlStICgd.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlStICgd.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlStICgd.AllowHelp = False
        Me.TxtChlStICgd.AllowsNegative = False
        Me.TxtChlStICgd.AllowsSpaces = True
        Me.TxtChlStICgd.AllowType = False
        Me.TxtChlStICgd.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtChlStICgd.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtChlStICgd.CharCase = False
        Me.TxtChlStICgd.conStr = Nothing
        Me.TxtChlStICgd.DecimalsPlaces = CType(2, Short)
        Me.TxtChlStICgd.EnableHelpButton = False
        Me.TxtChlStICgd.ForeColor = System.Drawing.Color.Black
        Me.TxtChlStICgd.HasParentCntrl = True
        Me.TxtChlStICgd.HelpFieldName = ""
        Me.TxtChlStICgd.HelpImage = Nothing
        Me.TxtChlStICgd.HelpKeyField = ""
        Me.TxtChlStICgd.InActiveBackColor = System.Drawing.Color.White
        Me.TxtChlStICgd.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlStICgd.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlStICgd.Location = New System.Drawing.Point(194, 92)
        Me.TxtChlStICgd.MaxLength = 20
        Me.TxtChlStICgd.MaxValue = 999999999999999.0R
        Me.TxtChlStICgd.MinValue = 0R
        Me.TxtChlStICgd.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.TxtChlStICgd.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.DefaultPhone
        Me.TxtChlStICgd.Name = "TxtChlStICgd"
        Me.TxtChlStICgd.OpenHelpUp = False
        Me.TxtChlStICgd.PinCode = False
        Me.TxtChlStICgd.Size = New System.Drawing.Size(82, 21)
        Me.TxtChlStICgd.TabIndex = 5
        Me.TxtChlStICgd.TableName = ""
        Me.TxtChlStICgd.Text = "0"
        Me.TxtChlStICgd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnCenOBack
        '
        Me.btnCenOBack.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCenOBack.Location = New System.Drawing.Point(506, 3)
        Me.btnCenOBack.Name = "btnCenOBack"
        Me.btnCenOBack.Size = New System.Drawing.Size(43, 22)
        Me.btnCenOBack.TabIndex = 15
        Me.btnCenOBack.Text = "Back"
        Me.btnCenOBack.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Location = New System.Drawing.Point(9, 6)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(175, 15)
        Me.Label19.TabIndex = 221
        Me.Label19.Text = "For payment of education cess"
        Me.Label19.UseMnemonic = False
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Location = New System.Drawing.Point(9, 29)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(149, 15)
        Me.Label20.TabIndex = 220
        Me.Label20.Text = "For payment of SHE Cess"
        Me.Label20.UseMnemonic = False
        '
        'TxtChlTxCVatSHE
        '
        Me.TxtChlTxCVatSHE.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtChlTxCVatSHE.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlTxCVatSHE.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlTxCVatSHE.AllowHelp = False
        Me.TxtChlTxCVatSHE.AllowsNegative = False
        Me.TxtChlTxCVatSHE.AllowsSpaces = True
        Me.TxtChlTxCVatSHE.AllowType = False
        Me.TxtChlTxCVatSHE.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtChlTxCVatSHE.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtChlTxCVatSHE.CharCase = False
        Me.TxtChlTxCVatSHE.conStr = Nothing
        Me.TxtChlTxCVatSHE.DecimalsPlaces = CType(2, Short)
        Me.TxtChlTxCVatSHE.EnableHelpButton = False
        Me.TxtChlTxCVatSHE.ForeColor = System.Drawing.Color.Black
        Me.TxtChlTxCVatSHE.HasParentCntrl = True
        Me.TxtChlTxCVatSHE.HelpFieldName = ""
        Me.TxtChlTxCVatSHE.HelpImage = Nothing
        Me.TxtChlTxCVatSHE.HelpKeyField = ""
        Me.TxtChlTxCVatSHE.InActiveBackColor = System.Drawing.Color.White
        Me.TxtChlTxCVatSHE.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlTxCVatSHE.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlTxCVatSHE.Location = New System.Drawing.Point(194, 26)
        Me.TxtChlTxCVatSHE.MaxLength = 20
        Me.TxtChlTxCVatSHE.MaxValue = 999999999999999.0R
        Me.TxtChlTxCVatSHE.MinValue = 0R
        Me.TxtChlTxCVatSHE.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.TxtChlTxCVatSHE.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.DefaultPhone
        Me.TxtChlTxCVatSHE.Name = "TxtChlTxCVatSHE"
        Me.TxtChlTxCVatSHE.OpenHelpUp = False
        Me.TxtChlTxCVatSHE.PinCode = False
        Me.TxtChlTxCVatSHE.Size = New System.Drawing.Size(82, 21)
        Me.TxtChlTxCVatSHE.TabIndex = 2
        Me.TxtChlTxCVatSHE.TableName = ""
        Me.TxtChlTxCVatSHE.Text = "0"
        Me.TxtChlTxCVatSHE.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtChlDutyAmt
        '
        Me.TxtChlDutyAmt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtChlDutyAmt.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlDutyAmt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlDutyAmt.AllowHelp = False
        Me.TxtChlDutyAmt.AllowsNegative = False
        Me.TxtChlDutyAmt.AllowsSpaces = True
        Me.TxtChlDutyAmt.AllowType = False
        Me.TxtChlDutyAmt.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtChlDutyAmt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtChlDutyAmt.CharCase = False
        Me.TxtChlDutyAmt.conStr = Nothing
        Me.TxtChlDutyAmt.DecimalsPlaces = CType(2, Short)
        Me.TxtChlDutyAmt.EnableHelpButton = False
        Me.TxtChlDutyAmt.ForeColor = System.Drawing.Color.Black
        Me.TxtChlDutyAmt.HasParentCntrl = True
        Me.TxtChlDutyAmt.HelpFieldName = ""
        Me.TxtChlDutyAmt.HelpImage = Nothing
        Me.TxtChlDutyAmt.HelpKeyField = ""
        Me.TxtChlDutyAmt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtChlDutyAmt.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlDutyAmt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlDutyAmt.Location = New System.Drawing.Point(195, 48)
        Me.TxtChlDutyAmt.MaxLength = 20
        Me.TxtChlDutyAmt.MaxValue = 999999999999999.0R
        Me.TxtChlDutyAmt.MinValue = 0R
        Me.TxtChlDutyAmt.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.TxtChlDutyAmt.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.DefaultPhone
        Me.TxtChlDutyAmt.Name = "TxtChlDutyAmt"
        Me.TxtChlDutyAmt.OpenHelpUp = False
        Me.TxtChlDutyAmt.PinCode = False
        Me.TxtChlDutyAmt.Size = New System.Drawing.Size(80, 21)
        Me.TxtChlDutyAmt.TabIndex = 3
        Me.TxtChlDutyAmt.TableName = ""
        Me.TxtChlDutyAmt.Text = "0"
        Me.TxtChlDutyAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(9, 51)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(180, 15)
        Me.Label15.TabIndex = 218
        Me.Label15.Text = "Exice or any other Duty payment"
        '
        'TxtChlTxCVatEC
        '
        Me.TxtChlTxCVatEC.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtChlTxCVatEC.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlTxCVatEC.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlTxCVatEC.AllowHelp = False
        Me.TxtChlTxCVatEC.AllowsNegative = False
        Me.TxtChlTxCVatEC.AllowsSpaces = True
        Me.TxtChlTxCVatEC.AllowType = False
        Me.TxtChlTxCVatEC.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtChlTxCVatEC.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtChlTxCVatEC.CharCase = False
        Me.TxtChlTxCVatEC.conStr = Nothing
        Me.TxtChlTxCVatEC.DecimalsPlaces = CType(2, Short)
        Me.TxtChlTxCVatEC.EnableHelpButton = False
        Me.TxtChlTxCVatEC.ForeColor = System.Drawing.Color.Black
        Me.TxtChlTxCVatEC.HasParentCntrl = True
        Me.TxtChlTxCVatEC.HelpFieldName = ""
        Me.TxtChlTxCVatEC.HelpImage = Nothing
        Me.TxtChlTxCVatEC.HelpKeyField = ""
        Me.TxtChlTxCVatEC.InActiveBackColor = System.Drawing.Color.White
        Me.TxtChlTxCVatEC.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlTxCVatEC.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlTxCVatEC.Location = New System.Drawing.Point(194, 3)
        Me.TxtChlTxCVatEC.MaxLength = 20
        Me.TxtChlTxCVatEC.MaxValue = 999999999999999.0R
        Me.TxtChlTxCVatEC.MinValue = 0R
        Me.TxtChlTxCVatEC.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.TxtChlTxCVatEC.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.DefaultPhone
        Me.TxtChlTxCVatEC.Name = "TxtChlTxCVatEC"
        Me.TxtChlTxCVatEC.OpenHelpUp = False
        Me.TxtChlTxCVatEC.PinCode = False
        Me.TxtChlTxCVatEC.Size = New System.Drawing.Size(82, 21)
        Me.TxtChlTxCVatEC.TabIndex = 1
        Me.TxtChlTxCVatEC.TableName = ""
        Me.TxtChlTxCVatEC.Text = "0"
        Me.TxtChlTxCVatEC.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtChlStR63
        '
        Me.TxtChlStR63.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtChlStR63.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlStR63.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlStR63.AllowHelp = False
        Me.TxtChlStR63.AllowsNegative = False
        Me.TxtChlStR63.AllowsSpaces = True
        Me.TxtChlStR63.AllowType = False
        Me.TxtChlStR63.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtChlStR63.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtChlStR63.CharCase = False
        Me.TxtChlStR63.conStr = Nothing
        Me.TxtChlStR63.DecimalsPlaces = CType(2, Short)
        Me.TxtChlStR63.EnableHelpButton = False
        Me.TxtChlStR63.ForeColor = System.Drawing.Color.Black
        Me.TxtChlStR63.HasParentCntrl = True
        Me.TxtChlStR63.HelpFieldName = ""
        Me.TxtChlStR63.HelpImage = Nothing
        Me.TxtChlStR63.HelpKeyField = ""
        Me.TxtChlStR63.InActiveBackColor = System.Drawing.Color.White
        Me.TxtChlStR63.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlStR63.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlStR63.Location = New System.Drawing.Point(194, 70)
        Me.TxtChlStR63.MaxLength = 20
        Me.TxtChlStR63.MaxValue = 999999999999999.0R
        Me.TxtChlStR63.MinValue = 0R
        Me.TxtChlStR63.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.TxtChlStR63.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.DefaultPhone
        Me.TxtChlStR63.Name = "TxtChlStR63"
        Me.TxtChlStR63.OpenHelpUp = False
        Me.TxtChlStR63.PinCode = False
        Me.TxtChlStR63.Size = New System.Drawing.Size(82, 21)
        Me.TxtChlStR63.TabIndex = 4
        Me.TxtChlStR63.TableName = ""
        Me.TxtChlStR63.Text = "0"
        Me.TxtChlStR63.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Location = New System.Drawing.Point(9, 73)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(159, 15)
        Me.Label21.TabIndex = 222
        Me.Label21.Text = "For payment under rule 6(3)"
        Me.Label21.UseMnemonic = False
        '
        'TxtChlSheLTU
        '
        Me.TxtChlSheLTU.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtChlSheLTU.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlSheLTU.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlSheLTU.AllowHelp = False
        Me.TxtChlSheLTU.AllowsNegative = False
        Me.TxtChlSheLTU.AllowsSpaces = True
        Me.TxtChlSheLTU.AllowType = False
        Me.TxtChlSheLTU.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtChlSheLTU.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtChlSheLTU.CharCase = False
        Me.TxtChlSheLTU.conStr = Nothing
        Me.TxtChlSheLTU.DecimalsPlaces = CType(2, Short)
        Me.TxtChlSheLTU.EnableHelpButton = False
        Me.TxtChlSheLTU.ForeColor = System.Drawing.Color.Black
        Me.TxtChlSheLTU.HasParentCntrl = True
        Me.TxtChlSheLTU.HelpFieldName = ""
        Me.TxtChlSheLTU.HelpImage = Nothing
        Me.TxtChlSheLTU.HelpKeyField = ""
        Me.TxtChlSheLTU.InActiveBackColor = System.Drawing.Color.White
        Me.TxtChlSheLTU.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlSheLTU.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlSheLTU.Location = New System.Drawing.Point(371, 115)
        Me.TxtChlSheLTU.MaxLength = 20
        Me.TxtChlSheLTU.MaxValue = 999999999999999.0R
        Me.TxtChlSheLTU.MinValue = 0R
        Me.TxtChlSheLTU.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.TxtChlSheLTU.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.DefaultPhone
        Me.TxtChlSheLTU.Name = "TxtChlSheLTU"
        Me.TxtChlSheLTU.OpenHelpUp = False
        Me.TxtChlSheLTU.PinCode = False
        Me.TxtChlSheLTU.Size = New System.Drawing.Size(73, 21)
        Me.TxtChlSheLTU.TabIndex = 10
        Me.TxtChlSheLTU.TableName = ""
        Me.TxtChlSheLTU.Text = "0"
        Me.TxtChlSheLTU.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(9, 95)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(189, 15)
        Me.Label13.TabIndex = 212
        Me.Label13.Text = "Clearance of Input&capital goods"
        Me.Label13.UseMnemonic = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(9, 118)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(187, 15)
        Me.Label12.TabIndex = 208
        Me.Label12.Text = "Towards Inter unit transfer to LTU"
        Me.Label12.UseMnemonic = False
        '
        'TxtChlEduLTU
        '
        Me.TxtChlEduLTU.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtChlEduLTU.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlEduLTU.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlEduLTU.AllowHelp = False
        Me.TxtChlEduLTU.AllowsNegative = False
        Me.TxtChlEduLTU.AllowsSpaces = True
        Me.TxtChlEduLTU.AllowType = False
        Me.TxtChlEduLTU.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtChlEduLTU.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtChlEduLTU.CharCase = False
        Me.TxtChlEduLTU.conStr = Nothing
        Me.TxtChlEduLTU.DecimalsPlaces = CType(2, Short)
        Me.TxtChlEduLTU.EnableHelpButton = False
        Me.TxtChlEduLTU.ForeColor = System.Drawing.Color.Black
        Me.TxtChlEduLTU.HasParentCntrl = True
        Me.TxtChlEduLTU.HelpFieldName = ""
        Me.TxtChlEduLTU.HelpImage = Nothing
    End Sub

End Class
