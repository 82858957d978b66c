Partial Class FrmChalDet
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'CmbChlType
        '
        Me.CmbChlType.Location = New System.Drawing.Point(118, 34)
        Me.CmbChlType.Name = "CmbChlType"
        Me.CmbChlType.Size = New System.Drawing.Size(121, 22)
        Me.CmbChlType.TabIndex = 1
        '
        'CmbChlServ
        '
        Me.CmbChlServ.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbChlServ.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbChlServ.FormattingEnabled = True
        Me.CmbChlServ.Location = New System.Drawing.Point(118, 10)
        Me.CmbChlServ.Name = "CmbChlServ"
        Me.CmbChlServ.Size = New System.Drawing.Size(424, 22)
        Me.CmbChlServ.TabIndex = 0
        '
        'Label289
        '
        Me.Label289.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Label289.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label289.ForeColor = System.Drawing.Color.Maroon
        Me.Label289.Location = New System.Drawing.Point(450, 37)
        Me.Label289.Name = "Label289"
        Me.Label289.Size = New System.Drawing.Size(332, 138)
        Me.Label289.TabIndex = 179
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(389, 55)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(54, 22)
        Me.Button1.TabIndex = 195
        Me.Button1.Text = "Format"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'TxtChlNo
        '
        Me.TxtChlNo.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtChlNo.ActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtChlNo.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlNo.AllowHelp = False
        Me.TxtChlNo.AllowsNegative = False
        Me.TxtChlNo.AllowsSpaces = True
        Me.TxtChlNo.AllowType = False
        Me.TxtChlNo.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.omNotSet
        Me.TxtChlNo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtChlNo.CharCase = True
        Me.TxtChlNo.conStr = Nothing
        Me.TxtChlNo.DecimalsPlaces = CType(0, Short)
        Me.TxtChlNo.Enabled = False
        Me.TxtChlNo.EnableHelpButton = False
        Me.TxtChlNo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtChlNo.ForeColor = System.Drawing.Color.Black
        Me.TxtChlNo.HasParentCntrl = True
        Me.TxtChlNo.HelpFieldName = ""
        Me.TxtChlNo.HelpImage = Nothing
        Me.TxtChlNo.HelpKeyField = ""
        Me.TxtChlNo.InActiveBackColor = System.Drawing.Color.White
        Me.TxtChlNo.InActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtChlNo.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlNo.Location = New System.Drawing.Point(246, 56)
        Me.TxtChlNo.MaxLength = 100
        Me.TxtChlNo.MaxValue = 9.99999999999999E+14
        Me.TxtChlNo.MinValue = 0R
        Me.TxtChlNo.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.omNone
        Me.TxtChlNo.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.omAnyPhone
        Me.TxtChlNo.Name = "TxtChlNo"
        Me.TxtChlNo.OpenHelpUp = False
        Me.TxtChlNo.PinCode = False
        Me.TxtChlNo.Size = New System.Drawing.Size(141, 21)
        Me.TxtChlNo.TabIndex = 2
        Me.TxtChlNo.TableName = ""
        '
        'Label264
        '
        Me.Label264.AutoSize = True
        Me.Label264.BackColor = System.Drawing.Color.Transparent
        Me.Label264.Location = New System.Drawing.Point(253, 37)
        Me.Label264.Name = "Label264"
        Me.Label264.Size = New System.Drawing.Size(129, 15)
        Me.Label264.TabIndex = 147
        Me.Label264.Text = "Complete Challan No."
        '
        'lblChalFormat
        '
        Me.lblChalFormat.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.lblChalFormat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblChalFormat.ForeColor = System.Drawing.Color.Green
        Me.lblChalFormat.Location = New System.Drawing.Point(445, 37)
        Me.lblChalFormat.Margin = New System.Windows.Forms.Padding(3)
        Me.lblChalFormat.Name = "lblChalFormat"
        Me.lblChalFormat.Padding = New System.Windows.Forms.Padding(5)
        Me.lblChalFormat.Size = New System.Drawing.Size(323, 103)
        Me.lblChalFormat.TabIndex = 196
        Me.lblChalFormat.Text = "CHALLAN NUMBER FORMAT :-" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "7-digit BSR Code followed by the " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Date of" & _
            " Submission of Challan in the form DDMMYYYY" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "followed by a 5-digit running serial number" & _
            Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "e.g. 12345670101201112345"
        Me.lblChalFormat.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblChalFormat.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(227, 86)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(89, 15)
        Me.Label6.TabIndex = 200
        Me.Label6.Text = "Challan Sr. No."
        '
        'Label269
        '
        Me.Label269.AutoSize = True
        Me.Label269.BackColor = System.Drawing.Color.Transparent
        Me.Label269.Location = New System.Drawing.Point(227, 110)
        Me.Label269.Name = "Label269"
        Me.Label269.Size = New System.Drawing.Size(94, 15)
        Me.Label269.TabIndex = 155
        Me.Label269.Text = "Cheque/DD No."
        '
        'PnlChalBifr
        '
        Me.PnlChalBifr.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PnlChalBifr.Controls.Add(Me.Label29)
        Me.PnlChalBifr.Controls.Add(Me.TxtChlPenltKCC)
        Me.PnlChalBifr.Controls.Add(Me.Label28)
        Me.PnlChalBifr.Controls.Add(Me.TxtChlIntKCC)
        Me.PnlChalBifr.Controls.Add(Me.TxtChlOthDesc)
        Me.PnlChalBifr.Controls.Add(Me.TxtChlKCCBkAdj)
        Me.PnlChalBifr.Controls.Add(Me.TxtChlKCCR64a)
        Me.PnlChalBifr.Controls.Add(Me.TxtChlKCCR63)
        Me.PnlChalBifr.Controls.Add(Me.TxtChlKCCAdjPay)
        Me.PnlChalBifr.Controls.Add(Me.TxtChlKCCCVat)
        Me.PnlChalBifr.Controls.Add(Me.TxtChlKCCCash)
        Me.PnlChalBifr.Controls.Add(Me.Label27)
        Me.PnlChalBifr.Controls.Add(Me.Label26)
        Me.PnlChalBifr.Controls.Add(Me.TxtChlPenltCC)
        Me.PnlChalBifr.Controls.Add(Me.Label24)
        Me.PnlChalBifr.Controls.Add(Me.TxtChlIntCC)
        Me.PnlChalBifr.Controls.Add(Me.TxtChlCCBkAdj)
        Me.PnlChalBifr.Controls.Add(Me.TxtChlCCR64a)
        Me.PnlChalBifr.Controls.Add(Me.TxtChlCCR63)
        Me.PnlChalBifr.Controls.Add(Me.TxtChlCCAdjPay)
        Me.PnlChalBifr.Controls.Add(Me.TxtChlCCCash)
        Me.PnlChalBifr.Controls.Add(Me.Label23)
        Me.PnlChalBifr.Controls.Add(Me.Button4)
        Me.PnlChalBifr.Controls.Add(Me.Label18)
        Me.PnlChalBifr.Controls.Add(Me.Label17)
        Me.PnlChalBifr.Controls.Add(Me.Label16)
        Me.PnlChalBifr.Controls.Add(Me.BtnRule64C)
        Me.PnlChalBifr.Controls.Add(Me.BtnRule64A)
        Me.PnlChalBifr.Controls.Add(Me.BtnRule63)
        Me.PnlChalBifr.Controls.Add(Me.TxtChlSheBkAdj)
        Me.PnlChalBifr.Controls.Add(Me.TxtChlEduBkAdj)
        Me.PnlChalBifr.Controls.Add(Me.TxtChlTxBkAdj)
        Me.PnlChalBifr.Controls.Add(Me.TxtChlSheR64c)
        Me.PnlChalBifr.Controls.Add(Me.TxtChlEduR64c)
        Me.PnlChalBifr.Controls.Add(Me.TxtChlTxR64c)
        Me.PnlChalBifr.Controls.Add(Me.Label9)
        Me.PnlChalBifr.Controls.Add(Me.Label10)
        Me.PnlChalBifr.Controls.Add(Me.Label8)
        Me.PnlChalBifr.Controls.Add(Me.TxtChlIntECs)
        Me.PnlChalBifr.Controls.Add(Me.Label7)
        Me.PnlChalBifr.Controls.Add(Me.TxtChlIntSHE)
        Me.PnlChalBifr.Controls.Add(Me.Label287)
        Me.PnlChalBifr.Controls.Add(Me.Label286)
        Me.PnlChalBifr.Controls.Add(Me.Label272)
        Me.PnlChalBifr.Controls.Add(Me.TxtChl73A)
        Me.PnlChalBifr.Controls.Add(Me.TxtChlPenlt)
        Me.PnlChalBifr.Controls.Add(Me.TxtChlOthAmt)
        Me.PnlChalBifr.Controls.Add(Me.TxtChlInt)
        Me.PnlChalBifr.Controls.Add(Me.TxtChlSheR64a)
        Me.PnlChalBifr.Controls.Add(Me.TxtChlEduR64a)
        Me.PnlChalBifr.Controls.Add(Me.TxtChlTxR64a)
        Me.PnlChalBifr.Controls.Add(Me.TxtChlSheR63)
        Me.PnlChalBifr.Controls.Add(Me.TxtChlEduR63)
        Me.PnlChalBifr.Controls.Add(Me.TxtChlTxR63)
        Me.PnlChalBifr.Controls.Add(Me.TxtChlSheAdjPay)
        Me.PnlChalBifr.Controls.Add(Me.TxtChlEduAdjPay)
        Me.PnlChalBifr.Controls.Add(Me.TxtChlTxAdjPay)
        Me.PnlChalBifr.Controls.Add(Me.TxtChlSheCVat)
        Me.PnlChalBifr.Controls.Add(Me.TxtChlEduCVat)
        Me.PnlChalBifr.Controls.Add(Me.TxtChlTxCVat)
        Me.PnlChalBifr.Controls.Add(Me.TxtChlSheCash)
        Me.PnlChalBifr.Controls.Add(Me.TxtChlEduCash)
        Me.PnlChalBifr.Controls.Add(Me.TxtChlTxCash)
        Me.PnlChalBifr.Controls.Add(Me.Label284)
        Me.PnlChalBifr.Controls.Add(Me.Label283)
        Me.PnlChalBifr.Controls.Add(Me.Label282)
        Me.PnlChalBifr.Controls.Add(Me.Label281)
        Me.PnlChalBifr.Controls.Add(Me.Label280)
        Me.PnlChalBifr.Controls.Add(Me.Label279)
        Me.PnlChalBifr.Controls.Add(Me.Label278)
        Me.PnlChalBifr.Controls.Add(Me.Label271)
        Me.PnlChalBifr.Controls.Add(Me.Label11)
        Me.PnlChalBifr.Controls.Add(Me.TxtChllatFee)
        Me.PnlChalBifr.Controls.Add(Me.Label290)
        Me.PnlChalBifr.Location = New System.Drawing.Point(2, 187)
        Me.PnlChalBifr.Name = "PnlChalBifr"
        Me.PnlChalBifr.Size = New System.Drawing.Size(787, 253)
        Me.PnlChalBifr.TabIndex = 17
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label29.Location = New System.Drawing.Point(560, 153)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(83, 15)
        Me.Label29.TabIndex = 283
        Me.Label29.Text = "Penalty (KKC)"
        '
        'TxtChlPenltKCC
        '
        Me.TxtChlPenltKCC.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtChlPenltKCC.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlPenltKCC.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlPenltKCC.AllowHelp = False
        Me.TxtChlPenltKCC.AllowsNegative = False
        Me.TxtChlPenltKCC.AllowsSpaces = True
        Me.TxtChlPenltKCC.AllowType = False
        Me.TxtChlPenltKCC.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.omNotSet
        Me.TxtChlPenltKCC.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtChlPenltKCC.CharCase = False
        Me.TxtChlPenltKCC.conStr = Nothing
        Me.TxtChlPenltKCC.DecimalsPlaces = CType(2, Short)
        Me.TxtChlPenltKCC.EnableHelpButton = False
        Me.TxtChlPenltKCC.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtChlPenltKCC.ForeColor = System.Drawing.Color.Black
        Me.TxtChlPenltKCC.HasParentCntrl = True
        Me.TxtChlPenltKCC.HelpFieldName = ""
        Me.TxtChlPenltKCC.HelpImage = Nothing
        Me.TxtChlPenltKCC.HelpKeyField = ""
        Me.TxtChlPenltKCC.InActiveBackColor = System.Drawing.Color.White
        Me.TxtChlPenltKCC.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlPenltKCC.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlPenltKCC.Location = New System.Drawing.Point(688, 150)
        Me.TxtChlPenltKCC.MaxLength = 20
        Me.TxtChlPenltKCC.MaxValue = 9.99999999999999E+14
        Me.TxtChlPenltKCC.MinValue = 0R
        Me.TxtChlPenltKCC.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.omAmount
        Me.TxtChlPenltKCC.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.omAnyPhone
        Me.TxtChlPenltKCC.Name = "TxtChlPenltKCC"
        Me.TxtChlPenltKCC.OpenHelpUp = False
        Me.TxtChlPenltKCC.PinCode = False
        Me.TxtChlPenltKCC.Size = New System.Drawing.Size(88, 20)
        Me.TxtChlPenltKCC.TabIndex = 227
        Me.TxtChlPenltKCC.TableName = ""
        Me.TxtChlPenltKCC.Text = "0"
        Me.TxtChlPenltKCC.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label28.Location = New System.Drawing.Point(560, 89)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(84, 15)
        Me.Label28.TabIndex = 281
        Me.Label28.Text = "Interest (KKC)"
        '
        'TxtChlIntKCC
        '
        Me.TxtChlIntKCC.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtChlIntKCC.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlIntKCC.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlIntKCC.AllowHelp = False
        Me.TxtChlIntKCC.AllowsNegative = False
        Me.TxtChlIntKCC.AllowsSpaces = True
        Me.TxtChlIntKCC.AllowType = False
        Me.TxtChlIntKCC.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.omNotSet
        Me.TxtChlIntKCC.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtChlIntKCC.CharCase = False
        Me.TxtChlIntKCC.conStr = Nothing
        Me.TxtChlIntKCC.DecimalsPlaces = CType(2, Short)
        Me.TxtChlIntKCC.EnableHelpButton = False
        Me.TxtChlIntKCC.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtChlIntKCC.ForeColor = System.Drawing.Color.Black
        Me.TxtChlIntKCC.HasParentCntrl = True
        Me.TxtChlIntKCC.HelpFieldName = ""
        Me.TxtChlIntKCC.HelpImage = Nothing
        Me.TxtChlIntKCC.HelpKeyField = ""
        Me.TxtChlIntKCC.InActiveBackColor = System.Drawing.Color.White
        Me.TxtChlIntKCC.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlIntKCC.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlIntKCC.Location = New System.Drawing.Point(688, 87)
        Me.TxtChlIntKCC.MaxLength = 20
        Me.TxtChlIntKCC.MaxValue = 9.99999999999999E+14
        Me.TxtChlIntKCC.MinValue = 0R
        Me.TxtChlIntKCC.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.omAmount
        Me.TxtChlIntKCC.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.omAnyPhone
        Me.TxtChlIntKCC.Name = "TxtChlIntKCC"
        Me.TxtChlIntKCC.OpenHelpUp = False
        Me.TxtChlIntKCC.PinCode = False
        Me.TxtChlIntKCC.Size = New System.Drawing.Size(88, 20)
        Me.TxtChlIntKCC.TabIndex = 224
        Me.TxtChlIntKCC.TableName = ""
        Me.TxtChlIntKCC.Text = "0"
        Me.TxtChlIntKCC.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtChlOthDesc
        '
        Me.TxtChlOthDesc.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtChlOthDesc.ActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtChlOthDesc.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlOthDesc.AllowHelp = False
        Me.TxtChlOthDesc.AllowsNegative = False
        Me.TxtChlOthDesc.AllowsSpaces = True
        Me.TxtChlOthDesc.AllowType = False
        Me.TxtChlOthDesc.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.omNotSet
        Me.TxtChlOthDesc.BackColor = System.Drawing.Color.White
        Me.TxtChlOthDesc.CharCase = True
        Me.TxtChlOthDesc.conStr = Nothing
        Me.TxtChlOthDesc.DecimalsPlaces = CType(0, Short)
        Me.TxtChlOthDesc.EnableHelpButton = False
        Me.TxtChlOthDesc.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtChlOthDesc.ForeColor = System.Drawing.Color.Black
        Me.TxtChlOthDesc.HasParentCntrl = True
        Me.TxtChlOthDesc.HelpFieldName = ""
        Me.TxtChlOthDesc.HelpImage = Nothing
        Me.TxtChlOthDesc.HelpKeyField = ""
        Me.TxtChlOthDesc.InActiveBackColor = System.Drawing.Color.White
        Me.TxtChlOthDesc.InActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtChlOthDesc.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlOthDesc.Location = New System.Drawing.Point(563, 226)
        Me.TxtChlOthDesc.MaxLength = 100
        Me.TxtChlOthDesc.MaxValue = 9.99999999999999E+14
        Me.TxtChlOthDesc.MinValue = 0R
        Me.TxtChlOthDesc.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.omNone
        Me.TxtChlOthDesc.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.omAnyPhone
        Me.TxtChlOthDesc.Name = "TxtChlOthDesc"
        Me.TxtChlOthDesc.OpenHelpUp = False
        Me.TxtChlOthDesc.PinCode = False
        Me.TxtChlOthDesc.Size = New System.Drawing.Size(120, 21)
        Me.TxtChlOthDesc.TabIndex = 230
        Me.TxtChlOthDesc.TableName = ""
        '
        'TxtChlKCCBkAdj
        '
        Me.TxtChlKCCBkAdj.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtChlKCCBkAdj.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlKCCBkAdj.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlKCCBkAdj.AllowHelp = False
        Me.TxtChlKCCBkAdj.AllowsNegative = False
        Me.TxtChlKCCBkAdj.AllowsSpaces = True
        Me.TxtChlKCCBkAdj.AllowType = False
        Me.TxtChlKCCBkAdj.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.omNotSet
        Me.TxtChlKCCBkAdj.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtChlKCCBkAdj.CharCase = False
        Me.TxtChlKCCBkAdj.conStr = Nothing
        Me.TxtChlKCCBkAdj.DecimalsPlaces = CType(2, Short)
        Me.TxtChlKCCBkAdj.EnableHelpButton = False
        Me.TxtChlKCCBkAdj.ForeColor = System.Drawing.Color.Black
        Me.TxtChlKCCBkAdj.HasParentCntrl = True
        Me.TxtChlKCCBkAdj.HelpFieldName = ""
        Me.TxtChlKCCBkAdj.HelpImage = Nothing
        Me.TxtChlKCCBkAdj.HelpKeyField = ""
        Me.TxtChlKCCBkAdj.InActiveBackColor = System.Drawing.Color.White
        Me.TxtChlKCCBkAdj.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlKCCBkAdj.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlKCCBkAdj.Location = New System.Drawing.Point(502, 227)
        Me.TxtChlKCCBkAdj.MaxLength = 20
        Me.TxtChlKCCBkAdj.MaxValue = 9.99999999999999E+14
        Me.TxtChlKCCBkAdj.MinValue = 0R
        Me.TxtChlKCCBkAdj.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.omAmount
        Me.TxtChlKCCBkAdj.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.omAnyPhone
        Me.TxtChlKCCBkAdj.Name = "TxtChlKCCBkAdj"
        Me.TxtChlKCCBkAdj.OpenHelpUp = False
        Me.TxtChlKCCBkAdj.PinCode = False
        Me.TxtChlKCCBkAdj.Size = New System.Drawing.Size(50, 21)
        Me.TxtChlKCCBkAdj.TabIndex = 65
        Me.TxtChlKCCBkAdj.TableName = ""
        Me.TxtChlKCCBkAdj.Text = "0"
        Me.TxtChlKCCBkAdj.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtChlKCCR64a
        '
        Me.TxtChlKCCR64a.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtChlKCCR64a.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlKCCR64a.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlKCCR64a.AllowHelp = False
        Me.TxtChlKCCR64a.AllowsNegative = False
        Me.TxtChlKCCR64a.AllowsSpaces = True
        Me.TxtChlKCCR64a.AllowType = False
        Me.TxtChlKCCR64a.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.omNotSet
        Me.TxtChlKCCR64a.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtChlKCCR64a.CharCase = False
        Me.TxtChlKCCR64a.conStr = Nothing
        Me.TxtChlKCCR64a.DecimalsPlaces = CType(2, Short)
        Me.TxtChlKCCR64a.EnableHelpButton = False
        Me.TxtChlKCCR64a.ForeColor = System.Drawing.Color.Black
        Me.TxtChlKCCR64a.HasParentCntrl = True
        Me.TxtChlKCCR64a.HelpFieldName = ""
        Me.TxtChlKCCR64a.HelpImage = Nothing
        Me.TxtChlKCCR64a.HelpKeyField = ""
        Me.TxtChlKCCR64a.InActiveBackColor = System.Drawing.Color.White
        Me.TxtChlKCCR64a.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlKCCR64a.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlKCCR64a.Location = New System.Drawing.Point(502, 179)
        Me.TxtChlKCCR64a.MaxLength = 20
        Me.TxtChlKCCR64a.MaxValue = 9.99999999999999E+14
        Me.TxtChlKCCR64a.MinValue = 0R
        Me.TxtChlKCCR64a.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.omAmount
        Me.TxtChlKCCR64a.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.omAnyPhone
        Me.TxtChlKCCR64a.Name = "TxtChlKCCR64a"
        Me.TxtChlKCCR64a.OpenHelpUp = False
        Me.TxtChlKCCR64a.PinCode = False
        Me.TxtChlKCCR64a.Size = New System.Drawing.Size(50, 21)
        Me.TxtChlKCCR64a.TabIndex = 45
        Me.TxtChlKCCR64a.TableName = ""
        Me.TxtChlKCCR64a.Text = "0"
        Me.TxtChlKCCR64a.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtChlKCCR63
        '
        Me.TxtChlKCCR63.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtChlKCCR63.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlKCCR63.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlKCCR63.AllowHelp = False
        Me.TxtChlKCCR63.AllowsNegative = False
        Me.TxtChlKCCR63.AllowsSpaces = True
        Me.TxtChlKCCR63.AllowType = False
        Me.TxtChlKCCR63.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.omNotSet
        Me.TxtChlKCCR63.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtChlKCCR63.CharCase = False
        Me.TxtChlKCCR63.conStr = Nothing
        Me.TxtChlKCCR63.DecimalsPlaces = CType(2, Short)
        Me.TxtChlKCCR63.EnableHelpButton = False
        Me.TxtChlKCCR63.ForeColor = System.Drawing.Color.Black
        Me.TxtChlKCCR63.HasParentCntrl = True
        Me.TxtChlKCCR63.HelpFieldName = ""
        Me.TxtChlKCCR63.HelpImage = Nothing
        Me.TxtChlKCCR63.HelpKeyField = ""
        Me.TxtChlKCCR63.InActiveBackColor = System.Drawing.Color.White
        Me.TxtChlKCCR63.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlKCCR63.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlKCCR63.Location = New System.Drawing.Point(502, 154)
        Me.TxtChlKCCR63.MaxLength = 20
        Me.TxtChlKCCR63.MaxValue = 9.99999999999999E+14
        Me.TxtChlKCCR63.MinValue = 0R
        Me.TxtChlKCCR63.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.omAmount
        Me.TxtChlKCCR63.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.omAnyPhone
        Me.TxtChlKCCR63.Name = "TxtChlKCCR63"
        Me.TxtChlKCCR63.OpenHelpUp = False
        Me.TxtChlKCCR63.PinCode = False
        Me.TxtChlKCCR63.Size = New System.Drawing.Size(50, 21)
        Me.TxtChlKCCR63.TabIndex = 35
        Me.TxtChlKCCR63.TableName = ""
        Me.TxtChlKCCR63.Text = "0"
        Me.TxtChlKCCR63.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtChlKCCAdjPay
        '
        Me.TxtChlKCCAdjPay.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtChlKCCAdjPay.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlKCCAdjPay.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlKCCAdjPay.AllowHelp = False
        Me.TxtChlKCCAdjPay.AllowsNegative = False
        Me.TxtChlKCCAdjPay.AllowsSpaces = True
        Me.TxtChlKCCAdjPay.AllowType = False
        Me.TxtChlKCCAdjPay.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.omNotSet
        Me.TxtChlKCCAdjPay.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtChlKCCAdjPay.CharCase = False
        Me.TxtChlKCCAdjPay.conStr = Nothing
        Me.TxtChlKCCAdjPay.DecimalsPlaces = CType(2, Short)
        Me.TxtChlKCCAdjPay.EnableHelpButton = False
        Me.TxtChlKCCAdjPay.ForeColor = System.Drawing.Color.Black
        Me.TxtChlKCCAdjPay.HasParentCntrl = True
        Me.TxtChlKCCAdjPay.HelpFieldName = ""
        Me.TxtChlKCCAdjPay.HelpImage = Nothing
        Me.TxtChlKCCAdjPay.HelpKeyField = ""
        Me.TxtChlKCCAdjPay.InActiveBackColor = System.Drawing.Color.White
        Me.TxtChlKCCAdjPay.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlKCCAdjPay.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlKCCAdjPay.Location = New System.Drawing.Point(502, 130)
        Me.TxtChlKCCAdjPay.MaxLength = 20
        Me.TxtChlKCCAdjPay.MaxValue = 9.99999999999999E+14
        Me.TxtChlKCCAdjPay.MinValue = 0R
        Me.TxtChlKCCAdjPay.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.omAmount
        Me.TxtChlKCCAdjPay.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.omAnyPhone
        Me.TxtChlKCCAdjPay.Name = "TxtChlKCCAdjPay"
        Me.TxtChlKCCAdjPay.OpenHelpUp = False
        Me.TxtChlKCCAdjPay.PinCode = False
        Me.TxtChlKCCAdjPay.Size = New System.Drawing.Size(50, 21)
        Me.TxtChlKCCAdjPay.TabIndex = 27
        Me.TxtChlKCCAdjPay.TableName = ""
        Me.TxtChlKCCAdjPay.Text = "0"
        Me.TxtChlKCCAdjPay.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtChlKCCCVat
        '
        Me.TxtChlKCCCVat.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtChlKCCCVat.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlKCCCVat.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlKCCCVat.AllowHelp = False
        Me.TxtChlKCCCVat.AllowsNegative = False
        Me.TxtChlKCCCVat.AllowsSpaces = True
        Me.TxtChlKCCCVat.AllowType = False
        Me.TxtChlKCCCVat.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.omNotSet
        Me.TxtChlKCCCVat.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtChlKCCCVat.CharCase = False
        Me.TxtChlKCCCVat.conStr = Nothing
        Me.TxtChlKCCCVat.DecimalsPlaces = CType(2, Short)
        Me.TxtChlKCCCVat.EnableHelpButton = False
        Me.TxtChlKCCCVat.ForeColor = System.Drawing.Color.Black
        Me.TxtChlKCCCVat.HasParentCntrl = True
        Me.TxtChlKCCCVat.HelpFieldName = ""
        Me.TxtChlKCCCVat.HelpImage = Nothing
        Me.TxtChlKCCCVat.HelpKeyField = ""
        Me.TxtChlKCCCVat.InActiveBackColor = System.Drawing.Color.White
        Me.TxtChlKCCCVat.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlKCCCVat.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlKCCCVat.Location = New System.Drawing.Point(502, 58)
        Me.TxtChlKCCCVat.MaxLength = 20
        Me.TxtChlKCCCVat.MaxValue = 9.99999999999999E+14
        Me.TxtChlKCCCVat.MinValue = 0R
        Me.TxtChlKCCCVat.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.omAmount
        Me.TxtChlKCCCVat.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.omAnyPhone
        Me.TxtChlKCCCVat.Name = "TxtChlKCCCVat"
        Me.TxtChlKCCCVat.OpenHelpUp = False
        Me.TxtChlKCCCVat.PinCode = False
        Me.TxtChlKCCCVat.Size = New System.Drawing.Size(50, 21)
        Me.TxtChlKCCCVat.TabIndex = 17
        Me.TxtChlKCCCVat.TableName = ""
        Me.TxtChlKCCCVat.Text = "0"
        Me.TxtChlKCCCVat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtChlKCCCash
        '
        Me.TxtChlKCCCash.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtChlKCCCash.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlKCCCash.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlKCCCash.AllowHelp = False
        Me.TxtChlKCCCash.AllowsNegative = False
        Me.TxtChlKCCCash.AllowsSpaces = True
        Me.TxtChlKCCCash.AllowType = False
        Me.TxtChlKCCCash.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.omNotSet
        Me.TxtChlKCCCash.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtChlKCCCash.CharCase = False
        Me.TxtChlKCCCash.conStr = Nothing
        Me.TxtChlKCCCash.DecimalsPlaces = CType(2, Short)
        Me.TxtChlKCCCash.EnableHelpButton = False
        Me.TxtChlKCCCash.ForeColor = System.Drawing.Color.Black
        Me.TxtChlKCCCash.HasParentCntrl = True
        Me.TxtChlKCCCash.HelpFieldName = ""
        Me.TxtChlKCCCash.HelpImage = Nothing
        Me.TxtChlKCCCash.HelpKeyField = ""
        Me.TxtChlKCCCash.InActiveBackColor = System.Drawing.Color.White
        Me.TxtChlKCCCash.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlKCCCash.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlKCCCash.Location = New System.Drawing.Point(502, 17)
        Me.TxtChlKCCCash.MaxLength = 20
        Me.TxtChlKCCCash.MaxValue = 9.99999999999999E+14
        Me.TxtChlKCCCash.MinValue = 0R
        Me.TxtChlKCCCash.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.omAmount
        Me.TxtChlKCCCash.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.omAnyPhone
        Me.TxtChlKCCCash.Name = "TxtChlKCCCash"
        Me.TxtChlKCCCash.OpenHelpUp = False
        Me.TxtChlKCCCash.PinCode = False
        Me.TxtChlKCCCash.Size = New System.Drawing.Size(50, 21)
        Me.TxtChlKCCCash.TabIndex = 12
        Me.TxtChlKCCCash.TableName = ""
        Me.TxtChlKCCCash.Text = "0"
        Me.TxtChlKCCCash.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(519, 3)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(29, 14)
        Me.Label27.TabIndex = 274
        Me.Label27.Text = "KKC"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label26.Location = New System.Drawing.Point(560, 132)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(83, 15)
        Me.Label26.TabIndex = 272
        Me.Label26.Text = "Penalty (SBC)"
        '
        'TxtChlPenltCC
        '
        Me.TxtChlPenltCC.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtChlPenltCC.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlPenltCC.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlPenltCC.AllowHelp = False
        Me.TxtChlPenltCC.AllowsNegative = False
        Me.TxtChlPenltCC.AllowsSpaces = True
        Me.TxtChlPenltCC.AllowType = False
        Me.TxtChlPenltCC.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.omNotSet
        Me.TxtChlPenltCC.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtChlPenltCC.CharCase = False
        Me.TxtChlPenltCC.conStr = Nothing
        Me.TxtChlPenltCC.DecimalsPlaces = CType(2, Short)
        Me.TxtChlPenltCC.EnableHelpButton = False
        Me.TxtChlPenltCC.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtChlPenltCC.ForeColor = System.Drawing.Color.Black
        Me.TxtChlPenltCC.HasParentCntrl = True
        Me.TxtChlPenltCC.HelpFieldName = ""
        Me.TxtChlPenltCC.HelpImage = Nothing
        Me.TxtChlPenltCC.HelpKeyField = ""
        Me.TxtChlPenltCC.InActiveBackColor = System.Drawing.Color.White
        Me.TxtChlPenltCC.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlPenltCC.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlPenltCC.Location = New System.Drawing.Point(688, 129)
        Me.TxtChlPenltCC.MaxLength = 20
        Me.TxtChlPenltCC.MaxValue = 9.99999999999999E+14
        Me.TxtChlPenltCC.MinValue = 0R
        Me.TxtChlPenltCC.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.omAmount
        Me.TxtChlPenltCC.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.omAnyPhone
        Me.TxtChlPenltCC.Name = "TxtChlPenltCC"
        Me.TxtChlPenltCC.OpenHelpUp = False
        Me.TxtChlPenltCC.PinCode = False
        Me.TxtChlPenltCC.Size = New System.Drawing.Size(88, 20)
        Me.TxtChlPenltCC.TabIndex = 226
        Me.TxtChlPenltCC.TableName = ""
        Me.TxtChlPenltCC.Text = "0"
        Me.TxtChlPenltCC.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label24.Location = New System.Drawing.Point(560, 69)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(84, 15)
        Me.Label24.TabIndex = 270
        Me.Label24.Text = "Interest (SBC)"
        '
        'TxtChlIntCC
        '
        Me.TxtChlIntCC.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtChlIntCC.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlIntCC.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlIntCC.AllowHelp = False
        Me.TxtChlIntCC.AllowsNegative = False
        Me.TxtChlIntCC.AllowsSpaces = True
        Me.TxtChlIntCC.AllowType = False
        Me.TxtChlIntCC.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.omNotSet
        Me.TxtChlIntCC.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtChlIntCC.CharCase = False
        Me.TxtChlIntCC.conStr = Nothing
        Me.TxtChlIntCC.DecimalsPlaces = CType(2, Short)
        Me.TxtChlIntCC.EnableHelpButton = False
        Me.TxtChlIntCC.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtChlIntCC.ForeColor = System.Drawing.Color.Black
        Me.TxtChlIntCC.HasParentCntrl = True
        Me.TxtChlIntCC.HelpFieldName = ""
        Me.TxtChlIntCC.HelpImage = Nothing
        Me.TxtChlIntCC.HelpKeyField = ""
        Me.TxtChlIntCC.InActiveBackColor = System.Drawing.Color.White
        Me.TxtChlIntCC.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlIntCC.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlIntCC.Location = New System.Drawing.Point(688, 66)
        Me.TxtChlIntCC.MaxLength = 20
        Me.TxtChlIntCC.MaxValue = 9.99999999999999E+14
        Me.TxtChlIntCC.MinValue = 0R
        Me.TxtChlIntCC.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.omAmount
        Me.TxtChlIntCC.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.omAnyPhone
        Me.TxtChlIntCC.Name = "TxtChlIntCC"
        Me.TxtChlIntCC.OpenHelpUp = False
        Me.TxtChlIntCC.PinCode = False
        Me.TxtChlIntCC.Size = New System.Drawing.Size(88, 20)
        Me.TxtChlIntCC.TabIndex = 223
        Me.TxtChlIntCC.TableName = ""
        Me.TxtChlIntCC.Text = "0"
        Me.TxtChlIntCC.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtChlCCBkAdj
        '
        Me.TxtChlCCBkAdj.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtChlCCBkAdj.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlCCBkAdj.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlCCBkAdj.AllowHelp = False
        Me.TxtChlCCBkAdj.AllowsNegative = False
        Me.TxtChlCCBkAdj.AllowsSpaces = True
        Me.TxtChlCCBkAdj.AllowType = False
        Me.TxtChlCCBkAdj.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.omNotSet
        Me.TxtChlCCBkAdj.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtChlCCBkAdj.CharCase = False
        Me.TxtChlCCBkAdj.conStr = Nothing
        Me.TxtChlCCBkAdj.DecimalsPlaces = CType(2, Short)
        Me.TxtChlCCBkAdj.EnableHelpButton = False
        Me.TxtChlCCBkAdj.ForeColor = System.Drawing.Color.Black
        Me.TxtChlCCBkAdj.HasParentCntrl = True
        Me.TxtChlCCBkAdj.HelpFieldName = ""
        Me.TxtChlCCBkAdj.HelpImage = Nothing
        Me.TxtChlCCBkAdj.HelpKeyField = ""
        Me.TxtChlCCBkAdj.InActiveBackColor = System.Drawing.Color.White
        Me.TxtChlCCBkAdj.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlCCBkAdj.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlCCBkAdj.Location = New System.Drawing.Point(448, 227)
        Me.TxtChlCCBkAdj.MaxLength = 20
        Me.TxtChlCCBkAdj.MaxValue = 9.99999999999999E+14
        Me.TxtChlCCBkAdj.MinValue = 0R
        Me.TxtChlCCBkAdj.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.omAmount
        Me.TxtChlCCBkAdj.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.omAnyPhone
        Me.TxtChlCCBkAdj.Name = "TxtChlCCBkAdj"
        Me.TxtChlCCBkAdj.OpenHelpUp = False
        Me.TxtChlCCBkAdj.PinCode = False
        Me.TxtChlCCBkAdj.Size = New System.Drawing.Size(50, 21)
        Me.TxtChlCCBkAdj.TabIndex = 64
        Me.TxtChlCCBkAdj.TableName = ""
        Me.TxtChlCCBkAdj.Text = "0"
        Me.TxtChlCCBkAdj.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtChlCCR64a
        '
        Me.TxtChlCCR64a.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtChlCCR64a.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlCCR64a.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlCCR64a.AllowHelp = False
        Me.TxtChlCCR64a.AllowsNegative = False
        Me.TxtChlCCR64a.AllowsSpaces = True
        Me.TxtChlCCR64a.AllowType = False
        Me.TxtChlCCR64a.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.omNotSet
        Me.TxtChlCCR64a.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtChlCCR64a.CharCase = False
        Me.TxtChlCCR64a.conStr = Nothing
        Me.TxtChlCCR64a.DecimalsPlaces = CType(2, Short)
        Me.TxtChlCCR64a.EnableHelpButton = False
        Me.TxtChlCCR64a.ForeColor = System.Drawing.Color.Black
        Me.TxtChlCCR64a.HasParentCntrl = True
        Me.TxtChlCCR64a.HelpFieldName = ""
        Me.TxtChlCCR64a.HelpImage = Nothing
        Me.TxtChlCCR64a.HelpKeyField = ""
        Me.TxtChlCCR64a.InActiveBackColor = System.Drawing.Color.White
        Me.TxtChlCCR64a.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlCCR64a.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlCCR64a.Location = New System.Drawing.Point(448, 179)
        Me.TxtChlCCR64a.MaxLength = 20
        Me.TxtChlCCR64a.MaxValue = 9.99999999999999E+14
        Me.TxtChlCCR64a.MinValue = 0R
        Me.TxtChlCCR64a.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.omAmount
        Me.TxtChlCCR64a.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.omAnyPhone
        Me.TxtChlCCR64a.Name = "TxtChlCCR64a"
        Me.TxtChlCCR64a.OpenHelpUp = False
        Me.TxtChlCCR64a.PinCode = False
        Me.TxtChlCCR64a.Size = New System.Drawing.Size(50, 21)
        Me.TxtChlCCR64a.TabIndex = 44
        Me.TxtChlCCR64a.TableName = ""
        Me.TxtChlCCR64a.Text = "0"
        Me.TxtChlCCR64a.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtChlCCR63
        '
        Me.TxtChlCCR63.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtChlCCR63.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlCCR63.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlCCR63.AllowHelp = False
        Me.TxtChlCCR63.AllowsNegative = False
        Me.TxtChlCCR63.AllowsSpaces = True
        Me.TxtChlCCR63.AllowType = False
        Me.TxtChlCCR63.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.omNotSet
        Me.TxtChlCCR63.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtChlCCR63.CharCase = False
        Me.TxtChlCCR63.conStr = Nothing
        Me.TxtChlCCR63.DecimalsPlaces = CType(2, Short)
        Me.TxtChlCCR63.EnableHelpButton = False
        Me.TxtChlCCR63.ForeColor = System.Drawing.Color.Black
        Me.TxtChlCCR63.HasParentCntrl = True
        Me.TxtChlCCR63.HelpFieldName = ""
        Me.TxtChlCCR63.HelpImage = Nothing
        Me.TxtChlCCR63.HelpKeyField = ""
        Me.TxtChlCCR63.InActiveBackColor = System.Drawing.Color.White
        Me.TxtChlCCR63.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlCCR63.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlCCR63.Location = New System.Drawing.Point(448, 154)
        Me.TxtChlCCR63.MaxLength = 20
        Me.TxtChlCCR63.MaxValue = 9.99999999999999E+14
        Me.TxtChlCCR63.MinValue = 0R
        Me.TxtChlCCR63.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.omAmount
        Me.TxtChlCCR63.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.omAnyPhone
        Me.TxtChlCCR63.Name = "TxtChlCCR63"
        Me.TxtChlCCR63.OpenHelpUp = False
        Me.TxtChlCCR63.PinCode = False
        Me.TxtChlCCR63.Size = New System.Drawing.Size(50, 21)
        Me.TxtChlCCR63.TabIndex = 34
        Me.TxtChlCCR63.TableName = ""
        Me.TxtChlCCR63.Text = "0"
        Me.TxtChlCCR63.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtChlCCAdjPay
        '
        Me.TxtChlCCAdjPay.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtChlCCAdjPay.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlCCAdjPay.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlCCAdjPay.AllowHelp = False
        Me.TxtChlCCAdjPay.AllowsNegative = False
        Me.TxtChlCCAdjPay.AllowsSpaces = True
        Me.TxtChlCCAdjPay.AllowType = False
        Me.TxtChlCCAdjPay.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.omNotSet
        Me.TxtChlCCAdjPay.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtChlCCAdjPay.CharCase = False
        Me.TxtChlCCAdjPay.conStr = Nothing
        Me.TxtChlCCAdjPay.DecimalsPlaces = CType(2, Short)
        Me.TxtChlCCAdjPay.EnableHelpButton = False
        Me.TxtChlCCAdjPay.ForeColor = System.Drawing.Color.Black
        Me.TxtChlCCAdjPay.HasParentCntrl = True
        Me.TxtChlCCAdjPay.HelpFieldName = ""
        Me.TxtChlCCAdjPay.HelpImage = Nothing
        Me.TxtChlCCAdjPay.HelpKeyField = ""
        Me.TxtChlCCAdjPay.InActiveBackColor = System.Drawing.Color.White
        Me.TxtChlCCAdjPay.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlCCAdjPay.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlCCAdjPay.Location = New System.Drawing.Point(448, 130)
        Me.TxtChlCCAdjPay.MaxLength = 20
        Me.TxtChlCCAdjPay.MaxValue = 9.99999999999999E+14
        Me.TxtChlCCAdjPay.MinValue = 0R
        Me.TxtChlCCAdjPay.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.omAmount
        Me.TxtChlCCAdjPay.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.omAnyPhone
        Me.TxtChlCCAdjPay.Name = "TxtChlCCAdjPay"
        Me.TxtChlCCAdjPay.OpenHelpUp = False
        Me.TxtChlCCAdjPay.PinCode = False
        Me.TxtChlCCAdjPay.Size = New System.Drawing.Size(50, 21)
        Me.TxtChlCCAdjPay.TabIndex = 26
        Me.TxtChlCCAdjPay.TableName = ""
        Me.TxtChlCCAdjPay.Text = "0"
        Me.TxtChlCCAdjPay.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtChlCCCash
        '
        Me.TxtChlCCCash.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtChlCCCash.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlCCCash.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlCCCash.AllowHelp = False
        Me.TxtChlCCCash.AllowsNegative = False
        Me.TxtChlCCCash.AllowsSpaces = True
        Me.TxtChlCCCash.AllowType = False
        Me.TxtChlCCCash.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.omNotSet
        Me.TxtChlCCCash.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtChlCCCash.CharCase = False
        Me.TxtChlCCCash.conStr = Nothing
        Me.TxtChlCCCash.DecimalsPlaces = CType(2, Short)
        Me.TxtChlCCCash.EnableHelpButton = False
        Me.TxtChlCCCash.ForeColor = System.Drawing.Color.Black
        Me.TxtChlCCCash.HasParentCntrl = True
        Me.TxtChlCCCash.HelpFieldName = ""
        Me.TxtChlCCCash.HelpImage = Nothing
        Me.TxtChlCCCash.HelpKeyField = ""
        Me.TxtChlCCCash.InActiveBackColor = System.Drawing.Color.White
        Me.TxtChlCCCash.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlCCCash.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlCCCash.Location = New System.Drawing.Point(448, 17)
        Me.TxtChlCCCash.MaxLength = 20
        Me.TxtChlCCCash.MaxValue = 9.99999999999999E+14
        Me.TxtChlCCCash.MinValue = 0R
        Me.TxtChlCCCash.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.omAmount
        Me.TxtChlCCCash.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.omAnyPhone
        Me.TxtChlCCCash.Name = "TxtChlCCCash"
        Me.TxtChlCCCash.OpenHelpUp = False
        Me.TxtChlCCCash.PinCode = False
        Me.TxtChlCCCash.Size = New System.Drawing.Size(50, 21)
    End Sub
End Class
