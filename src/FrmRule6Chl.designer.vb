Partial Class FrmRule6Chl
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.PnlEntr = New System.Windows.Forms.Panel
        Me.Label9 = New System.Windows.Forms.Label
        Me.TxtCCEssRate = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtCCEss = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label10 = New System.Windows.Forms.Label
        Me.BtnPartyHelp = New System.Windows.Forms.Button
        Me.CmbIPName = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.TxtSheRate = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtEdRate = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtSRate = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label247 = New System.Windows.Forms.Label
        Me.TxtIBillDt = New myNTOOL.imsTools.Mydate1.MyDate
        Me.TxtIPAddr = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label246 = New System.Windows.Forms.Label
        Me.TxtIRegNo = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label245 = New System.Windows.Forms.Label
        Me.Label244 = New System.Windows.Forms.Label
        Me.Label243 = New System.Windows.Forms.Label
        Me.TxtICrdDate = New myNTOOL.imsTools.Mydate1.MyDate
        Me.TxtIDocNo = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label2 = New System.Windows.Forms.Label
        Me.BtnSave = New System.Windows.Forms.Button
        Me.BtnBack = New System.Windows.Forms.Button
        Me.TxtITotCrdt = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label254 = New System.Windows.Forms.Label
        Me.TxtISheCess = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label255 = New System.Windows.Forms.Label
        Me.TxtIEduCess = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label256 = New System.Windows.Forms.Label
        Me.TxtISTax = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label257 = New System.Windows.Forms.Label
        Me.Label260 = New System.Windows.Forms.Label
        Me.Label265 = New System.Windows.Forms.Label
        Me.CmbIAllServ = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.TxtIBillVal = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtIpSearch = New System.Windows.Forms.TextBox
        Me.DGrdLst = New System.Windows.Forms.DataGridView
        Me.DCrDate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DOCNO = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.IPServName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.IVAL = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ICR = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TAXVAL = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CESSVAL = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SHEVAL = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.REGNO = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CNCESS = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PNAME = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.BDATE = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.IADDR = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TAXR = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CESSR = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SHERATE = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CCessR = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ISERV = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TABID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CrDate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Label294 = New System.Windows.Forms.Label
        Me.BtnNew = New System.Windows.Forms.Button
        Me.BtnMod = New System.Windows.Forms.Button
        Me.BtnRem = New System.Windows.Forms.Button
        Me.BtnExit = New System.Windows.Forms.Button
        Me.PnlDGrd = New myNTOOL.imsTools.MyPnlDGrdLst
        Me.BtnPrnt = New System.Windows.Forms.Button
        Me.PnlMonSel = New System.Windows.Forms.Panel
        Me.TxtTDate = New System.Windows.Forms.TextBox
        Me.Label298 = New System.Windows.Forms.Label
        Me.TxtFDate = New System.Windows.Forms.TextBox
        Me.Label297 = New System.Windows.Forms.Label
        Me.BtnMonSel = New System.Windows.Forms.Button
        Me.CmbMonQtr = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtKCCRate = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.txtKCC = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.lblKCC = New System.Windows.Forms.Label
        Me.PnlEntr.SuspendLayout()
        CType(Me.DGrdLst, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlDGrd.SuspendLayout()
        Me.PnlMonSel.SuspendLayout()
        Me.SuspendLayout()
        '
        'PnlEntr
        '
        Me.PnlEntr.BackColor = System.Drawing.Color.White
        Me.PnlEntr.Controls.Add(Me.Label7)
        Me.PnlEntr.Controls.Add(Me.txtKCCRate)
        Me.PnlEntr.Controls.Add(Me.txtKCC)
        Me.PnlEntr.Controls.Add(Me.lblKCC)
        Me.PnlEntr.Controls.Add(Me.Label9)
        Me.PnlEntr.Controls.Add(Me.TxtCCEssRate)
        Me.PnlEntr.Controls.Add(Me.TxtCCEss)
        Me.PnlEntr.Controls.Add(Me.Label10)
        Me.PnlEntr.Controls.Add(Me.BtnPartyHelp)
        Me.PnlEntr.Controls.Add(Me.CmbIPName)
        Me.PnlEntr.Controls.Add(Me.Label4)
        Me.PnlEntr.Controls.Add(Me.Label3)
        Me.PnlEntr.Controls.Add(Me.TxtSheRate)
        Me.PnlEntr.Controls.Add(Me.TxtEdRate)
        Me.PnlEntr.Controls.Add(Me.TxtSRate)
        Me.PnlEntr.Controls.Add(Me.Label247)
        Me.PnlEntr.Controls.Add(Me.TxtIBillDt)
        Me.PnlEntr.Controls.Add(Me.TxtIPAddr)
        Me.PnlEntr.Controls.Add(Me.Label246)
        Me.PnlEntr.Controls.Add(Me.TxtIRegNo)
        Me.PnlEntr.Controls.Add(Me.Label245)
        Me.PnlEntr.Controls.Add(Me.Label244)
        Me.PnlEntr.Controls.Add(Me.Label243)
        Me.PnlEntr.Controls.Add(Me.TxtICrdDate)
        Me.PnlEntr.Controls.Add(Me.TxtIDocNo)
        Me.PnlEntr.Controls.Add(Me.Label2)
        Me.PnlEntr.Controls.Add(Me.BtnSave)
        Me.PnlEntr.Controls.Add(Me.BtnBack)
        Me.PnlEntr.Controls.Add(Me.TxtITotCrdt)
        Me.PnlEntr.Controls.Add(Me.Label254)
        Me.PnlEntr.Controls.Add(Me.TxtISheCess)
        Me.PnlEntr.Controls.Add(Me.Label255)
        Me.PnlEntr.Controls.Add(Me.TxtIEduCess)
        Me.PnlEntr.Controls.Add(Me.Label256)
        Me.PnlEntr.Controls.Add(Me.TxtISTax)
        Me.PnlEntr.Controls.Add(Me.Label257)
        Me.PnlEntr.Controls.Add(Me.Label260)
        Me.PnlEntr.Controls.Add(Me.Label265)
        Me.PnlEntr.Controls.Add(Me.CmbIAllServ)
        Me.PnlEntr.Controls.Add(Me.Label1)
        Me.PnlEntr.Controls.Add(Me.TxtIBillVal)
        Me.PnlEntr.Location = New System.Drawing.Point(2, 51)
        Me.PnlEntr.Name = "PnlEntr"
        Me.PnlEntr.Size = New System.Drawing.Size(787, 467)
        Me.PnlEntr.TabIndex = 1
        Me.PnlEntr.Visible = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(299, 384)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(18, 15)
        Me.Label9.TabIndex = 239
        Me.Label9.Text = "%"
        '
        'TxtCCEssRate
        '
        Me.TxtCCEssRate.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCCEssRate.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCCEssRate.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCCEssRate.AllowHelp = False
        Me.TxtCCEssRate.AllowsNegative = False
        Me.TxtCCEssRate.AllowsSpaces = True
        Me.TxtCCEssRate.AllowType = False
        Me.TxtCCEssRate.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtCCEssRate.BackColor = System.Drawing.Color.White
        Me.TxtCCEssRate.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCCEssRate.CharCase = False
        Me.TxtCCEssRate.conStr = Nothing
        Me.TxtCCEssRate.DecimalsPlaces = CType(2, Short)
        Me.TxtCCEssRate.EnableHelpButton = False
        Me.TxtCCEssRate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCCEssRate.ForeColor = System.Drawing.Color.Black
        Me.TxtCCEssRate.HasParentCntrl = True
        Me.TxtCCEssRate.HelpFieldName = ""
        Me.TxtCCEssRate.HelpImage = Nothing
        Me.TxtCCEssRate.HelpKeyField = ""
        Me.TxtCCEssRate.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCCEssRate.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCCEssRate.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCCEssRate.Location = New System.Drawing.Point(246, 381)
        Me.TxtCCEssRate.MaxLength = 20
        Me.TxtCCEssRate.MaxValue = 999999999999999.0R
        Me.TxtCCEssRate.MinValue = 0
        Me.TxtCCEssRate.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.PERCENTAGE
        Me.TxtCCEssRate.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.sing
        Me.TxtCCEssRate.Name = "TxtCCEssRate"
        Me.TxtCCEssRate.OpenHelpUp = False
        Me.TxtCCEssRate.PinCode = False
        Me.TxtCCEssRate.Size = New System.Drawing.Size(51, 21)
        Me.TxtCCEssRate.TabIndex = 14
        Me.TxtCCEssRate.TableName = ""
        Me.TxtCCEssRate.Text = "0"
        Me.TxtCCEssRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCCEss
        '
        Me.TxtCCEss.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCCEss.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCCEss.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCCEss.AllowHelp = False
        Me.TxtCCEss.AllowsNegative = False
        Me.TxtCCEss.AllowsSpaces = True
        Me.TxtCCEss.AllowType = False
        Me.TxtCCEss.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtCCEss.BackColor = System.Drawing.Color.SeaShell
        Me.TxtCCEss.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCCEss.CharCase = False
        Me.TxtCCEss.conStr = Nothing
        Me.TxtCCEss.DecimalsPlaces = CType(2, Short)
        Me.TxtCCEss.Enabled = False
        Me.TxtCCEss.EnableHelpButton = False
        Me.TxtCCEss.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCCEss.ForeColor = System.Drawing.Color.Black
        Me.TxtCCEss.HasParentCntrl = True
        Me.TxtCCEss.HelpFieldName = ""
        Me.TxtCCEss.HelpImage = Nothing
        Me.TxtCCEss.HelpKeyField = ""
        Me.TxtCCEss.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCCEss.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCCEss.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCCEss.Location = New System.Drawing.Point(323, 381)
        Me.TxtCCEss.MaxLength = 20
        Me.TxtCCEss.MaxValue = 999999999999999.0R
        Me.TxtCCEss.MinValue = 0
        Me.TxtCCEss.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.PERCENTAGE
        Me.TxtCCEss.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.sing
        Me.TxtCCEss.Name = "TxtCCEss"
        Me.TxtCCEss.OpenHelpUp = False
        Me.TxtCCEss.PinCode = False
        Me.TxtCCEss.Size = New System.Drawing.Size(100, 21)
        Me.TxtCCEss.TabIndex = 15
        Me.TxtCCEss.TableName = ""
        Me.TxtCCEss.TabStop = False
        Me.TxtCCEss.Text = "0"
        Me.TxtCCEss.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(107, 384)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(76, 15)
        Me.Label10.TabIndex = 238
        Me.Label10.Text = "d)  S B Cess"
        '
        'BtnPartyHelp
        '
        Me.BtnPartyHelp.Location = New System.Drawing.Point(716, 99)
        Me.BtnPartyHelp.Name = "BtnPartyHelp"
        Me.BtnPartyHelp.Size = New System.Drawing.Size(31, 23)
        Me.BtnPartyHelp.TabIndex = 155
        Me.BtnPartyHelp.Text = "F1"
        Me.BtnPartyHelp.UseVisualStyleBackColor = True
        '
        'CmbIPName
        '
        Me.CmbIPName.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.CmbIPName.ActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.CmbIPName.ActiveForeColor = System.Drawing.Color.Black
        Me.CmbIPName.AllowHelp = False
        Me.CmbIPName.AllowsNegative = False
        Me.CmbIPName.AllowsSpaces = True
        Me.CmbIPName.AllowType = False
        Me.CmbIPName.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.CmbIPName.BackColor = System.Drawing.Color.White
        Me.CmbIPName.CharCase = True
        Me.CmbIPName.conStr = Nothing
        Me.CmbIPName.DecimalsPlaces = CType(0, Short)
        Me.CmbIPName.EnableHelpButton = False
        Me.CmbIPName.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.CmbIPName.ForeColor = System.Drawing.Color.Black
        Me.CmbIPName.HasParentCntrl = True
        Me.CmbIPName.HelpFieldName = ""
        Me.CmbIPName.HelpImage = Nothing
        Me.CmbIPName.HelpKeyField = ""
        Me.CmbIPName.InActiveBackColor = System.Drawing.Color.White
        Me.CmbIPName.InActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.CmbIPName.InActiveForeColor = System.Drawing.Color.Black
        Me.CmbIPName.Location = New System.Drawing.Point(323, 101)
        Me.CmbIPName.MaxLength = 100
        Me.CmbIPName.MaxValue = 999999999999999.0R
        Me.CmbIPName.MinValue = 0
        Me.CmbIPName.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.Others
        Me.CmbIPName.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.sing
        Me.CmbIPName.Name = "CmbIPName"
        Me.CmbIPName.OpenHelpUp = False
        Me.CmbIPName.PinCode = False
        Me.CmbIPName.Size = New System.Drawing.Size(387, 21)
        Me.CmbIPName.TabIndex = 2
        Me.CmbIPName.TableName = ""
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(301, 357)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(18, 15)
        Me.Label4.TabIndex = 134
        Me.Label4.Text = "%"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(301, 331)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(18, 15)
        Me.Label3.TabIndex = 133
        Me.Label3.Text = "%"
        '
        'TxtSheRate
        '
        Me.TxtSheRate.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtSheRate.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSheRate.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtSheRate.AllowHelp = False
        Me.TxtSheRate.AllowsNegative = False
        Me.TxtSheRate.AllowsSpaces = True
        Me.TxtSheRate.AllowType = False
        Me.TxtSheRate.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtSheRate.BackColor = System.Drawing.Color.White
        Me.TxtSheRate.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtSheRate.CharCase = False
        Me.TxtSheRate.conStr = Nothing
        Me.TxtSheRate.DecimalsPlaces = CType(2, Short)
        Me.TxtSheRate.EnableHelpButton = False
        Me.TxtSheRate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSheRate.ForeColor = System.Drawing.Color.Black
        Me.TxtSheRate.HasParentCntrl = True
        Me.TxtSheRate.HelpFieldName = ""
        Me.TxtSheRate.HelpImage = Nothing
        Me.TxtSheRate.HelpKeyField = ""
        Me.TxtSheRate.InActiveBackColor = System.Drawing.Color.White
        Me.TxtSheRate.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSheRate.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtSheRate.Location = New System.Drawing.Point(246, 354)
        Me.TxtSheRate.MaxLength = 20
        Me.TxtSheRate.MaxValue = 999999999999999.0R
        Me.TxtSheRate.MinValue = 0
        Me.TxtSheRate.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.PERCENTAGE
        Me.TxtSheRate.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.sing
        Me.TxtSheRate.Name = "TxtSheRate"
        Me.TxtSheRate.OpenHelpUp = False
        Me.TxtSheRate.PinCode = False
        Me.TxtSheRate.Size = New System.Drawing.Size(51, 21)
        Me.TxtSheRate.TabIndex = 12
        Me.TxtSheRate.TableName = ""
        Me.TxtSheRate.Text = "0"
        Me.TxtSheRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtEdRate
        '
        Me.TxtEdRate.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtEdRate.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtEdRate.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtEdRate.AllowHelp = False
        Me.TxtEdRate.AllowsNegative = False
        Me.TxtEdRate.AllowsSpaces = True
        Me.TxtEdRate.AllowType = False
        Me.TxtEdRate.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtEdRate.BackColor = System.Drawing.Color.White
        Me.TxtEdRate.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtEdRate.CharCase = False
        Me.TxtEdRate.conStr = Nothing
        Me.TxtEdRate.DecimalsPlaces = CType(2, Short)
        Me.TxtEdRate.EnableHelpButton = False
        Me.TxtEdRate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEdRate.ForeColor = System.Drawing.Color.Black
        Me.TxtEdRate.HasParentCntrl = True
        Me.TxtEdRate.HelpFieldName = ""
        Me.TxtEdRate.HelpImage = Nothing
        Me.TxtEdRate.HelpKeyField = ""
        Me.TxtEdRate.InActiveBackColor = System.Drawing.Color.White
        Me.TxtEdRate.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtEdRate.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtEdRate.Location = New System.Drawing.Point(246, 328)
        Me.TxtEdRate.MaxLength = 20
        Me.TxtEdRate.MaxValue = 999999999999999.0R
        Me.TxtEdRate.MinValue = 0
        Me.TxtEdRate.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.PERCENTAGE
        Me.TxtEdRate.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.sing
        Me.TxtEdRate.Name = "TxtEdRate"
        Me.TxtEdRate.OpenHelpUp = False
        Me.TxtEdRate.PinCode = False
        Me.TxtEdRate.Size = New System.Drawing.Size(51, 21)
        Me.TxtEdRate.TabIndex = 10
        Me.TxtEdRate.TableName = ""
        Me.TxtEdRate.Text = "0"
        Me.TxtEdRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtSRate
        '
        Me.TxtSRate.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtSRate.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSRate.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtSRate.AllowHelp = False
        Me.TxtSRate.AllowsNegative = False
        Me.TxtSRate.AllowsSpaces = True
        Me.TxtSRate.AllowType = False
        Me.TxtSRate.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtSRate.BackColor = System.Drawing.Color.White
        Me.TxtSRate.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtSRate.CharCase = False
        Me.TxtSRate.conStr = Nothing
        Me.TxtSRate.DecimalsPlaces = CType(2, Short)
        Me.TxtSRate.EnableHelpButton = False
        Me.TxtSRate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSRate.ForeColor = System.Drawing.Color.Black
        Me.TxtSRate.HasParentCntrl = True
        Me.TxtSRate.HelpFieldName = ""
        Me.TxtSRate.HelpImage = Nothing
        Me.TxtSRate.HelpKeyField = ""
        Me.TxtSRate.InActiveBackColor = System.Drawing.Color.White
        Me.TxtSRate.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSRate.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtSRate.Location = New System.Drawing.Point(246, 302)
        Me.TxtSRate.MaxLength = 20
        Me.TxtSRate.MaxValue = 999999999999999.0R
        Me.TxtSRate.MinValue = 0
        Me.TxtSRate.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.PERCENTAGE
        Me.TxtSRate.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.sing
        Me.TxtSRate.Name = "TxtSRate"
        Me.TxtSRate.OpenHelpUp = False
        Me.TxtSRate.PinCode = False
        Me.TxtSRate.Size = New System.Drawing.Size(51, 21)
        Me.TxtSRate.TabIndex = 8
        Me.TxtSRate.TableName = ""
        Me.TxtSRate.Text = "0"
        Me.TxtSRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label247
        '
        Me.Label247.AutoSize = True
        Me.Label247.BackColor = System.Drawing.Color.Transparent
        Me.Label247.Location = New System.Drawing.Point(107, 249)
        Me.Label247.Name = "Label247"
        Me.Label247.Size = New System.Drawing.Size(58, 15)
        Me.Label247.TabIndex = 124
        Me.Label247.Text = "Ref. Date"
        '
        'TxtIBillDt
        '
        Me.TxtIBillDt.ActiveBackColor = System.Drawing.Color.Yellow
        Me.TxtIBillDt.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.TxtIBillDt.ActiveForeColor = System.Drawing.Color.Red
        Me.TxtIBillDt.AllowBlank = True
        Me.TxtIBillDt.CalOnUp = False
        Me.TxtIBillDt.calVisible = False
        Me.TxtIBillDt.ForeColor = System.Drawing.Color.Black
        Me.TxtIBillDt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtIBillDt.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.TxtIBillDt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtIBillDt.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.TxtIBillDt.Location = New System.Drawing.Point(323, 246)
        Me.TxtIBillDt.Mask = "00/00/0000"
        Me.TxtIBillDt.MaxDate = New Date(CType(0, Long))
        Me.TxtIBillDt.MinDate = New Date(CType(0, Long))
        Me.TxtIBillDt.Name = "TxtIBillDt"
        Me.TxtIBillDt.ShowCalButton = False
        Me.TxtIBillDt.Size = New System.Drawing.Size(72, 21)
        Me.TxtIBillDt.TabIndex = 6
        Me.TxtIBillDt.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.TxtIBillDt.ToolTipText = "Invalid Date !!"
        Me.TxtIBillDt.ValidatingType = GetType(Date)
        '
        'TxtIPAddr
        '
        Me.TxtIPAddr.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtIPAddr.ActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtIPAddr.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtIPAddr.AllowHelp = False
        Me.TxtIPAddr.AllowsNegative = False
        Me.TxtIPAddr.AllowsSpaces = True
        Me.TxtIPAddr.AllowType = False
        Me.TxtIPAddr.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtIPAddr.BackColor = System.Drawing.Color.White
        Me.TxtIPAddr.CharCase = True
        Me.TxtIPAddr.conStr = Nothing
        Me.TxtIPAddr.DecimalsPlaces = CType(0, Short)
        Me.TxtIPAddr.EnableHelpButton = False
        Me.TxtIPAddr.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtIPAddr.ForeColor = System.Drawing.Color.Black
        Me.TxtIPAddr.HasParentCntrl = True
        Me.TxtIPAddr.HelpFieldName = ""
        Me.TxtIPAddr.HelpImage = Nothing
        Me.TxtIPAddr.HelpKeyField = ""
        Me.TxtIPAddr.InActiveBackColor = System.Drawing.Color.White
        Me.TxtIPAddr.InActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtIPAddr.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtIPAddr.Location = New System.Drawing.Point(323, 154)
        Me.TxtIPAddr.MaxLength = 100
        Me.TxtIPAddr.MaxValue = 999999999999999.0R
        Me.TxtIPAddr.MinValue = 0
        Me.TxtIPAddr.Multiline = True
        Me.TxtIPAddr.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.Others
        Me.TxtIPAddr.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.sing
        Me.TxtIPAddr.Name = "TxtIPAddr"
        Me.TxtIPAddr.OpenHelpUp = False
        Me.TxtIPAddr.PinCode = False
        Me.TxtIPAddr.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtIPAddr.Size = New System.Drawing.Size(424, 46)
        Me.TxtIPAddr.TabIndex = 4
        Me.TxtIPAddr.TableName = ""
        '
        'Label246
        '
        Me.Label246.AutoSize = True
        Me.Label246.BackColor = System.Drawing.Color.Transparent
        Me.Label246.Location = New System.Drawing.Point(107, 154)
        Me.Label246.Name = "Label246"
        Me.Label246.Size = New System.Drawing.Size(53, 15)
        Me.Label246.TabIndex = 121
        Me.Label246.Text = "Address"
        '
        'TxtIRegNo
        '
        Me.TxtIRegNo.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtIRegNo.ActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtIRegNo.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtIRegNo.AllowHelp = False
        Me.TxtIRegNo.AllowsNegative = False
        Me.TxtIRegNo.AllowsSpaces = True
        Me.TxtIRegNo.AllowType = False
        Me.TxtIRegNo.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtIRegNo.BackColor = System.Drawing.Color.White
        Me.TxtIRegNo.CharCase = True
        Me.TxtIRegNo.conStr = Nothing
        Me.TxtIRegNo.DecimalsPlaces = CType(0, Short)
        Me.TxtIRegNo.EnableHelpButton = False
        Me.TxtIRegNo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtIRegNo.ForeColor = System.Drawing.Color.Black
        Me.TxtIRegNo.HasParentCntrl = True
        Me.TxtIRegNo.HelpFieldName = ""
        Me.TxtIRegNo.HelpImage = Nothing
        Me.TxtIRegNo.HelpKeyField = ""
        Me.TxtIRegNo.InActiveBackColor = System.Drawing.Color.White
        Me.TxtIRegNo.InActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtIRegNo.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtIRegNo.Location = New System.Drawing.Point(323, 128)
        Me.TxtIRegNo.MaxLength = 100
        Me.TxtIRegNo.MaxValue = 999999999999999.0R
        Me.TxtIRegNo.MinValue = 0
        Me.TxtIRegNo.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.Others
        Me.TxtIRegNo.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.sing
        Me.TxtIRegNo.Name = "TxtIRegNo"
        Me.TxtIRegNo.OpenHelpUp = False
        Me.TxtIRegNo.PinCode = False
        Me.TxtIRegNo.Size = New System.Drawing.Size(169, 21)
        Me.TxtIRegNo.TabIndex = 3
        Me.TxtIRegNo.TableName = ""
        '
        'Label245
        '
        Me.Label245.AutoSize = True
        Me.Label245.BackColor = System.Drawing.Color.Transparent
        Me.Label245.Location = New System.Drawing.Point(107, 131)
        Me.Label245.Name = "Label245"
        Me.Label245.Size = New System.Drawing.Size(96, 15)
        Me.Label245.TabIndex = 119
        Me.Label245.Text = "Registration No."
        '
        'Label244
        '
        Me.Label244.AutoSize = True
        Me.Label244.BackColor = System.Drawing.Color.Transparent
        Me.Label244.Location = New System.Drawing.Point(107, 104)
        Me.Label244.Name = "Label244"
        Me.Label244.Size = New System.Drawing.Size(71, 15)
        Me.Label244.TabIndex = 118
        Me.Label244.Text = "Party Name"
        '
        'Label243
        '
        Me.Label243.AutoSize = True
        Me.Label243.BackColor = System.Drawing.Color.Transparent
        Me.Label243.Location = New System.Drawing.Point(107, 25)
        Me.Label243.Name = "Label243"
        Me.Label243.Size = New System.Drawing.Size(33, 15)
        Me.Label243.TabIndex = 116
        Me.Label243.Text = "Date"
        '
        'TxtICrdDate
        '
        Me.TxtICrdDate.ActiveBackColor = System.Drawing.Color.Yellow
        Me.TxtICrdDate.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.TxtICrdDate.ActiveForeColor = System.Drawing.Color.Red
        Me.TxtICrdDate.AllowBlank = True
        Me.TxtICrdDate.CalOnUp = False
        Me.TxtICrdDate.calVisible = False
        Me.TxtICrdDate.ForeColor = System.Drawing.Color.Black
        Me.TxtICrdDate.InActiveBackColor = System.Drawing.Color.White
        Me.TxtICrdDate.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.TxtICrdDate.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtICrdDate.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.TxtICrdDate.Location = New System.Drawing.Point(323, 22)
        Me.TxtICrdDate.Mask = "00/00/0000"
        Me.TxtICrdDate.MaxDate = New Date(CType(0, Long))
        Me.TxtICrdDate.MinDate = New Date(CType(0, Long))
        Me.TxtICrdDate.Name = "TxtICrdDate"
        Me.TxtICrdDate.ShowCalButton = False
        Me.TxtICrdDate.Size = New System.Drawing.Size(72, 21)
        Me.TxtICrdDate.TabIndex = 0
        Me.TxtICrdDate.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.TxtICrdDate.ToolTipText = "Invalid Date !!"
        Me.TxtICrdDate.ValidatingType = GetType(Date)
        '
        'TxtIDocNo
        '
        Me.TxtIDocNo.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtIDocNo.ActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtIDocNo.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtIDocNo.AllowHelp = False
        Me.TxtIDocNo.AllowsNegative = False
        Me.TxtIDocNo.AllowsSpaces = True
        Me.TxtIDocNo.AllowType = False
        Me.TxtIDocNo.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtIDocNo.BackColor = System.Drawing.Color.White
        Me.TxtIDocNo.CharCase = True
        Me.TxtIDocNo.conStr = Nothing
        Me.TxtIDocNo.DecimalsPlaces = CType(0, Short)
        Me.TxtIDocNo.EnableHelpButton = False
        Me.TxtIDocNo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtIDocNo.ForeColor = System.Drawing.Color.Black
        Me.TxtIDocNo.HasParentCntrl = True
        Me.TxtIDocNo.HelpFieldName = ""
        Me.TxtIDocNo.HelpImage = Nothing
        Me.TxtIDocNo.HelpKeyField = ""
        Me.TxtIDocNo.InActiveBackColor = System.Drawing.Color.White
        Me.TxtIDocNo.InActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtIDocNo.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtIDocNo.Location = New System.Drawing.Point(323, 48)
        Me.TxtIDocNo.MaxLength = 100
        Me.TxtIDocNo.MaxValue = 999999999999999.0R
        Me.TxtIDocNo.MinValue = 0
        Me.TxtIDocNo.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.Others
        Me.TxtIDocNo.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.sing
        Me.TxtIDocNo.Name = "TxtIDocNo"
        Me.TxtIDocNo.OpenHelpUp = False
        Me.TxtIDocNo.PinCode = False
        Me.TxtIDocNo.Size = New System.Drawing.Size(211, 21)
        Me.TxtIDocNo.TabIndex = 1
        Me.TxtIDocNo.TableName = ""
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(107, 51)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(86, 15)
        Me.Label2.TabIndex = 113
        Me.Label2.Text = "Document No."
        '
        'BtnSave
        '
        Me.BtnSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnSave.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSave.ForeColor = System.Drawing.Color.Black
        Me.BtnSave.Location = New System.Drawing.Point(686, 410)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(61, 42)
        Me.BtnSave.TabIndex = 20
        Me.BtnSave.Text = "F10" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Save"
        Me.BtnSave.UseVisualStyleBackColor = False
        '
        'BtnBack
        '
        Me.BtnBack.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnBack.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBack.ForeColor = System.Drawing.Color.Black
        Me.BtnBack.Location = New System.Drawing.Point(40, 410)
        Me.BtnBack.Name = "BtnBack"
        Me.BtnBack.Size = New System.Drawing.Size(61, 42)
        Me.BtnBack.TabIndex = 21
        Me.BtnBack.Text = "F6" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Back"
        Me.BtnBack.UseVisualStyleBackColor = False
        '
        'TxtITotCrdt
        '
        Me.TxtITotCrdt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtITotCrdt.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtITotCrdt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtITotCrdt.AllowHelp = False
        Me.TxtITotCrdt.AllowsNegative = False
        Me.TxtITotCrdt.AllowsSpaces = True
        Me.TxtITotCrdt.AllowType = False
        Me.TxtITotCrdt.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtITotCrdt.BackColor = System.Drawing.Color.Azure
        Me.TxtITotCrdt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtITotCrdt.CharCase = False
        Me.TxtITotCrdt.conStr = Nothing
        Me.TxtITotCrdt.DecimalsPlaces = CType(2, Short)
        Me.TxtITotCrdt.Enabled = False
        Me.TxtITotCrdt.EnableHelpButton = False
        Me.TxtITotCrdt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtITotCrdt.ForeColor = System.Drawing.Color.Black
        Me.TxtITotCrdt.HasParentCntrl = True
        Me.TxtITotCrdt.HelpFieldName = ""
        Me.TxtITotCrdt.HelpImage = Nothing
        Me.TxtITotCrdt.HelpKeyField = ""
        Me.TxtITotCrdt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtITotCrdt.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtITotCrdt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtITotCrdt.Location = New System.Drawing.Point(323, 429)
        Me.TxtITotCrdt.MaxLength = 20
        Me.TxtITotCrdt.MaxValue = 999999999999999.0R
        Me.TxtITotCrdt.MinValue = 0
        Me.TxtITotCrdt.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.PERCENTAGE
        Me.TxtITotCrdt.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.sing
        Me.TxtITotCrdt.Name = "TxtITotCrdt"
        Me.TxtITotCrdt.OpenHelpUp = False
        Me.TxtITotCrdt.PinCode = False
        Me.TxtITotCrdt.Size = New System.Drawing.Size(100, 21)
        Me.TxtITotCrdt.TabIndex = 16
        Me.TxtITotCrdt.TableName = ""
        Me.TxtITotCrdt.TabStop = False
        Me.TxtITotCrdt.Text = "0"
        Me.TxtITotCrdt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label254
        '
        Me.Label254.AutoSize = True
        Me.Label254.BackColor = System.Drawing.Color.Transparent
        Me.Label254.Location = New System.Drawing.Point(107, 432)
        Me.Label254.Name = "Label254"
        Me.Label254.Size = New System.Drawing.Size(111, 15)
        Me.Label254.TabIndex = 84
        Me.Label254.Text = "Total Tax (a + b + c)"
        '
        'TxtISheCess
        '
        Me.TxtISheCess.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtISheCess.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtISheCess.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtISheCess.AllowHelp = False
        Me.TxtISheCess.AllowsNegative = False
        Me.TxtISheCess.AllowsSpaces = True
        Me.TxtISheCess.AllowType = False
        Me.TxtISheCess.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtISheCess.BackColor = System.Drawing.Color.SeaShell
        Me.TxtISheCess.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtISheCess.CharCase = False
        Me.TxtISheCess.conStr = Nothing
        Me.TxtISheCess.DecimalsPlaces = CType(2, Short)
        Me.TxtISheCess.Enabled = False
        Me.TxtISheCess.EnableHelpButton = False
        Me.TxtISheCess.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtISheCess.ForeColor = System.Drawing.Color.Black
        Me.TxtISheCess.HasParentCntrl = True
        Me.TxtISheCess.HelpFieldName = ""
        Me.TxtISheCess.HelpImage = Nothing
        Me.TxtISheCess.HelpKeyField = ""
        Me.TxtISheCess.InActiveBackColor = System.Drawing.Color.White
        Me.TxtISheCess.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtISheCess.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtISheCess.Location = New System.Drawing.Point(323, 354)
        Me.TxtISheCess.MaxLength = 20
        Me.TxtISheCess.MaxValue = 999999999999999.0R
        Me.TxtISheCess.MinValue = 0
        Me.TxtISheCess.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.PERCENTAGE
        Me.TxtISheCess.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.sing
        Me.TxtISheCess.Name = "TxtISheCess"
        Me.TxtISheCess.OpenHelpUp = False
        Me.TxtISheCess.PinCode = False
        Me.TxtISheCess.Size = New System.Drawing.Size(100, 21)
        Me.TxtISheCess.TabIndex = 13
        Me.TxtISheCess.TableName = ""
        Me.TxtISheCess.TabStop = False
        Me.TxtISheCess.Text = "0"
        Me.TxtISheCess.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label255
        '
        Me.Label255.AutoSize = True
        Me.Label255.BackColor = System.Drawing.Color.Transparent
        Me.Label255.Location = New System.Drawing.Point(107, 357)
        Me.Label255.Name = "Label255"
        Me.Label255.Size = New System.Drawing.Size(81, 15)
        Me.Label255.TabIndex = 82
        Me.Label255.Text = "c)  SHE Cess"
        '
        'TxtIEduCess
        '
        Me.TxtIEduCess.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtIEduCess.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIEduCess.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtIEduCess.AllowHelp = False
        Me.TxtIEduCess.AllowsNegative = False
        Me.TxtIEduCess.AllowsSpaces = True
        Me.TxtIEduCess.AllowType = False
        Me.TxtIEduCess.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtIEduCess.BackColor = System.Drawing.Color.SeaShell
        Me.TxtIEduCess.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtIEduCess.CharCase = False
        Me.TxtIEduCess.conStr = Nothing
        Me.TxtIEduCess.DecimalsPlaces = CType(2, Short)
        Me.TxtIEduCess.Enabled = False
        Me.TxtIEduCess.EnableHelpButton = False
        Me.TxtIEduCess.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIEduCess.ForeColor = System.Drawing.Color.Black
        Me.TxtIEduCess.HasParentCntrl = True
        Me.TxtIEduCess.HelpFieldName = ""
        Me.TxtIEduCess.HelpImage = Nothing
        Me.TxtIEduCess.HelpKeyField = ""
        Me.TxtIEduCess.InActiveBackColor = System.Drawing.Color.White
        Me.TxtIEduCess.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIEduCess.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtIEduCess.Location = New System.Drawing.Point(323, 328)
        Me.TxtIEduCess.MaxLength = 20
        Me.TxtIEduCess.MaxValue = 999999999999999.0R
        Me.TxtIEduCess.MinValue = 0
        Me.TxtIEduCess.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.PERCENTAGE
        Me.TxtIEduCess.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.sing
        Me.TxtIEduCess.Name = "TxtIEduCess"
        Me.TxtIEduCess.OpenHelpUp = False
        Me.TxtIEduCess.PinCode = False
        Me.TxtIEduCess.Size = New System.Drawing.Size(100, 21)
        Me.TxtIEduCess.TabIndex = 11
        Me.TxtIEduCess.TableName = ""
        Me.TxtIEduCess.TabStop = False
        Me.TxtIEduCess.Text = "0"
        Me.TxtIEduCess.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label256
        '
        Me.Label256.AutoSize = True
        Me.Label256.BackColor = System.Drawing.Color.Transparent
        Me.Label256.Location = New System.Drawing.Point(107, 331)
        Me.Label256.Name = "Label256"
        Me.Label256.Size = New System.Drawing.Size(112, 15)
        Me.Label256.TabIndex = 80
        Me.Label256.Text = "b)  Education Cess"
        '
        'TxtISTax
        '
        Me.TxtISTax.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtISTax.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtISTax.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtISTax.AllowHelp = False
        Me.TxtISTax.AllowsNegative = False
        Me.TxtISTax.AllowsSpaces = True
        Me.TxtISTax.AllowType = False
        Me.TxtISTax.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtISTax.BackColor = System.Drawing.Color.SeaShell
        Me.TxtISTax.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtISTax.CharCase = False
        Me.TxtISTax.conStr = Nothing
        Me.TxtISTax.DecimalsPlaces = CType(2, Short)
        Me.TxtISTax.Enabled = False
        Me.TxtISTax.EnableHelpButton = False
        Me.TxtISTax.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtISTax.ForeColor = System.Drawing.Color.Black
        Me.TxtISTax.HasParentCntrl = True
        Me.TxtISTax.HelpFieldName = ""
        Me.TxtISTax.HelpImage = Nothing
        Me.TxtISTax.HelpKeyField = ""
        Me.TxtISTax.InActiveBackColor = System.Drawing.Color.White
        Me.TxtISTax.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtISTax.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtISTax.Location = New System.Drawing.Point(323, 302)
        Me.TxtISTax.MaxLength = 20
        Me.TxtISTax.MaxValue = 999999999999999.0R
        Me.TxtISTax.MinValue = 0
        Me.TxtISTax.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.PERCENTAGE
        Me.TxtISTax.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.sing
        Me.TxtISTax.Name = "TxtISTax"
        Me.TxtISTax.OpenHelpUp = False
        Me.TxtISTax.PinCode = False
        Me.TxtISTax.Size = New System.Drawing.Size(100, 21)
        Me.TxtISTax.TabIndex = 9
        Me.TxtISTax.TableName = ""
        Me.TxtISTax.TabStop = False
        Me.TxtISTax.Text = "0"
        Me.TxtISTax.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label257
        '
        Me.Label257.AutoSize = True
        Me.Label257.BackColor = System.Drawing.Color.Transparent
        Me.Label257.Location = New System.Drawing.Point(107, 305)
        Me.Label257.Name = "Label257"
        Me.Label257.Size = New System.Drawing.Size(132, 15)
        Me.Label257.TabIndex = 78
        Me.Label257.Text = "a)  Service Tax Payable"
        '
        'Label260
        '
        Me.Label260.AutoSize = True
        Me.Label260.BackColor = System.Drawing.Color.Transparent
        Me.Label260.Location = New System.Drawing.Point(107, 280)
        Me.Label260.Name = "Label260"
        Me.Label260.Size = New System.Drawing.Size(66, 15)
        Me.Label260.TabIndex = 71
        Me.Label260.Text = "Total Value"
        '
        'Label265
        '
        Me.Label265.AutoSize = True
        Me.Label265.BackColor = System.Drawing.Color.Transparent
        Me.Label265.Location = New System.Drawing.Point(107, 221)
        Me.Label265.Name = "Label265"
        Me.Label265.Size = New System.Drawing.Size(56, 15)
        Me.Label265.TabIndex = 2
        Me.Label265.Text = "Category"
        '
        'CmbIAllServ
        '
        Me.CmbIAllServ.DropDownHeight = 300
        Me.CmbIAllServ.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbIAllServ.FormattingEnabled = True
        Me.CmbIAllServ.IntegralHeight = False
        Me.CmbIAllServ.Location = New System.Drawing.Point(323, 217)
        Me.CmbIAllServ.Name = "CmbIAllServ"
        Me.CmbIAllServ.Size = New System.Drawing.Size(424, 23)
        Me.CmbIAllServ.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(301, 305)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(18, 15)
        Me.Label1.TabIndex = 132
        Me.Label1.Text = "%"
        '
        'TxtIBillVal
        '
        Me.TxtIBillVal.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtIBillVal.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIBillVal.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtIBillVal.AllowHelp = False
        Me.TxtIBillVal.AllowsNegative = False
        Me.TxtIBillVal.AllowsSpaces = True
        Me.TxtIBillVal.AllowType = False
        Me.TxtIBillVal.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtIBillVal.BackColor = System.Drawing.Color.White
        Me.TxtIBillVal.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtIBillVal.CharCase = False
        Me.TxtIBillVal.conStr = Nothing
        Me.TxtIBillVal.DecimalsPlaces = CType(2, Short)
        Me.TxtIBillVal.EnableHelpButton = False
        Me.TxtIBillVal.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIBillVal.ForeColor = System.Drawing.Color.Black
        Me.TxtIBillVal.HasParentCntrl = True
        Me.TxtIBillVal.HelpFieldName = ""
        Me.TxtIBillVal.HelpImage = Nothing
        Me.TxtIBillVal.HelpKeyField = ""
        Me.TxtIBillVal.InActiveBackColor = System.Drawing.Color.White
        Me.TxtIBillVal.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIBillVal.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtIBillVal.Location = New System.Drawing.Point(323, 277)
        Me.TxtIBillVal.MaxLength = 20
        Me.TxtIBillVal.MaxValue = 999999999999999.0R
        Me.TxtIBillVal.MinValue = 0
        Me.TxtIBillVal.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.PERCENTAGE
        Me.TxtIBillVal.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.sing
        Me.TxtIBillVal.Name = "TxtIBillVal"
        Me.TxtIBillVal.OpenHelpUp = False
        Me.TxtIBillVal.PinCode = False
        Me.TxtIBillVal.Size = New System.Drawing.Size(100, 21)
        Me.TxtIBillVal.TabIndex = 7
        Me.TxtIBillVal.TableName = ""
        Me.TxtIBillVal.Text = "0"
        Me.TxtIBillVal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtIpSearch
        '
        Me.TxtIpSearch.Location = New System.Drawing.Point(18, 434)
        Me.TxtIpSearch.Name = "TxtIpSearch"
        Me.TxtIpSearch.Size = New System.Drawing.Size(100, 21)
        Me.TxtIpSearch.TabIndex = 2
        '
        'DGrdLst
        '
        Me.DGrdLst.AllowUserToAddRows = False
        Me.DGrdLst.AllowUserToResizeRows = False
        Me.DGrdLst.BackgroundColor = System.Drawing.Color.Ivory
        Me.DGrdLst.ColumnHeadersHeight = 38
        Me.DGrdLst.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DCrDate, Me.DOCNO, Me.IPServName, Me.IVAL, Me.ICR, Me.TAXVAL, Me.CESSVAL, Me.SHEVAL, Me.REGNO, Me.CNCESS, Me.PNAME, Me.BDATE, Me.IADDR, Me.TAXR, Me.CESSR, Me.SHERATE, Me.CCessR, Me.ISERV, Me.TABID, Me.CrDate})
        Me.DGrdLst.Location = New System.Drawing.Point(6, 3)
        Me.DGrdLst.MultiSelect = False
        Me.DGrdLst.Name = "DGrdLst"
        Me.DGrdLst.ReadOnly = True
        Me.DGrdLst.RowHeadersWidth = 10
        Me.DGrdLst.RowTemplate.Height = 20
        Me.DGrdLst.Size = New System.Drawing.Size(775, 407)
        Me.DGrdLst.TabIndex = 0
        '
        'DCrDate
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.Format = "dd/MM/yyyy"
        Me.DCrDate.DefaultCellStyle = DataGridViewCellStyle1
        Me.DCrDate.HeaderText = "Date"
        Me.DCrDate.Name = "DCrDate"
        Me.DCrDate.ReadOnly = True
        Me.DCrDate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DCrDate.Width = 80
        '
        'DOCNO
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DOCNO.DefaultCellStyle = DataGridViewCellStyle2
        Me.DOCNO.HeaderText = "Document No."
        Me.DOCNO.Name = "DOCNO"
        Me.DOCNO.ReadOnly = True
        Me.DOCNO.Width = 80
        '
        'IPServName
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.IPServName.DefaultCellStyle = DataGridViewCellStyle3
        Me.IPServName.HeaderText = "Service Name"
        Me.IPServName.Name = "IPServName"
        Me.IPServName.ReadOnly = True
        Me.IPServName.Width = 200
        '
        'IVAL
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.IVAL.DefaultCellStyle = DataGridViewCellStyle4
        Me.IVAL.HeaderText = "Total Value"
        Me.IVAL.Name = "IVAL"
        Me.IVAL.ReadOnly = True
        '
        'ICR
        '
        Me.ICR.HeaderText = "Total Tax"
        Me.ICR.Name = "ICR"
        Me.ICR.ReadOnly = True
        '
        'TAXVAL
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.TAXVAL.DefaultCellStyle = DataGridViewCellStyle5
        Me.TAXVAL.HeaderText = "Service Tax"
        Me.TAXVAL.Name = "TAXVAL"
        Me.TAXVAL.ReadOnly = True
        '
        'CESSVAL
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.CESSVAL.DefaultCellStyle = DataGridViewCellStyle6
        Me.CESSVAL.HeaderText = "Education Cess"
        Me.CESSVAL.Name = "CESSVAL"
        Me.CESSVAL.ReadOnly = True
        '
        'SHEVAL
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.SHEVAL.DefaultCellStyle = DataGridViewCellStyle7
        Me.SHEVAL.HeaderText = "SHE Cess"
        Me.SHEVAL.Name = "SHEVAL"
        Me.SHEVAL.ReadOnly = True
        '
        'REGNO
        '
        Me.REGNO.HeaderText = "Registration No."
        Me.REGNO.Name = "REGNO"
        Me.REGNO.ReadOnly = True
        '
        'CNCESS
        '
        Me.CNCESS.HeaderText = "SB Cess"
        Me.CNCESS.Name = "CNCESS"
        Me.CNCESS.ReadOnly = True
        '
        'PNAME
        '
        Me.PNAME.HeaderText = "Service Provider Name"
        Me.PNAME.Name = "PNAME"
        Me.PNAME.ReadOnly = True
        '
        'BDATE
        '
        Me.BDATE.HeaderText = "Ref. Date"
        Me.BDATE.Name = "BDATE"
        Me.BDATE.ReadOnly = True
        Me.BDATE.Visible = False
        '
        'IADDR
        '
        Me.IADDR.HeaderText = "Address"
        Me.IADDR.Name = "IADDR"
        Me.IADDR.ReadOnly = True
        Me.IADDR.Visible = False
        '
        'TAXR
        '
        Me.TAXR.HeaderText = "Service Tax Rate"
        Me.TAXR.Name = "TAXR"
        Me.TAXR.ReadOnly = True
        Me.TAXR.Visible = False
        '
        'CESSR
        '
        Me.CESSR.HeaderText = "Educ. Rate"
        Me.CESSR.Name = "CESSR"
        Me.CESSR.ReadOnly = True
        Me.CESSR.Visible = False
        '
        'SHERATE
        '
        Me.SHERATE.HeaderText = "SHE Rate"
        Me.SHERATE.Name = "SHERATE"
        Me.SHERATE.ReadOnly = True
        Me.SHERATE.Visible = False
        '
        'CCessR
        '
        Me.CCessR.HeaderText = "SBC Rate"
        Me.CCessR.Name = "CCessR"
        Me.CCessR.ReadOnly = True
        '
        'ISERV
        '
        Me.ISERV.HeaderText = "SERV. ID"
        Me.ISERV.Name = "ISERV"
        Me.ISERV.ReadOnly = True
        Me.ISERV.Visible = False
        '
        'TABID
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.TABID.DefaultCellStyle = DataGridViewCellStyle8
        Me.TABID.HeaderText = "TABID"
        Me.TABID.Name = "TABID"
        Me.TABID.ReadOnly = True
        Me.TABID.Visible = False
        '
        'CrDate
        '
        Me.CrDate.HeaderText = "Date"
        Me.CrDate.Name = "CrDate"
        Me.CrDate.ReadOnly = True
        Me.CrDate.Visible = False
        '
        'Label294
        '
        Me.Label294.AutoSize = True
        Me.Label294.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label294.Location = New System.Drawing.Point(16, 415)
        Me.Label294.Name = "Label294"
        Me.Label294.Size = New System.Drawing.Size(42, 14)
        Me.Label294.TabIndex = 1
        Me.Label294.Text = "Search"
        '
        'BtnNew
        '
        Me.BtnNew.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNew.Location = New System.Drawing.Point(475, 415)
        Me.BtnNew.Name = "BtnNew"
        Me.BtnNew.Size = New System.Drawing.Size(56, 40)
        Me.BtnNew.TabIndex = 3
        Me.BtnNew.Text = "F2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&New"
        '
        'BtnMod
        '
        Me.BtnMod.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnMod.Location = New System.Drawing.Point(533, 415)
        Me.BtnMod.Name = "BtnMod"
        Me.BtnMod.Size = New System.Drawing.Size(56, 40)
        Me.BtnMod.TabIndex = 4
        Me.BtnMod.Text = "F3" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Modify"
        '
        'BtnRem
        '
        Me.BtnRem.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnRem.Location = New System.Drawing.Point(591, 415)
        Me.BtnRem.Name = "BtnRem"
        Me.BtnRem.Size = New System.Drawing.Size(62, 40)
        Me.BtnRem.TabIndex = 5
        Me.BtnRem.Text = "F4" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Remove"
        '
        'BtnExit
        '
        Me.BtnExit.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnExit.Location = New System.Drawing.Point(713, 415)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Size = New System.Drawing.Size(56, 40)
        Me.BtnExit.TabIndex = 8
        Me.BtnExit.Text = "F10" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Back"
        '
        'PnlDGrd
        '
        Me.PnlDGrd.BtnPrnt = Me.BtnPrnt
        Me.PnlDGrd.Controls.Add(Me.TxtIpSearch)
        Me.PnlDGrd.Controls.Add(Me.BtnPrnt)
        Me.PnlDGrd.Controls.Add(Me.DGrdLst)
        Me.PnlDGrd.Controls.Add(Me.BtnNew)
        Me.PnlDGrd.Controls.Add(Me.Label294)
        Me.PnlDGrd.Controls.Add(Me.BtnExit)
        Me.PnlDGrd.Controls.Add(Me.BtnRem)
        Me.PnlDGrd.Controls.Add(Me.BtnMod)
        Me.PnlDGrd.DbFieldNames = Nothing
        Me.PnlDGrd.DbSourceFile = "D:\FenraVo\FenraVo\bin\Debug\DATA\2009\1\servtax.mdb"
        Me.PnlDGrd.DbSourceType = CType(4, myNTOOL.imsTools.DbSrcTy)
        Me.PnlDGrd.DbTableName = "CHAL"
        Me.PnlDGrd.DesignChngOn = False
        Me.PnlDGrd.Location = New System.Drawing.Point(2, 43)
        Me.PnlDGrd.Name = "PnlDGrd"
        Me.PnlDGrd.SetDbFldToQry = False
        Me.PnlDGrd.Size = New System.Drawing.Size(787, 475)
        Me.PnlDGrd.TabIndex = 2
        '
        'BtnPrnt
        '
        Me.BtnPrnt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPrnt.Location = New System.Drawing.Point(655, 415)
        Me.BtnPrnt.Name = "BtnPrnt"
        Me.BtnPrnt.Size = New System.Drawing.Size(56, 40)
        Me.BtnPrnt.TabIndex = 7
        Me.BtnPrnt.Text = "F8" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Print"
        '
        'PnlMonSel
        '
        Me.PnlMonSel.Controls.Add(Me.TxtTDate)
        Me.PnlMonSel.Controls.Add(Me.Label298)
        Me.PnlMonSel.Controls.Add(Me.TxtFDate)
        Me.PnlMonSel.Controls.Add(Me.Label297)
        Me.PnlMonSel.Controls.Add(Me.BtnMonSel)
        Me.PnlMonSel.Controls.Add(Me.CmbMonQtr)
        Me.PnlMonSel.Controls.Add(Me.Label5)
        Me.PnlMonSel.Enabled = False
        Me.PnlMonSel.Location = New System.Drawing.Point(1, 4)
        Me.PnlMonSel.Name = "PnlMonSel"
        Me.PnlMonSel.Size = New System.Drawing.Size(623, 33)
        Me.PnlMonSel.TabIndex = 156
        '
        'TxtTDate
        '
        Me.TxtTDate.BackColor = System.Drawing.Color.SeaShell
        Me.TxtTDate.Location = New System.Drawing.Point(450, 6)
        Me.TxtTDate.Name = "TxtTDate"
        Me.TxtTDate.ReadOnly = True
        Me.TxtTDate.Size = New System.Drawing.Size(100, 21)
        Me.TxtTDate.TabIndex = 6
        '
        'Label298
        '
        Me.Label298.AutoSize = True
        Me.Label298.Location = New System.Drawing.Point(425, 9)
        Me.Label298.Name = "Label298"
        Me.Label298.Size = New System.Drawing.Size(20, 15)
        Me.Label298.TabIndex = 5
        Me.Label298.Text = "To"
        '
        'TxtFDate
        '
        Me.TxtFDate.BackColor = System.Drawing.Color.SeaShell
        Me.TxtFDate.Location = New System.Drawing.Point(315, 6)
        Me.TxtFDate.Name = "TxtFDate"
        Me.TxtFDate.ReadOnly = True
        Me.TxtFDate.Size = New System.Drawing.Size(100, 21)
        Me.TxtFDate.TabIndex = 4
        '
        'Label297
        '
        Me.Label297.AutoSize = True
        Me.Label297.Location = New System.Drawing.Point(230, 9)
        Me.Label297.Name = "Label297"
        Me.Label297.Size = New System.Drawing.Size(75, 15)
        Me.Label297.TabIndex = 3
        Me.Label297.Text = "Period From"
        '
        'BtnMonSel
        '
        Me.BtnMonSel.Location = New System.Drawing.Point(556, 4)
        Me.BtnMonSel.Name = "BtnMonSel"
        Me.BtnMonSel.Size = New System.Drawing.Size(59, 24)
        Me.BtnMonSel.TabIndex = 2
        Me.BtnMonSel.Text = "F5. OK"
        Me.BtnMonSel.UseVisualStyleBackColor = True
        Me.BtnMonSel.Visible = False
        '
        'CmbMonQtr
        '
        Me.CmbMonQtr.BackColor = System.Drawing.Color.White
        Me.CmbMonQtr.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbMonQtr.FormattingEnabled = True
        Me.CmbMonQtr.Location = New System.Drawing.Point(63, 5)
        Me.CmbMonQtr.Name = "CmbMonQtr"
        Me.CmbMonQtr.Size = New System.Drawing.Size(159, 23)
        Me.CmbMonQtr.TabIndex = 0
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(9, 9)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 15)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Month"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Olive
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(630, 6)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(156, 28)
        Me.Label6.TabIndex = 157
        Me.Label6.Text = "RULE 6 (3)"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(299, 408)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(18, 15)
        Me.Label7.TabIndex = 243
        Me.Label7.Text = "%"
        '
        'txtKCCRate
        '
        Me.txtKCCRate.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtKCCRate.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtKCCRate.ActiveForeColor = System.Drawing.Color.Black
        Me.txtKCCRate.AllowHelp = False
        Me.txtKCCRate.AllowsNegative = False
        Me.txtKCCRate.AllowsSpaces = True
        Me.txtKCCRate.AllowType = False
        Me.txtKCCRate.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.txtKCCRate.BackColor = System.Drawing.Color.White
        Me.txtKCCRate.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtKCCRate.CharCase = False
        Me.txtKCCRate.conStr = Nothing
        Me.txtKCCRate.DecimalsPlaces = CType(2, Short)
        Me.txtKCCRate.EnableHelpButton = False
        Me.txtKCCRate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKCCRate.ForeColor = System.Drawing.Color.Black
        Me.txtKCCRate.HasParentCntrl = True
        Me.txtKCCRate.HelpFieldName = ""
        Me.txtKCCRate.HelpImage = Nothing
        Me.txtKCCRate.HelpKeyField = ""
        Me.txtKCCRate.InActiveBackColor = System.Drawing.Color.White
        Me.txtKCCRate.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtKCCRate.InActiveForeColor = System.Drawing.Color.Black
        Me.txtKCCRate.Location = New System.Drawing.Point(246, 405)
        Me.txtKCCRate.MaxLength = 20
        Me.txtKCCRate.MaxValue = 999999999999999.0R
        Me.txtKCCRate.MinValue = 0
        Me.txtKCCRate.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.PERCENTAGE
        Me.txtKCCRate.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.sing
        Me.txtKCCRate.Name = "txtKCCRate"
        Me.txtKCCRate.OpenHelpUp = False
        Me.txtKCCRate.PinCode = False
        Me.txtKCCRate.Size = New System.Drawing.Size(51, 21)
        Me.txtKCCRate.TabIndex = 240
        Me.txtKCCRate.TableName = ""
        Me.txtKCCRate.Text = "0"
        Me.txtKCCRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtKCC
        '
        Me.txtKCC.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtKCC.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtKCC.ActiveForeColor = System.Drawing.Color.Black
        Me.txtKCC.AllowHelp = False
        Me.txtKCC.AllowsNegative = False
        Me.txtKCC.AllowsSpaces = True
        Me.txtKCC.AllowType = False
        Me.txtKCC.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.txtKCC.BackColor = System.Drawing.Color.SeaShell
        Me.txtKCC.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtKCC.CharCase = False
        Me.txtKCC.conStr = Nothing
        Me.txtKCC.DecimalsPlaces = CType(2, Short)
        Me.txtKCC.Enabled = False
        Me.txtKCC.EnableHelpButton = False
        Me.txtKCC.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKCC.ForeColor = System.Drawing.Color.Black
        Me.txtKCC.HasParentCntrl = True
        Me.txtKCC.HelpFieldName = ""
        Me.txtKCC.HelpImage = Nothing
        Me.txtKCC.HelpKeyField = ""
        Me.txtKCC.InActiveBackColor = System.Drawing.Color.White
        Me.txtKCC.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtKCC.InActiveForeColor = System.Drawing.Color.Black
        Me.txtKCC.Location = New System.Drawing.Point(323, 405)
        Me.txtKCC.MaxLength = 20
        Me.txtKCC.MaxValue = 999999999999999.0R
        Me.txtKCC.MinValue = 0
        Me.txtKCC.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.PERCENTAGE
        Me.txtKCC.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.sing
        Me.txtKCC.Name = "txtKCC"
        Me.txtKCC.OpenHelpUp = False
        Me.txtKCC.PinCode = False
        Me.txtKCC.Size = New System.Drawing.Size(100, 21)
        Me.txtKCC.TabIndex = 241
        Me.txtKCC.TableName = ""
        Me.txtKCC.TabStop = False
        Me.txtKCC.Text = "0"
        Me.txtKCC.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblKCC
        '
        Me.lblKCC.AutoSize = True
        Me.lblKCC.BackColor = System.Drawing.Color.Transparent
        Me.lblKCC.Location = New System.Drawing.Point(107, 408)
        Me.lblKCC.Name = "lblKCC"
        Me.lblKCC.Size = New System.Drawing.Size(129, 15)
        Me.lblKCC.TabIndex = 242
        Me.lblKCC.Text = "e)  Krishi Kalyan Cess"
        '
        'FrmRule6Chl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(790, 520)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.PnlMonSel)
        Me.Controls.Add(Me.PnlEntr)
        Me.Controls.Add(Me.PnlDGrd)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.KeyPreview = True
        Me.Name = "FrmRule6Chl"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.PnlEntr.ResumeLayout(False)
        Me.PnlEntr.PerformLayout()
        CType(Me.DGrdLst, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlDGrd.ResumeLayout(False)
        Me.PnlDGrd.PerformLayout()
        Me.PnlMonSel.ResumeLayout(False)
        Me.PnlMonSel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents BtnPartyHelp As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label247 As System.Windows.Forms.Label
    Friend WithEvents Label246 As System.Windows.Forms.Label
    Friend WithEvents Label245 As System.Windows.Forms.Label
    Friend WithEvents Label244 As System.Windows.Forms.Label
    Friend WithEvents Label243 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents BtnBack As System.Windows.Forms.Button
    Friend WithEvents Label254 As System.Windows.Forms.Label
    Friend WithEvents Label255 As System.Windows.Forms.Label
    Friend WithEvents Label256 As System.Windows.Forms.Label
    Friend WithEvents Label257 As System.Windows.Forms.Label
    Friend WithEvents Label260 As System.Windows.Forms.Label
    Friend WithEvents Label265 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DCrDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IPServName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CNCESS As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CrDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label294 As System.Windows.Forms.Label
    Friend WithEvents BtnNew As System.Windows.Forms.Button
    Friend WithEvents BtnExit As System.Windows.Forms.Button
    Friend WithEvents PnlMonSel As System.Windows.Forms.Panel
    Friend WithEvents Label298 As System.Windows.Forms.Label
    Friend WithEvents TxtFDate As System.Windows.Forms.TextBox
    Friend WithEvents Label297 As System.Windows.Forms.Label
    Friend WithEvents BtnMonSel As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblKCC As System.Windows.Forms.Label
End Class
