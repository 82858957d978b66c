Partial Public Class FrmChalDet
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PnlEntr = New System.Windows.Forms.Panel
        Me.TxtChlNo1 = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtBSRCd = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label5 = New System.Windows.Forms.Label
        Me.BtnUpdtFromServCatg = New System.Windows.Forms.Button
        Me.BtnUpdtFromAss = New System.Windows.Forms.Button
        Me.BtnBankHelp = New System.Windows.Forms.Button
        Me.PnlCrdtOpt = New System.Windows.Forms.Panel
        Me.rdSBC = New System.Windows.Forms.RadioButton
        Me.BtnCVatCrdtDet = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.RdAllCrdt = New System.Windows.Forms.RadioButton
        Me.RdSheCrdt = New System.Windows.Forms.RadioButton
        Me.RdEdCrdt = New System.Windows.Forms.RadioButton
        Me.RdSTaxCrdt = New System.Windows.Forms.RadioButton
        Me.BtnTaxPayDet = New System.Windows.Forms.Button
        Me.TxtEduCode = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtTendrBy = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtChlDate = New myNTOOL.imsTools.Mydate1.MyDate
        Me.BtnSave = New System.Windows.Forms.Button
        Me.BtnBack = New System.Windows.Forms.Button
        Me.Label288 = New System.Windows.Forms.Label
        Me.CmbFclPnBank = New System.Windows.Forms.ComboBox
        Me.CmbChlBank = New System.Windows.Forms.ComboBox
        Me.TxtBnkName = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.CmbRange = New System.Windows.Forms.ComboBox
        Me.Label270 = New System.Windows.Forms.Label
        Me.CmbDiv = New System.Windows.Forms.ComboBox
        Me.TxtChqNo = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.CmbCollectr = New System.Windows.Forms.ComboBox
        Me.Label273 = New System.Windows.Forms.Label
        Me.Label274 = New System.Windows.Forms.Label
        Me.Label268 = New System.Windows.Forms.Label
        Me.Label275 = New System.Windows.Forms.Label
        Me.Label276 = New System.Windows.Forms.Label
        Me.Label277 = New System.Windows.Forms.Label
        Me.CmbPayCash = New System.Windows.Forms.ComboBox
        Me.Label266 = New System.Windows.Forms.Label
        Me.Label263 = New System.Windows.Forms.Label
        Me.TxtChlDueDt = New myNTOOL.imsTools.Mydate1.MyDate
        Me.Label259 = New System.Windows.Forms.Label
        Me.Label261 = New System.Windows.Forms.Label
        Me.Label262 = New System.Windows.Forms.Label
        Me.CmbChlType = New System.Windows.Forms.ComboBox
        Me.CmbChlServ = New System.Windows.Forms.ComboBox
        Me.Label289 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.TxtChlNo = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label264 = New System.Windows.Forms.Label
        Me.lblChalFormat = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label269 = New System.Windows.Forms.Label
        Me.PnlChalBifr = New System.Windows.Forms.Panel
        Me.Label29 = New System.Windows.Forms.Label
        Me.TxtChlPenltKCC = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label28 = New System.Windows.Forms.Label
        Me.TxtChlIntKCC = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtChlOthDesc = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtChlKCCBkAdj = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtChlKCCR64a = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtChlKCCR63 = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtChlKCCAdjPay = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtChlKCCCVat = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtChlKCCCash = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.TxtChlPenltCC = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label24 = New System.Windows.Forms.Label
        Me.TxtChlIntCC = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtChlCCBkAdj = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtChlCCR64a = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtChlCCR63 = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtChlCCAdjPay = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtChlCCCash = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label23 = New System.Windows.Forms.Label
        Me.Button4 = New System.Windows.Forms.Button
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.BtnRule64C = New System.Windows.Forms.Button
        Me.BtnRule64A = New System.Windows.Forms.Button
        Me.BtnRule63 = New System.Windows.Forms.Button
        Me.TxtChlSheBkAdj = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtChlEduBkAdj = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtChlTxBkAdj = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtChlSheR64c = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtChlEduR64c = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtChlTxR64c = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.TxtChlIntECs = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label7 = New System.Windows.Forms.Label
        Me.TxtChlIntSHE = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label287 = New System.Windows.Forms.Label
        Me.Label286 = New System.Windows.Forms.Label
        Me.Label272 = New System.Windows.Forms.Label
        Me.TxtChl73A = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtChlPenlt = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtChlOthAmt = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtChlInt = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtChlSheR64a = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtChlEduR64a = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtChlTxR64a = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtChlSheR63 = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtChlEduR63 = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtChlTxR63 = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtChlSheAdjPay = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtChlEduAdjPay = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtChlTxAdjPay = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtChlSheCVat = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtChlEduCVat = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtChlTxCVat = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtChlSheCash = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtChlEduCash = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtChlTxCash = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label284 = New System.Windows.Forms.Label
        Me.Label283 = New System.Windows.Forms.Label
        Me.Label282 = New System.Windows.Forms.Label
        Me.Label281 = New System.Windows.Forms.Label
        Me.Label280 = New System.Windows.Forms.Label
        Me.Label279 = New System.Windows.Forms.Label
        Me.Label278 = New System.Windows.Forms.Label
        Me.Label271 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.TxtChllatFee = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label290 = New System.Windows.Forms.Label
        Me.pnlOthCenCrd = New System.Windows.Forms.Panel
        Me.Label22 = New System.Windows.Forms.Label
        Me.TxtOCRDESC = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtChlStLTU = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtChlStICgd = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.btnCenOBack = New System.Windows.Forms.Button
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.TxtChlTxCVatSHE = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtChlDutyAmt = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label15 = New System.Windows.Forms.Label
        Me.TxtChlTxCVatEC = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtChlStR63 = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label21 = New System.Windows.Forms.Label
        Me.TxtChlSheLTU = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.TxtChlEduLTU = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtChlSHEOthAmt = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtChlEduOthAmt = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtChlEduICgd = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtChlSTOthAmt = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtChlSheICgd = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label14 = New System.Windows.Forms.Label
        Me.PnlViewState = New System.Windows.Forms.Panel
        Me.Button2 = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.rdText = New System.Windows.Forms.RadioButton
        Me.rdSpecial = New System.Windows.Forms.RadioButton
        Me.BtnSPayDetPrnt = New System.Windows.Forms.Button
        Me.BtnViewBack = New System.Windows.Forms.Button
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser
        Me.RtbView = New System.Windows.Forms.RichTextBox
        Me.PnlMonSel = New System.Windows.Forms.Panel
        Me.TxtTDate = New System.Windows.Forms.TextBox
        Me.Label298 = New System.Windows.Forms.Label
        Me.TxtFDate = New System.Windows.Forms.TextBox
        Me.Label297 = New System.Windows.Forms.Label
        Me.BtnMonSel = New System.Windows.Forms.Button
        Me.CmbMonQtr = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.BtnChlPrnt = New System.Windows.Forms.Button
        Me.TxtChlSearch = New System.Windows.Forms.TextBox
        Me.DGrdLst = New System.Windows.Forms.DataGridView
        Me.DCHALDATE = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CHALNO = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ChalAmt = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.STPAID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TAXPAID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CESSPAID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.HSE = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SBCPAID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.KCCPAID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.INTPAID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.INTECPAID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.INTSHEPAID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.INTSBCPAID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.INTKCCPAID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PENLAMT = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.LATEFEE = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OTHPAID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TAXCRED = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CESSCRED = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.HSECRED = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.KCCCRED = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SERVNAME = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SERV = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CHLTYPE = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TABID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CHALDATE = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Label296 = New System.Windows.Forms.Label
        Me.BtnNew = New System.Windows.Forms.Button
        Me.BtnMod = New System.Windows.Forms.Button
        Me.BtnRem = New System.Windows.Forms.Button
        Me.BtnExit = New System.Windows.Forms.Button
        Me.PnlDGrd = New myNTOOL.imsTools.MyPnlDGrdLst
        Me.BtnPrnt = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.btnChalVerify = New System.Windows.Forms.Button
        Me.btnPDF = New System.Windows.Forms.Button
        Me.Label25 = New System.Windows.Forms.Label
        Me.PnlEntr.SuspendLayout()
        Me.PnlCrdtOpt.SuspendLayout()
        Me.PnlChalBifr.SuspendLayout()
        Me.pnlOthCenCrd.SuspendLayout()
        Me.PnlViewState.SuspendLayout()
        Me.PnlMonSel.SuspendLayout()
        CType(Me.DGrdLst, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlDGrd.SuspendLayout()
        Me.SuspendLayout()
        '
        'PnlEntr
        '
        Me.PnlEntr.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlEntr.Controls.Add(Me.TxtChlNo1)
        Me.PnlEntr.Controls.Add(Me.TxtBSRCd)
        Me.PnlEntr.Controls.Add(Me.Label5)
        Me.PnlEntr.Controls.Add(Me.BtnUpdtFromServCatg)
        Me.PnlEntr.Controls.Add(Me.BtnUpdtFromAss)
        Me.PnlEntr.Controls.Add(Me.BtnBankHelp)
        Me.PnlEntr.Controls.Add(Me.PnlCrdtOpt)
        Me.PnlEntr.Controls.Add(Me.BtnTaxPayDet)
        Me.PnlEntr.Controls.Add(Me.TxtEduCode)
        Me.PnlEntr.Controls.Add(Me.TxtTendrBy)
        Me.PnlEntr.Controls.Add(Me.TxtChlDate)
        Me.PnlEntr.Controls.Add(Me.BtnSave)
        Me.PnlEntr.Controls.Add(Me.BtnBack)
        Me.PnlEntr.Controls.Add(Me.Label288)
        Me.PnlEntr.Controls.Add(Me.CmbFclPnBank)
        Me.PnlEntr.Controls.Add(Me.CmbChlBank)
        Me.PnlEntr.Controls.Add(Me.TxtBnkName)
        Me.PnlEntr.Controls.Add(Me.CmbRange)
        Me.PnlEntr.Controls.Add(Me.Label270)
        Me.PnlEntr.Controls.Add(Me.CmbDiv)
        Me.PnlEntr.Controls.Add(Me.TxtChqNo)
        Me.PnlEntr.Controls.Add(Me.CmbCollectr)
        Me.PnlEntr.Controls.Add(Me.Label273)
        Me.PnlEntr.Controls.Add(Me.Label274)
        Me.PnlEntr.Controls.Add(Me.Label268)
        Me.PnlEntr.Controls.Add(Me.Label275)
        Me.PnlEntr.Controls.Add(Me.Label276)
        Me.PnlEntr.Controls.Add(Me.Label277)
        Me.PnlEntr.Controls.Add(Me.CmbPayCash)
        Me.PnlEntr.Controls.Add(Me.Label266)
        Me.PnlEntr.Controls.Add(Me.Label263)
        Me.PnlEntr.Controls.Add(Me.TxtChlDueDt)
        Me.PnlEntr.Controls.Add(Me.Label259)
        Me.PnlEntr.Controls.Add(Me.Label261)
        Me.PnlEntr.Controls.Add(Me.Label262)
        Me.PnlEntr.Controls.Add(Me.CmbChlType)
        Me.PnlEntr.Controls.Add(Me.CmbChlServ)
        Me.PnlEntr.Controls.Add(Me.Label289)
        Me.PnlEntr.Controls.Add(Me.Button1)
        Me.PnlEntr.Controls.Add(Me.TxtChlNo)
        Me.PnlEntr.Controls.Add(Me.Label264)
        Me.PnlEntr.Controls.Add(Me.lblChalFormat)
        Me.PnlEntr.Controls.Add(Me.Label6)
        Me.PnlEntr.Controls.Add(Me.Label269)
        Me.PnlEntr.Controls.Add(Me.PnlChalBifr)
        Me.PnlEntr.Controls.Add(Me.pnlOthCenCrd)
        Me.PnlEntr.Location = New System.Drawing.Point(0, 34)
        Me.PnlEntr.Name = "PnlEntr"
        Me.PnlEntr.Size = New System.Drawing.Size(787, 483)
        Me.PnlEntr.TabIndex = 1
        Me.PnlEntr.Visible = False
        '
        'TxtChlNo1
        '
        Me.TxtChlNo1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtChlNo1.ActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtChlNo1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlNo1.AllowHelp = False
        Me.TxtChlNo1.AllowsNegative = False
        Me.TxtChlNo1.AllowsSpaces = True
        Me.TxtChlNo1.AllowType = False
        Me.TxtChlNo1.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtChlNo1.BackColor = System.Drawing.Color.White
        Me.TxtChlNo1.CharCase = True
        Me.TxtChlNo1.conStr = Nothing
        Me.TxtChlNo1.DecimalsPlaces = CType(0, Short)
        Me.TxtChlNo1.EnableHelpButton = False
        Me.TxtChlNo1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtChlNo1.ForeColor = System.Drawing.Color.Black
        Me.TxtChlNo1.HasParentCntrl = True
        Me.TxtChlNo1.HelpFieldName = ""
        Me.TxtChlNo1.HelpImage = Nothing
        Me.TxtChlNo1.HelpKeyField = ""
        Me.TxtChlNo1.InActiveBackColor = System.Drawing.Color.White
        Me.TxtChlNo1.InActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtChlNo1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlNo1.Location = New System.Drawing.Point(319, 83)
        Me.TxtChlNo1.MaxLength = 5
        Me.TxtChlNo1.MaxValue = 999999999999999.0R
        Me.TxtChlNo1.MinValue = 0
        Me.TxtChlNo1.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.lbl1
        Me.TxtChlNo1.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.lbl1
        Me.TxtChlNo1.Name = "TxtChlNo1"
        Me.TxtChlNo1.OpenHelpUp = False
        Me.TxtChlNo1.PinCode = False
        Me.TxtChlNo1.Size = New System.Drawing.Size(78, 21)
        Me.TxtChlNo1.TabIndex = 5
        Me.TxtChlNo1.TableName = ""
        '
        'TxtBSRCd
        '
        Me.TxtBSRCd.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtBSRCd.ActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtBSRCd.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtBSRCd.AllowHelp = False
        Me.TxtBSRCd.AllowsNegative = False
        Me.TxtBSRCd.AllowsSpaces = True
        Me.TxtBSRCd.AllowType = False
        Me.TxtBSRCd.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtBSRCd.BackColor = System.Drawing.Color.White
        Me.TxtBSRCd.CharCase = True
        Me.TxtBSRCd.conStr = Nothing
        Me.TxtBSRCd.DecimalsPlaces = CType(0, Short)
        Me.TxtBSRCd.EnableHelpButton = False
        Me.TxtBSRCd.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtBSRCd.ForeColor = System.Drawing.Color.Black
        Me.TxtBSRCd.HasParentCntrl = True
        Me.TxtBSRCd.HelpFieldName = ""
        Me.TxtBSRCd.HelpImage = Nothing
        Me.TxtBSRCd.HelpKeyField = ""
        Me.TxtBSRCd.InActiveBackColor = System.Drawing.Color.White
        Me.TxtBSRCd.InActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtBSRCd.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtBSRCd.Location = New System.Drawing.Point(118, 83)
        Me.TxtBSRCd.MaxLength = 7
        Me.TxtBSRCd.MaxValue = 999999999999999.0R
        Me.TxtBSRCd.MinValue = 0
        Me.TxtBSRCd.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.lbl1
        Me.TxtBSRCd.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.lbl1
        Me.TxtBSRCd.Name = "TxtBSRCd"
        Me.TxtBSRCd.OpenHelpUp = False
        Me.TxtBSRCd.PinCode = False
        Me.TxtBSRCd.Size = New System.Drawing.Size(104, 21)
        Me.TxtBSRCd.TabIndex = 4
        Me.TxtBSRCd.TableName = ""
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(7, 86)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(65, 15)
        Me.Label5.TabIndex = 198
        Me.Label5.Text = "BSR Code"
        '
        'BtnUpdtFromServCatg
        '
        Me.BtnUpdtFromServCatg.Location = New System.Drawing.Point(664, 36)
        Me.BtnUpdtFromServCatg.Name = "BtnUpdtFromServCatg"
        Me.BtnUpdtFromServCatg.Size = New System.Drawing.Size(114, 23)
        Me.BtnUpdtFromServCatg.TabIndex = 194
        Me.BtnUpdtFromServCatg.Text = "Service Category"
        Me.BtnUpdtFromServCatg.UseVisualStyleBackColor = True
        '
        'BtnUpdtFromAss
        '
        Me.BtnUpdtFromAss.Location = New System.Drawing.Point(556, 36)
        Me.BtnUpdtFromAss.Name = "BtnUpdtFromAss"
        Me.BtnUpdtFromAss.Size = New System.Drawing.Size(105, 23)
        Me.BtnUpdtFromAss.TabIndex = 193
        Me.BtnUpdtFromAss.Text = "Assessee"
        Me.BtnUpdtFromAss.UseVisualStyleBackColor = True
        '
        'BtnBankHelp
        '
        Me.BtnBankHelp.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBankHelp.Location = New System.Drawing.Point(366, 131)
        Me.BtnBankHelp.Name = "BtnBankHelp"
        Me.BtnBankHelp.Size = New System.Drawing.Size(30, 22)
        Me.BtnBankHelp.TabIndex = 192
        Me.BtnBankHelp.Text = "F1"
        Me.BtnBankHelp.UseVisualStyleBackColor = True
        '
        'PnlCrdtOpt
        '
        Me.PnlCrdtOpt.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlCrdtOpt.Controls.Add(Me.rdSBC)
        Me.PnlCrdtOpt.Controls.Add(Me.BtnCVatCrdtDet)
        Me.PnlCrdtOpt.Controls.Add(Me.Label3)
        Me.PnlCrdtOpt.Controls.Add(Me.RdAllCrdt)
        Me.PnlCrdtOpt.Controls.Add(Me.RdSheCrdt)
        Me.PnlCrdtOpt.Controls.Add(Me.RdEdCrdt)
        Me.PnlCrdtOpt.Controls.Add(Me.RdSTaxCrdt)
        Me.PnlCrdtOpt.Location = New System.Drawing.Point(68, 442)
        Me.PnlCrdtOpt.Name = "PnlCrdtOpt"
        Me.PnlCrdtOpt.Size = New System.Drawing.Size(543, 39)
        Me.PnlCrdtOpt.TabIndex = 191
        '
        'rdSBC
        '
        Me.rdSBC.AutoSize = True
        Me.rdSBC.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdSBC.Location = New System.Drawing.Point(393, 10)
        Me.rdSBC.Name = "rdSBC"
        Me.rdSBC.Size = New System.Drawing.Size(46, 18)
        Me.rdSBC.TabIndex = 188
        Me.rdSBC.Text = "KKC"
        Me.rdSBC.UseVisualStyleBackColor = True
        '
        'BtnCVatCrdtDet
        '
        Me.BtnCVatCrdtDet.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCVatCrdtDet.Location = New System.Drawing.Point(438, 6)
        Me.BtnCVatCrdtDet.Name = "BtnCVatCrdtDet"
        Me.BtnCVatCrdtDet.Size = New System.Drawing.Size(98, 26)
        Me.BtnCVatCrdtDet.TabIndex = 187
        Me.BtnCVatCrdtDet.Text = "F2. Show Details"
        Me.BtnCVatCrdtDet.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(5, 12)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 15)
        Me.Label3.TabIndex = 187
        Me.Label3.Text = "CENVAT Credit"
        '
        'RdAllCrdt
        '
        Me.RdAllCrdt.AutoSize = True
        Me.RdAllCrdt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdAllCrdt.Location = New System.Drawing.Point(99, 10)
        Me.RdAllCrdt.Name = "RdAllCrdt"
        Me.RdAllCrdt.Size = New System.Drawing.Size(37, 18)
        Me.RdAllCrdt.TabIndex = 3
        Me.RdAllCrdt.Text = "All"
        Me.RdAllCrdt.UseVisualStyleBackColor = True
        '
        'RdSheCrdt
        '
        Me.RdSheCrdt.AutoSize = True
        Me.RdSheCrdt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdSheCrdt.Location = New System.Drawing.Point(318, 10)
        Me.RdSheCrdt.Name = "RdSheCrdt"
        Me.RdSheCrdt.Size = New System.Drawing.Size(73, 18)
        Me.RdSheCrdt.TabIndex = 2
        Me.RdSheCrdt.Text = "SHE Cess"
        Me.RdSheCrdt.UseVisualStyleBackColor = True
        '
        'RdEdCrdt
        '
        Me.RdEdCrdt.AutoSize = True
        Me.RdEdCrdt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdEdCrdt.Location = New System.Drawing.Point(219, 10)
        Me.RdEdCrdt.Name = "RdEdCrdt"
        Me.RdEdCrdt.Size = New System.Drawing.Size(100, 18)
        Me.RdEdCrdt.TabIndex = 1
        Me.RdEdCrdt.Text = "Education Cess"
        Me.RdEdCrdt.UseVisualStyleBackColor = True
        '
        'RdSTaxCrdt
        '
        Me.RdSTaxCrdt.AutoSize = True
        Me.RdSTaxCrdt.Checked = True
        Me.RdSTaxCrdt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdSTaxCrdt.Location = New System.Drawing.Point(137, 10)
        Me.RdSTaxCrdt.Name = "RdSTaxCrdt"
        Me.RdSTaxCrdt.Size = New System.Drawing.Size(82, 18)
        Me.RdSTaxCrdt.TabIndex = 0
        Me.RdSTaxCrdt.TabStop = True
        Me.RdSTaxCrdt.Text = "Service Tax"
        Me.RdSTaxCrdt.UseVisualStyleBackColor = True
        '
        'BtnTaxPayDet
        '
        Me.BtnTaxPayDet.BackColor = System.Drawing.Color.Snow
        Me.BtnTaxPayDet.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnTaxPayDet.ForeColor = System.Drawing.Color.Black
        Me.BtnTaxPayDet.Location = New System.Drawing.Point(614, 441)
        Me.BtnTaxPayDet.Name = "BtnTaxPayDet"
        Me.BtnTaxPayDet.Size = New System.Drawing.Size(103, 40)
        Me.BtnTaxPayDet.TabIndex = 180
        Me.BtnTaxPayDet.Text = "F5. &Tax Payable" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " Details"
        Me.BtnTaxPayDet.UseVisualStyleBackColor = False
        '
        'TxtEduCode
        '
        Me.TxtEduCode.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtEduCode.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtEduCode.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtEduCode.AllowHelp = False
        Me.TxtEduCode.AllowsNegative = False
        Me.TxtEduCode.AllowsSpaces = True
        Me.TxtEduCode.AllowType = False
        Me.TxtEduCode.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Lower
        Me.TxtEduCode.CharCase = True
        Me.TxtEduCode.conStr = Nothing
        Me.TxtEduCode.DecimalsPlaces = CType(0, Short)
        Me.TxtEduCode.EnableHelpButton = False
        Me.TxtEduCode.ForeColor = System.Drawing.Color.Black
        Me.TxtEduCode.HasParentCntrl = True
        Me.TxtEduCode.HelpFieldName = ""
        Me.TxtEduCode.HelpImage = Nothing
        Me.TxtEduCode.HelpKeyField = ""
        Me.TxtEduCode.InActiveBackColor = System.Drawing.Color.White
        Me.TxtEduCode.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtEduCode.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtEduCode.Location = New System.Drawing.Point(725, 10)
        Me.TxtEduCode.MaxLength = 8
        Me.TxtEduCode.MaxValue = 999999999999999.0R
        Me.TxtEduCode.MinValue = 0
        Me.TxtEduCode.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.lbl1
        Me.TxtEduCode.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.lbl1
        Me.TxtEduCode.Name = "TxtEduCode"
        Me.TxtEduCode.OpenHelpUp = False
        Me.TxtEduCode.PinCode = False
        Me.TxtEduCode.Size = New System.Drawing.Size(57, 21)
        Me.TxtEduCode.TabIndex = 11
        Me.TxtEduCode.TableName = ""
        Me.TxtEduCode.Visible = False
        '
        'TxtTendrBy
        '
        Me.TxtTendrBy.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtTendrBy.ActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtTendrBy.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtTendrBy.AllowHelp = False
        Me.TxtTendrBy.AllowsNegative = False
        Me.TxtTendrBy.AllowsSpaces = True
        Me.TxtTendrBy.AllowType = False
        Me.TxtTendrBy.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtTendrBy.BackColor = System.Drawing.Color.White
        Me.TxtTendrBy.CharCase = True
        Me.TxtTendrBy.conStr = Nothing
        Me.TxtTendrBy.DecimalsPlaces = CType(0, Short)
        Me.TxtTendrBy.EnableHelpButton = False
        Me.TxtTendrBy.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtTendrBy.ForeColor = System.Drawing.Color.Black
        Me.TxtTendrBy.HasParentCntrl = True
        Me.TxtTendrBy.HelpFieldName = ""
        Me.TxtTendrBy.HelpImage = Nothing
        Me.TxtTendrBy.HelpKeyField = ""
        Me.TxtTendrBy.InActiveBackColor = System.Drawing.Color.White
        Me.TxtTendrBy.InActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtTendrBy.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtTendrBy.Location = New System.Drawing.Point(118, 155)
        Me.TxtTendrBy.MaxLength = 100
        Me.TxtTendrBy.MaxValue = 999999999999999.0R
        Me.TxtTendrBy.MinValue = 0
        Me.TxtTendrBy.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.lbl1
        Me.TxtTendrBy.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.lbl1
        Me.TxtTendrBy.Name = "TxtTendrBy"
        Me.TxtTendrBy.OpenHelpUp = False
        Me.TxtTendrBy.PinCode = False
        Me.TxtTendrBy.Size = New System.Drawing.Size(139, 21)
        Me.TxtTendrBy.TabIndex = 9
        Me.TxtTendrBy.TableName = ""
        '
        'TxtChlDate
        '
        Me.TxtChlDate.ActiveBackColor = System.Drawing.Color.Yellow
        Me.TxtChlDate.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.TxtChlDate.ActiveForeColor = System.Drawing.Color.Red
        Me.TxtChlDate.AllowBlank = True
        Me.TxtChlDate.CalOnUp = False
        Me.TxtChlDate.calVisible = False
        Me.TxtChlDate.ForeColor = System.Drawing.Color.Black
        Me.TxtChlDate.InActiveBackColor = System.Drawing.Color.White
        Me.TxtChlDate.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.TxtChlDate.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlDate.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.TxtChlDate.Location = New System.Drawing.Point(118, 58)
        Me.TxtChlDate.Mask = "00/00/0000"
        Me.TxtChlDate.MaxDate = New Date(CType(0, Long))
        Me.TxtChlDate.MinDate = New Date(CType(0, Long))
        Me.TxtChlDate.Name = "TxtChlDate"
        Me.TxtChlDate.ShowCalButton = False
        Me.TxtChlDate.Size = New System.Drawing.Size(78, 21)
        Me.TxtChlDate.TabIndex = 3
        Me.TxtChlDate.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.TxtChlDate.ToolTipText = "Invalid Date !!"
        Me.TxtChlDate.ValidatingType = GetType(Date)
        '
        'BtnSave
        '
        Me.BtnSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnSave.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSave.ForeColor = System.Drawing.Color.Black
        Me.BtnSave.Location = New System.Drawing.Point(721, 441)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(61, 40)
        Me.BtnSave.TabIndex = 20
        Me.BtnSave.Text = "F10" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Save"
        Me.BtnSave.UseVisualStyleBackColor = False
        '
        'BtnBack
        '
        Me.BtnBack.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnBack.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBack.ForeColor = System.Drawing.Color.Black
        Me.BtnBack.Location = New System.Drawing.Point(9, 443)
        Me.BtnBack.Name = "BtnBack"
        Me.BtnBack.Size = New System.Drawing.Size(55, 38)
        Me.BtnBack.TabIndex = 21
        Me.BtnBack.Text = "F6" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Back"
        Me.BtnBack.UseVisualStyleBackColor = False
        '
        'Label288
        '
        Me.Label288.AutoSize = True
        Me.Label288.Location = New System.Drawing.Point(553, 12)
        Me.Label288.Name = "Label288"
        Me.Label288.Size = New System.Drawing.Size(172, 15)
        Me.Label288.TabIndex = 178
        Me.Label288.Text = "Education Cess Amount Code"
        Me.Label288.Visible = False
        '
        'CmbFclPnBank
        '
        Me.CmbFclPnBank.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbFclPnBank.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbFclPnBank.FormattingEnabled = True
        Me.CmbFclPnBank.Items.AddRange(New Object() {"New", "Amendment"})
        Me.CmbFclPnBank.Location = New System.Drawing.Point(557, 154)
        Me.CmbFclPnBank.Name = "CmbFclPnBank"
        Me.CmbFclPnBank.Size = New System.Drawing.Size(221, 22)
        Me.CmbFclPnBank.TabIndex = 16
        '
        'CmbChlBank
        '
        Me.CmbChlBank.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbChlBank.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbChlBank.FormattingEnabled = True
        Me.CmbChlBank.Items.AddRange(New Object() {"New", "Amendment"})
        Me.CmbChlBank.Location = New System.Drawing.Point(557, 130)
        Me.CmbChlBank.Name = "CmbChlBank"
        Me.CmbChlBank.Size = New System.Drawing.Size(221, 22)
        Me.CmbChlBank.TabIndex = 15
        '
        'TxtBnkName
        '
        Me.TxtBnkName.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtBnkName.ActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtBnkName.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtBnkName.AllowHelp = False
        Me.TxtBnkName.AllowsNegative = False
        Me.TxtBnkName.AllowsSpaces = True
        Me.TxtBnkName.AllowType = False
        Me.TxtBnkName.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtBnkName.BackColor = System.Drawing.Color.White
        Me.TxtBnkName.CharCase = True
        Me.TxtBnkName.conStr = Nothing
        Me.TxtBnkName.DecimalsPlaces = CType(0, Short)
        Me.TxtBnkName.EnableHelpButton = False
        Me.TxtBnkName.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtBnkName.ForeColor = System.Drawing.Color.Black
        Me.TxtBnkName.HasParentCntrl = True
        Me.TxtBnkName.HelpFieldName = ""
        Me.TxtBnkName.HelpImage = Nothing
        Me.TxtBnkName.HelpKeyField = ""
        Me.TxtBnkName.InActiveBackColor = System.Drawing.Color.White
        Me.TxtBnkName.InActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtBnkName.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtBnkName.Location = New System.Drawing.Point(118, 131)
        Me.TxtBnkName.MaxLength = 100
        Me.TxtBnkName.MaxValue = 999999999999999.0R
        Me.TxtBnkName.MinValue = 0
        Me.TxtBnkName.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.lbl1
        Me.TxtBnkName.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.lbl1
        Me.TxtBnkName.Name = "TxtBnkName"
        Me.TxtBnkName.OpenHelpUp = False
        Me.TxtBnkName.PinCode = False
        Me.TxtBnkName.Size = New System.Drawing.Size(244, 21)
        Me.TxtBnkName.TabIndex = 8
        Me.TxtBnkName.TableName = ""
        '
        'CmbRange
        '
        Me.CmbRange.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbRange.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbRange.FormattingEnabled = True
        Me.CmbRange.Items.AddRange(New Object() {"New", "Amendment"})
        Me.CmbRange.Location = New System.Drawing.Point(557, 107)
        Me.CmbRange.Name = "CmbRange"
        Me.CmbRange.Size = New System.Drawing.Size(221, 22)
        Me.CmbRange.TabIndex = 14
        '
        'Label270
        '
        Me.Label270.AutoSize = True
        Me.Label270.BackColor = System.Drawing.Color.Transparent
        Me.Label270.Location = New System.Drawing.Point(7, 134)
        Me.Label270.Name = "Label270"
        Me.Label270.Size = New System.Drawing.Size(72, 15)
        Me.Label270.TabIndex = 157
        Me.Label270.Text = "Bank Name"
        '
        'CmbDiv
        '
        Me.CmbDiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbDiv.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbDiv.FormattingEnabled = True
        Me.CmbDiv.Items.AddRange(New Object() {"New", "Amendment"})
        Me.CmbDiv.Location = New System.Drawing.Point(557, 84)
        Me.CmbDiv.Name = "CmbDiv"
        Me.CmbDiv.Size = New System.Drawing.Size(221, 22)
        Me.CmbDiv.TabIndex = 13
        '
        'TxtChqNo
        '
        Me.TxtChqNo.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtChqNo.ActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtChqNo.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtChqNo.AllowHelp = False
        Me.TxtChqNo.AllowsNegative = False
        Me.TxtChqNo.AllowsSpaces = True
        Me.TxtChqNo.AllowType = False
        Me.TxtChqNo.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtChqNo.BackColor = System.Drawing.Color.White
        Me.TxtChqNo.CharCase = True
        Me.TxtChqNo.conStr = Nothing
        Me.TxtChqNo.DecimalsPlaces = CType(0, Short)
        Me.TxtChqNo.EnableHelpButton = False
        Me.TxtChqNo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtChqNo.ForeColor = System.Drawing.Color.Black
        Me.TxtChqNo.HasParentCntrl = True
        Me.TxtChqNo.HelpFieldName = ""
        Me.TxtChqNo.HelpImage = Nothing
        Me.TxtChqNo.HelpKeyField = ""
        Me.TxtChqNo.InActiveBackColor = System.Drawing.Color.White
        Me.TxtChqNo.InActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtChqNo.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtChqNo.Location = New System.Drawing.Point(319, 107)
        Me.TxtChqNo.MaxLength = 100
        Me.TxtChqNo.MaxValue = 999999999999999.0R
        Me.TxtChqNo.MinValue = 0
        Me.TxtChqNo.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.lbl1
        Me.TxtChqNo.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.lbl1
        Me.TxtChqNo.Name = "TxtChqNo"
        Me.TxtChqNo.OpenHelpUp = False
        Me.TxtChqNo.PinCode = False
        Me.TxtChqNo.Size = New System.Drawing.Size(78, 21)
        Me.TxtChqNo.TabIndex = 7
        Me.TxtChqNo.TableName = ""
        '
        'CmbCollectr
        '
        Me.CmbCollectr.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbCollectr.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbCollectr.FormattingEnabled = True
        Me.CmbCollectr.Items.AddRange(New Object() {"New", "Amendment"})
        Me.CmbCollectr.Location = New System.Drawing.Point(557, 61)
        Me.CmbCollectr.Name = "CmbCollectr"
        Me.CmbCollectr.Size = New System.Drawing.Size(221, 22)
        Me.CmbCollectr.TabIndex = 12
        '
        'Label273
        '
        Me.Label273.AutoSize = True
        Me.Label273.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Label273.Location = New System.Drawing.Point(456, 157)
        Me.Label273.Name = "Label273"
        Me.Label273.Size = New System.Drawing.Size(99, 15)
        Me.Label273.TabIndex = 63
        Me.Label273.Text = "Focal Point Bank"
        '
        'Label274
        '
        Me.Label274.AutoSize = True
        Me.Label274.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Label274.Location = New System.Drawing.Point(456, 133)
        Me.Label274.Name = "Label274"
        Me.Label274.Size = New System.Drawing.Size(100, 15)
        Me.Label274.TabIndex = 61
        Me.Label274.Text = "Paid Bank Name"
        '
        'Label268
        '
        Me.Label268.AutoSize = True
        Me.Label268.BackColor = System.Drawing.Color.Transparent
        Me.Label268.Location = New System.Drawing.Point(7, 158)
        Me.Label268.Name = "Label268"
        Me.Label268.Size = New System.Drawing.Size(75, 15)
        Me.Label268.TabIndex = 153
        Me.Label268.Text = "Tendered By"
        '
        'Label275
        '
        Me.Label275.AutoSize = True
        Me.Label275.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Label275.Location = New System.Drawing.Point(456, 110)
        Me.Label275.Name = "Label275"
        Me.Label275.Size = New System.Drawing.Size(44, 15)
        Me.Label275.TabIndex = 59
        Me.Label275.Text = "Range"
        '
        'Label276
        '
        Me.Label276.AutoSize = True
        Me.Label276.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Label276.Location = New System.Drawing.Point(456, 87)
        Me.Label276.Name = "Label276"
        Me.Label276.Size = New System.Drawing.Size(51, 15)
        Me.Label276.TabIndex = 57
        Me.Label276.Text = "Division"
        '
        'Label277
        '
        Me.Label277.AutoSize = True
        Me.Label277.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Label277.Location = New System.Drawing.Point(456, 64)
        Me.Label277.Name = "Label277"
        Me.Label277.Size = New System.Drawing.Size(73, 15)
        Me.Label277.TabIndex = 55
        Me.Label277.Text = "Collectorate"
        '
        'CmbPayCash
        '
        Me.CmbPayCash.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbPayCash.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbPayCash.FormattingEnabled = True
        Me.CmbPayCash.Items.AddRange(New Object() {"Yes", "No"})
        Me.CmbPayCash.Location = New System.Drawing.Point(118, 106)
        Me.CmbPayCash.Name = "CmbPayCash"
        Me.CmbPayCash.Size = New System.Drawing.Size(68, 22)
        Me.CmbPayCash.TabIndex = 6
        '
        'Label266
        '
        Me.Label266.AutoSize = True
        Me.Label266.BackColor = System.Drawing.Color.Transparent
        Me.Label266.Location = New System.Drawing.Point(7, 110)
        Me.Label266.Name = "Label266"
        Me.Label266.Size = New System.Drawing.Size(81, 15)
        Me.Label266.TabIndex = 149
        Me.Label266.Text = "Paid By Cash"
        '
        'Label263
        '
        Me.Label263.AutoSize = True
        Me.Label263.BackColor = System.Drawing.Color.Transparent
        Me.Label263.Location = New System.Drawing.Point(7, 61)
        Me.Label263.Name = "Label263"
        Me.Label263.Size = New System.Drawing.Size(33, 15)
        Me.Label263.TabIndex = 146
        Me.Label263.Text = "Date"
        '
        'TxtChlDueDt
        '
        Me.TxtChlDueDt.ActiveBackColor = System.Drawing.Color.Yellow
        Me.TxtChlDueDt.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.TxtChlDueDt.ActiveForeColor = System.Drawing.Color.Red
        Me.TxtChlDueDt.AllowBlank = True
        Me.TxtChlDueDt.CalOnUp = False
        Me.TxtChlDueDt.calVisible = False
        Me.TxtChlDueDt.ForeColor = System.Drawing.Color.Black
        Me.TxtChlDueDt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtChlDueDt.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.TxtChlDueDt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlDueDt.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.TxtChlDueDt.Location = New System.Drawing.Point(365, 155)
        Me.TxtChlDueDt.Mask = "00/00/0000"
        Me.TxtChlDueDt.MaxDate = New Date(CType(0, Long))
        Me.TxtChlDueDt.MinDate = New Date(CType(0, Long))
        Me.TxtChlDueDt.Name = "TxtChlDueDt"
        Me.TxtChlDueDt.ShowCalButton = False
        Me.TxtChlDueDt.Size = New System.Drawing.Size(78, 21)
        Me.TxtChlDueDt.TabIndex = 10
        Me.TxtChlDueDt.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.TxtChlDueDt.ToolTipText = "Invalid Date !!"
        Me.TxtChlDueDt.ValidatingType = GetType(Date)
        '
        'Label259
        '
        Me.Label259.AutoSize = True
        Me.Label259.BackColor = System.Drawing.Color.Transparent
        Me.Label259.Location = New System.Drawing.Point(261, 157)
        Me.Label259.Name = "Label259"
        Me.Label259.Size = New System.Drawing.Size(105, 15)
        Me.Label259.TabIndex = 140
        Me.Label259.Text = "Challan Due Date"
        '
        'Label261
        '
        Me.Label261.AutoSize = True
        Me.Label261.BackColor = System.Drawing.Color.Transparent
        Me.Label261.Location = New System.Drawing.Point(7, 38)
        Me.Label261.Name = "Label261"
        Me.Label261.Size = New System.Drawing.Size(78, 15)
        Me.Label261.TabIndex = 141
        Me.Label261.Text = "Challan Type"
        '
        'Label262
        '
        Me.Label262.AutoSize = True
        Me.Label262.BackColor = System.Drawing.Color.Transparent
        Me.Label262.Location = New System.Drawing.Point(7, 14)
        Me.Label262.Name = "Label262"
        Me.Label262.Size = New System.Drawing.Size(99, 15)
        Me.Label262.TabIndex = 144
        Me.Label262.Text = "Service Category"
        '
        'CmbChlType
        '
        Me.CmbChlType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbChlType.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbChlType.FormattingEnabled = True
        Me.CmbChlType.Items.AddRange(New Object() {"Regular", "Arrears", "Advance", "Exempt"})
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
    End Sub
End Class
