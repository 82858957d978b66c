Partial Class FrmOPutEnt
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
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.PnlEntr = New System.Windows.Forms.Panel
        Me.txtKCCRate = New System.Windows.Forms.ComboBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.txtKCCVal = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.lblKCC = New System.Windows.Forms.Label
        Me.TxtCCessRate = New System.Windows.Forms.ComboBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.TxtCCess = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtCurrAdvance = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtSheRate = New System.Windows.Forms.ComboBox
        Me.TxtEdRate = New System.Windows.Forms.ComboBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.TxtAdvnc = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtSRate = New System.Windows.Forms.ComboBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.TxtTaxable = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label9 = New System.Windows.Forms.Label
        Me.TxtOthDed = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label8 = New System.Windows.Forms.Label
        Me.TxtExmpt = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label7 = New System.Windows.Forms.Label
        Me.TxtExport = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.BtnSave = New System.Windows.Forms.Button
        Me.BtnBack = New System.Windows.Forms.Button
        Me.TxtTotTax1 = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label254 = New System.Windows.Forms.Label
        Me.TxtISheCess = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label255 = New System.Windows.Forms.Label
        Me.TxtIEduCess = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label256 = New System.Windows.Forms.Label
        Me.TxtISTax = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label257 = New System.Windows.Forms.Label
        Me.Label260 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.TxtTotAmt = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.BtnPartyHelp = New System.Windows.Forms.Button
        Me.CmbOPName = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label244 = New System.Windows.Forms.Label
        Me.Label243 = New System.Windows.Forms.Label
        Me.TxtODate = New myNTOOL.imsTools.Mydate1.MyDate
        Me.TxtIDocNo = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label265 = New System.Windows.Forms.Label
        Me.CmbOAllServ = New System.Windows.Forms.ComboBox
        Me.TxtIpSearch = New System.Windows.Forms.TextBox
        Me.DGrdLst = New System.Windows.Forms.DataGridView
        Me.ServName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DCrDate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DOCNO = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PNAME = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TOTAMT = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.EXPORT = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Exempted = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ADVANCE = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OthrDed = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TAXABLEAMT = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TAXVAL = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CESSVAL = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SHEVAL = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CNCESS = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.KCCVal = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TOTTAX1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TOTTAX = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TAXR = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CESSR = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SHERATE = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CCessR = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.KCCRate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ISERV = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TABID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CrDate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CURRADV = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Label294 = New System.Windows.Forms.Label
        Me.BtnNew = New System.Windows.Forms.Button
        Me.BtnMod = New System.Windows.Forms.Button
        Me.BtnRem = New System.Windows.Forms.Button
        Me.BtnExit = New System.Windows.Forms.Button
        Me.PnlDGrd = New myNTOOL.imsTools.MyPnlDGrdLst()
        Me.BtnPrnt = New System.Windows.Forms.Button
        Me.BtnCopyXL = New System.Windows.Forms.Button
        Me.BtnImp = New System.Windows.Forms.Button
        Me.PnlMonSel = New System.Windows.Forms.Panel
        Me.TxtTDate = New System.Windows.Forms.TextBox
        Me.Label298 = New System.Windows.Forms.Label
        Me.TxtFDate = New System.Windows.Forms.TextBox
        Me.Label297 = New System.Windows.Forms.Label
        Me.BtnMonSel = New System.Windows.Forms.Button
        Me.CmbMonQtr = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.BtnImpBack = New System.Windows.Forms.Button
        Me.BtnImport = New System.Windows.Forms.Button
        Me.TxtImpPath = New System.Windows.Forms.TextBox
        Me.BtnBrowse = New System.Windows.Forms.Button
        Me.Label11 = New System.Windows.Forms.Label
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.PnlEntr.SuspendLayout()
        CType(Me.DGrdLst, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlDGrd.SuspendLayout()
        Me.PnlMonSel.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PnlEntr
        '
        Me.PnlEntr.BackColor = System.Drawing.Color.White
        Me.PnlEntr.Controls.Add(Me.txtKCCRate)
        Me.PnlEntr.Controls.Add(Me.Label16)
        Me.PnlEntr.Controls.Add(Me.txtKCCVal)
        Me.PnlEntr.Controls.Add(Me.lblKCC)
        Me.PnlEntr.Controls.Add(Me.TxtCCessRate)
        Me.PnlEntr.Controls.Add(Me.Label14)
        Me.PnlEntr.Controls.Add(Me.TxtCCess)
        Me.PnlEntr.Controls.Add(Me.Label15)
        Me.PnlEntr.Controls.Add(Me.Label13)
        Me.PnlEntr.Controls.Add(Me.txtCurrAdvance)
        Me.PnlEntr.Controls.Add(Me.TxtSheRate)
        Me.PnlEntr.Controls.Add(Me.TxtEdRate)
        Me.PnlEntr.Controls.Add(Me.Label12)
        Me.PnlEntr.Controls.Add(Me.TxtAdvnc)
        Me.PnlEntr.Controls.Add(Me.TxtSRate)
        Me.PnlEntr.Controls.Add(Me.Label10)
        Me.PnlEntr.Controls.Add(Me.TxtTaxable)
        Me.PnlEntr.Controls.Add(Me.Label9)
        Me.PnlEntr.Controls.Add(Me.TxtOthDed)
        Me.PnlEntr.Controls.Add(Me.Label8)
        Me.PnlEntr.Controls.Add(Me.TxtExmpt)
        Me.PnlEntr.Controls.Add(Me.Label7)
        Me.PnlEntr.Controls.Add(Me.TxtExport)
        Me.PnlEntr.Controls.Add(Me.Label4)
        Me.PnlEntr.Controls.Add(Me.Label3)
        Me.PnlEntr.Controls.Add(Me.BtnSave)
        Me.PnlEntr.Controls.Add(Me.BtnBack)
        Me.PnlEntr.Controls.Add(Me.TxtTotTax1)
        Me.PnlEntr.Controls.Add(Me.Label254)
        Me.PnlEntr.Controls.Add(Me.TxtISheCess)
        Me.PnlEntr.Controls.Add(Me.Label255)
        Me.PnlEntr.Controls.Add(Me.TxtIEduCess)
        Me.PnlEntr.Controls.Add(Me.Label256)
        Me.PnlEntr.Controls.Add(Me.TxtISTax)
        Me.PnlEntr.Controls.Add(Me.Label257)
        Me.PnlEntr.Controls.Add(Me.Label260)
        Me.PnlEntr.Controls.Add(Me.Label1)
        Me.PnlEntr.Controls.Add(Me.TxtTotAmt)
        Me.PnlEntr.Controls.Add(Me.BtnPartyHelp)
        Me.PnlEntr.Controls.Add(Me.CmbOPName)
        Me.PnlEntr.Controls.Add(Me.Label244)
        Me.PnlEntr.Controls.Add(Me.Label243)
        Me.PnlEntr.Controls.Add(Me.TxtODate)
        Me.PnlEntr.Controls.Add(Me.TxtIDocNo)
        Me.PnlEntr.Controls.Add(Me.Label2)
        Me.PnlEntr.Location = New System.Drawing.Point(2, 59)
        Me.PnlEntr.Name = "PnlEntr"
        Me.PnlEntr.Size = New System.Drawing.Size(787, 461)
        Me.PnlEntr.TabIndex = 1
        Me.PnlEntr.Visible = False
        '
        'txtKCCRate
        '
        Me.txtKCCRate.FormattingEnabled = True
        Me.txtKCCRate.Location = New System.Drawing.Point(249, 381)
        Me.txtKCCRate.Name = "txtKCCRate"
        Me.txtKCCRate.Size = New System.Drawing.Size(51, 23)
        Me.txtKCCRate.TabIndex = 19
        Me.txtKCCRate.Visible = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Location = New System.Drawing.Point(305, 385)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(18, 15)
        Me.Label16.TabIndex = 177
        Me.Label16.Text = "%"
        Me.Label16.Visible = False
        '
        'txtKCCVal
        '
        Me.txtKCCVal.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtKCCVal.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtKCCVal.ActiveForeColor = System.Drawing.Color.Black
        Me.txtKCCVal.AllowHelp = False
        Me.txtKCCVal.AllowsNegative = False
        Me.txtKCCVal.AllowsSpaces = True
        Me.txtKCCVal.AllowType = False
        Me.txtKCCVal.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.txtKCCVal.BackColor = System.Drawing.Color.SeaShell
        Me.txtKCCVal.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtKCCVal.CharCase = False
        Me.txtKCCVal.conStr = Nothing
        Me.txtKCCVal.DecimalsPlaces = CType(2, Short)
        Me.txtKCCVal.Enabled = False
        Me.txtKCCVal.EnableHelpButton = False
        Me.txtKCCVal.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKCCVal.ForeColor = System.Drawing.Color.Black
        Me.txtKCCVal.HasParentCntrl = True
        Me.txtKCCVal.HelpFieldName = ""
        Me.txtKCCVal.HelpImage = Nothing
        Me.txtKCCVal.HelpKeyField = ""
        Me.txtKCCVal.InActiveBackColor = System.Drawing.Color.White
        Me.txtKCCVal.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtKCCVal.InActiveForeColor = System.Drawing.Color.Black
        Me.txtKCCVal.Location = New System.Drawing.Point(333, 382)
        Me.txtKCCVal.MaxLength = 20
        Me.txtKCCVal.MaxValue = 999999999999999.0R
        Me.txtKCCVal.MinValue = 0
        Me.txtKCCVal.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.txtKCCVal.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.FormattedMobileNo
        Me.txtKCCVal.Name = "txtKCCVal"
        Me.txtKCCVal.OpenHelpUp = False
        Me.txtKCCVal.PinCode = False
        Me.txtKCCVal.Size = New System.Drawing.Size(100, 21)
        Me.txtKCCVal.TabIndex = 20
        Me.txtKCCVal.TableName = ""
        Me.txtKCCVal.TabStop = False
        Me.txtKCCVal.Text = "0"
        Me.txtKCCVal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtKCCVal.Visible = False
        '
        'lblKCC
        '
        Me.lblKCC.AutoSize = True
        Me.lblKCC.BackColor = System.Drawing.Color.Transparent
        Me.lblKCC.Location = New System.Drawing.Point(105, 385)
        Me.lblKCC.Name = "lblKCC"
        Me.lblKCC.Size = New System.Drawing.Size(129, 15)
        Me.lblKCC.TabIndex = 176
        Me.lblKCC.Text = "d)  Krishi Kalyan Cess"
        Me.lblKCC.Visible = False
        '
        'TxtCCessRate
        '
        Me.TxtCCessRate.FormattingEnabled = True
        Me.TxtCCessRate.Location = New System.Drawing.Point(249, 356)
        Me.TxtCCessRate.Name = "TxtCCessRate"
        Me.TxtCCessRate.Size = New System.Drawing.Size(51, 23)
        Me.TxtCCessRate.TabIndex = 17
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Location = New System.Drawing.Point(305, 360)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(18, 15)
        Me.Label14.TabIndex = 173
        Me.Label14.Text = "%"
        '
        'TxtCCess
        '
        Me.TxtCCess.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCCess.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCCess.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCCess.AllowHelp = False
        Me.TxtCCess.AllowsNegative = False
        Me.TxtCCess.AllowsSpaces = True
        Me.TxtCCess.AllowType = False
        Me.TxtCCess.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtCCess.BackColor = System.Drawing.Color.SeaShell
        Me.TxtCCess.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCCess.CharCase = False
        Me.TxtCCess.conStr = Nothing
        Me.TxtCCess.DecimalsPlaces = CType(2, Short)
        Me.TxtCCess.Enabled = False
        Me.TxtCCess.EnableHelpButton = False
        Me.TxtCCess.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCCess.ForeColor = System.Drawing.Color.Black
        Me.TxtCCess.HasParentCntrl = True
        Me.TxtCCess.HelpFieldName = ""
        Me.TxtCCess.HelpImage = Nothing
        Me.TxtCCess.HelpKeyField = ""
        Me.TxtCCess.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCCess.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCCess.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCCess.Location = New System.Drawing.Point(333, 357)
        Me.TxtCCess.MaxLength = 20
        Me.TxtCCess.MaxValue = 999999999999999.0R
        Me.TxtCCess.MinValue = 0
        Me.TxtCCess.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.TxtCCess.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.FormattedMobileNo
        Me.TxtCCess.Name = "TxtCCess"
        Me.TxtCCess.OpenHelpUp = False
        Me.TxtCCess.PinCode = False
        Me.TxtCCess.Size = New System.Drawing.Size(100, 21)
        Me.TxtCCess.TabIndex = 18
        Me.TxtCCess.TableName = ""
        Me.TxtCCess.TabStop = False
        Me.TxtCCess.Text = "0"
        Me.TxtCCess.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Location = New System.Drawing.Point(105, 360)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(76, 15)
        Me.Label15.TabIndex = 172
        Me.Label15.Text = "d)  S B Cess"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(531, 279)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(236, 15)
        Me.Label13.TabIndex = 169
        Me.Label13.Text = "Taxable Advance paid in during this period"
        '
        'txtCurrAdvance
        '
        Me.txtCurrAdvance.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtCurrAdvance.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtCurrAdvance.ActiveForeColor = System.Drawing.Color.Black
        Me.txtCurrAdvance.AllowHelp = False
        Me.txtCurrAdvance.AllowsNegative = False
        Me.txtCurrAdvance.AllowsSpaces = True
        Me.txtCurrAdvance.AllowType = False
        Me.txtCurrAdvance.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.txtCurrAdvance.BackColor = System.Drawing.Color.White
        Me.txtCurrAdvance.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCurrAdvance.CharCase = False
        Me.txtCurrAdvance.conStr = Nothing
        Me.txtCurrAdvance.DecimalsPlaces = CType(2, Short)
        Me.txtCurrAdvance.EnableHelpButton = False
        Me.txtCurrAdvance.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCurrAdvance.ForeColor = System.Drawing.Color.Black
        Me.txtCurrAdvance.HasParentCntrl = True
        Me.txtCurrAdvance.HelpFieldName = ""
        Me.txtCurrAdvance.HelpImage = Nothing
        Me.txtCurrAdvance.HelpKeyField = ""
        Me.txtCurrAdvance.InActiveBackColor = System.Drawing.Color.White
        Me.txtCurrAdvance.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtCurrAdvance.InActiveForeColor = System.Drawing.Color.Black
        Me.txtCurrAdvance.Location = New System.Drawing.Point(607, 300)
        Me.txtCurrAdvance.MaxLength = 20
        Me.txtCurrAdvance.MaxValue = 999999999999999.0R
        Me.txtCurrAdvance.MinValue = 0
        Me.txtCurrAdvance.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.txtCurrAdvance.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.FormattedMobileNo
        Me.txtCurrAdvance.Name = "txtCurrAdvance"
        Me.txtCurrAdvance.OpenHelpUp = False
        Me.txtCurrAdvance.PinCode = False
        Me.txtCurrAdvance.Size = New System.Drawing.Size(100, 21)
        Me.txtCurrAdvance.TabIndex = 25
        Me.txtCurrAdvance.TableName = ""
        Me.txtCurrAdvance.Text = "0"
        Me.txtCurrAdvance.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtSheRate
        '
        Me.TxtSheRate.FormattingEnabled = True
        Me.TxtSheRate.Location = New System.Drawing.Point(249, 329)
        Me.TxtSheRate.Name = "TxtSheRate"
        Me.TxtSheRate.Size = New System.Drawing.Size(51, 23)
        Me.TxtSheRate.TabIndex = 15
        '
        'TxtEdRate
        '
        Me.TxtEdRate.FormattingEnabled = True
        Me.TxtEdRate.Location = New System.Drawing.Point(249, 303)
        Me.TxtEdRate.Name = "TxtEdRate"
        Me.TxtEdRate.Size = New System.Drawing.Size(51, 23)
        Me.TxtEdRate.TabIndex = 13
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(105, 194)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(213, 15)
        Me.Label12.TabIndex = 167
        Me.Label12.Text = "Taxable Advance paid in earlier period"
        '
        'TxtAdvnc
        '
        Me.TxtAdvnc.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtAdvnc.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAdvnc.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtAdvnc.AllowHelp = False
        Me.TxtAdvnc.AllowsNegative = False
        Me.TxtAdvnc.AllowsSpaces = True
        Me.TxtAdvnc.AllowType = False
        Me.TxtAdvnc.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtAdvnc.BackColor = System.Drawing.Color.White
        Me.TxtAdvnc.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtAdvnc.CharCase = False
        Me.TxtAdvnc.conStr = Nothing
        Me.TxtAdvnc.DecimalsPlaces = CType(2, Short)
        Me.TxtAdvnc.EnableHelpButton = False
        Me.TxtAdvnc.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAdvnc.ForeColor = System.Drawing.Color.Black
        Me.TxtAdvnc.HasParentCntrl = True
        Me.TxtAdvnc.HelpFieldName = ""
        Me.TxtAdvnc.HelpImage = Nothing
        Me.TxtAdvnc.HelpKeyField = ""
        Me.TxtAdvnc.InActiveBackColor = System.Drawing.Color.White
        Me.TxtAdvnc.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAdvnc.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtAdvnc.Location = New System.Drawing.Point(333, 191)
        Me.TxtAdvnc.MaxLength = 20
        Me.TxtAdvnc.MaxValue = 999999999999999.0R
        Me.TxtAdvnc.MinValue = 0
        Me.TxtAdvnc.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.TxtAdvnc.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.FormattedMobileNo
        Me.TxtAdvnc.Name = "TxtAdvnc"
        Me.TxtAdvnc.OpenHelpUp = False
        Me.TxtAdvnc.PinCode = False
        Me.TxtAdvnc.Size = New System.Drawing.Size(100, 21)
        Me.TxtAdvnc.TabIndex = 8
        Me.TxtAdvnc.TableName = ""
        Me.TxtAdvnc.Text = "0"
        Me.TxtAdvnc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtSRate
        '
        Me.TxtSRate.FormattingEnabled = True
        Me.TxtSRate.Location = New System.Drawing.Point(249, 277)
        Me.TxtSRate.Name = "TxtSRate"
        Me.TxtSRate.Size = New System.Drawing.Size(51, 23)
        Me.TxtSRate.TabIndex = 11
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(105, 244)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(93, 15)
        Me.Label10.TabIndex = 163
        Me.Label10.Text = "Taxable Amount"
        '
        'TxtTaxable
        '
        Me.TxtTaxable.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtTaxable.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTaxable.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtTaxable.AllowHelp = False
        Me.TxtTaxable.AllowsNegative = False
        Me.TxtTaxable.AllowsSpaces = True
        Me.TxtTaxable.AllowType = False
        Me.TxtTaxable.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtTaxable.BackColor = System.Drawing.Color.Azure
        Me.TxtTaxable.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtTaxable.CharCase = False
        Me.TxtTaxable.conStr = Nothing
        Me.TxtTaxable.DecimalsPlaces = CType(2, Short)
        Me.TxtTaxable.Enabled = False
        Me.TxtTaxable.EnableHelpButton = False
        Me.TxtTaxable.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTaxable.ForeColor = System.Drawing.Color.Black
        Me.TxtTaxable.HasParentCntrl = True
        Me.TxtTaxable.HelpFieldName = ""
        Me.TxtTaxable.HelpImage = Nothing
        Me.TxtTaxable.HelpKeyField = ""
        Me.TxtTaxable.InActiveBackColor = System.Drawing.Color.White
        Me.TxtTaxable.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTaxable.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtTaxable.Location = New System.Drawing.Point(333, 241)
        Me.TxtTaxable.MaxLength = 20
        Me.TxtTaxable.MaxValue = 999999999999999.0R
        Me.TxtTaxable.MinValue = 0
        Me.TxtTaxable.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.TxtTaxable.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.FormattedMobileNo
        Me.TxtTaxable.Name = "TxtTaxable"
        Me.TxtTaxable.OpenHelpUp = False
        Me.TxtTaxable.PinCode = False
        Me.TxtTaxable.Size = New System.Drawing.Size(100, 21)
        Me.TxtTaxable.TabIndex = 10
        Me.TxtTaxable.TableName = ""
        Me.TxtTaxable.TabStop = False
        Me.TxtTaxable.Text = "0"
        Me.TxtTaxable.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(105, 219)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(96, 15)
        Me.Label9.TabIndex = 161
        Me.Label9.Text = "Other Deduction"
        '
        'TxtOthDed
        '
        Me.TxtOthDed.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtOthDed.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtOthDed.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtOthDed.AllowHelp = False
        Me.TxtOthDed.AllowsNegative = False
        Me.TxtOthDed.AllowsSpaces = True
        Me.TxtOthDed.AllowType = False
        Me.TxtOthDed.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtOthDed.BackColor = System.Drawing.Color.White
        Me.TxtOthDed.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtOthDed.CharCase = False
        Me.TxtOthDed.conStr = Nothing
        Me.TxtOthDed.DecimalsPlaces = CType(2, Short)
        Me.TxtOthDed.EnableHelpButton = False
        Me.TxtOthDed.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOthDed.ForeColor = System.Drawing.Color.Black
        Me.TxtOthDed.HasParentCntrl = True
        Me.TxtOthDed.HelpFieldName = ""
        Me.TxtOthDed.HelpImage = Nothing
        Me.TxtOthDed.HelpKeyField = ""
        Me.TxtOthDed.InActiveBackColor = System.Drawing.Color.White
        Me.TxtOthDed.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtOthDed.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtOthDed.Location = New System.Drawing.Point(333, 216)
        Me.TxtOthDed.MaxLength = 20
        Me.TxtOthDed.MaxValue = 999999999999999.0R
        Me.TxtOthDed.MinValue = 0
        Me.TxtOthDed.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.TxtOthDed.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.FormattedMobileNo
        Me.TxtOthDed.Name = "TxtOthDed"
        Me.TxtOthDed.OpenHelpUp = False
        Me.TxtOthDed.PinCode = False
        Me.TxtOthDed.Size = New System.Drawing.Size(100, 21)
        Me.TxtOthDed.TabIndex = 9
        Me.TxtOthDed.TableName = ""
        Me.TxtOthDed.Text = "0"
        Me.TxtOthDed.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(105, 169)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(62, 15)
        Me.Label8.TabIndex = 159
        Me.Label8.Text = "Exempted"
        '
        'TxtExmpt
        '
        Me.TxtExmpt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtExmpt.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtExmpt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtExmpt.AllowHelp = False
        Me.TxtExmpt.AllowsNegative = False
        Me.TxtExmpt.AllowsSpaces = True
        Me.TxtExmpt.AllowType = False
        Me.TxtExmpt.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtExmpt.BackColor = System.Drawing.Color.White
        Me.TxtExmpt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtExmpt.CharCase = False
        Me.TxtExmpt.conStr = Nothing
        Me.TxtExmpt.DecimalsPlaces = CType(2, Short)
        Me.TxtExmpt.EnableHelpButton = False
        Me.TxtExmpt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtExmpt.ForeColor = System.Drawing.Color.Black
        Me.TxtExmpt.HasParentCntrl = True
        Me.TxtExmpt.HelpFieldName = ""
        Me.TxtExmpt.HelpImage = Nothing
        Me.TxtExmpt.HelpKeyField = ""
        Me.TxtExmpt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtExmpt.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtExmpt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtExmpt.Location = New System.Drawing.Point(333, 166)
        Me.TxtExmpt.MaxLength = 20
        Me.TxtExmpt.MaxValue = 999999999999999.0R
        Me.TxtExmpt.MinValue = 0
        Me.TxtExmpt.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.TxtExmpt.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.FormattedMobileNo
        Me.TxtExmpt.Name = "TxtExmpt"
        Me.TxtExmpt.OpenHelpUp = False
        Me.TxtExmpt.PinCode = False
        Me.TxtExmpt.Size = New System.Drawing.Size(100, 21)
        Me.TxtExmpt.TabIndex = 7
        Me.TxtExmpt.TableName = ""
        Me.TxtExmpt.Text = "0"
        Me.TxtExmpt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(105, 144)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(41, 15)
        Me.Label7.TabIndex = 157
        Me.Label7.Text = "Export"
        '
        'TxtExport
        '
        Me.TxtExport.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtExport.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtExport.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtExport.AllowHelp = False
        Me.TxtExport.AllowsNegative = False
        Me.TxtExport.AllowsSpaces = True
        Me.TxtExport.AllowType = False
        Me.TxtExport.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtExport.BackColor = System.Drawing.Color.White
        Me.TxtExport.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtExport.CharCase = False
        Me.TxtExport.conStr = Nothing
        Me.TxtExport.DecimalsPlaces = CType(2, Short)
        Me.TxtExport.EnableHelpButton = False
        Me.TxtExport.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtExport.ForeColor = System.Drawing.Color.Black
        Me.TxtExport.HasParentCntrl = True
        Me.TxtExport.HelpFieldName = ""
        Me.TxtExport.HelpImage = Nothing
        Me.TxtExport.HelpKeyField = ""
        Me.TxtExport.InActiveBackColor = System.Drawing.Color.White
        Me.TxtExport.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtExport.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtExport.Location = New System.Drawing.Point(333, 141)
        Me.TxtExport.MaxLength = 20
        Me.TxtExport.MaxValue = 999999999999999.0R
        Me.TxtExport.MinValue = 0
        Me.TxtExport.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.TxtExport.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.FormattedMobileNo
        Me.TxtExport.Name = "TxtExport"
        Me.TxtExport.OpenHelpUp = False
        Me.TxtExport.PinCode = False
        Me.TxtExport.Size = New System.Drawing.Size(100, 21)
        Me.TxtExport.TabIndex = 6
        Me.TxtExport.TableName = ""
        Me.TxtExport.Text = "0"
        Me.TxtExport.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(305, 333)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(18, 15)
        Me.Label4.TabIndex = 134
        Me.Label4.Text = "%"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(305, 307)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(18, 15)
        Me.Label3.TabIndex = 133
        Me.Label3.Text = "%"
        '
        'BtnSave
        '
        Me.BtnSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnSave.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSave.ForeColor = System.Drawing.Color.Black
        Me.BtnSave.Location = New System.Drawing.Point(696, 388)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(61, 42)
        Me.BtnSave.TabIndex = 26
        Me.BtnSave.Text = "F10" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Save"
        Me.BtnSave.UseVisualStyleBackColor = False
        '
        'BtnBack
        '
        Me.BtnBack.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnBack.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBack.ForeColor = System.Drawing.Color.Black
        Me.BtnBack.Location = New System.Drawing.Point(27, 388)
        Me.BtnBack.Name = "BtnBack"
        Me.BtnBack.Size = New System.Drawing.Size(61, 42)
        Me.BtnBack.TabIndex = 27
        Me.BtnBack.Text = "F6" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Back"
        Me.BtnBack.UseVisualStyleBackColor = False
        '
        'TxtTotTax1
        '
        Me.TxtTotTax1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtTotTax1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTotTax1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtTotTax1.AllowHelp = False
        Me.TxtTotTax1.AllowsNegative = False
        Me.TxtTotTax1.AllowsSpaces = True
        Me.TxtTotTax1.AllowType = False
        Me.TxtTotTax1.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtTotTax1.BackColor = System.Drawing.Color.Azure
        Me.TxtTotTax1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtTotTax1.CharCase = False
        Me.TxtTotTax1.conStr = Nothing
        Me.TxtTotTax1.DecimalsPlaces = CType(2, Short)
        Me.TxtTotTax1.Enabled = False
        Me.TxtTotTax1.EnableHelpButton = False
        Me.TxtTotTax1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTotTax1.ForeColor = System.Drawing.Color.Black
        Me.TxtTotTax1.HasParentCntrl = True
        Me.TxtTotTax1.HelpFieldName = ""
        Me.TxtTotTax1.HelpImage = Nothing
        Me.TxtTotTax1.HelpKeyField = ""
        Me.TxtTotTax1.InActiveBackColor = System.Drawing.Color.White
        Me.TxtTotTax1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTotTax1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtTotTax1.Location = New System.Drawing.Point(333, 411)
        Me.TxtTotTax1.MaxLength = 20
        Me.TxtTotTax1.MaxValue = 999999999999999.0R
        Me.TxtTotTax1.MinValue = 0
        Me.TxtTotTax1.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.TxtTotTax1.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.FormattedMobileNo
        Me.TxtTotTax1.Name = "TxtTotTax1"
        Me.TxtTotTax1.OpenHelpUp = False
        Me.TxtTotTax1.PinCode = False
        Me.TxtTotTax1.Size = New System.Drawing.Size(100, 21)
        Me.TxtTotTax1.TabIndex = 21
        Me.TxtTotTax1.TableName = ""
        Me.TxtTotTax1.TabStop = False
        Me.TxtTotTax1.Text = "0"
        Me.TxtTotTax1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label254
        '
        Me.Label254.AutoSize = True
        Me.Label254.BackColor = System.Drawing.Color.Transparent
        Me.Label254.Location = New System.Drawing.Point(105, 414)
        Me.Label254.Name = "Label254"
        Me.Label254.Size = New System.Drawing.Size(114, 15)
        Me.Label254.TabIndex = 84
        Me.Label254.Text = "Total Tax  (a + b + c)"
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
        Me.TxtISheCess.Location = New System.Drawing.Point(333, 330)
        Me.TxtISheCess.MaxLength = 20
        Me.TxtISheCess.MaxValue = 999999999999999.0R
        Me.TxtISheCess.MinValue = 0
        Me.TxtISheCess.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.TxtISheCess.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.FormattedMobileNo
        Me.TxtISheCess.Name = "TxtISheCess"
        Me.TxtISheCess.OpenHelpUp = False
        Me.TxtISheCess.PinCode = False
        Me.TxtISheCess.Size = New System.Drawing.Size(100, 21)
        Me.TxtISheCess.TabIndex = 16
        Me.TxtISheCess.TableName = ""
        Me.TxtISheCess.TabStop = False
        Me.TxtISheCess.Text = "0"
        Me.TxtISheCess.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label255
        '
        Me.Label255.AutoSize = True
        Me.Label255.BackColor = System.Drawing.Color.Transparent
        Me.Label255.Location = New System.Drawing.Point(105, 333)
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
        Me.TxtIEduCess.Location = New System.Drawing.Point(333, 304)
        Me.TxtIEduCess.MaxLength = 20
        Me.TxtIEduCess.MaxValue = 999999999999999.0R
        Me.TxtIEduCess.MinValue = 0
        Me.TxtIEduCess.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.TxtIEduCess.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.FormattedMobileNo
        Me.TxtIEduCess.Name = "TxtIEduCess"
        Me.TxtIEduCess.OpenHelpUp = False
        Me.TxtIEduCess.PinCode = False
        Me.TxtIEduCess.Size = New System.Drawing.Size(100, 21)
        Me.TxtIEduCess.TabIndex = 14
        Me.TxtIEduCess.TableName = ""
        Me.TxtIEduCess.TabStop = False
        Me.TxtIEduCess.Text = "0"
        Me.TxtIEduCess.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label256
        '
        Me.Label256.AutoSize = True
        Me.Label256.BackColor = System.Drawing.Color.Transparent
        Me.Label256.Location = New System.Drawing.Point(105, 307)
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
        Me.TxtISTax.Location = New System.Drawing.Point(333, 278)
        Me.TxtISTax.MaxLength = 20
        Me.TxtISTax.MaxValue = 999999999999999.0R
        Me.TxtISTax.MinValue = 0
        Me.TxtISTax.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.TxtISTax.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.FormattedMobileNo
        Me.TxtISTax.Name = "TxtISTax"
        Me.TxtISTax.OpenHelpUp = False
        Me.TxtISTax.PinCode = False
        Me.TxtISTax.Size = New System.Drawing.Size(100, 21)
        Me.TxtISTax.TabIndex = 12
        Me.TxtISTax.TableName = ""
        Me.TxtISTax.TabStop = False
        Me.TxtISTax.Text = "0"
        Me.TxtISTax.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label257
        '
        Me.Label257.AutoSize = True
        Me.Label257.BackColor = System.Drawing.Color.Transparent
        Me.Label257.Location = New System.Drawing.Point(105, 281)
        Me.Label257.Name = "Label257"
        Me.Label257.Size = New System.Drawing.Size(132, 15)
        Me.Label257.TabIndex = 78
        Me.Label257.Text = "a)  Service Tax Payable"
        '
        'Label260
        '
        Me.Label260.AutoSize = True
        Me.Label260.BackColor = System.Drawing.Color.Transparent
        Me.Label260.Location = New System.Drawing.Point(105, 119)
        Me.Label260.Name = "Label260"
        Me.Label260.Size = New System.Drawing.Size(77, 15)
        Me.Label260.TabIndex = 71
        Me.Label260.Text = "Total Amount"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(305, 281)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(18, 15)
        Me.Label1.TabIndex = 132
        Me.Label1.Text = "%"
        '
        'TxtTotAmt
        '
        Me.TxtTotAmt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtTotAmt.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTotAmt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtTotAmt.AllowHelp = False
        Me.TxtTotAmt.AllowsNegative = False
        Me.TxtTotAmt.AllowsSpaces = True
        Me.TxtTotAmt.AllowType = False
        Me.TxtTotAmt.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtTotAmt.BackColor = System.Drawing.Color.White
        Me.TxtTotAmt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtTotAmt.CharCase = False
        Me.TxtTotAmt.conStr = Nothing
        Me.TxtTotAmt.DecimalsPlaces = CType(2, Short)
        Me.TxtTotAmt.EnableHelpButton = False
        Me.TxtTotAmt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTotAmt.ForeColor = System.Drawing.Color.Black
        Me.TxtTotAmt.HasParentCntrl = True
        Me.TxtTotAmt.HelpFieldName = ""
        Me.TxtTotAmt.HelpImage = Nothing
        Me.TxtTotAmt.HelpKeyField = ""
        Me.TxtTotAmt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtTotAmt.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTotAmt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtTotAmt.Location = New System.Drawing.Point(333, 116)
        Me.TxtTotAmt.MaxLength = 20
        Me.TxtTotAmt.MaxValue = 999999999999999.0R
        Me.TxtTotAmt.MinValue = 0
        Me.TxtTotAmt.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.TxtTotAmt.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.FormattedMobileNo
        Me.TxtTotAmt.Name = "TxtTotAmt"
        Me.TxtTotAmt.OpenHelpUp = False
        Me.TxtTotAmt.PinCode = False
        Me.TxtTotAmt.Size = New System.Drawing.Size(100, 21)
        Me.TxtTotAmt.TabIndex = 5
        Me.TxtTotAmt.TableName = ""
        Me.TxtTotAmt.Text = "0"
        Me.TxtTotAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'BtnPartyHelp
        '
        Me.BtnPartyHelp.Location = New System.Drawing.Point(726, 62)
        Me.BtnPartyHelp.Name = "BtnPartyHelp"
        Me.BtnPartyHelp.Size = New System.Drawing.Size(31, 23)
        Me.BtnPartyHelp.TabIndex = 155
        Me.BtnPartyHelp.Text = "F1"
        Me.BtnPartyHelp.UseVisualStyleBackColor = True
        '
        'CmbOPName
        '
        Me.CmbOPName.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.CmbOPName.ActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.CmbOPName.ActiveForeColor = System.Drawing.Color.Black
        Me.CmbOPName.AllowHelp = False
        Me.CmbOPName.AllowsNegative = False
        Me.CmbOPName.AllowsSpaces = True
        Me.CmbOPName.AllowType = False
        Me.CmbOPName.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.CmbOPName.BackColor = System.Drawing.Color.White
        Me.CmbOPName.CharCase = True
        Me.CmbOPName.conStr = Nothing
        Me.CmbOPName.DecimalsPlaces = CType(0, Short)
        Me.CmbOPName.EnableHelpButton = False
        Me.CmbOPName.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.CmbOPName.ForeColor = System.Drawing.Color.Black
        Me.CmbOPName.HasParentCntrl = True
        Me.CmbOPName.HelpFieldName = ""
        Me.CmbOPName.HelpImage = Nothing
        Me.CmbOPName.HelpKeyField = ""
        Me.CmbOPName.InActiveBackColor = System.Drawing.Color.White
        Me.CmbOPName.InActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.CmbOPName.InActiveForeColor = System.Drawing.Color.Black
        Me.CmbOPName.Location = New System.Drawing.Point(333, 63)
        Me.CmbOPName.MaxLength = 100
        Me.CmbOPName.MaxValue = 999999999999999.0R
        Me.CmbOPName.MinValue = 0
        Me.CmbOPName.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.AllChars
        Me.CmbOPName.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.FormattedMobileNo
        Me.CmbOPName.Name = "CmbOPName"
        Me.CmbOPName.OpenHelpUp = False
        Me.CmbOPName.PinCode = False
        Me.CmbOPName.Size = New System.Drawing.Size(387, 21)
        Me.CmbOPName.TabIndex = 3
        Me.CmbOPName.TableName = ""
        '
        'Label244
        '
        Me.Label244.AutoSize = True
        Me.Label244.BackColor = System.Drawing.Color.Transparent
        Me.Label244.Location = New System.Drawing.Point(105, 66)
        Me.Label244.Name = "Label244"
        Me.Label244.Size = New System.Drawing.Size(71, 15)
        Me.Label244.TabIndex = 118
        Me.Label244.Text = "Party Name"
        '
        'Label243
        '
        Me.Label243.AutoSize = True
        Me.Label243.BackColor = System.Drawing.Color.Transparent
        Me.Label243.Location = New System.Drawing.Point(105, 16)
        Me.Label243.Name = "Label243"
        Me.Label243.Size = New System.Drawing.Size(33, 15)
        Me.Label243.TabIndex = 116
        Me.Label243.Text = "Date"
        '
        'TxtODate
        '
        Me.TxtODate.ActiveBackColor = System.Drawing.Color.Yellow
        Me.TxtODate.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.TxtODate.ActiveForeColor = System.Drawing.Color.Red
        Me.TxtODate.AllowBlank = True
        Me.TxtODate.CalOnUp = False
        Me.TxtODate.calVisible = False
        Me.TxtODate.ForeColor = System.Drawing.Color.Black
        Me.TxtODate.InActiveBackColor = System.Drawing.Color.White
        Me.TxtODate.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.TxtODate.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtODate.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.TxtODate.Location = New System.Drawing.Point(333, 13)
        Me.TxtODate.Mask = "00/00/0000"
        Me.TxtODate.MaxDate = New Date(CType(0, Long))
        Me.TxtODate.MinDate = New Date(CType(0, Long))
        Me.TxtODate.Name = "TxtODate"
        Me.TxtODate.ShowCalButton = False
        Me.TxtODate.Size = New System.Drawing.Size(71, 21)
        Me.TxtODate.TabIndex = 1
        Me.TxtODate.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.TxtODate.ToolTipText = "Invalid Date !!"
        Me.TxtODate.ValidatingType = GetType(Date)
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
        Me.TxtIDocNo.Location = New System.Drawing.Point(333, 38)
        Me.TxtIDocNo.MaxLength = 100
        Me.TxtIDocNo.MaxValue = 999999999999999.0R
        Me.TxtIDocNo.MinValue = 0
        Me.TxtIDocNo.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.AllChars
        Me.TxtIDocNo.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.FormattedMobileNo
        Me.TxtIDocNo.Name = "TxtIDocNo"
        Me.TxtIDocNo.OpenHelpUp = False
        Me.TxtIDocNo.PinCode = False
        Me.TxtIDocNo.Size = New System.Drawing.Size(211, 21)
        Me.TxtIDocNo.TabIndex = 2
        Me.TxtIDocNo.TableName = ""
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(105, 41)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(86, 15)
        Me.Label2.TabIndex = 113
        Me.Label2.Text = "Document No."
        '
        'Label265
        '
        Me.Label265.AutoSize = True
        Me.Label265.BackColor = System.Drawing.Color.Transparent
        Me.Label265.Location = New System.Drawing.Point(6, 31)
        Me.Label265.Name = "Label265"
        Me.Label265.Size = New System.Drawing.Size(56, 15)
        Me.Label265.TabIndex = 2
        Me.Label265.Text = "Category"
        '
        'CmbOAllServ
        '
        Me.CmbOAllServ.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbOAllServ.FormattingEnabled = True
        Me.CmbOAllServ.Location = New System.Drawing.Point(66, 29)
        Me.CmbOAllServ.Name = "CmbOAllServ"
        Me.CmbOAllServ.Size = New System.Drawing.Size(484, 23)
        Me.CmbOAllServ.TabIndex = 4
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
        Me.DGrdLst.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ServName, Me.DCrDate, Me.DOCNO, Me.PNAME, Me.TOTAMT, Me.EXPORT, Me.Exempted, Me.ADVANCE, Me.OthrDed, Me.TAXABLEAMT, Me.TAXVAL, Me.CESSVAL, Me.SHEVAL, Me.CNCESS, Me.KCCVal, Me.TOTTAX1, Me.TOTTAX, Me.TAXR, Me.CESSR, Me.SHERATE, Me.CCessR, Me.KCCRate, Me.ISERV, Me.TABID, Me.CrDate, Me.CURRADV})
        Me.DGrdLst.Location = New System.Drawing.Point(18, 25)
        Me.DGrdLst.MultiSelect = False
        Me.DGrdLst.Name = "DGrdLst"
        Me.DGrdLst.ReadOnly = True
        Me.DGrdLst.RowHeadersWidth = 10
        Me.DGrdLst.RowTemplate.Height = 20
        Me.DGrdLst.Size = New System.Drawing.Size(752, 385)
        Me.DGrdLst.TabIndex = 0
        '
        'ServName
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.ServName.DefaultCellStyle = DataGridViewCellStyle1
        Me.ServName.HeaderText = "Service Name"
        Me.ServName.Name = "ServName"
        Me.ServName.ReadOnly = True
        Me.ServName.Width = 200
        '
        'DCrDate
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.Format = "dd/MM/yyyy"
        Me.DCrDate.DefaultCellStyle = DataGridViewCellStyle2
        Me.DCrDate.HeaderText = "Date"
        Me.DCrDate.Name = "DCrDate"
        Me.DCrDate.ReadOnly = True
        Me.DCrDate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DCrDate.Width = 80
        '
        'DOCNO
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DOCNO.DefaultCellStyle = DataGridViewCellStyle3
        Me.DOCNO.HeaderText = "Document No."
        Me.DOCNO.Name = "DOCNO"
        Me.DOCNO.ReadOnly = True
        Me.DOCNO.Width = 80
        '
        'PNAME
        '
        Me.PNAME.HeaderText = "Party Name"
        Me.PNAME.Name = "PNAME"
        Me.PNAME.ReadOnly = True
        '
        'TOTAMT
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.TOTAMT.DefaultCellStyle = DataGridViewCellStyle4
        Me.TOTAMT.HeaderText = "Total Amount"
        Me.TOTAMT.Name = "TOTAMT"
        Me.TOTAMT.ReadOnly = True
        '
        'EXPORT
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.EXPORT.DefaultCellStyle = DataGridViewCellStyle5
        Me.EXPORT.HeaderText = "Export"
        Me.EXPORT.Name = "EXPORT"
        Me.EXPORT.ReadOnly = True
        '
        'Exempted
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Exempted.DefaultCellStyle = DataGridViewCellStyle6
        Me.Exempted.HeaderText = "Exempted"
        Me.Exempted.Name = "Exempted"
        Me.Exempted.ReadOnly = True
        '
        'ADVANCE
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.ADVANCE.DefaultCellStyle = DataGridViewCellStyle7
        Me.ADVANCE.HeaderText = "Advance paid in earlier Period"
        Me.ADVANCE.Name = "ADVANCE"
        Me.ADVANCE.ReadOnly = True
        '
        'OthrDed
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.OthrDed.DefaultCellStyle = DataGridViewCellStyle8
        Me.OthrDed.HeaderText = "Other Deduction"
        Me.OthrDed.Name = "OthrDed"
        Me.OthrDed.ReadOnly = True
        '
        'TAXABLEAMT
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.TAXABLEAMT.DefaultCellStyle = DataGridViewCellStyle9
        Me.TAXABLEAMT.HeaderText = "Taxable Amount"
        Me.TAXABLEAMT.Name = "TAXABLEAMT"
        Me.TAXABLEAMT.ReadOnly = True
        '
        'TAXVAL
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.TAXVAL.DefaultCellStyle = DataGridViewCellStyle10
        Me.TAXVAL.HeaderText = "Service Tax"
        Me.TAXVAL.Name = "TAXVAL"
        Me.TAXVAL.ReadOnly = True
        '
        'CESSVAL
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.CESSVAL.DefaultCellStyle = DataGridViewCellStyle11
        Me.CESSVAL.HeaderText = "Education Cess"
        Me.CESSVAL.Name = "CESSVAL"
        Me.CESSVAL.ReadOnly = True
        '
        'SHEVAL
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.SHEVAL.DefaultCellStyle = DataGridViewCellStyle12
        Me.SHEVAL.HeaderText = "SHE Cess"
        Me.SHEVAL.Name = "SHEVAL"
        Me.SHEVAL.ReadOnly = True
        '
        'CNCESS
        '
        Me.CNCESS.HeaderText = "SBCess"
        Me.CNCESS.Name = "CNCESS"
        Me.CNCESS.ReadOnly = True
        '
        'KCCVal
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.KCCVal.DefaultCellStyle = DataGridViewCellStyle13
        Me.KCCVal.HeaderText = "KKC Value"
        Me.KCCVal.Name = "KCCVal"
        Me.KCCVal.ReadOnly = True
        '
        'TOTTAX1
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.TOTTAX1.DefaultCellStyle = DataGridViewCellStyle14
        Me.TOTTAX1.HeaderText = "Total Tax"
        Me.TOTTAX1.Name = "TOTTAX1"
        Me.TOTTAX1.ReadOnly = True
        '
        'TOTTAX
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.TOTTAX.DefaultCellStyle = DataGridViewCellStyle15
        Me.TOTTAX.HeaderText = "Tax after Advance"
        Me.TOTTAX.Name = "TOTTAX"
        Me.TOTTAX.ReadOnly = True
        Me.TOTTAX.Visible = False
        '
        'TAXR
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.TAXR.DefaultCellStyle = DataGridViewCellStyle16
        Me.TAXR.HeaderText = "Service Tax Rate"
        Me.TAXR.Name = "TAXR"
        Me.TAXR.ReadOnly = True
        '
        'CESSR
        '
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.CESSR.DefaultCellStyle = DataGridViewCellStyle17
        Me.CESSR.HeaderText = "Educ. Rate"
        Me.CESSR.Name = "CESSR"
        Me.CESSR.ReadOnly = True
        '
        'SHERATE
        '
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.SHERATE.DefaultCellStyle = DataGridViewCellStyle18
        Me.SHERATE.HeaderText = "SHE Rate"
        Me.SHERATE.Name = "SHERATE"
        Me.SHERATE.ReadOnly = True
        '
        'CCessR
        '
        Me.CCessR.HeaderText = "SBC Rate"
        Me.CCessR.Name = "CCessR"
        Me.CCessR.ReadOnly = True
        '
        'KCCRate
        '
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.KCCRate.DefaultCellStyle = DataGridViewCellStyle19
        Me.KCCRate.HeaderText = "KKC Rate"
        Me.KCCRate.Name = "KCCRate"
        Me.KCCRate.ReadOnly = True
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
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.TABID.DefaultCellStyle = DataGridViewCellStyle20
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
        'CURRADV
        '
        Me.CURRADV.HeaderText = "Advance paid in this period"
        Me.CURRADV.Name = "CURRADV"
        Me.CURRADV.ReadOnly = True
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
        Me.BtnNew.Location = New System.Drawing.Point(422, 415)
        Me.BtnNew.Name = "BtnNew"
        Me.BtnNew.Size = New System.Drawing.Size(56, 40)
        Me.BtnNew.TabIndex = 3
        Me.BtnNew.Text = "F2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&New"
        '
        'BtnMod
        '
        Me.BtnMod.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnMod.Location = New System.Drawing.Point(478, 415)
        Me.BtnMod.Name = "BtnMod"
        Me.BtnMod.Size = New System.Drawing.Size(56, 40)
        Me.BtnMod.TabIndex = 4
        Me.BtnMod.Text = "F3" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Modify"
        '
        'BtnRem
        '
        Me.BtnRem.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnRem.Location = New System.Drawing.Point(534, 415)
        Me.BtnRem.Name = "BtnRem"
        Me.BtnRem.Size = New System.Drawing.Size(62, 40)
        Me.BtnRem.TabIndex = 5
        Me.BtnRem.Text = "F4" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Remove"
        '
        'BtnExit
        '
        Me.BtnExit.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnExit.Location = New System.Drawing.Point(714, 415)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Size = New System.Drawing.Size(56, 40)
        Me.BtnExit.TabIndex = 8
        Me.BtnExit.Text = "F10" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Back"
        '
        'PnlDGrd
        '
        Me.PnlDGrd.BtnPrnt = Me.BtnPrnt
        Me.PnlDGrd.Controls.Add(Me.BtnCopyXL)
        Me.PnlDGrd.Controls.Add(Me.BtnImp)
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
        Me.PnlDGrd.DbSourceType = myNTOOL.imsTools.DbSrcTy.mdbtab
        Me.PnlDGrd.DbTableName = "CHAL"
        Me.PnlDGrd.DesignChngOn = False
        Me.PnlDGrd.Location = New System.Drawing.Point(2, 59)
        Me.PnlDGrd.Name = "PnlDGrd"
        Me.PnlDGrd.SetDbFldToQry = False
        Me.PnlDGrd.Size = New System.Drawing.Size(787, 461)
        Me.PnlDGrd.TabIndex = 2
        '
        'BtnPrnt
        '
        Me.BtnPrnt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPrnt.Location = New System.Drawing.Point(658, 415)
        Me.BtnPrnt.Name = "BtnPrnt"
        Me.BtnPrnt.Size = New System.Drawing.Size(56, 40)
        Me.BtnPrnt.TabIndex = 7
        Me.BtnPrnt.Text = "F8" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Print"
        '
        'BtnCopyXL
        '
        Me.BtnCopyXL.BackColor = System.Drawing.Color.Gainsboro
        Me.BtnCopyXL.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCopyXL.Location = New System.Drawing.Point(129, 415)
        Me.BtnCopyXL.Name = "BtnCopyXL"
        Me.BtnCopyXL.Size = New System.Drawing.Size(141, 40)
        Me.BtnCopyXL.TabIndex = 10
        Me.BtnCopyXL.Text = "Copy Default Excel sheet"
        Me.BtnCopyXL.UseVisualStyleBackColor = False
        '
        'BtnImp
        '
        Me.BtnImp.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnImp.Location = New System.Drawing.Point(596, 415)
        Me.BtnImp.Name = "BtnImp"
        Me.BtnImp.Size = New System.Drawing.Size(62, 40)
        Me.BtnImp.TabIndex = 9
        Me.BtnImp.Text = "F5" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Import"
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
        Me.PnlMonSel.Controls.Add(Me.CmbOAllServ)
        Me.PnlMonSel.Controls.Add(Me.Label265)
        Me.PnlMonSel.Enabled = False
        Me.PnlMonSel.Location = New System.Drawing.Point(1, 4)
        Me.PnlMonSel.Name = "PnlMonSel"
        Me.PnlMonSel.Size = New System.Drawing.Size(637, 55)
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
        Me.CmbMonQtr.Location = New System.Drawing.Point(66, 5)
        Me.CmbMonQtr.Name = "CmbMonQtr"
        Me.CmbMonQtr.Size = New System.Drawing.Size(159, 23)
        Me.CmbMonQtr.TabIndex = 0
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 9)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 15)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Month"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(644, 6)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(142, 50)
        Me.Label6.TabIndex = 157
        Me.Label6.Text = "OUTPUT DETAILS"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.BtnImpBack)
        Me.Panel1.Controls.Add(Me.BtnImport)
        Me.Panel1.Controls.Add(Me.TxtImpPath)
        Me.Panel1.Controls.Add(Me.BtnBrowse)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Location = New System.Drawing.Point(1, 59)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(789, 460)
        Me.Panel1.TabIndex = 158
        Me.Panel1.Visible = False
        '
        'BtnImpBack
        '
        Me.BtnImpBack.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnImpBack.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnImpBack.ForeColor = System.Drawing.Color.Black
        Me.BtnImpBack.Location = New System.Drawing.Point(59, 295)
        Me.BtnImpBack.Name = "BtnImpBack"
        Me.BtnImpBack.Size = New System.Drawing.Size(61, 42)
        Me.BtnImpBack.TabIndex = 30
        Me.BtnImpBack.Text = "Esc." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Back"
        Me.BtnImpBack.UseVisualStyleBackColor = False
        '
        'BtnImport
        '
        Me.BtnImport.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnImport.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnImport.Location = New System.Drawing.Point(518, 241)
        Me.BtnImport.Name = "BtnImport"
        Me.BtnImport.Size = New System.Drawing.Size(144, 98)
        Me.BtnImport.TabIndex = 29
        Me.BtnImport.Text = "IMPORT DATA" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "F5"
        Me.BtnImport.UseVisualStyleBackColor = False
        '
        'TxtImpPath
        '
        Me.TxtImpPath.BackColor = System.Drawing.Color.White
        Me.TxtImpPath.Location = New System.Drawing.Point(56, 145)
        Me.TxtImpPath.Name = "TxtImpPath"
        Me.TxtImpPath.ReadOnly = True
        Me.TxtImpPath.Size = New System.Drawing.Size(606, 21)
        Me.TxtImpPath.TabIndex = 28
        '
        'BtnBrowse
        '
        Me.BtnBrowse.BackColor = System.Drawing.Color.Snow
        Me.BtnBrowse.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBrowse.Location = New System.Drawing.Point(671, 143)
        Me.BtnBrowse.Name = "BtnBrowse"
        Me.BtnBrowse.Size = New System.Drawing.Size(62, 23)
        Me.BtnBrowse.TabIndex = 27
        Me.BtnBrowse.Text = "Browse"
        Me.BtnBrowse.UseVisualStyleBackColor = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(56, 123)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(130, 15)
        Me.Label11.TabIndex = 26
        Me.Label11.Text = "Select Import File Path"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "SAMPLE CVAT.xls"
        Me.OpenFileDialog1.Filter = "CSV File (*.csv)|*.csv"
        '
        'FrmOPutEnt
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
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.KeyPreview = True
        Me.Name = "FrmOPutEnt"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.PnlEntr.ResumeLayout(False)
        Me.PnlEntr.PerformLayout()
        CType(Me.DGrdLst, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlDGrd.ResumeLayout(False)
        Me.PnlDGrd.PerformLayout()
        Me.PnlMonSel.ResumeLayout(False)
        Me.PnlMonSel.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
