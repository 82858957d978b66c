<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CompMast
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.Label1 = New System.Windows.Forms.Label
        Me.BtnChlDet = New System.Windows.Forms.Button
        Me.BtnPrntDet = New System.Windows.Forms.Button
        Me.BtnContPers = New System.Windows.Forms.Button
        Me.BtnServCatg = New System.Windows.Forms.Button
        Me.RdMorePrems = New System.Windows.Forms.RadioButton
        Me.BtnSave = New System.Windows.Forms.Button
        Me.RdOnePrems = New System.Windows.Forms.RadioButton
        Me.Label22 = New System.Windows.Forms.Label
        Me.ChkPrvBothServ = New System.Windows.Forms.CheckBox
        Me.BtnPremise = New System.Windows.Forms.Button
        Me.CmbChlType = New System.Windows.Forms.ComboBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.TxtBusCmDate = New myNTOOL.imsTools.Mydate1.MyDate
        Me.TxtSTaxReg = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label14 = New System.Windows.Forms.Label
        Me.TxtSTaxCode = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label13 = New System.Windows.Forms.Label
        Me.TxtAssNm = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtPan = New System.Windows.Forms.MaskedTextBox
        Me.CmbStatus = New System.Windows.Forms.ComboBox
        Me.TxtCompNm1 = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtCompNm = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.PnlChlDet = New System.Windows.Forms.Panel
        Me.Label35 = New System.Windows.Forms.Label
        Me.CmbFclPnBank = New System.Windows.Forms.ComboBox
        Me.CmbChlBank = New System.Windows.Forms.ComboBox
        Me.CmbRange = New System.Windows.Forms.ComboBox
        Me.CmbDiv = New System.Windows.Forms.ComboBox
        Me.CmbCollectr = New System.Windows.Forms.ComboBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.PnlServCatg = New System.Windows.Forms.Panel
        Me.ChkTOver60Lakhs = New System.Windows.Forms.CheckBox
        Me.PnlServLst = New System.Windows.Forms.Panel
        Me.BtnServBack = New System.Windows.Forms.Button
        Me.Label27 = New System.Windows.Forms.Label
        Me.btnServSave = New System.Windows.Forms.Button
        Me.CmbCatgLst = New System.Windows.Forms.ComboBox
        Me.btnServRemove = New System.Windows.Forms.Button
        Me.btnSrvAdd = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.DGrdServCatg = New System.Windows.Forms.DataGridView
        Me.PnlContPers = New System.Windows.Forms.Panel
        Me.Label15 = New System.Windows.Forms.Label
        Me.TxtAddr1 = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label18 = New System.Windows.Forms.Label
        Me.TxtContDesg = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.TxtAddr2 = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtContNm = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtAddr3 = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.PnlPrntDet = New System.Windows.Forms.Panel
        Me.ChkMantSepAcCVAT = New System.Windows.Forms.CheckBox
        Me.TxtLtuNm = New System.Windows.Forms.ComboBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.ChkMfgExmGds = New System.Windows.Forms.CheckBox
        Me.ChkExmpServ = New System.Windows.Forms.CheckBox
        Me.ChkLTaxPyr = New System.Windows.Forms.CheckBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.ChkServRecpt = New System.Windows.Forms.CheckBox
        Me.ChkServPrvd = New System.Windows.Forms.CheckBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.ChkAnyPrvTx = New System.Windows.Forms.CheckBox
        Me.ChkInpServDist = New System.Windows.Forms.CheckBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.TxtAmdntDate = New myNTOOL.imsTools.Mydate1.MyDate
        Me.CmbApplType = New System.Windows.Forms.ComboBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.PnlPrmsDet = New System.Windows.Forms.Panel
        Me.Label39 = New System.Windows.Forms.Label
        Me.TxtMobile = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label40 = New System.Windows.Forms.Label
        Me.TxtPhone = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtPremAdd5 = New System.Windows.Forms.ComboBox
        Me.TxtPremAdd4 = New System.Windows.Forms.ComboBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.TxteMail = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.btnCopyAddress = New System.Windows.Forms.Button
        Me.TxtPremPin = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.TxtPremAdd1 = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label5 = New System.Windows.Forms.Label
        Me.TxtPremCode = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label7 = New System.Windows.Forms.Label
        Me.TxtPremAdd2 = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtPremAdd3 = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.BtnPartner = New System.Windows.Forms.Button
        Me.CmbPubPvt = New System.Windows.Forms.ComboBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.TxtPanName = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.BtnRetST1 = New System.Windows.Forms.Button
        Me.lblLLP = New System.Windows.Forms.Label
        Me.btnVerify = New System.Windows.Forms.Button
        Me.chkHUF = New System.Windows.Forms.CheckBox
        Me.PnlChlDet.SuspendLayout()
        Me.PnlServCatg.SuspendLayout()
        Me.PnlServLst.SuspendLayout()
        CType(Me.DGrdServCatg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlContPers.SuspendLayout()
        Me.PnlPrntDet.SuspendLayout()
        Me.PnlPrmsDet.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Thistle
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Navy
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(796, 26)
        Me.Label1.TabIndex = 103
        Me.Label1.Text = "C O M P A N Y    M A S T E R"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtnChlDet
        '
        Me.BtnChlDet.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnChlDet.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnChlDet.Location = New System.Drawing.Point(401, 479)
        Me.BtnChlDet.Name = "BtnChlDet"
        Me.BtnChlDet.Size = New System.Drawing.Size(81, 43)
        Me.BtnChlDet.TabIndex = 18
        Me.BtnChlDet.Text = "(F7) Defaults for Challan"
        Me.BtnChlDet.UseVisualStyleBackColor = False
        '
        'BtnPrntDet
        '
        Me.BtnPrntDet.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnPrntDet.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPrntDet.Location = New System.Drawing.Point(194, 479)
        Me.BtnPrntDet.Name = "BtnPrntDet"
        Me.BtnPrntDet.Size = New System.Drawing.Size(96, 43)
        Me.BtnPrntDet.TabIndex = 17
        Me.BtnPrntDet.Text = "(F5) Application Information"
        Me.BtnPrntDet.UseVisualStyleBackColor = False
        '
        'BtnContPers
        '
        Me.BtnContPers.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnContPers.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnContPers.Location = New System.Drawing.Point(99, 479)
        Me.BtnContPers.Name = "BtnContPers"
        Me.BtnContPers.Size = New System.Drawing.Size(81, 43)
        Me.BtnContPers.TabIndex = 16
        Me.BtnContPers.Text = "(F3) Contact &Person"
        Me.BtnContPers.UseVisualStyleBackColor = False
        '
        'BtnServCatg
        '
        Me.BtnServCatg.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnServCatg.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnServCatg.Location = New System.Drawing.Point(4, 479)
        Me.BtnServCatg.Name = "BtnServCatg"
        Me.BtnServCatg.Size = New System.Drawing.Size(81, 43)
        Me.BtnServCatg.TabIndex = 15
        Me.BtnServCatg.Text = "(F2) &Service Category"
        Me.BtnServCatg.UseVisualStyleBackColor = False
        '
        'RdMorePrems
        '
        Me.RdMorePrems.AutoSize = True
        Me.RdMorePrems.Location = New System.Drawing.Point(283, 99)
        Me.RdMorePrems.Name = "RdMorePrems"
        Me.RdMorePrems.Size = New System.Drawing.Size(313, 19)
        Me.RdMorePrems.TabIndex = 5
        Me.RdMorePrems.Text = "Centralized Registration for more than one premises"
        Me.RdMorePrems.UseVisualStyleBackColor = True
        '
        'BtnSave
        '
        Me.BtnSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnSave.Location = New System.Drawing.Point(733, 479)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(57, 43)
        Me.BtnSave.TabIndex = 14
        Me.BtnSave.Text = "F10" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Save"
        Me.BtnSave.UseVisualStyleBackColor = False
        '
        'RdOnePrems
        '
        Me.RdOnePrems.AutoSize = True
        Me.RdOnePrems.Checked = True
        Me.RdOnePrems.Location = New System.Drawing.Point(283, 77)
        Me.RdOnePrems.Name = "RdOnePrems"
        Me.RdOnePrems.Size = New System.Drawing.Size(201, 19)
        Me.RdOnePrems.TabIndex = 4
        Me.RdOnePrems.TabStop = True
        Me.RdOnePrems.Text = "Registration of a single premise"
        Me.RdOnePrems.UseVisualStyleBackColor = True
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(134, 77)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(127, 15)
        Me.Label22.TabIndex = 66
        Me.Label22.Text = "Nature of Registration"
        '
        'ChkPrvBothServ
        '
        Me.ChkPrvBothServ.AutoSize = True
        Me.ChkPrvBothServ.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkPrvBothServ.Location = New System.Drawing.Point(82, 56)
        Me.ChkPrvBothServ.Name = "ChkPrvBothServ"
        Me.ChkPrvBothServ.Size = New System.Drawing.Size(353, 19)
        Me.ChkPrvBothServ.TabIndex = 3
        Me.ChkPrvBothServ.Text = "Provide Services and not maintaining seperate input service"
        Me.ChkPrvBothServ.UseMnemonic = False
        Me.ChkPrvBothServ.UseVisualStyleBackColor = True
        '
        'BtnPremise
        '
        Me.BtnPremise.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnPremise.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPremise.Location = New System.Drawing.Point(496, 479)
        Me.BtnPremise.Name = "BtnPremise"
        Me.BtnPremise.Size = New System.Drawing.Size(81, 43)
        Me.BtnPremise.TabIndex = 19
        Me.BtnPremise.Text = "(F9) &Premises"
        Me.BtnPremise.UseVisualStyleBackColor = False
        '
        'CmbChlType
        '
        Me.CmbChlType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbChlType.FormattingEnabled = True
        Me.CmbChlType.Items.AddRange(New Object() {"Monthly", "Quarterly"})
        Me.CmbChlType.Location = New System.Drawing.Point(229, 4)
        Me.CmbChlType.Name = "CmbChlType"
        Me.CmbChlType.Size = New System.Drawing.Size(121, 23)
        Me.CmbChlType.TabIndex = 1
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(82, 5)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(78, 15)
        Me.Label25.TabIndex = 57
        Me.Label25.Text = "Challan Type"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(82, 34)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(185, 15)
        Me.Label34.TabIndex = 58
        Me.Label34.Text = "Business Commencement Date"
        '
        'TxtBusCmDate
        '
        Me.TxtBusCmDate.ActiveBackColor = System.Drawing.Color.Yellow
        Me.TxtBusCmDate.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.TxtBusCmDate.ActiveForeColor = System.Drawing.Color.Red
        Me.TxtBusCmDate.AllowBlank = True
        Me.TxtBusCmDate.CalOnUp = False
        Me.TxtBusCmDate.calVisible = False
        Me.TxtBusCmDate.ForeColor = System.Drawing.Color.Black
        Me.TxtBusCmDate.InActiveBackColor = System.Drawing.Color.White
        Me.TxtBusCmDate.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.TxtBusCmDate.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtBusCmDate.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.TxtBusCmDate.Location = New System.Drawing.Point(272, 31)
        Me.TxtBusCmDate.Mask = "00/00/0000"
        Me.TxtBusCmDate.MaxDate = New Date(CType(0, Long))
        Me.TxtBusCmDate.MinDate = New Date(CType(0, Long))
        Me.TxtBusCmDate.Name = "TxtBusCmDate"
        Me.TxtBusCmDate.ShowCalButton = False
        Me.TxtBusCmDate.Size = New System.Drawing.Size(82, 21)
        Me.TxtBusCmDate.TabIndex = 2
        Me.TxtBusCmDate.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.TxtBusCmDate.ToolTipText = "Invalid Date !!"
        Me.TxtBusCmDate.ValidatingType = GetType(Date)
        '
        'TxtSTaxReg
        '
        Me.TxtSTaxReg.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtSTaxReg.ActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtSTaxReg.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtSTaxReg.AllowHelp = False
        Me.TxtSTaxReg.AllowsNegative = False
        Me.TxtSTaxReg.AllowsSpaces = True
        Me.TxtSTaxReg.AllowType = False
        Me.TxtSTaxReg.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.CamelCase
        Me.TxtSTaxReg.BackColor = System.Drawing.Color.White
        Me.TxtSTaxReg.CharCase = True
        Me.TxtSTaxReg.conStr = Nothing
        Me.TxtSTaxReg.DecimalsPlaces = CType(0, Short)
        Me.TxtSTaxReg.EnableHelpButton = False
        Me.TxtSTaxReg.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtSTaxReg.ForeColor = System.Drawing.Color.Black
        Me.TxtSTaxReg.HasParentCntrl = True
        Me.TxtSTaxReg.HelpFieldName = ""
        Me.TxtSTaxReg.HelpImage = Nothing
        Me.TxtSTaxReg.HelpKeyField = ""
        Me.TxtSTaxReg.InActiveBackColor = System.Drawing.Color.White
        Me.TxtSTaxReg.InActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtSTaxReg.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtSTaxReg.Location = New System.Drawing.Point(231, 163)
        Me.TxtSTaxReg.MaxLength = 30
        Me.TxtSTaxReg.MaxValue = 999999999999999.0R
        Me.TxtSTaxReg.MinValue = 0
        Me.TxtSTaxReg.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.All
        Me.TxtSTaxReg.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.All
        Me.TxtSTaxReg.Name = "TxtSTaxReg"
        Me.TxtSTaxReg.OpenHelpUp = False
        Me.TxtSTaxReg.PinCode = False
        Me.TxtSTaxReg.Size = New System.Drawing.Size(136, 21)
        Me.TxtSTaxReg.TabIndex = 7
        Me.TxtSTaxReg.TableName = ""
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Location = New System.Drawing.Point(370, 166)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(122, 15)
        Me.Label14.TabIndex = 35
        Me.Label14.Text = "Service Tax Reg.  No."
        '
        'TxtSTaxCode
        '
        Me.TxtSTaxCode.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtSTaxCode.ActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtSTaxCode.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtSTaxCode.AllowHelp = False
        Me.TxtSTaxCode.AllowsNegative = False
        Me.TxtSTaxCode.AllowsSpaces = True
        Me.TxtSTaxCode.AllowType = False
        Me.TxtSTaxCode.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.CamelCase
        Me.TxtSTaxCode.BackColor = System.Drawing.Color.White
        Me.TxtSTaxCode.CharCase = True
        Me.TxtSTaxCode.conStr = Nothing
        Me.TxtSTaxCode.DecimalsPlaces = CType(0, Short)
        Me.TxtSTaxCode.EnableHelpButton = False
        Me.TxtSTaxCode.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtSTaxCode.ForeColor = System.Drawing.Color.Black
        Me.TxtSTaxCode.HasParentCntrl = True
        Me.TxtSTaxCode.HelpFieldName = ""
        Me.TxtSTaxCode.HelpImage = Nothing
        Me.TxtSTaxCode.HelpKeyField = ""
        Me.TxtSTaxCode.InActiveBackColor = System.Drawing.Color.White
        Me.TxtSTaxCode.InActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtSTaxCode.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtSTaxCode.Location = New System.Drawing.Point(497, 163)
        Me.TxtSTaxCode.MaxLength = 30
        Me.TxtSTaxCode.MaxValue = 999999999999999.0R
        Me.TxtSTaxCode.MinValue = 0
        Me.TxtSTaxCode.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.All
        Me.TxtSTaxCode.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.All
        Me.TxtSTaxCode.Name = "TxtSTaxCode"
        Me.TxtSTaxCode.OpenHelpUp = False
        Me.TxtSTaxCode.PinCode = False
        Me.TxtSTaxCode.Size = New System.Drawing.Size(129, 21)
        Me.TxtSTaxCode.TabIndex = 8
        Me.TxtSTaxCode.TableName = ""
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(82, 166)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(79, 15)
        Me.Label13.TabIndex = 33
        Me.Label13.Text = "STC Number"
        '
        'TxtAssNm
        '
        Me.TxtAssNm.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtAssNm.ActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtAssNm.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtAssNm.AllowHelp = False
        Me.TxtAssNm.AllowsNegative = False
        Me.TxtAssNm.AllowsSpaces = True
        Me.TxtAssNm.AllowType = False
        Me.TxtAssNm.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtAssNm.BackColor = System.Drawing.Color.White
        Me.TxtAssNm.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtAssNm.CharCase = False
        Me.TxtAssNm.conStr = Nothing
        Me.TxtAssNm.DecimalsPlaces = CType(0, Short)
        Me.TxtAssNm.EnableHelpButton = False
        Me.TxtAssNm.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtAssNm.ForeColor = System.Drawing.Color.Black
        Me.TxtAssNm.HasParentCntrl = True
        Me.TxtAssNm.HelpFieldName = ""
        Me.TxtAssNm.HelpImage = Nothing
        Me.TxtAssNm.HelpKeyField = ""
        Me.TxtAssNm.InActiveBackColor = System.Drawing.Color.White
        Me.TxtAssNm.InActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtAssNm.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtAssNm.Location = New System.Drawing.Point(231, 112)
        Me.TxtAssNm.MaxLength = 50
        Me.TxtAssNm.MaxValue = 999999999999999.0R
        Me.TxtAssNm.MinValue = 0
        Me.TxtAssNm.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.All
        Me.TxtAssNm.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.All
        Me.TxtAssNm.Name = "TxtAssNm"
        Me.TxtAssNm.OpenHelpUp = False
        Me.TxtAssNm.PinCode = False
        Me.TxtAssNm.ReadOnly = True
        Me.TxtAssNm.Size = New System.Drawing.Size(395, 21)
        Me.TxtAssNm.TabIndex = 4
        Me.TxtAssNm.TableName = ""
        '
        'TxtPan
        '
        Me.TxtPan.BackColor = System.Drawing.Color.White
        Me.TxtPan.Enabled = False
        Me.TxtPan.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtPan.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Insert
        Me.TxtPan.Location = New System.Drawing.Point(231, 138)
        Me.TxtPan.Mask = "LLLLL9999L"
        Me.TxtPan.Name = "TxtPan"
        Me.TxtPan.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtPan.ReadOnly = True
        Me.TxtPan.Size = New System.Drawing.Size(129, 21)
        Me.TxtPan.TabIndex = 5
        '
        'CmbStatus
        '
        Me.CmbStatus.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.CmbStatus.BackColor = System.Drawing.Color.White
        Me.CmbStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbStatus.Enabled = False
        Me.CmbStatus.FormattingEnabled = True
        Me.CmbStatus.Items.AddRange(New Object() {"Individual", "H.U.F. (Normal)", "H.U.F. (Specified)", "Firm (Regular)", "Firm (Profession)", "Company (Domestic)", "Company (Foreign)", "Trusts", "B.O.I.", "A.O.P.", "L.Authority", "A.J.P.", "Co-Op Soc."})
        Me.CmbStatus.Location = New System.Drawing.Point(231, 85)
        Me.CmbStatus.Name = "CmbStatus"
        Me.CmbStatus.Size = New System.Drawing.Size(226, 23)
        Me.CmbStatus.TabIndex = 2
        '
        'TxtCompNm1
        '
        Me.TxtCompNm1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCompNm1.ActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtCompNm1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCompNm1.AllowHelp = False
        Me.TxtCompNm1.AllowsNegative = False
        Me.TxtCompNm1.AllowsSpaces = True
        Me.TxtCompNm1.AllowType = False
        Me.TxtCompNm1.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.CamelCase
        Me.TxtCompNm1.BackColor = System.Drawing.Color.White
        Me.TxtCompNm1.CharCase = True
        Me.TxtCompNm1.conStr = Nothing
        Me.TxtCompNm1.DecimalsPlaces = CType(0, Short)
        Me.TxtCompNm1.EnableHelpButton = False
        Me.TxtCompNm1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtCompNm1.ForeColor = System.Drawing.Color.Black
        Me.TxtCompNm1.HasParentCntrl = True
        Me.TxtCompNm1.HelpFieldName = ""
        Me.TxtCompNm1.HelpImage = Nothing
        Me.TxtCompNm1.HelpKeyField = ""
        Me.TxtCompNm1.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCompNm1.InActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtCompNm1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCompNm1.Location = New System.Drawing.Point(231, 60)
        Me.TxtCompNm1.MaxLength = 50
        Me.TxtCompNm1.MaxValue = 999999999999999.0R
        Me.TxtCompNm1.MinValue = 0
        Me.TxtCompNm1.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.All
        Me.TxtCompNm1.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.All
        Me.TxtCompNm1.Name = "TxtCompNm1"
        Me.TxtCompNm1.OpenHelpUp = False
        Me.TxtCompNm1.PinCode = False
        Me.TxtCompNm1.Size = New System.Drawing.Size(395, 21)
        Me.TxtCompNm1.TabIndex = 1
        Me.TxtCompNm1.TableName = ""
        '
        'TxtCompNm
        '
        Me.TxtCompNm.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCompNm.ActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtCompNm.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCompNm.AllowHelp = False
        Me.TxtCompNm.AllowsNegative = False
        Me.TxtCompNm.AllowsSpaces = True
        Me.TxtCompNm.AllowType = False
        Me.TxtCompNm.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtCompNm.BackColor = System.Drawing.Color.White
        Me.TxtCompNm.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCompNm.CharCase = False
        Me.TxtCompNm.conStr = Nothing
        Me.TxtCompNm.DecimalsPlaces = CType(0, Short)
        Me.TxtCompNm.EnableHelpButton = False
        Me.TxtCompNm.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtCompNm.ForeColor = System.Drawing.Color.Black
        Me.TxtCompNm.HasParentCntrl = True
        Me.TxtCompNm.HelpFieldName = ""
        Me.TxtCompNm.HelpImage = Nothing
        Me.TxtCompNm.HelpKeyField = ""
        Me.TxtCompNm.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCompNm.InActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtCompNm.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCompNm.Location = New System.Drawing.Point(231, 34)
        Me.TxtCompNm.MaxLength = 50
        Me.TxtCompNm.MaxValue = 999999999999999.0R
        Me.TxtCompNm.MinValue = 0
        Me.TxtCompNm.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.All
        Me.TxtCompNm.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.All
        Me.TxtCompNm.Name = "TxtCompNm"
        Me.TxtCompNm.OpenHelpUp = False
        Me.TxtCompNm.PinCode = False
        Me.TxtCompNm.Size = New System.Drawing.Size(395, 21)
        Me.TxtCompNm.TabIndex = 0
        Me.TxtCompNm.TableName = ""
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(82, 37)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(97, 15)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Company Name"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(82, 115)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(100, 15)
        Me.Label30.TabIndex = 28
        Me.Label30.Text = "Assessee Name"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(82, 141)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(30, 15)
        Me.Label10.TabIndex = 8
        Me.Label10.Text = "PAN"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(82, 89)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(42, 15)
        Me.Label9.TabIndex = 7
        Me.Label9.Text = "Status"
        '
        'PnlChlDet
        '
        Me.PnlChlDet.BackColor = System.Drawing.Color.Transparent
        Me.PnlChlDet.Controls.Add(Me.Label35)
        Me.PnlChlDet.Controls.Add(Me.CmbFclPnBank)
        Me.PnlChlDet.Controls.Add(Me.CmbChlBank)
        Me.PnlChlDet.Controls.Add(Me.CmbRange)
        Me.PnlChlDet.Controls.Add(Me.CmbDiv)
        Me.PnlChlDet.Controls.Add(Me.CmbCollectr)
        Me.PnlChlDet.Controls.Add(Me.Label33)
        Me.PnlChlDet.Controls.Add(Me.Label32)
        Me.PnlChlDet.Controls.Add(Me.Label31)
        Me.PnlChlDet.Controls.Add(Me.Label29)
        Me.PnlChlDet.Controls.Add(Me.Label28)
        Me.PnlChlDet.Location = New System.Drawing.Point(2, 310)
        Me.PnlChlDet.Name = "PnlChlDet"
        Me.PnlChlDet.Size = New System.Drawing.Size(792, 166)
        Me.PnlChlDet.TabIndex = 13
        Me.PnlChlDet.Visible = False
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.Color.Gainsboro
        Me.Label35.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label35.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Maroon
        Me.Label35.Location = New System.Drawing.Point(0, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(792, 20)
        Me.Label35.TabIndex = 65
        Me.Label35.Text = "DEFAULT MASTERS FOR CHALLAN PRINT "
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CmbFclPnBank
        '
        Me.CmbFclPnBank.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbFclPnBank.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbFclPnBank.FormattingEnabled = True
        Me.CmbFclPnBank.Location = New System.Drawing.Point(229, 131)
        Me.CmbFclPnBank.Name = "CmbFclPnBank"
        Me.CmbFclPnBank.Size = New System.Drawing.Size(313, 22)
        Me.CmbFclPnBank.TabIndex = 5
        '
        'CmbChlBank
        '
        Me.CmbChlBank.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbChlBank.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbChlBank.FormattingEnabled = True
        Me.CmbChlBank.Location = New System.Drawing.Point(229, 104)
        Me.CmbChlBank.Name = "CmbChlBank"
        Me.CmbChlBank.Size = New System.Drawing.Size(313, 22)
        Me.CmbChlBank.TabIndex = 4
        '
        'CmbRange
        '
        Me.CmbRange.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbRange.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbRange.FormattingEnabled = True
        Me.CmbRange.Location = New System.Drawing.Point(229, 77)
        Me.CmbRange.Name = "CmbRange"
        Me.CmbRange.Size = New System.Drawing.Size(313, 22)
        Me.CmbRange.TabIndex = 3
        '
        'CmbDiv
        '
        Me.CmbDiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbDiv.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbDiv.FormattingEnabled = True
        Me.CmbDiv.Location = New System.Drawing.Point(229, 51)
        Me.CmbDiv.Name = "CmbDiv"
        Me.CmbDiv.Size = New System.Drawing.Size(313, 22)
        Me.CmbDiv.TabIndex = 2
        '
        'CmbCollectr
        '
        Me.CmbCollectr.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbCollectr.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbCollectr.FormattingEnabled = True
        Me.CmbCollectr.Location = New System.Drawing.Point(229, 24)
        Me.CmbCollectr.Name = "CmbCollectr"
        Me.CmbCollectr.Size = New System.Drawing.Size(313, 22)
        Me.CmbCollectr.TabIndex = 1
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(82, 137)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(99, 15)
        Me.Label33.TabIndex = 63
        Me.Label33.Text = "Focal Point Bank"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(82, 110)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(146, 15)
        Me.Label32.TabIndex = 61
        Me.Label32.Text = "Challan Paid Bank Name"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(82, 83)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(44, 15)
        Me.Label31.TabIndex = 59
        Me.Label31.Text = "Range"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(82, 57)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(51, 15)
        Me.Label29.TabIndex = 57
        Me.Label29.Text = "Division"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(82, 30)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(73, 15)
        Me.Label28.TabIndex = 55
        Me.Label28.Text = "Collectorate"
        '
        'PnlServCatg
        '
        Me.PnlServCatg.Controls.Add(Me.ChkTOver60Lakhs)
        Me.PnlServCatg.Controls.Add(Me.PnlServLst)
        Me.PnlServCatg.Controls.Add(Me.btnServRemove)
        Me.PnlServCatg.Controls.Add(Me.btnSrvAdd)
        Me.PnlServCatg.Controls.Add(Me.Label2)
        Me.PnlServCatg.Controls.Add(Me.RdOnePrems)
        Me.PnlServCatg.Controls.Add(Me.ChkPrvBothServ)
        Me.PnlServCatg.Controls.Add(Me.Label22)
        Me.PnlServCatg.Controls.Add(Me.RdMorePrems)
        Me.PnlServCatg.Controls.Add(Me.Label25)
        Me.PnlServCatg.Controls.Add(Me.TxtBusCmDate)
        Me.PnlServCatg.Controls.Add(Me.Label34)
        Me.PnlServCatg.Controls.Add(Me.CmbChlType)
        Me.PnlServCatg.Controls.Add(Me.DGrdServCatg)
        Me.PnlServCatg.Location = New System.Drawing.Point(2, 186)
        Me.PnlServCatg.Name = "PnlServCatg"
        Me.PnlServCatg.Size = New System.Drawing.Size(792, 288)
        Me.PnlServCatg.TabIndex = 9
        '
        'ChkTOver60Lakhs
        '
        Me.ChkTOver60Lakhs.AutoSize = True
        Me.ChkTOver60Lakhs.Location = New System.Drawing.Point(371, 6)
        Me.ChkTOver60Lakhs.Name = "ChkTOver60Lakhs"
        Me.ChkTOver60Lakhs.Size = New System.Drawing.Size(157, 19)
        Me.ChkTOver60Lakhs.TabIndex = 72
        Me.ChkTOver60Lakhs.Text = "Turnover Upto 60 Lakhs"
        Me.ChkTOver60Lakhs.UseVisualStyleBackColor = True
        '
        'PnlServLst
        '
        Me.PnlServLst.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PnlServLst.Controls.Add(Me.BtnServBack)
        Me.PnlServLst.Controls.Add(Me.Label27)
        Me.PnlServLst.Controls.Add(Me.btnServSave)
        Me.PnlServLst.Controls.Add(Me.CmbCatgLst)
        Me.PnlServLst.Location = New System.Drawing.Point(134, 219)
        Me.PnlServLst.Name = "PnlServLst"
        Me.PnlServLst.Size = New System.Drawing.Size(619, 70)
        Me.PnlServLst.TabIndex = 71
        Me.PnlServLst.Visible = False
        '
        'BtnServBack
        '
        Me.BtnServBack.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnServBack.Location = New System.Drawing.Point(3, 36)
        Me.BtnServBack.Name = "BtnServBack"
        Me.BtnServBack.Size = New System.Drawing.Size(47, 23)
        Me.BtnServBack.TabIndex = 73
        Me.BtnServBack.Text = "&Back"
        Me.BtnServBack.UseVisualStyleBackColor = True
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(60, 10)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(99, 15)
        Me.Label27.TabIndex = 72
        Me.Label27.Text = "Service Category"
        '
        'btnServSave
        '
        Me.btnServSave.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnServSave.Location = New System.Drawing.Point(548, 36)
        Me.btnServSave.Name = "btnServSave"
        Me.btnServSave.Size = New System.Drawing.Size(64, 23)
        Me.btnServSave.TabIndex = 70
        Me.btnServSave.Text = "&Save"
        Me.btnServSave.UseVisualStyleBackColor = True
        '
        'CmbCatgLst
        '
        Me.CmbCatgLst.BackColor = System.Drawing.Color.White
        Me.CmbCatgLst.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbCatgLst.FormattingEnabled = True
        Me.CmbCatgLst.Location = New System.Drawing.Point(63, 34)
        Me.CmbCatgLst.MaxDropDownItems = 15
        Me.CmbCatgLst.Name = "CmbCatgLst"
        Me.CmbCatgLst.Size = New System.Drawing.Size(470, 23)
        Me.CmbCatgLst.TabIndex = 69
        '
        'btnServRemove
        '
        Me.btnServRemove.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnServRemove.Location = New System.Drawing.Point(684, 173)
        Me.btnServRemove.Name = "btnServRemove"
        Me.btnServRemove.Size = New System.Drawing.Size(64, 23)
        Me.btnServRemove.TabIndex = 68
        Me.btnServRemove.Text = "&Remove"
        Me.btnServRemove.UseVisualStyleBackColor = True
        '
        'btnSrvAdd
        '
        Me.btnSrvAdd.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSrvAdd.Location = New System.Drawing.Point(684, 146)
        Me.btnSrvAdd.Name = "btnSrvAdd"
        Me.btnSrvAdd.Size = New System.Drawing.Size(64, 23)
        Me.btnSrvAdd.TabIndex = 67
        Me.btnSrvAdd.Text = "&Add"
        Me.btnSrvAdd.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Gainsboro
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Navy
        Me.Label2.Location = New System.Drawing.Point(0, 121)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(792, 20)
        Me.Label2.TabIndex = 62
        Me.Label2.Text = "APPLICABLE SERVICE CATEGORY"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DGrdServCatg
        '
        Me.DGrdServCatg.AllowUserToAddRows = False
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DGrdServCatg.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DGrdServCatg.BackgroundColor = System.Drawing.Color.White
        Me.DGrdServCatg.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGrdServCatg.ColumnHeadersVisible = False
        Me.DGrdServCatg.Location = New System.Drawing.Point(136, 146)
        Me.DGrdServCatg.MultiSelect = False
        Me.DGrdServCatg.Name = "DGrdServCatg"
        Me.DGrdServCatg.RowHeadersWidth = 10
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DGrdServCatg.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.DGrdServCatg.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DGrdServCatg.RowTemplate.Height = 18
        Me.DGrdServCatg.Size = New System.Drawing.Size(542, 137)
        Me.DGrdServCatg.TabIndex = 6
        '
        'PnlContPers
        '
        Me.PnlContPers.Controls.Add(Me.Label15)
        Me.PnlContPers.Controls.Add(Me.TxtAddr1)
        Me.PnlContPers.Controls.Add(Me.Label18)
        Me.PnlContPers.Controls.Add(Me.TxtContDesg)
        Me.PnlContPers.Controls.Add(Me.Label17)
        Me.PnlContPers.Controls.Add(Me.Label16)
        Me.PnlContPers.Controls.Add(Me.TxtAddr2)
        Me.PnlContPers.Controls.Add(Me.TxtContNm)
        Me.PnlContPers.Controls.Add(Me.TxtAddr3)
        Me.PnlContPers.Location = New System.Drawing.Point(2, 310)
        Me.PnlContPers.Name = "PnlContPers"
        Me.PnlContPers.Size = New System.Drawing.Size(792, 166)
        Me.PnlContPers.TabIndex = 11
        Me.PnlContPers.Visible = False
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Gainsboro
        Me.Label15.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Maroon
        Me.Label15.Location = New System.Drawing.Point(0, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(792, 20)
        Me.Label15.TabIndex = 37
        Me.Label15.Text = "CONTACT PERSON DETAILS"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtAddr1
        '
        Me.TxtAddr1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtAddr1.ActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtAddr1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtAddr1.AllowHelp = False
        Me.TxtAddr1.AllowsNegative = False
        Me.TxtAddr1.AllowsSpaces = True
        Me.TxtAddr1.AllowType = False
        Me.TxtAddr1.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.CamelCase
        Me.TxtAddr1.BackColor = System.Drawing.Color.White
        Me.TxtAddr1.CharCase = True
        Me.TxtAddr1.conStr = Nothing
        Me.TxtAddr1.DecimalsPlaces = CType(0, Short)
        Me.TxtAddr1.EnableHelpButton = False
        Me.TxtAddr1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtAddr1.ForeColor = System.Drawing.Color.Black
        Me.TxtAddr1.HasParentCntrl = True
        Me.TxtAddr1.HelpFieldName = ""
        Me.TxtAddr1.HelpImage = Nothing
        Me.TxtAddr1.HelpKeyField = ""
        Me.TxtAddr1.InActiveBackColor = System.Drawing.Color.White
        Me.TxtAddr1.InActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtAddr1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtAddr1.Location = New System.Drawing.Point(229, 81)
        Me.TxtAddr1.MaxLength = 50
        Me.TxtAddr1.MaxValue = 999999999999999.0R
        Me.TxtAddr1.MinValue = 0
        Me.TxtAddr1.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.All
        Me.TxtAddr1.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.All
        Me.TxtAddr1.Name = "TxtAddr1"
        Me.TxtAddr1.OpenHelpUp = False
        Me.TxtAddr1.PinCode = False
        Me.TxtAddr1.Size = New System.Drawing.Size(368, 21)
        Me.TxtAddr1.TabIndex = 3
        Me.TxtAddr1.TableName = ""
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Location = New System.Drawing.Point(82, 84)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(53, 15)
        Me.Label18.TabIndex = 38
        Me.Label18.Text = "Address"
        '
        'TxtContDesg
        '
        Me.TxtContDesg.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtContDesg.ActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtContDesg.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtContDesg.AllowHelp = False
        Me.TxtContDesg.AllowsNegative = False
        Me.TxtContDesg.AllowsSpaces = True
        Me.TxtContDesg.AllowType = False
        Me.TxtContDesg.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.CamelCase
        Me.TxtContDesg.BackColor = System.Drawing.Color.White
        Me.TxtContDesg.CharCase = True
        Me.TxtContDesg.conStr = Nothing
        Me.TxtContDesg.DecimalsPlaces = CType(0, Short)
        Me.TxtContDesg.EnableHelpButton = False
        Me.TxtContDesg.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtContDesg.ForeColor = System.Drawing.Color.Black
        Me.TxtContDesg.HasParentCntrl = True
        Me.TxtContDesg.HelpFieldName = ""
        Me.TxtContDesg.HelpImage = Nothing
        Me.TxtContDesg.HelpKeyField = ""
        Me.TxtContDesg.InActiveBackColor = System.Drawing.Color.White
        Me.TxtContDesg.InActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtContDesg.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtContDesg.Location = New System.Drawing.Point(229, 55)
        Me.TxtContDesg.MaxLength = 40
        Me.TxtContDesg.MaxValue = 999999999999999.0R
        Me.TxtContDesg.MinValue = 0
        Me.TxtContDesg.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.All
        Me.TxtContDesg.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.All
        Me.TxtContDesg.Name = "TxtContDesg"
        Me.TxtContDesg.OpenHelpUp = False
        Me.TxtContDesg.PinCode = False
        Me.TxtContDesg.Size = New System.Drawing.Size(170, 21)
        Me.TxtContDesg.TabIndex = 2
        Me.TxtContDesg.TableName = ""
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(82, 32)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(41, 15)
        Me.Label17.TabIndex = 43
        Me.Label17.Text = "Name"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Location = New System.Drawing.Point(82, 58)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(74, 15)
        Me.Label16.TabIndex = 44
        Me.Label16.Text = "Designation"
        '
        'TxtAddr2
        '
        Me.TxtAddr2.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtAddr2.ActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtAddr2.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtAddr2.AllowHelp = False
        Me.TxtAddr2.AllowsNegative = False
        Me.TxtAddr2.AllowsSpaces = True
        Me.TxtAddr2.AllowType = False
        Me.TxtAddr2.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.CamelCase
        Me.TxtAddr2.BackColor = System.Drawing.Color.White
        Me.TxtAddr2.CharCase = True
        Me.TxtAddr2.conStr = Nothing
        Me.TxtAddr2.DecimalsPlaces = CType(0, Short)
        Me.TxtAddr2.EnableHelpButton = False
        Me.TxtAddr2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtAddr2.ForeColor = System.Drawing.Color.Black
        Me.TxtAddr2.HasParentCntrl = True
        Me.TxtAddr2.HelpFieldName = ""
        Me.TxtAddr2.HelpImage = Nothing
        Me.TxtAddr2.HelpKeyField = ""
        Me.TxtAddr2.InActiveBackColor = System.Drawing.Color.White
        Me.TxtAddr2.InActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtAddr2.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtAddr2.Location = New System.Drawing.Point(229, 107)
        Me.TxtAddr2.MaxLength = 50
        Me.TxtAddr2.MaxValue = 999999999999999.0R
        Me.TxtAddr2.MinValue = 0
        Me.TxtAddr2.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.All
        Me.TxtAddr2.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.All
        Me.TxtAddr2.Name = "TxtAddr2"
        Me.TxtAddr2.OpenHelpUp = False
        Me.TxtAddr2.PinCode = False
        Me.TxtAddr2.Size = New System.Drawing.Size(368, 21)
        Me.TxtAddr2.TabIndex = 4
        Me.TxtAddr2.TableName = ""
        '
        'TxtContNm
        '
        Me.TxtContNm.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtContNm.ActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtContNm.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtContNm.AllowHelp = False
        Me.TxtContNm.AllowsNegative = False
        Me.TxtContNm.AllowsSpaces = True
        Me.TxtContNm.AllowType = False
        Me.TxtContNm.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtContNm.BackColor = System.Drawing.Color.White
        Me.TxtContNm.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtContNm.CharCase = False
        Me.TxtContNm.conStr = Nothing
        Me.TxtContNm.DecimalsPlaces = CType(0, Short)
        Me.TxtContNm.EnableHelpButton = False
        Me.TxtContNm.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtContNm.ForeColor = System.Drawing.Color.Black
        Me.TxtContNm.HasParentCntrl = True
        Me.TxtContNm.HelpFieldName = ""
        Me.TxtContNm.HelpImage = Nothing
        Me.TxtContNm.HelpKeyField = ""
        Me.TxtContNm.InActiveBackColor = System.Drawing.Color.White
        Me.TxtContNm.InActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtContNm.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtContNm.Location = New System.Drawing.Point(229, 29)
        Me.TxtContNm.MaxLength = 50
        Me.TxtContNm.MaxValue = 999999999999999.0R
        Me.TxtContNm.MinValue = 0
        Me.TxtContNm.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.All
        Me.TxtContNm.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.All
        Me.TxtContNm.Name = "TxtContNm"
        Me.TxtContNm.OpenHelpUp = False
        Me.TxtContNm.PinCode = False
        Me.TxtContNm.Size = New System.Drawing.Size(368, 21)
        Me.TxtContNm.TabIndex = 1
        Me.TxtContNm.TableName = ""
        '
        'TxtAddr3
        '
        Me.TxtAddr3.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtAddr3.ActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtAddr3.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtAddr3.AllowHelp = False
        Me.TxtAddr3.AllowsNegative = False
        Me.TxtAddr3.AllowsSpaces = True
        Me.TxtAddr3.AllowType = False
        Me.TxtAddr3.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.CamelCase
        Me.TxtAddr3.BackColor = System.Drawing.Color.White
        Me.TxtAddr3.CharCase = True
        Me.TxtAddr3.conStr = Nothing
        Me.TxtAddr3.DecimalsPlaces = CType(0, Short)
        Me.TxtAddr3.EnableHelpButton = False
        Me.TxtAddr3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtAddr3.ForeColor = System.Drawing.Color.Black
        Me.TxtAddr3.HasParentCntrl = True
        Me.TxtAddr3.HelpFieldName = ""
        Me.TxtAddr3.HelpImage = Nothing
        Me.TxtAddr3.HelpKeyField = ""
        Me.TxtAddr3.InActiveBackColor = System.Drawing.Color.White
        Me.TxtAddr3.InActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtAddr3.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtAddr3.Location = New System.Drawing.Point(229, 133)
        Me.TxtAddr3.MaxLength = 50
        Me.TxtAddr3.MaxValue = 999999999999999.0R
        Me.TxtAddr3.MinValue = 0
        Me.TxtAddr3.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.All
        Me.TxtAddr3.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.All
        Me.TxtAddr3.Name = "TxtAddr3"
        Me.TxtAddr3.OpenHelpUp = False
        Me.TxtAddr3.PinCode = False
        Me.TxtAddr3.Size = New System.Drawing.Size(368, 21)
        Me.TxtAddr3.TabIndex = 5
        Me.TxtAddr3.TableName = ""
        '
        'PnlPrntDet
        '
        Me.PnlPrntDet.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlPrntDet.Controls.Add(Me.ChkMantSepAcCVAT)
        Me.PnlPrntDet.Controls.Add(Me.TxtLtuNm)
        Me.PnlPrntDet.Controls.Add(Me.Label20)
        Me.PnlPrntDet.Controls.Add(Me.ChkMfgExmGds)
        Me.PnlPrntDet.Controls.Add(Me.ChkExmpServ)
        Me.PnlPrntDet.Controls.Add(Me.ChkLTaxPyr)
        Me.PnlPrntDet.Controls.Add(Me.Label11)
        Me.PnlPrntDet.Controls.Add(Me.ChkServRecpt)
        Me.PnlPrntDet.Controls.Add(Me.ChkServPrvd)
        Me.PnlPrntDet.Controls.Add(Me.Label6)
        Me.PnlPrntDet.Controls.Add(Me.ChkAnyPrvTx)
        Me.PnlPrntDet.Controls.Add(Me.ChkInpServDist)
        Me.PnlPrntDet.Controls.Add(Me.Label21)
        Me.PnlPrntDet.Controls.Add(Me.Label24)
        Me.PnlPrntDet.Controls.Add(Me.TxtAmdntDate)
        Me.PnlPrntDet.Controls.Add(Me.CmbApplType)
        Me.PnlPrntDet.Controls.Add(Me.Label23)
        Me.PnlPrntDet.Controls.Add(Me.Label26)
        Me.PnlPrntDet.Location = New System.Drawing.Point(2, 188)
        Me.PnlPrntDet.Name = "PnlPrntDet"
        Me.PnlPrntDet.Size = New System.Drawing.Size(792, 287)
        Me.PnlPrntDet.TabIndex = 12
        Me.PnlPrntDet.Visible = False
        '
        'ChkMantSepAcCVAT
        '
        Me.ChkMantSepAcCVAT.AutoSize = True
        Me.ChkMantSepAcCVAT.BackColor = System.Drawing.Color.Transparent
        Me.ChkMantSepAcCVAT.Location = New System.Drawing.Point(229, 163)
        Me.ChkMantSepAcCVAT.Name = "ChkMantSepAcCVAT"
        Me.ChkMantSepAcCVAT.Size = New System.Drawing.Size(409, 19)
        Me.ChkMantSepAcCVAT.TabIndex = 7
        Me.ChkMantSepAcCVAT.Text = "Manufactring Seperate A/c for receipt or Consumption of Input Goods ?"
        Me.ChkMantSepAcCVAT.UseMnemonic = False
        Me.ChkMantSepAcCVAT.UseVisualStyleBackColor = False
        '
        'TxtLtuNm
        '
        Me.TxtLtuNm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TxtLtuNm.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLtuNm.FormattingEnabled = True
        Me.TxtLtuNm.Items.AddRange(New Object() {"", "LTU BANGALORE", "LTU CHENNAI", "LTU DELHI", "LTU KOLKATA", "LTU MUMBAI"})
        Me.TxtLtuNm.Location = New System.Drawing.Point(229, 93)
        Me.TxtLtuNm.Name = "TxtLtuNm"
        Me.TxtLtuNm.Size = New System.Drawing.Size(201, 22)
        Me.TxtLtuNm.TabIndex = 4
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Gainsboro
        Me.Label20.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label20.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Maroon
        Me.Label20.Location = New System.Drawing.Point(0, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(792, 20)
        Me.Label20.TabIndex = 106
        Me.Label20.Text = "APPLICATION INFORMATION"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ChkMfgExmGds
        '
        Me.ChkMfgExmGds.AutoSize = True
        Me.ChkMfgExmGds.BackColor = System.Drawing.Color.Transparent
        Me.ChkMfgExmGds.Location = New System.Drawing.Point(229, 140)
        Me.ChkMfgExmGds.Name = "ChkMfgExmGds"
        Me.ChkMfgExmGds.Size = New System.Drawing.Size(204, 19)
        Me.ChkMfgExmGds.TabIndex = 6
        Me.ChkMfgExmGds.Text = "Manufactring Exempted Goods ?"
        Me.ChkMfgExmGds.UseMnemonic = False
        Me.ChkMfgExmGds.UseVisualStyleBackColor = False
        '
        'ChkExmpServ
        '
        Me.ChkExmpServ.AutoSize = True
        Me.ChkExmpServ.BackColor = System.Drawing.Color.Transparent
        Me.ChkExmpServ.Location = New System.Drawing.Point(229, 118)
        Me.ChkExmpServ.Name = "ChkExmpServ"
        Me.ChkExmpServ.Size = New System.Drawing.Size(204, 19)
        Me.ChkExmpServ.TabIndex = 5
        Me.ChkExmpServ.Text = "Providing Exempted Services ?   "
        Me.ChkExmpServ.UseMnemonic = False
        Me.ChkExmpServ.UseVisualStyleBackColor = False
        '
        'ChkLTaxPyr
        '
        Me.ChkLTaxPyr.AutoSize = True
        Me.ChkLTaxPyr.Location = New System.Drawing.Point(229, 72)
        Me.ChkLTaxPyr.Name = "ChkLTaxPyr"
        Me.ChkLTaxPyr.Size = New System.Drawing.Size(113, 19)
        Me.ChkLTaxPyr.TabIndex = 3
        Me.ChkLTaxPyr.Text = "Large Tax Payer"
        Me.ChkLTaxPyr.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(82, 97)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(89, 15)
        Me.Label11.TabIndex = 105
        Me.Label11.Text = "LTU City Name"
        '
        'ChkServRecpt
        '
        Me.ChkServRecpt.AutoSize = True
        Me.ChkServRecpt.BackColor = System.Drawing.Color.White
        Me.ChkServRecpt.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.ChkServRecpt.Location = New System.Drawing.Point(229, 209)
        Me.ChkServRecpt.Name = "ChkServRecpt"
        Me.ChkServRecpt.Size = New System.Drawing.Size(125, 19)
        Me.ChkServRecpt.TabIndex = 9
        Me.ChkServRecpt.Text = "Service Recepient"
        Me.ChkServRecpt.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.ChkServRecpt.UseVisualStyleBackColor = False
        '
        'ChkServPrvd
        '
        Me.ChkServPrvd.AutoSize = True
        Me.ChkServPrvd.BackColor = System.Drawing.Color.White
        Me.ChkServPrvd.Location = New System.Drawing.Point(229, 186)
        Me.ChkServPrvd.Name = "ChkServPrvd"
        Me.ChkServPrvd.Size = New System.Drawing.Size(114, 19)
        Me.ChkServPrvd.TabIndex = 8
        Me.ChkServPrvd.Text = "Service Provider"
        Me.ChkServPrvd.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(82, 187)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(140, 15)
        Me.Label6.TabIndex = 62
        Me.Label6.Text = "Liable to pay Service Tax"
        '
        'ChkAnyPrvTx
        '
        Me.ChkAnyPrvTx.AutoSize = True
        Me.ChkAnyPrvTx.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.ChkAnyPrvTx.Location = New System.Drawing.Point(229, 251)
        Me.ChkAnyPrvTx.Name = "ChkAnyPrvTx"
        Me.ChkAnyPrvTx.Size = New System.Drawing.Size(430, 34)
        Me.ChkAnyPrvTx.TabIndex = 11
        Me.ChkAnyPrvTx.Text = "Any provider of taxable service whose aggregate value of taxable service in" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "a financial year exceed" & _
            "s three lakh Rs."
        Me.ChkAnyPrvTx.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.ChkAnyPrvTx.UseVisualStyleBackColor = True
        '
        'ChkInpServDist
        '
        Me.ChkInpServDist.AutoSize = True
        Me.ChkInpServDist.Location = New System.Drawing.Point(229, 230)
        Me.ChkInpServDist.Name = "ChkInpServDist"
        Me.ChkInpServDist.Size = New System.Drawing.Size(155, 19)
        Me.ChkInpServDist.TabIndex = 10
        Me.ChkInpServDist.Text = "Input service Distributor"
        Me.ChkInpServDist.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(82, 231)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(122, 30)
        Me.Label21.TabIndex = 59
        Me.Label21.Text = "Other Person / Class" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "of Persons"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(82, 53)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(103, 15)
        Me.Label24.TabIndex = 56
        Me.Label24.Text = "Amendment Date"
        '
        'TxtAmdntDate
        '
        Me.TxtAmdntDate.ActiveBackColor = System.Drawing.Color.Yellow
        Me.TxtAmdntDate.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.TxtAmdntDate.ActiveForeColor = System.Drawing.Color.Red
        Me.TxtAmdntDate.AllowBlank = True
        Me.TxtAmdntDate.CalOnUp = False
        Me.TxtAmdntDate.calVisible = False
        Me.TxtAmdntDate.ForeColor = System.Drawing.Color.Black
        Me.TxtAmdntDate.InActiveBackColor = System.Drawing.Color.White
        Me.TxtAmdntDate.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.TxtAmdntDate.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtAmdntDate.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.TxtAmdntDate.Location = New System.Drawing.Point(229, 49)
        Me.TxtAmdntDate.Mask = "00/00/0000"
        Me.TxtAmdntDate.MaxDate = New Date(CType(0, Long))
        Me.TxtAmdntDate.MinDate = New Date(CType(0, Long))
        Me.TxtAmdntDate.Name = "TxtAmdntDate"
        Me.TxtAmdntDate.ShowCalButton = False
        Me.TxtAmdntDate.Size = New System.Drawing.Size(100, 21)
        Me.TxtAmdntDate.TabIndex = 2
        Me.TxtAmdntDate.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.TxtAmdntDate.ToolTipText = "Invalid Date !!"
        Me.TxtAmdntDate.ValidatingType = GetType(Date)
        '
        'CmbApplType
        '
        Me.CmbApplType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbApplType.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbApplType.FormattingEnabled = True
        Me.CmbApplType.Items.AddRange(New Object() {"New", "Amendment"})
        Me.CmbApplType.Location = New System.Drawing.Point(229, 23)
        Me.CmbApplType.Name = "CmbApplType"
        Me.CmbApplType.Size = New System.Drawing.Size(121, 22)
        Me.CmbApplType.TabIndex = 1
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(82, 26)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(67, 15)
        Me.Label23.TabIndex = 53
        Me.Label23.Text = "Application"
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.White
        Me.Label26.Location = New System.Drawing.Point(75, 182)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(433, 47)
        Me.Label26.TabIndex = 107
        '
        'PnlPrmsDet
        '
        Me.PnlPrmsDet.Controls.Add(Me.Label39)
        Me.PnlPrmsDet.Controls.Add(Me.TxtMobile)
        Me.PnlPrmsDet.Controls.Add(Me.Label40)
        Me.PnlPrmsDet.Controls.Add(Me.TxtPhone)
        Me.PnlPrmsDet.Controls.Add(Me.TxtPremAdd5)
        Me.PnlPrmsDet.Controls.Add(Me.TxtPremAdd4)
        Me.PnlPrmsDet.Controls.Add(Me.Label36)
        Me.PnlPrmsDet.Controls.Add(Me.TxteMail)
        Me.PnlPrmsDet.Controls.Add(Me.Label37)
        Me.PnlPrmsDet.Controls.Add(Me.Label38)
        Me.PnlPrmsDet.Controls.Add(Me.btnCopyAddress)
        Me.PnlPrmsDet.Controls.Add(Me.TxtPremPin)
        Me.PnlPrmsDet.Controls.Add(Me.Label8)
        Me.PnlPrmsDet.Controls.Add(Me.Label4)
        Me.PnlPrmsDet.Controls.Add(Me.TxtPremAdd1)
        Me.PnlPrmsDet.Controls.Add(Me.Label5)
        Me.PnlPrmsDet.Controls.Add(Me.TxtPremCode)
        Me.PnlPrmsDet.Controls.Add(Me.Label7)
        Me.PnlPrmsDet.Controls.Add(Me.TxtPremAdd2)
        Me.PnlPrmsDet.Controls.Add(Me.TxtPremAdd3)
        Me.PnlPrmsDet.Location = New System.Drawing.Point(2, 263)
        Me.PnlPrmsDet.Name = "PnlPrmsDet"
        Me.PnlPrmsDet.Size = New System.Drawing.Size(792, 213)
        Me.PnlPrmsDet.TabIndex = 14
        Me.PnlPrmsDet.Visible = False
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(439, 169)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(43, 15)
        Me.Label39.TabIndex = 118
        Me.Label39.Text = "Mobile"
        '
        'TxtMobile
        '
        Me.TxtMobile.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtMobile.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtMobile.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtMobile.AllowHelp = False
        Me.TxtMobile.AllowsNegative = False
        Me.TxtMobile.AllowsSpaces = True
        Me.TxtMobile.AllowType = False
        Me.TxtMobile.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtMobile.CharCase = True
        Me.TxtMobile.conStr = Nothing
        Me.TxtMobile.DecimalsPlaces = CType(0, Short)
        Me.TxtMobile.EnableHelpButton = False
        Me.TxtMobile.ForeColor = System.Drawing.Color.Black
        Me.TxtMobile.HasParentCntrl = True
        Me.TxtMobile.HelpFieldName = ""
        Me.TxtMobile.HelpImage = Nothing
        Me.TxtMobile.HelpKeyField = ""
        Me.TxtMobile.InActiveBackColor = System.Drawing.Color.White
        Me.TxtMobile.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtMobile.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtMobile.Location = New System.Drawing.Point(488, 165)
        Me.TxtMobile.MaxLength = 100
        Me.TxtMobile.MaxValue = 999999999999999.0R
        Me.TxtMobile.MinValue = 0
        Me.TxtMobile.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.All
        Me.TxtMobile.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.All
        Me.TxtMobile.Name = "TxtMobile"
        Me.TxtMobile.OpenHelpUp = False
        Me.TxtMobile.PinCode = False
        Me.TxtMobile.Size = New System.Drawing.Size(136, 21)
        Me.TxtMobile.TabIndex = 9
        Me.TxtMobile.TableName = ""
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(82, 170)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(43, 15)
        Me.Label40.TabIndex = 117
        Me.Label40.Text = "Phone"
        '
        'TxtPhone
        '
        Me.TxtPhone.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtPhone.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPhone.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtPhone.AllowHelp = False
        Me.TxtPhone.AllowsNegative = False
        Me.TxtPhone.AllowsSpaces = True
        Me.TxtPhone.AllowType = False
        Me.TxtPhone.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtPhone.CharCase = True
        Me.TxtPhone.conStr = Nothing
        Me.TxtPhone.DecimalsPlaces = CType(0, Short)
        Me.TxtPhone.EnableHelpButton = False
        Me.TxtPhone.ForeColor = System.Drawing.Color.Black
        Me.TxtPhone.HasParentCntrl = True
        Me.TxtPhone.HelpFieldName = ""
        Me.TxtPhone.HelpImage = Nothing
        Me.TxtPhone.HelpKeyField = ""
        Me.TxtPhone.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPhone.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPhone.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtPhone.Location = New System.Drawing.Point(229, 167)
        Me.TxtPhone.MaxLength = 100
        Me.TxtPhone.MaxValue = 999999999999999.0R
        Me.TxtPhone.MinValue = 0
        Me.TxtPhone.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.All
        Me.TxtPhone.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.All
        Me.TxtPhone.Name = "TxtPhone"
        Me.TxtPhone.OpenHelpUp = False
        Me.TxtPhone.PinCode = False
        Me.TxtPhone.Size = New System.Drawing.Size(201, 21)
        Me.TxtPhone.TabIndex = 8
        Me.TxtPhone.TableName = ""
        '
        'TxtPremAdd5
        '
        Me.TxtPremAdd5.FormattingEnabled = True
        Me.TxtPremAdd5.Location = New System.Drawing.Point(229, 143)
        Me.TxtPremAdd5.Name = "TxtPremAdd5"
        Me.TxtPremAdd5.Size = New System.Drawing.Size(252, 23)
        Me.TxtPremAdd5.TabIndex = 7
        '
        'TxtPremAdd4
        '
        Me.TxtPremAdd4.FormattingEnabled = True
        Me.TxtPremAdd4.Location = New System.Drawing.Point(229, 118)
        Me.TxtPremAdd4.Name = "TxtPremAdd4"
        Me.TxtPremAdd4.Size = New System.Drawing.Size(252, 23)
        Me.TxtPremAdd4.TabIndex = 5
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(82, 190)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(40, 15)
        Me.Label36.TabIndex = 114
        Me.Label36.Text = "e-Mail"
        '
        'TxteMail
        '
        Me.TxteMail.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxteMail.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxteMail.ActiveForeColor = System.Drawing.Color.Black
        Me.TxteMail.AllowHelp = False
        Me.TxteMail.AllowsNegative = False
        Me.TxteMail.AllowsSpaces = True
        Me.TxteMail.AllowType = False
        Me.TxteMail.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxteMail.CharCase = True
        Me.TxteMail.conStr = Nothing
        Me.TxteMail.DecimalsPlaces = CType(0, Short)
        Me.TxteMail.EnableHelpButton = False
        Me.TxteMail.ForeColor = System.Drawing.Color.Black
        Me.TxteMail.HasParentCntrl = True
        Me.TxteMail.HelpFieldName = ""
        Me.TxteMail.HelpImage = Nothing
        Me.TxteMail.HelpKeyField = ""
        Me.TxteMail.InActiveBackColor = System.Drawing.Color.White
        Me.TxteMail.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxteMail.InActiveForeColor = System.Drawing.Color.Black
        Me.TxteMail.Location = New System.Drawing.Point(229, 189)
        Me.TxteMail.MaxValue = 999999999999999.0R
        Me.TxteMail.MinValue = 0
        Me.TxteMail.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.Others
        Me.TxteMail.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.All
        Me.TxteMail.Name = "TxteMail"
        Me.TxteMail.OpenHelpUp = False
        Me.TxteMail.PinCode = False
        Me.TxteMail.Size = New System.Drawing.Size(395, 21)
        Me.TxteMail.TabIndex = 10
        Me.TxteMail.TableName = ""
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(82, 154)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(35, 15)
        Me.Label37.TabIndex = 113
        Me.Label37.Text = "State"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(82, 123)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(27, 15)
        Me.Label38.TabIndex = 112
        Me.Label38.Text = "City"
        '
        'btnCopyAddress
        '
        Me.btnCopyAddress.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnCopyAddress.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCopyAddress.Location = New System.Drawing.Point(684, 36)
        Me.btnCopyAddress.Name = "btnCopyAddress"
        Me.btnCopyAddress.Size = New System.Drawing.Size(81, 71)
        Me.btnCopyAddress.TabIndex = 108
        Me.btnCopyAddress.TabStop = False
        Me.btnCopyAddress.Text = "Collect Assesee Master Address"
        Me.btnCopyAddress.UseVisualStyleBackColor = False
        '
        'TxtPremPin
        '
        Me.TxtPremPin.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtPremPin.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPremPin.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtPremPin.AllowHelp = False
        Me.TxtPremPin.AllowsNegative = False
        Me.TxtPremPin.AllowsSpaces = True
        Me.TxtPremPin.AllowType = False
        Me.TxtPremPin.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.CamelCase
        Me.TxtPremPin.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtPremPin.CharCase = False
        Me.TxtPremPin.conStr = Nothing
        Me.TxtPremPin.DecimalsPlaces = CType(0, Short)
        Me.TxtPremPin.EnableHelpButton = False
        Me.TxtPremPin.ForeColor = System.Drawing.Color.Black
        Me.TxtPremPin.HasParentCntrl = True
        Me.TxtPremPin.HelpFieldName = ""
        Me.TxtPremPin.HelpImage = Nothing
        Me.TxtPremPin.HelpKeyField = ""
        Me.TxtPremPin.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPremPin.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPremPin.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtPremPin.Location = New System.Drawing.Point(551, 118)
        Me.TxtPremPin.MaxLength = 6
        Me.TxtPremPin.MaxValue = 999999999999999.0R
        Me.TxtPremPin.MinValue = 0
        Me.TxtPremPin.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.Number
        Me.TxtPremPin.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.All
        Me.TxtPremPin.Name = "TxtPremPin"
        Me.TxtPremPin.OpenHelpUp = False
        Me.TxtPremPin.PinCode = True
        Me.TxtPremPin.Size = New System.Drawing.Size(73, 21)
        Me.TxtPremPin.TabIndex = 6
        Me.TxtPremPin.TableName = ""
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(516, 123)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(25, 15)
        Me.Label8.TabIndex = 105
        Me.Label8.Text = "Pin"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Gainsboro
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Maroon
        Me.Label4.Location = New System.Drawing.Point(0, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(792, 20)
        Me.Label4.TabIndex = 37
        Me.Label4.Text = "PREMISES ADDRESS"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtPremAdd1
        '
        Me.TxtPremAdd1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtPremAdd1.ActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtPremAdd1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtPremAdd1.AllowHelp = False
        Me.TxtPremAdd1.AllowsNegative = False
        Me.TxtPremAdd1.AllowsSpaces = True
        Me.TxtPremAdd1.AllowType = False
        Me.TxtPremAdd1.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.CamelCase
        Me.TxtPremAdd1.BackColor = System.Drawing.Color.White
        Me.TxtPremAdd1.CharCase = True
        Me.TxtPremAdd1.conStr = Nothing
        Me.TxtPremAdd1.DecimalsPlaces = CType(0, Short)
        Me.TxtPremAdd1.EnableHelpButton = False
        Me.TxtPremAdd1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtPremAdd1.ForeColor = System.Drawing.Color.Black
        Me.TxtPremAdd1.HasParentCntrl = True
        Me.TxtPremAdd1.HelpFieldName = ""
        Me.TxtPremAdd1.HelpImage = Nothing
        Me.TxtPremAdd1.HelpKeyField = ""
        Me.TxtPremAdd1.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPremAdd1.InActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtPremAdd1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtPremAdd1.Location = New System.Drawing.Point(229, 48)
        Me.TxtPremAdd1.MaxLength = 50
        Me.TxtPremAdd1.MaxValue = 999999999999999.0R
        Me.TxtPremAdd1.MinValue = 0
        Me.TxtPremAdd1.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.All
        Me.TxtPremAdd1.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.All
        Me.TxtPremAdd1.Name = "TxtPremAdd1"
        Me.TxtPremAdd1.OpenHelpUp = False
        Me.TxtPremAdd1.PinCode = False
        Me.TxtPremAdd1.Size = New System.Drawing.Size(395, 21)
        Me.TxtPremAdd1.TabIndex = 2
        Me.TxtPremAdd1.TableName = ""
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(82, 50)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 15)
        Me.Label5.TabIndex = 38
        Me.Label5.Text = "Address"
        '
        'TxtPremCode
        '
        Me.TxtPremCode.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtPremCode.ActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtPremCode.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtPremCode.AllowHelp = False
        Me.TxtPremCode.AllowsNegative = False
        Me.TxtPremCode.AllowsSpaces = True
        Me.TxtPremCode.AllowType = False
        Me.TxtPremCode.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.CamelCase
        Me.TxtPremCode.BackColor = System.Drawing.Color.White
        Me.TxtPremCode.CharCase = True
        Me.TxtPremCode.conStr = Nothing
        Me.TxtPremCode.DecimalsPlaces = CType(0, Short)
        Me.TxtPremCode.EnableHelpButton = False
        Me.TxtPremCode.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtPremCode.ForeColor = System.Drawing.Color.Black
        Me.TxtPremCode.HasParentCntrl = True
        Me.TxtPremCode.HelpFieldName = ""
        Me.TxtPremCode.HelpImage = Nothing
        Me.TxtPremCode.HelpKeyField = ""
        Me.TxtPremCode.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPremCode.InActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtPremCode.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtPremCode.Location = New System.Drawing.Point(229, 25)
        Me.TxtPremCode.MaxLength = 40
        Me.TxtPremCode.MaxValue = 999999999999999.0R
        Me.TxtPremCode.MinValue = 0
        Me.TxtPremCode.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.All
        Me.TxtPremCode.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.All
        Me.TxtPremCode.Name = "TxtPremCode"
        Me.TxtPremCode.OpenHelpUp = False
        Me.TxtPremCode.PinCode = False
        Me.TxtPremCode.Size = New System.Drawing.Size(225, 21)
        Me.TxtPremCode.TabIndex = 1
        Me.TxtPremCode.TableName = ""
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(82, 27)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(37, 15)
        Me.Label7.TabIndex = 44
        Me.Label7.Text = "Code"
        '
        'TxtPremAdd2
        '
        Me.TxtPremAdd2.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtPremAdd2.ActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtPremAdd2.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtPremAdd2.AllowHelp = False
        Me.TxtPremAdd2.AllowsNegative = False
        Me.TxtPremAdd2.AllowsSpaces = True
        Me.TxtPremAdd2.AllowType = False
        Me.TxtPremAdd2.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.CamelCase
        Me.TxtPremAdd2.BackColor = System.Drawing.Color.White
        Me.TxtPremAdd2.CharCase = True
        Me.TxtPremAdd2.conStr = Nothing
        Me.TxtPremAdd2.DecimalsPlaces = CType(0, Short)
        Me.TxtPremAdd2.EnableHelpButton = False
        Me.TxtPremAdd2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtPremAdd2.ForeColor = System.Drawing.Color.Black
        Me.TxtPremAdd2.HasParentCntrl = True
        Me.TxtPremAdd2.HelpFieldName = ""
        Me.TxtPremAdd2.HelpImage = Nothing
        Me.TxtPremAdd2.HelpKeyField = ""
        Me.TxtPremAdd2.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPremAdd2.InActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtPremAdd2.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtPremAdd2.Location = New System.Drawing.Point(229, 71)
        Me.TxtPremAdd2.MaxLength = 50
        Me.TxtPremAdd2.MaxValue = 999999999999999.0R
        Me.TxtPremAdd2.MinValue = 0
        Me.TxtPremAdd2.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.All
        Me.TxtPremAdd2.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.All
        Me.TxtPremAdd2.Name = "TxtPremAdd2"
        Me.TxtPremAdd2.OpenHelpUp = False
        Me.TxtPremAdd2.PinCode = False
        Me.TxtPremAdd2.Size = New System.Drawing.Size(395, 21)
        Me.TxtPremAdd2.TabIndex = 3
        Me.TxtPremAdd2.TableName = ""
        '
        'TxtPremAdd3
        '
        Me.TxtPremAdd3.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtPremAdd3.ActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtPremAdd3.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtPremAdd3.AllowHelp = False
        Me.TxtPremAdd3.AllowsNegative = False
        Me.TxtPremAdd3.AllowsSpaces = True
        Me.TxtPremAdd3.AllowType = False
        Me.TxtPremAdd3.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.CamelCase
        Me.TxtPremAdd3.BackColor = System.Drawing.Color.White
        Me.TxtPremAdd3.CharCase = True
        Me.TxtPremAdd3.conStr = Nothing
        Me.TxtPremAdd3.DecimalsPlaces = CType(0, Short)
        Me.TxtPremAdd3.EnableHelpButton = False
        Me.TxtPremAdd3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtPremAdd3.ForeColor = System.Drawing.Color.Black
        Me.TxtPremAdd3.HasParentCntrl = True
        Me.TxtPremAdd3.HelpFieldName = ""
        Me.TxtPremAdd3.HelpImage = Nothing
        Me.TxtPremAdd3.HelpKeyField = ""
        Me.TxtPremAdd3.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPremAdd3.InActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtPremAdd3.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtPremAdd3.Location = New System.Drawing.Point(229, 95)
        Me.TxtPremAdd3.MaxLength = 50
        Me.TxtPremAdd3.MaxValue = 999999999999999.0R
        Me.TxtPremAdd3.MinValue = 0
        Me.TxtPremAdd3.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.All
        Me.TxtPremAdd3.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.All
        Me.TxtPremAdd3.Name = "TxtPremAdd3"
        Me.TxtPremAdd3.OpenHelpUp = False
        Me.TxtPremAdd3.PinCode = False
        Me.TxtPremAdd3.Size = New System.Drawing.Size(395, 21)
        Me.TxtPremAdd3.TabIndex = 4
        Me.TxtPremAdd3.TableName = ""
        '
        'BtnPartner
        '
        Me.BtnPartner.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnPartner.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPartner.Location = New System.Drawing.Point(304, 479)
        Me.BtnPartner.Name = "BtnPartner"
        Me.BtnPartner.Size = New System.Drawing.Size(83, 43)
        Me.BtnPartner.TabIndex = 104
        Me.BtnPartner.Text = "(F8) &Partners / Directors/..."
        Me.BtnPartner.UseVisualStyleBackColor = False
        '
        'CmbPubPvt
        '
        Me.CmbPubPvt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbPubPvt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbPubPvt.FormattingEnabled = True
        Me.CmbPubPvt.Items.AddRange(New Object() {"Private", "Public"})
        Me.CmbPubPvt.Location = New System.Drawing.Point(540, 85)
        Me.CmbPubPvt.Name = "CmbPubPvt"
        Me.CmbPubPvt.Size = New System.Drawing.Size(86, 22)
        Me.CmbPubPvt.TabIndex = 3
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(463, 89)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(67, 15)
        Me.Label12.TabIndex = 106
        Me.Label12.Text = "Application"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(365, 141)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(80, 15)
        Me.Label19.TabIndex = 106
        Me.Label19.Text = "Name of PAN"
        '
        'TxtPanName
        '
        Me.TxtPanName.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtPanName.ActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtPanName.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtPanName.AllowHelp = False
        Me.TxtPanName.AllowsNegative = False
        Me.TxtPanName.AllowsSpaces = True
        Me.TxtPanName.AllowType = False
        Me.TxtPanName.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.CamelCase
        Me.TxtPanName.BackColor = System.Drawing.Color.White
        Me.TxtPanName.CharCase = True
        Me.TxtPanName.conStr = Nothing
        Me.TxtPanName.DecimalsPlaces = CType(0, Short)
        Me.TxtPanName.EnableHelpButton = False
        Me.TxtPanName.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtPanName.ForeColor = System.Drawing.Color.Black
        Me.TxtPanName.HasParentCntrl = True
        Me.TxtPanName.HelpFieldName = ""
        Me.TxtPanName.HelpImage = Nothing
        Me.TxtPanName.HelpKeyField = ""
        Me.TxtPanName.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPanName.InActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtPanName.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtPanName.Location = New System.Drawing.Point(451, 138)
        Me.TxtPanName.MaxLength = 45
        Me.TxtPanName.MaxValue = 999999999999999.0R
        Me.TxtPanName.MinValue = 0
        Me.TxtPanName.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.All
        Me.TxtPanName.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.All
        Me.TxtPanName.Name = "TxtPanName"
        Me.TxtPanName.OpenHelpUp = False
        Me.TxtPanName.PinCode = False
        Me.TxtPanName.Size = New System.Drawing.Size(175, 21)
        Me.TxtPanName.TabIndex = 6
        Me.TxtPanName.TableName = ""
        '
        'BtnRetST1
        '
        Me.BtnRetST1.BackColor = System.Drawing.Color.MistyRose
        Me.BtnRetST1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnRetST1.Location = New System.Drawing.Point(618, 479)
        Me.BtnRetST1.Name = "BtnRetST1"
        Me.BtnRetST1.Size = New System.Drawing.Size(109, 43)
        Me.BtnRetST1.TabIndex = 107
        Me.BtnRetST1.Text = "F11" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&RETURN ST-1"
        Me.BtnRetST1.UseVisualStyleBackColor = False
        '
        'lblLLP
        '
        Me.lblLLP.AutoSize = True
        Me.lblLLP.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblLLP.Location = New System.Drawing.Point(193, 89)
        Me.lblLLP.Name = "lblLLP"
        Me.lblLLP.Size = New System.Drawing.Size(29, 15)
        Me.lblLLP.TabIndex = 108
        Me.lblLLP.Text = "LLP"
        Me.lblLLP.Visible = False
        '
        'btnVerify
        '
        Me.btnVerify.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnVerify.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVerify.Location = New System.Drawing.Point(649, 162)
        Me.btnVerify.Name = "btnVerify"
        Me.btnVerify.Size = New System.Drawing.Size(123, 23)
        Me.btnVerify.TabIndex = 119
        Me.btnVerify.TabStop = False
        Me.btnVerify.Text = "Verify Assessee"
        Me.btnVerify.UseVisualStyleBackColor = False
        '
        'chkHUF
        '
        Me.chkHUF.Location = New System.Drawing.Point(649, 73)
        Me.chkHUF.Name = "chkHUF"
        Me.chkHUF.Size = New System.Drawing.Size(135, 49)
        Me.chkHUF.TabIndex = 120
        Me.chkHUF.Text = "Return filed as a Proprietorship firm"
        Me.chkHUF.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkHUF.UseVisualStyleBackColor = True
        '
        'CompMast
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(796, 526)
        Me.ControlBox = False
        Me.Controls.Add(Me.chkHUF)
        Me.Controls.Add(Me.btnVerify)
        Me.Controls.Add(Me.lblLLP)
        Me.Controls.Add(Me.BtnServCatg)
        Me.Controls.Add(Me.BtnRetST1)
        Me.Controls.Add(Me.TxtPanName)
        Me.Controls.Add(Me.CmbPubPvt)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.BtnPartner)
        Me.Controls.Add(Me.BtnChlDet)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.BtnPrntDet)
        Me.Controls.Add(Me.BtnContPers)
        Me.Controls.Add(Me.BtnSave)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.BtnPremise)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TxtCompNm)
        Me.Controls.Add(Me.TxtCompNm1)
        Me.Controls.Add(Me.CmbStatus)
        Me.Controls.Add(Me.TxtPan)
        Me.Controls.Add(Me.TxtSTaxReg)
        Me.Controls.Add(Me.TxtAssNm)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.TxtSTaxCode)
        Me.Controls.Add(Me.PnlContPers)
        Me.Controls.Add(Me.PnlChlDet)
        Me.Controls.Add(Me.PnlPrntDet)
        Me.Controls.Add(Me.PnlPrmsDet)
        Me.Controls.Add(Me.PnlServCatg)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "CompMast"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.TransparencyKey = System.Drawing.Color.WhiteSmoke
        Me.PnlChlDet.ResumeLayout(False)
        Me.PnlChlDet.PerformLayout()
        Me.PnlServCatg.ResumeLayout(False)
        Me.PnlServCatg.PerformLayout()
        Me.PnlServLst.ResumeLayout(False)
        Me.PnlServLst.PerformLayout()
        CType(Me.DGrdServCatg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlContPers.ResumeLayout(False)
        Me.PnlContPers.PerformLayout()
        Me.PnlPrntDet.ResumeLayout(False)
        Me.PnlPrntDet.PerformLayout()
        Me.PnlPrmsDet.ResumeLayout(False)
        Me.PnlPrmsDet.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BtnChlDet As System.Windows.Forms.Button
    Friend WithEvents BtnPrntDet As System.Windows.Forms.Button
    Friend WithEvents BtnContPers As System.Windows.Forms.Button
    Friend WithEvents BtnServCatg As System.Windows.Forms.Button
    Friend WithEvents RdMorePrems As System.Windows.Forms.RadioButton
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents RdOnePrems As System.Windows.Forms.RadioButton
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents ChkPrvBothServ As System.Windows.Forms.CheckBox
    Friend WithEvents BtnPremise As System.Windows.Forms.Button
    Friend WithEvents CmbChlType As System.Windows.Forms.ComboBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents TxtBusCmDate As myNTOOL.imsTools.Mydate1.MyDate
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TxtAssNm As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents TxtPan As System.Windows.Forms.MaskedTextBox
    Friend WithEvents CmbStatus As System.Windows.Forms.ComboBox
    Friend WithEvents TxtCompNm1 As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents TxtCompNm As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents PnlChlDet As System.Windows.Forms.Panel
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents CmbFclPnBank As System.Windows.Forms.ComboBox
    Friend WithEvents CmbChlBank As System.Windows.Forms.ComboBox
    Friend WithEvents CmbRange As System.Windows.Forms.ComboBox
    Friend WithEvents CmbDiv As System.Windows.Forms.ComboBox
    Friend WithEvents CmbCollectr As System.Windows.Forms.ComboBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents PnlServCatg As System.Windows.Forms.Panel
    Friend WithEvents ChkTOver60Lakhs As System.Windows.Forms.CheckBox
    Friend WithEvents PnlServLst As System.Windows.Forms.Panel
    Friend WithEvents BtnServBack As System.Windows.Forms.Button
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents btnServSave As System.Windows.Forms.Button
    Friend WithEvents CmbCatgLst As System.Windows.Forms.ComboBox
    Friend WithEvents btnServRemove As System.Windows.Forms.Button
    Friend WithEvents btnSrvAdd As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DGrdServCatg As System.Windows.Forms.DataGridView
    Friend WithEvents PnlContPers As System.Windows.Forms.Panel
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TxtAddr1 As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TxtContDesg As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TxtAddr2 As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents TxtContNm As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents TxtAddr3 As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents PnlPrntDet As System.Windows.Forms.Panel
    Friend WithEvents ChkMantSepAcCVAT As System.Windows.Forms.CheckBox
    Friend WithEvents TxtLtuNm As System.Windows.Forms.ComboBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents ChkMfgExmGds As System.Windows.Forms.CheckBox
    Friend WithEvents ChkExmpServ As System.Windows.Forms.CheckBox
    Friend WithEvents ChkLTaxPyr As System.Windows.Forms.CheckBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents ChkServRecpt As System.Windows.Forms.CheckBox
    Friend WithEvents ChkServPrvd As System.Windows.Forms.CheckBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ChkAnyPrvTx As System.Windows.Forms.CheckBox
    Friend WithEvents ChkInpServDist As System.Windows.Forms.CheckBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents TxtAmdntDate As myNTOOL.imsTools.Mydate1.MyDate
    Friend WithEvents CmbApplType As System.Windows.Forms.ComboBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents PnlPrmsDet As System.Windows.Forms.Panel
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents btnCopyAddress As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TxtPremCode As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents BtnPartner As System.Windows.Forms.Button
    Friend WithEvents CmbPubPvt As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TxtPanName As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents BtnRetST1 As System.Windows.Forms.Button
    Friend WithEvents lblLLP As System.Windows.Forms.Label
    Friend WithEvents btnVerify As System.Windows.Forms.Button
    Friend WithEvents chkHUF As System.Windows.Forms.CheckBox
End Class
