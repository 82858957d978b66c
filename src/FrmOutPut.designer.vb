Partial Class FrmOutPut
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle47 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle46 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle48 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle49 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.BtnSave = New System.Windows.Forms.Button
        Me.BtnBack = New System.Windows.Forms.Button
        Me.PnlOServDet = New System.Windows.Forms.Panel
        Me.Label29 = New System.Windows.Forms.Label
        Me.TxtRevDed = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.txtKCCVal = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.TxtCess = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label26 = New System.Windows.Forms.Label
        Me.BtnOputDet = New System.Windows.Forms.Button
        Me.BtnRevCharg = New System.Windows.Forms.Button
        Me.CboOExmpNotifNo3 = New System.Windows.Forms.ComboBox
        Me.CboOExmpNotifNo2 = New System.Windows.Forms.ComboBox
        Me.CboOExmpNotifNo1 = New System.Windows.Forms.ComboBox
        Me.CboOAbatNotifNo1 = New System.Windows.Forms.ComboBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.TxtCVOthDesc = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label15 = New System.Windows.Forms.Label
        Me.PnlNServType = New System.Windows.Forms.Panel
        Me.btnRHelp = New System.Windows.Forms.Button
        Me.RdRevCh1 = New System.Windows.Forms.RadioButton
        Me.Label42 = New System.Windows.Forms.Label
        Me.RdRevCh2 = New System.Windows.Forms.RadioButton
        Me.TxtServPrvdSRate = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label41 = New System.Windows.Forms.Label
        Me.ChkServPrvdPart = New System.Windows.Forms.CheckBox
        Me.LblPeriod = New System.Windows.Forms.Label
        Me.TxtORDCess = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label16 = New System.Windows.Forms.Label
        Me.TxtPAODate = New myNTOOL.imsTools.Mydate1.MyDate
        Me.CboNSerNo3 = New System.Windows.Forms.ComboBox
        Me.CboNSerNo2 = New System.Windows.Forms.ComboBox
        Me.CboNSerNo1 = New System.Windows.Forms.ComboBox
        Me.TxtOServTotI = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Label21 = New System.Windows.Forms.Label
        Me.RdInclTax = New System.Windows.Forms.RadioButton
        Me.RdExclTax = New System.Windows.Forms.RadioButton
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.TxtOAbtNotifNo = New System.Windows.Forms.ComboBox
        Me.BtnExmpNotif = New System.Windows.Forms.Button
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.RdServRecpt = New System.Windows.Forms.RadioButton
        Me.RdServPrvd = New System.Windows.Forms.RadioButton
        Me.TxtOIntAmt = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label218 = New System.Windows.Forms.Label
        Me.TxtOSTxAdjAmt = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label217 = New System.Windows.Forms.Label
        Me.TxtOServTotPayb = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label216 = New System.Windows.Forms.Label
        Me.TxtOSHECess = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label215 = New System.Windows.Forms.Label
        Me.TxtOEducCess = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label214 = New System.Windows.Forms.Label
        Me.TxtOSTax = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label213 = New System.Windows.Forms.Label
        Me.TxtOSTaxbAmt = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label211 = New System.Windows.Forms.Label
        Me.TxtOAbtAmt1 = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label210 = New System.Windows.Forms.Label
        Me.TxtOAbtRt1 = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label209 = New System.Windows.Forms.Label
        Me.TxtOServTot = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtOPrvOrdNo = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label208 = New System.Windows.Forms.Label
        Me.Label207 = New System.Windows.Forms.Label
        Me.DGrdOpPercDet = New System.Windows.Forms.DataGridView
        Me.OpRate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OpProv = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OpAdv = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OpConsid = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OpExport = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OpExempt = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OpPAgent = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OpProvI = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OpAdvI = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OpConsidI = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OpExportI = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OpExemptI = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OpPAgentI = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OpRule61 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OpWOBILL = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OpPReverse = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OpOther = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OpRule61I = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OpWOBILLI = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OpPReverseI = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OpOtherI = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OpEduRate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OpSheRate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OpCessRate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OpKCCRate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OpRateId = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.FromDate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ToDate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CmbOServLst = New System.Windows.Forms.ComboBox
        Me.Label212 = New System.Windows.Forms.Label
        Me.ChkCompSchm = New System.Windows.Forms.CheckBox
        Me.ChkAbtApl = New System.Windows.Forms.CheckBox
        Me.Label204 = New System.Windows.Forms.Label
        Me.Label205 = New System.Windows.Forms.Label
        Me.Label292 = New System.Windows.Forms.Label
        Me.Label263 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.PnlOTaxChrgd = New System.Windows.Forms.Panel
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label224 = New System.Windows.Forms.Label
        Me.TxtOTaxPaid = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label228 = New System.Windows.Forms.Label
        Me.Label223 = New System.Windows.Forms.Label
        Me.TxtOBTaxbAmt = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtOConsdr = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label225 = New System.Windows.Forms.Label
        Me.Label222 = New System.Windows.Forms.Label
        Me.Label226 = New System.Windows.Forms.Label
        Me.TxtOExempt = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtOAbtAmt2 = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label221 = New System.Windows.Forms.Label
        Me.Label227 = New System.Windows.Forms.Label
        Me.TxtOExport = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtOAbtRt2 = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label220 = New System.Windows.Forms.Label
        Me.TxtOGrsBlAmt = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtOPureAgnt = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label219 = New System.Windows.Forms.Label
        Me.Label229 = New System.Windows.Forms.Label
        Me.PnlEntr = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.PnlMonSel = New System.Windows.Forms.Panel
        Me.TxtTDate = New System.Windows.Forms.TextBox
        Me.Label298 = New System.Windows.Forms.Label
        Me.TxtFDate = New System.Windows.Forms.TextBox
        Me.Label297 = New System.Windows.Forms.Label
        Me.BtnMonSel = New System.Windows.Forms.Button
        Me.CmbMonQtr = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.DGrdLst = New System.Windows.Forms.DataGridView
        Me.ServName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NETRCV = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.STPay = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TCess = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.HSECess = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SBC = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.KCC = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TABID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SERV = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TxtChlSearch = New System.Windows.Forms.TextBox
        Me.BtnExit = New System.Windows.Forms.Button
        Me.BtnRem = New System.Windows.Forms.Button
        Me.Label296 = New System.Windows.Forms.Label
        Me.BtnMod = New System.Windows.Forms.Button
        Me.BtnNew = New System.Windows.Forms.Button
        Me.PnlDGrd = New myNTOOL.imsTools.MyPnlDGrdLst
        Me.BtnPrnt = New System.Windows.Forms.Button
        Me.Label25 = New System.Windows.Forms.Label
        Me.PnlOServDet.SuspendLayout()
        Me.PnlNServType.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.DGrdOpPercDet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlOTaxChrgd.SuspendLayout()
        Me.PnlEntr.SuspendLayout()
        Me.PnlMonSel.SuspendLayout()
        CType(Me.DGrdLst, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlDGrd.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnSave
        '
        Me.BtnSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnSave.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSave.ForeColor = System.Drawing.Color.Black
        Me.BtnSave.Location = New System.Drawing.Point(689, 448)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(87, 26)
        Me.BtnSave.TabIndex = 20
        Me.BtnSave.Text = "F10 &Next"
        Me.BtnSave.UseVisualStyleBackColor = False
        '
        'BtnBack
        '
        Me.BtnBack.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnBack.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBack.ForeColor = System.Drawing.Color.Black
        Me.BtnBack.Location = New System.Drawing.Point(9, 450)
        Me.BtnBack.Name = "BtnBack"
        Me.BtnBack.Size = New System.Drawing.Size(79, 24)
        Me.BtnBack.TabIndex = 21
        Me.BtnBack.Text = "F6. &Back"
        Me.BtnBack.UseVisualStyleBackColor = False
        '
        'PnlOServDet
        '
        Me.PnlOServDet.BackColor = System.Drawing.Color.White
        Me.PnlOServDet.Controls.Add(Me.Label29)
        Me.PnlOServDet.Controls.Add(Me.TxtRevDed)
        Me.PnlOServDet.Controls.Add(Me.txtKCCVal)
        Me.PnlOServDet.Controls.Add(Me.Label28)
        Me.PnlOServDet.Controls.Add(Me.Label27)
        Me.PnlOServDet.Controls.Add(Me.TxtCess)
        Me.PnlOServDet.Controls.Add(Me.Label26)
        Me.PnlOServDet.Controls.Add(Me.BtnOputDet)
        Me.PnlOServDet.Controls.Add(Me.BtnRevCharg)
        Me.PnlOServDet.Controls.Add(Me.CboOExmpNotifNo3)
        Me.PnlOServDet.Controls.Add(Me.CboOExmpNotifNo2)
        Me.PnlOServDet.Controls.Add(Me.CboOExmpNotifNo1)
        Me.PnlOServDet.Controls.Add(Me.CboOAbatNotifNo1)
        Me.PnlOServDet.Controls.Add(Me.Label19)
        Me.PnlOServDet.Controls.Add(Me.TxtCVOthDesc)
        Me.PnlOServDet.Controls.Add(Me.Label15)
        Me.PnlOServDet.Controls.Add(Me.PnlNServType)
        Me.PnlOServDet.Controls.Add(Me.LblPeriod)
        Me.PnlOServDet.Controls.Add(Me.TxtORDCess)
        Me.PnlOServDet.Controls.Add(Me.Label16)
        Me.PnlOServDet.Controls.Add(Me.TxtPAODate)
        Me.PnlOServDet.Controls.Add(Me.CboNSerNo3)
        Me.PnlOServDet.Controls.Add(Me.CboNSerNo2)
        Me.PnlOServDet.Controls.Add(Me.CboNSerNo1)
        Me.PnlOServDet.Controls.Add(Me.TxtOServTotI)
        Me.PnlOServDet.Controls.Add(Me.Panel3)
        Me.PnlOServDet.Controls.Add(Me.Label17)
        Me.PnlOServDet.Controls.Add(Me.Label18)
        Me.PnlOServDet.Controls.Add(Me.TxtOAbtNotifNo)
        Me.PnlOServDet.Controls.Add(Me.BtnExmpNotif)
        Me.PnlOServDet.Controls.Add(Me.Label8)
        Me.PnlOServDet.Controls.Add(Me.Label7)
        Me.PnlOServDet.Controls.Add(Me.Label6)
        Me.PnlOServDet.Controls.Add(Me.Label5)
        Me.PnlOServDet.Controls.Add(Me.Label4)
        Me.PnlOServDet.Controls.Add(Me.Label3)
        Me.PnlOServDet.Controls.Add(Me.RdServRecpt)
        Me.PnlOServDet.Controls.Add(Me.RdServPrvd)
        Me.PnlOServDet.Controls.Add(Me.TxtOIntAmt)
        Me.PnlOServDet.Controls.Add(Me.Label218)
        Me.PnlOServDet.Controls.Add(Me.TxtOSTxAdjAmt)
        Me.PnlOServDet.Controls.Add(Me.Label217)
        Me.PnlOServDet.Controls.Add(Me.TxtOServTotPayb)
        Me.PnlOServDet.Controls.Add(Me.Label216)
        Me.PnlOServDet.Controls.Add(Me.TxtOSHECess)
        Me.PnlOServDet.Controls.Add(Me.Label215)
        Me.PnlOServDet.Controls.Add(Me.TxtOEducCess)
        Me.PnlOServDet.Controls.Add(Me.Label214)
        Me.PnlOServDet.Controls.Add(Me.TxtOSTax)
        Me.PnlOServDet.Controls.Add(Me.Label213)
        Me.PnlOServDet.Controls.Add(Me.TxtOSTaxbAmt)
        Me.PnlOServDet.Controls.Add(Me.Label211)
        Me.PnlOServDet.Controls.Add(Me.TxtOAbtAmt1)
        Me.PnlOServDet.Controls.Add(Me.Label210)
        Me.PnlOServDet.Controls.Add(Me.TxtOAbtRt1)
        Me.PnlOServDet.Controls.Add(Me.Label209)
        Me.PnlOServDet.Controls.Add(Me.TxtOServTot)
        Me.PnlOServDet.Controls.Add(Me.TxtOPrvOrdNo)
        Me.PnlOServDet.Controls.Add(Me.Label208)
        Me.PnlOServDet.Controls.Add(Me.Label207)
        Me.PnlOServDet.Controls.Add(Me.DGrdOpPercDet)
        Me.PnlOServDet.Controls.Add(Me.CmbOServLst)
        Me.PnlOServDet.Controls.Add(Me.Label212)
        Me.PnlOServDet.Controls.Add(Me.ChkCompSchm)
        Me.PnlOServDet.Controls.Add(Me.ChkAbtApl)
        Me.PnlOServDet.Controls.Add(Me.Label204)
        Me.PnlOServDet.Controls.Add(Me.Label205)
        Me.PnlOServDet.Controls.Add(Me.Label292)
        Me.PnlOServDet.Controls.Add(Me.Label263)
        Me.PnlOServDet.Controls.Add(Me.Label20)
        Me.PnlOServDet.Controls.Add(Me.Label24)
        Me.PnlOServDet.Controls.Add(Me.Label23)
        Me.PnlOServDet.Controls.Add(Me.Label22)
        Me.PnlOServDet.Location = New System.Drawing.Point(6, 4)
        Me.PnlOServDet.Name = "PnlOServDet"
        Me.PnlOServDet.Size = New System.Drawing.Size(771, 444)
        Me.PnlOServDet.TabIndex = 0
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label29.Location = New System.Drawing.Point(81, 279)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(156, 15)
        Me.Label29.TabIndex = 247
        Me.Label29.Text = "Reverse Charge Deduction"
        '
        'TxtRevDed
        '
        Me.TxtRevDed.ActiveBackColor = System.Drawing.Color.SeaShell
        Me.TxtRevDed.ActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtRevDed.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtRevDed.AllowHelp = False
        Me.TxtRevDed.AllowsNegative = False
        Me.TxtRevDed.AllowsSpaces = True
        Me.TxtRevDed.AllowType = False
        Me.TxtRevDed.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtRevDed.BackColor = System.Drawing.Color.Bisque
        Me.TxtRevDed.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtRevDed.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtRevDed.CharCase = False
        Me.TxtRevDed.conStr = Nothing
        Me.TxtRevDed.DecimalsPlaces = CType(2, Short)
        Me.TxtRevDed.EnableHelpButton = False
        Me.TxtRevDed.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRevDed.ForeColor = System.Drawing.Color.Black
        Me.TxtRevDed.HasParentCntrl = True
        Me.TxtRevDed.HelpFieldName = ""
        Me.TxtRevDed.HelpImage = Nothing
        Me.TxtRevDed.HelpKeyField = ""
        Me.TxtRevDed.InActiveBackColor = System.Drawing.Color.SeaShell
        Me.TxtRevDed.InActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtRevDed.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtRevDed.Location = New System.Drawing.Point(241, 279)
        Me.TxtRevDed.MaxLength = 20
        Me.TxtRevDed.MaxValue = 999999999999999.0R
        Me.TxtRevDed.MinValue = 0.0R
        Me.TxtRevDed.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.Money
        Me.TxtRevDed.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.Text
        Me.TxtRevDed.Name = "TxtRevDed"
        Me.TxtRevDed.OpenHelpUp = False
        Me.TxtRevDed.PinCode = False
        Me.TxtRevDed.ReadOnly = True
        Me.TxtRevDed.Size = New System.Drawing.Size(100, 15)
        Me.TxtRevDed.TabIndex = 246
        Me.TxtRevDed.TableName = ""
        Me.TxtRevDed.TabStop = False
        Me.TxtRevDed.Text = "0"
        Me.TxtRevDed.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtKCCVal
        '
        Me.txtKCCVal.ActiveBackColor = System.Drawing.Color.SeaShell
        Me.txtKCCVal.ActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtKCCVal.ActiveForeColor = System.Drawing.Color.Black
        Me.txtKCCVal.AllowHelp = False
        Me.txtKCCVal.AllowsNegative = False
        Me.txtKCCVal.AllowsSpaces = True
        Me.txtKCCVal.AllowType = False
        Me.txtKCCVal.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.txtKCCVal.BackColor = System.Drawing.Color.Bisque
        Me.txtKCCVal.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtKCCVal.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtKCCVal.CharCase = False
        Me.txtKCCVal.conStr = Nothing
        Me.txtKCCVal.DecimalsPlaces = CType(2, Short)
        Me.txtKCCVal.EnableHelpButton = False
        Me.txtKCCVal.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKCCVal.ForeColor = System.Drawing.Color.Black
        Me.txtKCCVal.HasParentCntrl = True
        Me.txtKCCVal.HelpFieldName = ""
        Me.txtKCCVal.HelpImage = Nothing
        Me.txtKCCVal.HelpKeyField = ""
        Me.txtKCCVal.InActiveBackColor = System.Drawing.Color.SeaShell
        Me.txtKCCVal.InActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtKCCVal.InActiveForeColor = System.Drawing.Color.Black
        Me.txtKCCVal.Location = New System.Drawing.Point(241, 405)
        Me.txtKCCVal.MaxLength = 20
        Me.txtKCCVal.MaxValue = 999999999999999.0R
        Me.txtKCCVal.MinValue = 0.0R
        Me.txtKCCVal.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.Money
        Me.txtKCCVal.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.Text
        Me.txtKCCVal.Name = "txtKCCVal"
        Me.txtKCCVal.OpenHelpUp = False
        Me.txtKCCVal.PinCode = False
        Me.txtKCCVal.ReadOnly = True
        Me.txtKCCVal.Size = New System.Drawing.Size(100, 15)
        Me.txtKCCVal.TabIndex = 244
        Me.txtKCCVal.TableName = ""
        Me.txtKCCVal.TabStop = False
        Me.txtKCCVal.Text = "0"
        Me.txtKCCVal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label28.Location = New System.Drawing.Point(81, 405)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(148, 15)
        Me.Label28.TabIndex = 245
        Me.Label28.Text = "Krishi Kalyan Cess (KKC)"
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label27.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label27.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(6, 161)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(69, 16)
        Me.Label27.TabIndex = 243
        Me.Label27.Text = "Rate+SBC"
        '
        'TxtCess
        '
        Me.TxtCess.ActiveBackColor = System.Drawing.Color.SeaShell
        Me.TxtCess.ActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtCess.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCess.AllowHelp = False
        Me.TxtCess.AllowsNegative = False
        Me.TxtCess.AllowsSpaces = True
        Me.TxtCess.AllowType = False
        Me.TxtCess.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtCess.BackColor = System.Drawing.Color.Bisque
        Me.TxtCess.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtCess.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCess.CharCase = False
        Me.TxtCess.conStr = Nothing
        Me.TxtCess.DecimalsPlaces = CType(2, Short)
        Me.TxtCess.EnableHelpButton = False
        Me.TxtCess.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCess.ForeColor = System.Drawing.Color.Black
        Me.TxtCess.HasParentCntrl = True
        Me.TxtCess.HelpFieldName = ""
        Me.TxtCess.HelpImage = Nothing
        Me.TxtCess.HelpKeyField = ""
        Me.TxtCess.InActiveBackColor = System.Drawing.Color.SeaShell
        Me.TxtCess.InActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtCess.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCess.Location = New System.Drawing.Point(241, 387)
        Me.TxtCess.MaxLength = 20
        Me.TxtCess.MaxValue = 999999999999999.0R
        Me.TxtCess.MinValue = 0.0R
        Me.TxtCess.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.Money
        Me.TxtCess.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.Text
        Me.TxtCess.Name = "TxtCess"
        Me.TxtCess.OpenHelpUp = False
        Me.TxtCess.PinCode = False
        Me.TxtCess.ReadOnly = True
        Me.TxtCess.Size = New System.Drawing.Size(100, 15)
        Me.TxtCess.TabIndex = 13
        Me.TxtCess.TableName = ""
        Me.TxtCess.TabStop = False
        Me.TxtCess.Text = "0"
        Me.TxtCess.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label26.Location = New System.Drawing.Point(81, 387)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(38, 15)
        Me.Label26.TabIndex = 231
        Me.Label26.Text = "S B C"
        '
        'BtnOputDet
        '
        Me.BtnOputDet.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnOputDet.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOputDet.ForeColor = System.Drawing.Color.Black
        Me.BtnOputDet.Location = New System.Drawing.Point(7, 305)
        Me.BtnOputDet.Name = "BtnOputDet"
        Me.BtnOputDet.Size = New System.Drawing.Size(69, 62)
        Me.BtnOputDet.TabIndex = 229
        Me.BtnOputDet.Text = "Output" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Partywise" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Detail"
        Me.BtnOputDet.UseVisualStyleBackColor = False
        '
        'BtnRevCharg
        '
        Me.BtnRevCharg.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnRevCharg.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnRevCharg.ForeColor = System.Drawing.Color.Black
        Me.BtnRevCharg.Location = New System.Drawing.Point(6, 373)
        Me.BtnRevCharg.Name = "BtnRevCharg"
        Me.BtnRevCharg.Size = New System.Drawing.Size(69, 62)
        Me.BtnRevCharg.TabIndex = 22
        Me.BtnRevCharg.Text = "Reverse" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Charge" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Detail"
        Me.BtnRevCharg.UseVisualStyleBackColor = False
        '
        'CboOExmpNotifNo3
        '
        Me.CboOExmpNotifNo3.BackColor = System.Drawing.Color.White
        Me.CboOExmpNotifNo3.FormattingEnabled = True
        Me.CboOExmpNotifNo3.Location = New System.Drawing.Point(549, 313)
        Me.CboOExmpNotifNo3.Name = "CboOExmpNotifNo3"
        Me.CboOExmpNotifNo3.Size = New System.Drawing.Size(114, 23)
        Me.CboOExmpNotifNo3.TabIndex = 21
        '
        'CboOExmpNotifNo2
        '
        Me.CboOExmpNotifNo2.BackColor = System.Drawing.Color.White
        Me.CboOExmpNotifNo2.FormattingEnabled = True
        Me.CboOExmpNotifNo2.Location = New System.Drawing.Point(549, 287)
        Me.CboOExmpNotifNo2.Name = "CboOExmpNotifNo2"
        Me.CboOExmpNotifNo2.Size = New System.Drawing.Size(114, 23)
        Me.CboOExmpNotifNo2.TabIndex = 19
        '
        'CboOExmpNotifNo1
        '
        Me.CboOExmpNotifNo1.BackColor = System.Drawing.Color.White
        Me.CboOExmpNotifNo1.FormattingEnabled = True
        Me.CboOExmpNotifNo1.Location = New System.Drawing.Point(549, 261)
        Me.CboOExmpNotifNo1.Name = "CboOExmpNotifNo1"
        Me.CboOExmpNotifNo1.Size = New System.Drawing.Size(114, 23)
        Me.CboOExmpNotifNo1.TabIndex = 17
        '
        'CboOAbatNotifNo1
        '
        Me.CboOAbatNotifNo1.BackColor = System.Drawing.Color.White
        Me.CboOAbatNotifNo1.FormattingEnabled = True
        Me.CboOAbatNotifNo1.Location = New System.Drawing.Point(549, 236)
        Me.CboOAbatNotifNo1.Name = "CboOAbatNotifNo1"
        Me.CboOAbatNotifNo1.Size = New System.Drawing.Size(114, 23)
        Me.CboOAbatNotifNo1.TabIndex = 15
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Location = New System.Drawing.Point(349, 421)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(173, 15)
        Me.Label19.TabIndex = 224
        Me.Label19.Text = "Description of other Deduction"
        '
        'TxtCVOthDesc
        '
        Me.TxtCVOthDesc.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCVOthDesc.ActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtCVOthDesc.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCVOthDesc.AllowHelp = False
        Me.TxtCVOthDesc.AllowsNegative = False
        Me.TxtCVOthDesc.AllowsSpaces = True
        Me.TxtCVOthDesc.AllowType = False
        Me.TxtCVOthDesc.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtCVOthDesc.BackColor = System.Drawing.Color.White
        Me.TxtCVOthDesc.CharCase = True
        Me.TxtCVOthDesc.conStr = Nothing
        Me.TxtCVOthDesc.DecimalsPlaces = CType(0, Short)
        Me.TxtCVOthDesc.EnableHelpButton = False
        Me.TxtCVOthDesc.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtCVOthDesc.ForeColor = System.Drawing.Color.Black
        Me.TxtCVOthDesc.HasParentCntrl = True
        Me.TxtCVOthDesc.HelpFieldName = ""
        Me.TxtCVOthDesc.HelpImage = Nothing
        Me.TxtCVOthDesc.HelpKeyField = ""
        Me.TxtCVOthDesc.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCVOthDesc.InActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtCVOthDesc.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCVOthDesc.Location = New System.Drawing.Point(549, 421)
        Me.TxtCVOthDesc.MaxLength = 100
        Me.TxtCVOthDesc.MaxValue = 999999999999999.0R
        Me.TxtCVOthDesc.MinValue = 0.0R
        Me.TxtCVOthDesc.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.UperCase
        Me.TxtCVOthDesc.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.Text
        Me.TxtCVOthDesc.Name = "TxtCVOthDesc"
        Me.TxtCVOthDesc.OpenHelpUp = False
        Me.TxtCVOthDesc.PinCode = False
        Me.TxtCVOthDesc.Size = New System.Drawing.Size(192, 21)
        Me.TxtCVOthDesc.TabIndex = 27
        Me.TxtCVOthDesc.TableName = ""
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(553, 27)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(107, 15)
        Me.Label15.TabIndex = 159
        Me.Label15.Text = "Total Including Tax"
        '
        'PnlNServType
        '
        Me.PnlNServType.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlNServType.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlNServType.Controls.Add(Me.btnRHelp)
        Me.PnlNServType.Controls.Add(Me.RdRevCh1)
        Me.PnlNServType.Controls.Add(Me.Label42)
        Me.PnlNServType.Controls.Add(Me.RdRevCh2)
        Me.PnlNServType.Controls.Add(Me.TxtServPrvdSRate)
        Me.PnlNServType.Controls.Add(Me.Label41)
        Me.PnlNServType.Controls.Add(Me.ChkServPrvdPart)
        Me.PnlNServType.Location = New System.Drawing.Point(241, 27)
        Me.PnlNServType.Name = "PnlNServType"
        Me.PnlNServType.Size = New System.Drawing.Size(270, 41)
        Me.PnlNServType.TabIndex = 222
        Me.PnlNServType.Visible = False
        '
        'btnRHelp
        '
        Me.btnRHelp.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnRHelp.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRHelp.ForeColor = System.Drawing.Color.Black
        Me.btnRHelp.Location = New System.Drawing.Point(250, 19)
        Me.btnRHelp.Name = "btnRHelp"
        Me.btnRHelp.Size = New System.Drawing.Size(18, 20)
        Me.btnRHelp.TabIndex = 228
        Me.btnRHelp.Text = "H"
        Me.btnRHelp.UseVisualStyleBackColor = False
        '
        'RdRevCh1
        '
        Me.RdRevCh1.AutoSize = True
        Me.RdRevCh1.Location = New System.Drawing.Point(107, 20)
        Me.RdRevCh1.Name = "RdRevCh1"
        Me.RdRevCh1.Size = New System.Drawing.Size(84, 19)
        Me.RdRevCh1.TabIndex = 159
        Me.RdRevCh1.Text = "Total Value"
        Me.RdRevCh1.UseVisualStyleBackColor = True
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label42.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(247, 4)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(17, 14)
        Me.Label42.TabIndex = 125
        Me.Label42.Text = "%"
        '
        'RdRevCh2
        '
        Me.RdRevCh2.AutoSize = True
        Me.RdRevCh2.Checked = True
        Me.RdRevCh2.Location = New System.Drawing.Point(4, 20)
        Me.RdRevCh2.Name = "RdRevCh2"
        Me.RdRevCh2.Size = New System.Drawing.Size(100, 19)
        Me.RdRevCh2.TabIndex = 160
        Me.RdRevCh2.TabStop = True
        Me.RdRevCh2.Text = "Taxable Value"
        Me.RdRevCh2.UseVisualStyleBackColor = True
        '
        'TxtServPrvdSRate
        '
        Me.TxtServPrvdSRate.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtServPrvdSRate.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtServPrvdSRate.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtServPrvdSRate.AllowHelp = False
        Me.TxtServPrvdSRate.AllowsNegative = False
        Me.TxtServPrvdSRate.AllowsSpaces = True
        Me.TxtServPrvdSRate.AllowType = False
        Me.TxtServPrvdSRate.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtServPrvdSRate.BackColor = System.Drawing.Color.White
        Me.TxtServPrvdSRate.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtServPrvdSRate.CharCase = False
        Me.TxtServPrvdSRate.conStr = Nothing
        Me.TxtServPrvdSRate.DecimalsPlaces = CType(2, Short)
        Me.TxtServPrvdSRate.EnableHelpButton = False
        Me.TxtServPrvdSRate.ForeColor = System.Drawing.Color.Black
        Me.TxtServPrvdSRate.HasParentCntrl = True
        Me.TxtServPrvdSRate.HelpFieldName = ""
        Me.TxtServPrvdSRate.HelpImage = Nothing
        Me.TxtServPrvdSRate.HelpKeyField = ""
        Me.TxtServPrvdSRate.InActiveBackColor = System.Drawing.Color.White
        Me.TxtServPrvdSRate.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtServPrvdSRate.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtServPrvdSRate.Location = New System.Drawing.Point(200, 1)
        Me.TxtServPrvdSRate.MaxValue = 999999999999999.0R
        Me.TxtServPrvdSRate.MinValue = 0.0R
        Me.TxtServPrvdSRate.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.Money
        Me.TxtServPrvdSRate.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.Text
        Me.TxtServPrvdSRate.Name = "TxtServPrvdSRate"
        Me.TxtServPrvdSRate.OpenHelpUp = False
        Me.TxtServPrvdSRate.PinCode = False
        Me.TxtServPrvdSRate.Size = New System.Drawing.Size(47, 21)
        Me.TxtServPrvdSRate.TabIndex = 123
        Me.TxtServPrvdSRate.TableName = ""
        Me.TxtServPrvdSRate.Text = "0"
        Me.TxtServPrvdSRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.BackColor = System.Drawing.Color.White
        Me.Label41.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(179, 4)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(18, 14)
        Me.Label41.TabIndex = 124
        Me.Label41.Text = "@"
        '
        'ChkServPrvdPart
        '
        Me.ChkServPrvdPart.AutoSize = True
        Me.ChkServPrvdPart.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ChkServPrvdPart.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkServPrvdPart.Location = New System.Drawing.Point(4, 2)
        Me.ChkServPrvdPart.Name = "ChkServPrvdPart"
        Me.ChkServPrvdPart.Size = New System.Drawing.Size(180, 19)
        Me.ChkServPrvdPart.TabIndex = 121
        Me.ChkServPrvdPart.Text = "under partial reverse charge"
        Me.ChkServPrvdPart.UseVisualStyleBackColor = False
        '
        'LblPeriod
        '
        Me.LblPeriod.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblPeriod.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblPeriod.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPeriod.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblPeriod.Location = New System.Drawing.Point(7, 181)
        Me.LblPeriod.Name = "LblPeriod"
        Me.LblPeriod.Size = New System.Drawing.Size(69, 83)
        Me.LblPeriod.TabIndex = 221
        Me.LblPeriod.Text = "Applicable" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "From" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "01/04/2012" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "To" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "31/03/2012"
        Me.LblPeriod.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtORDCess
        '
        Me.TxtORDCess.ActiveBackColor = System.Drawing.Color.SeaShell
        Me.TxtORDCess.ActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtORDCess.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtORDCess.AllowHelp = False
        Me.TxtORDCess.AllowsNegative = False
        Me.TxtORDCess.AllowsSpaces = True
        Me.TxtORDCess.AllowType = False
        Me.TxtORDCess.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtORDCess.BackColor = System.Drawing.Color.Bisque
        Me.TxtORDCess.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtORDCess.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtORDCess.CharCase = False
        Me.TxtORDCess.conStr = Nothing
        Me.TxtORDCess.DecimalsPlaces = CType(2, Short)
        Me.TxtORDCess.EnableHelpButton = False
        Me.TxtORDCess.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtORDCess.ForeColor = System.Drawing.Color.Black
        Me.TxtORDCess.HasParentCntrl = True
        Me.TxtORDCess.HelpFieldName = ""
        Me.TxtORDCess.HelpImage = Nothing
        Me.TxtORDCess.HelpKeyField = ""
        Me.TxtORDCess.InActiveBackColor = System.Drawing.Color.SeaShell
        Me.TxtORDCess.InActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtORDCess.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtORDCess.Location = New System.Drawing.Point(241, 369)
        Me.TxtORDCess.MaxLength = 20
        Me.TxtORDCess.MaxValue = 999999999999999.0R
        Me.TxtORDCess.MinValue = 0.0R
        Me.TxtORDCess.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.Money
        Me.TxtORDCess.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.Text
        Me.TxtORDCess.Name = "TxtORDCess"
        Me.TxtORDCess.OpenHelpUp = False
        Me.TxtORDCess.PinCode = False
        Me.TxtORDCess.Size = New System.Drawing.Size(100, 15)
        Me.TxtORDCess.TabIndex = 12
        Me.TxtORDCess.TableName = ""
        Me.TxtORDCess.TabStop = False
        Me.TxtORDCess.Text = "0"
        Me.TxtORDCess.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(81, 369)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(119, 15)
        Me.Label16.TabIndex = 220
        Me.Label16.Text = "R && D Cess Payable"
        '
        'TxtPAODate
        '
        Me.TxtPAODate.ActiveBackColor = System.Drawing.Color.Yellow
        Me.TxtPAODate.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.TxtPAODate.ActiveForeColor = System.Drawing.Color.Red
        Me.TxtPAODate.AllowBlank = True
        Me.TxtPAODate.CalOnUp = False
        Me.TxtPAODate.calVisible = False
        Me.TxtPAODate.ForeColor = System.Drawing.Color.Black
        Me.TxtPAODate.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPAODate.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.TxtPAODate.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtPAODate.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.TxtPAODate.Location = New System.Drawing.Point(697, 339)
        Me.TxtPAODate.Mask = "00/00/0000"
        Me.TxtPAODate.MaxDate = #12:00:00 AM#
        Me.TxtPAODate.MinDate = #12:00:00 AM#
        Me.TxtPAODate.Name = "TxtPAODate"
        Me.TxtPAODate.ShowCalButton = False
        Me.TxtPAODate.Size = New System.Drawing.Size(70, 21)
        Me.TxtPAODate.TabIndex = 24
        Me.TxtPAODate.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.TxtPAODate.ToolTipText = "Invalid Date !!"
        Me.TxtPAODate.ValidatingType = GetType(Date)
        '
        'CboNSerNo3
        '
        Me.CboNSerNo3.BackColor = System.Drawing.Color.White
        Me.CboNSerNo3.FormattingEnabled = True
        Me.CboNSerNo3.Location = New System.Drawing.Point(697, 313)
        Me.CboNSerNo3.Name = "CboNSerNo3"
        Me.CboNSerNo3.Size = New System.Drawing.Size(61, 23)
        Me.CboNSerNo3.TabIndex = 22
        '
        'CboNSerNo2
        '
        Me.CboNSerNo2.BackColor = System.Drawing.Color.White
        Me.CboNSerNo2.FormattingEnabled = True
        Me.CboNSerNo2.Location = New System.Drawing.Point(697, 287)
        Me.CboNSerNo2.Name = "CboNSerNo2"
        Me.CboNSerNo2.Size = New System.Drawing.Size(61, 23)
        Me.CboNSerNo2.TabIndex = 20
        '
        'CboNSerNo1
        '
        Me.CboNSerNo1.BackColor = System.Drawing.Color.White
        Me.CboNSerNo1.FormattingEnabled = True
        Me.CboNSerNo1.Location = New System.Drawing.Point(697, 261)
        Me.CboNSerNo1.Name = "CboNSerNo1"
        Me.CboNSerNo1.Size = New System.Drawing.Size(61, 23)
        Me.CboNSerNo1.TabIndex = 18
        '
        'TxtOServTotI
        '
        Me.TxtOServTotI.ActiveBackColor = System.Drawing.Color.SeaShell
        Me.TxtOServTotI.ActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtOServTotI.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtOServTotI.AllowHelp = False
        Me.TxtOServTotI.AllowsNegative = False
        Me.TxtOServTotI.AllowsSpaces = True
        Me.TxtOServTotI.AllowType = False
        Me.TxtOServTotI.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtOServTotI.BackColor = System.Drawing.Color.SeaShell
        Me.TxtOServTotI.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtOServTotI.CharCase = False
        Me.TxtOServTotI.conStr = Nothing
        Me.TxtOServTotI.DecimalsPlaces = CType(2, Short)
        Me.TxtOServTotI.EnableHelpButton = False
        Me.TxtOServTotI.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOServTotI.ForeColor = System.Drawing.Color.Black
        Me.TxtOServTotI.HasParentCntrl = True
        Me.TxtOServTotI.HelpFieldName = ""
        Me.TxtOServTotI.HelpImage = Nothing
        Me.TxtOServTotI.HelpKeyField = ""
        Me.TxtOServTotI.InActiveBackColor = System.Drawing.Color.SeaShell
        Me.TxtOServTotI.InActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtOServTotI.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtOServTotI.Location = New System.Drawing.Point(556, 46)
        Me.TxtOServTotI.MaxLength = 20
        Me.TxtOServTotI.MaxValue = 999999999999999.0R
        Me.TxtOServTotI.MinValue = 0.0R
        Me.TxtOServTotI.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.Money
        Me.TxtOServTotI.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.Text
        Me.TxtOServTotI.Name = "TxtOServTotI"
        Me.TxtOServTotI.OpenHelpUp = False
        Me.TxtOServTotI.PinCode = False
        Me.TxtOServTotI.ReadOnly = True
        Me.TxtOServTotI.Size = New System.Drawing.Size(100, 21)
        Me.TxtOServTotI.TabIndex = 158
        Me.TxtOServTotI.TableName = ""
        Me.TxtOServTotI.TabStop = False
        Me.TxtOServTotI.Text = "0"
        Me.TxtOServTotI.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Label21)
        Me.Panel3.Controls.Add(Me.RdInclTax)
        Me.Panel3.Controls.Add(Me.RdExclTax)
        Me.Panel3.Location = New System.Drawing.Point(662, 1)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(105, 66)
        Me.Panel3.TabIndex = 157
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label21.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label21.Location = New System.Drawing.Point(0, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(103, 18)
        Me.Label21.TabIndex = 154
        Me.Label21.Text = "Output Value"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RdInclTax
        '
        Me.RdInclTax.AutoSize = True
        Me.RdInclTax.Location = New System.Drawing.Point(3, 42)
        Me.RdInclTax.Name = "RdInclTax"
        Me.RdInclTax.Size = New System.Drawing.Size(96, 19)
        Me.RdInclTax.TabIndex = 2
        Me.RdInclTax.TabStop = True
        Me.RdInclTax.Text = "Including Tax"
        Me.RdInclTax.UseVisualStyleBackColor = True
        '
        'RdExclTax
        '
        Me.RdExclTax.AutoSize = True
        Me.RdExclTax.Location = New System.Drawing.Point(3, 21)
        Me.RdExclTax.Name = "RdExclTax"
        Me.RdExclTax.Size = New System.Drawing.Size(99, 19)
        Me.RdExclTax.TabIndex = 1
        Me.RdExclTax.TabStop = True
        Me.RdExclTax.Text = "Excluding Tax"
        Me.RdExclTax.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(349, 240)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(90, 15)
        Me.Label17.TabIndex = 128
        Me.Label17.Text = "Notification No."
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(437, 240)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(113, 14)
        Me.Label18.TabIndex = 129
        Me.Label18.Text = "(if abatement claimed)"
        '
        'TxtOAbtNotifNo
        '
        Me.TxtOAbtNotifNo.BackColor = System.Drawing.Color.White
        Me.TxtOAbtNotifNo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TxtOAbtNotifNo.FormattingEnabled = True
        Me.TxtOAbtNotifNo.Location = New System.Drawing.Point(697, 236)
        Me.TxtOAbtNotifNo.Name = "TxtOAbtNotifNo"
        Me.TxtOAbtNotifNo.Size = New System.Drawing.Size(61, 23)
        Me.TxtOAbtNotifNo.TabIndex = 16
        '
        'BtnExmpNotif
        '
        Me.BtnExmpNotif.Location = New System.Drawing.Point(487, 262)
        Me.BtnExmpNotif.Name = "BtnExmpNotif"
        Me.BtnExmpNotif.Size = New System.Drawing.Size(29, 21)
        Me.BtnExmpNotif.TabIndex = 125
        Me.BtnExmpNotif.Text = "F1"
        Me.BtnExmpNotif.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(527, 317)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(14, 15)
        Me.Label8.TabIndex = 124
        Me.Label8.Text = "3"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(527, 291)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(14, 15)
        Me.Label7.TabIndex = 123
        Me.Label7.Text = "2"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(527, 265)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(14, 15)
        Me.Label6.TabIndex = 122
        Me.Label6.Text = "1"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.LightGray
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(6, 145)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(69, 16)
        Me.Label5.TabIndex = 121
        Me.Label5.Text = "Only Rate"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Lavender
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(6, 129)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(69, 16)
        Me.Label4.TabIndex = 120
        Me.Label4.Text = "E.Cess Only"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Honeydew
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(6, 112)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(69, 16)
        Me.Label3.TabIndex = 119
        Me.Label3.Text = "E.Cess+SHE"
        '
        'RdServRecpt
        '
        Me.RdServRecpt.AutoSize = True
        Me.RdServRecpt.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RdServRecpt.Location = New System.Drawing.Point(12, 46)
        Me.RdServRecpt.Name = "RdServRecpt"
        Me.RdServRecpt.Size = New System.Drawing.Size(77, 19)
        Me.RdServRecpt.TabIndex = 1
        Me.RdServRecpt.TabStop = True
        Me.RdServRecpt.Text = "Recipient"
        Me.RdServRecpt.UseVisualStyleBackColor = False
        '
        'RdServPrvd
        '
        Me.RdServPrvd.AutoSize = True
        Me.RdServPrvd.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RdServPrvd.Location = New System.Drawing.Point(12, 23)
        Me.RdServPrvd.Name = "RdServPrvd"
        Me.RdServPrvd.Size = New System.Drawing.Size(70, 19)
        Me.RdServPrvd.TabIndex = 0
        Me.RdServPrvd.TabStop = True
        Me.RdServPrvd.Text = "Provider"
        Me.RdServPrvd.UseVisualStyleBackColor = False
        '
        'TxtOIntAmt
        '
        Me.TxtOIntAmt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtOIntAmt.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtOIntAmt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtOIntAmt.AllowHelp = False
        Me.TxtOIntAmt.AllowsNegative = False
        Me.TxtOIntAmt.AllowsSpaces = True
        Me.TxtOIntAmt.AllowType = False
        Me.TxtOIntAmt.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtOIntAmt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtOIntAmt.CharCase = False
        Me.TxtOIntAmt.conStr = Nothing
        Me.TxtOIntAmt.DecimalsPlaces = CType(2, Short)
        Me.TxtOIntAmt.EnableHelpButton = False
        Me.TxtOIntAmt.ForeColor = System.Drawing.Color.Black
        Me.TxtOIntAmt.HasParentCntrl = True
        Me.TxtOIntAmt.HelpFieldName = ""
        Me.TxtOIntAmt.HelpImage = Nothing
        Me.TxtOIntAmt.HelpKeyField = ""
        Me.TxtOIntAmt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtOIntAmt.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtOIntAmt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtOIntAmt.Location = New System.Drawing.Point(549, 386)
        Me.TxtOIntAmt.MaxLength = 20
        Me.TxtOIntAmt.MaxValue = 999999999999999.0R
        Me.TxtOIntAmt.MinValue = 0.0R
        Me.TxtOIntAmt.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.Money
        Me.TxtOIntAmt.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.Text
        Me.TxtOIntAmt.Name = "TxtOIntAmt"
        Me.TxtOIntAmt.OpenHelpUp = False
        Me.TxtOIntAmt.PinCode = False
        Me.TxtOIntAmt.Size = New System.Drawing.Size(100, 21)
        Me.TxtOIntAmt.TabIndex = 26
        Me.TxtOIntAmt.TableName = ""
        Me.TxtOIntAmt.Text = "0"
        Me.TxtOIntAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label218
        '
        Me.Label218.AutoSize = True
        Me.Label218.Location = New System.Drawing.Point(349, 389)
        Me.Label218.Name = "Label218"
        Me.Label218.Size = New System.Drawing.Size(133, 15)
        Me.Label218.TabIndex = 88
        Me.Label218.Text = "Interest (if any payable)"
        '
        'TxtOSTxAdjAmt
        '
        Me.TxtOSTxAdjAmt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtOSTxAdjAmt.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtOSTxAdjAmt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtOSTxAdjAmt.AllowHelp = False
        Me.TxtOSTxAdjAmt.AllowsNegative = False
        Me.TxtOSTxAdjAmt.AllowsSpaces = True
        Me.TxtOSTxAdjAmt.AllowType = False
        Me.TxtOSTxAdjAmt.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtOSTxAdjAmt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtOSTxAdjAmt.CharCase = False
        Me.TxtOSTxAdjAmt.conStr = Nothing
        Me.TxtOSTxAdjAmt.DecimalsPlaces = CType(2, Short)
        Me.TxtOSTxAdjAmt.EnableHelpButton = False
        Me.TxtOSTxAdjAmt.ForeColor = System.Drawing.Color.Black
        Me.TxtOSTxAdjAmt.HasParentCntrl = True
        Me.TxtOSTxAdjAmt.HelpFieldName = ""
        Me.TxtOSTxAdjAmt.HelpImage = Nothing
        Me.TxtOSTxAdjAmt.HelpKeyField = ""
        Me.TxtOSTxAdjAmt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtOSTxAdjAmt.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtOSTxAdjAmt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtOSTxAdjAmt.Location = New System.Drawing.Point(549, 363)
        Me.TxtOSTxAdjAmt.MaxLength = 20
        Me.TxtOSTxAdjAmt.MaxValue = 999999999999999.0R
        Me.TxtOSTxAdjAmt.MinValue = 0.0R
        Me.TxtOSTxAdjAmt.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.Money
        Me.TxtOSTxAdjAmt.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.Text
        Me.TxtOSTxAdjAmt.Name = "TxtOSTxAdjAmt"
        Me.TxtOSTxAdjAmt.OpenHelpUp = False
        Me.TxtOSTxAdjAmt.PinCode = False
        Me.TxtOSTxAdjAmt.Size = New System.Drawing.Size(100, 21)
        Me.TxtOSTxAdjAmt.TabIndex = 25
        Me.TxtOSTxAdjAmt.TableName = ""
        Me.TxtOSTxAdjAmt.Text = "0"
        Me.TxtOSTxAdjAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label217
        '
        Me.Label217.AutoSize = True
        Me.Label217.Location = New System.Drawing.Point(349, 366)
        Me.Label217.Name = "Label217"
        Me.Label217.Size = New System.Drawing.Size(162, 15)
        Me.Label217.TabIndex = 86
        Me.Label217.Text = "Service Tax Adjusted Amount"
        '
        'TxtOServTotPayb
        '
        Me.TxtOServTotPayb.ActiveBackColor = System.Drawing.Color.Azure
        Me.TxtOServTotPayb.ActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtOServTotPayb.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtOServTotPayb.AllowHelp = False
        Me.TxtOServTotPayb.AllowsNegative = False
        Me.TxtOServTotPayb.AllowsSpaces = True
        Me.TxtOServTotPayb.AllowType = False
        Me.TxtOServTotPayb.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtOServTotPayb.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TxtOServTotPayb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtOServTotPayb.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtOServTotPayb.CharCase = False
        Me.TxtOServTotPayb.conStr = Nothing
        Me.TxtOServTotPayb.DecimalsPlaces = CType(2, Short)
        Me.TxtOServTotPayb.EnableHelpButton = False
        Me.TxtOServTotPayb.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOServTotPayb.ForeColor = System.Drawing.Color.Black
        Me.TxtOServTotPayb.HasParentCntrl = True
        Me.TxtOServTotPayb.HelpFieldName = ""
        Me.TxtOServTotPayb.HelpImage = Nothing
        Me.TxtOServTotPayb.HelpKeyField = ""
        Me.TxtOServTotPayb.InActiveBackColor = System.Drawing.Color.Azure
        Me.TxtOServTotPayb.InActiveFont = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOServTotPayb.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtOServTotPayb.Location = New System.Drawing.Point(241, 423)
        Me.TxtOServTotPayb.MaxLength = 20
        Me.TxtOServTotPayb.MaxValue = 999999999999999.0R
        Me.TxtOServTotPayb.MinValue = 0.0R
        Me.TxtOServTotPayb.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.Money
        Me.TxtOServTotPayb.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.Text
        Me.TxtOServTotPayb.Name = "TxtOServTotPayb"
        Me.TxtOServTotPayb.OpenHelpUp = False
        Me.TxtOServTotPayb.PinCode = False
        Me.TxtOServTotPayb.ReadOnly = True
        Me.TxtOServTotPayb.Size = New System.Drawing.Size(100, 18)
        Me.TxtOServTotPayb.TabIndex = 14
        Me.TxtOServTotPayb.TableName = ""
        Me.TxtOServTotPayb.TabStop = False
        Me.TxtOServTotPayb.Text = "0"
        Me.TxtOServTotPayb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label216
        '
        Me.Label216.AutoSize = True
        Me.Label216.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label216.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label216.ForeColor = System.Drawing.Color.Navy
        Me.Label216.Location = New System.Drawing.Point(81, 425)
        Me.Label216.Name = "Label216"
        Me.Label216.Size = New System.Drawing.Size(105, 15)
        Me.Label216.TabIndex = 84
        Me.Label216.Text = "Total Tax Payable"
        '
        'TxtOSHECess
        '
        Me.TxtOSHECess.ActiveBackColor = System.Drawing.Color.SeaShell
        Me.TxtOSHECess.ActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtOSHECess.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtOSHECess.AllowHelp = False
        Me.TxtOSHECess.AllowsNegative = False
        Me.TxtOSHECess.AllowsSpaces = True
        Me.TxtOSHECess.AllowType = False
        Me.TxtOSHECess.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtOSHECess.BackColor = System.Drawing.Color.Bisque
        Me.TxtOSHECess.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtOSHECess.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtOSHECess.CharCase = False
        Me.TxtOSHECess.conStr = Nothing
        Me.TxtOSHECess.DecimalsPlaces = CType(2, Short)
        Me.TxtOSHECess.EnableHelpButton = False
        Me.TxtOSHECess.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOSHECess.ForeColor = System.Drawing.Color.Black
        Me.TxtOSHECess.HasParentCntrl = True
        Me.TxtOSHECess.HelpFieldName = ""
        Me.TxtOSHECess.HelpImage = Nothing
        Me.TxtOSHECess.HelpKeyField = ""
        Me.TxtOSHECess.InActiveBackColor = System.Drawing.Color.SeaShell
        Me.TxtOSHECess.InActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtOSHECess.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtOSHECess.Location = New System.Drawing.Point(241, 351)
        Me.TxtOSHECess.MaxLength = 20
        Me.TxtOSHECess.MaxValue = 999999999999999.0R
        Me.TxtOSHECess.MinValue = 0.0R
        Me.TxtOSHECess.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.Money
        Me.TxtOSHECess.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.Text
        Me.TxtOSHECess.Name = "TxtOSHECess"
        Me.TxtOSHECess.OpenHelpUp = False
        Me.TxtOSHECess.PinCode = False
        Me.TxtOSHECess.ReadOnly = True
        Me.TxtOSHECess.Size = New System.Drawing.Size(100, 15)
        Me.TxtOSHECess.TabIndex = 11
        Me.TxtOSHECess.TableName = ""
        Me.TxtOSHECess.TabStop = False
        Me.TxtOSHECess.Text = "0"
        Me.TxtOSHECess.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label215
        '
        Me.Label215.AutoSize = True
        Me.Label215.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label215.Location = New System.Drawing.Point(81, 351)
        Me.Label215.Name = "Label215"
        Me.Label215.Size = New System.Drawing.Size(65, 15)
        Me.Label215.TabIndex = 82
        Me.Label215.Text = "SHE Cess"
        '
        'TxtOEducCess
        '
        Me.TxtOEducCess.ActiveBackColor = System.Drawing.Color.SeaShell
        Me.TxtOEducCess.ActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtOEducCess.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtOEducCess.AllowHelp = False
        Me.TxtOEducCess.AllowsNegative = False
        Me.TxtOEducCess.AllowsSpaces = True
        Me.TxtOEducCess.AllowType = False
        Me.TxtOEducCess.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtOEducCess.BackColor = System.Drawing.Color.Bisque
        Me.TxtOEducCess.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtOEducCess.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtOEducCess.CharCase = False
        Me.TxtOEducCess.conStr = Nothing
        Me.TxtOEducCess.DecimalsPlaces = CType(2, Short)
        Me.TxtOEducCess.EnableHelpButton = False
        Me.TxtOEducCess.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOEducCess.ForeColor = System.Drawing.Color.Black
        Me.TxtOEducCess.HasParentCntrl = True
        Me.TxtOEducCess.HelpFieldName = ""
        Me.TxtOEducCess.HelpImage = Nothing
        Me.TxtOEducCess.HelpKeyField = ""
        Me.TxtOEducCess.InActiveBackColor = System.Drawing.Color.SeaShell
        Me.TxtOEducCess.InActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtOEducCess.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtOEducCess.Location = New System.Drawing.Point(241, 333)
        Me.TxtOEducCess.MaxLength = 20
        Me.TxtOEducCess.MaxValue = 999999999999999.0R
        Me.TxtOEducCess.MinValue = 0.0R
        Me.TxtOEducCess.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.Money
        Me.TxtOEducCess.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.Text
        Me.TxtOEducCess.Name = "TxtOEducCess"
        Me.TxtOEducCess.OpenHelpUp = False
        Me.TxtOEducCess.PinCode = False
        Me.TxtOEducCess.ReadOnly = True
        Me.TxtOEducCess.Size = New System.Drawing.Size(100, 15)
        Me.TxtOEducCess.TabIndex = 10
        Me.TxtOEducCess.TableName = ""
        Me.TxtOEducCess.TabStop = False
        Me.TxtOEducCess.Text = "0"
        Me.TxtOEducCess.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label214
        '
        Me.Label214.AutoSize = True
        Me.Label214.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label214.Location = New System.Drawing.Point(81, 333)
        Me.Label214.Name = "Label214"
        Me.Label214.Size = New System.Drawing.Size(95, 15)
        Me.Label214.TabIndex = 80
        Me.Label214.Text = "Education Cess"
        '
        'TxtOSTax
        '
        Me.TxtOSTax.ActiveBackColor = System.Drawing.Color.SeaShell
        Me.TxtOSTax.ActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtOSTax.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtOSTax.AllowHelp = False
        Me.TxtOSTax.AllowsNegative = False
        Me.TxtOSTax.AllowsSpaces = True
        Me.TxtOSTax.AllowType = False
        Me.TxtOSTax.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtOSTax.BackColor = System.Drawing.Color.Bisque
        Me.TxtOSTax.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtOSTax.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtOSTax.CharCase = False
        Me.TxtOSTax.conStr = Nothing
        Me.TxtOSTax.DecimalsPlaces = CType(2, Short)
        Me.TxtOSTax.EnableHelpButton = False
        Me.TxtOSTax.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOSTax.ForeColor = System.Drawing.Color.Black
        Me.TxtOSTax.HasParentCntrl = True
        Me.TxtOSTax.HelpFieldName = ""
        Me.TxtOSTax.HelpImage = Nothing
        Me.TxtOSTax.HelpKeyField = ""
        Me.TxtOSTax.InActiveBackColor = System.Drawing.Color.SeaShell
        Me.TxtOSTax.InActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtOSTax.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtOSTax.Location = New System.Drawing.Point(241, 315)
        Me.TxtOSTax.MaxLength = 20
        Me.TxtOSTax.MaxValue = 999999999999999.0R
        Me.TxtOSTax.MinValue = 0.0R
        Me.TxtOSTax.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.Money
        Me.TxtOSTax.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.Text
        Me.TxtOSTax.Name = "TxtOSTax"
        Me.TxtOSTax.OpenHelpUp = False
        Me.TxtOSTax.PinCode = False
        Me.TxtOSTax.ReadOnly = True
        Me.TxtOSTax.Size = New System.Drawing.Size(100, 15)
        Me.TxtOSTax.TabIndex = 9
        Me.TxtOSTax.TableName = ""
        Me.TxtOSTax.TabStop = False
        Me.TxtOSTax.Text = "0"
        Me.TxtOSTax.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label213
        '
        Me.Label213.AutoSize = True
        Me.Label213.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label213.Location = New System.Drawing.Point(81, 315)
        Me.Label213.Name = "Label213"
        Me.Label213.Size = New System.Drawing.Size(115, 15)
        Me.Label213.TabIndex = 78
        Me.Label213.Text = "Service Tax Payable"
        '
        'TxtOSTaxbAmt
        '
        Me.TxtOSTaxbAmt.ActiveBackColor = System.Drawing.Color.Honeydew
        Me.TxtOSTaxbAmt.ActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtOSTaxbAmt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtOSTaxbAmt.AllowHelp = False
        Me.TxtOSTaxbAmt.AllowsNegative = False
        Me.TxtOSTaxbAmt.AllowsSpaces = True
        Me.TxtOSTaxbAmt.AllowType = False
        Me.TxtOSTaxbAmt.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtOSTaxbAmt.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TxtOSTaxbAmt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtOSTaxbAmt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtOSTaxbAmt.CharCase = False
        Me.TxtOSTaxbAmt.conStr = Nothing
        Me.TxtOSTaxbAmt.DecimalsPlaces = CType(2, Short)
        Me.TxtOSTaxbAmt.EnableHelpButton = False
        Me.TxtOSTaxbAmt.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOSTaxbAmt.ForeColor = System.Drawing.Color.Black
        Me.TxtOSTaxbAmt.HasParentCntrl = True
        Me.TxtOSTaxbAmt.HelpFieldName = ""
        Me.TxtOSTaxbAmt.HelpImage = Nothing
        Me.TxtOSTaxbAmt.HelpKeyField = ""
        Me.TxtOSTaxbAmt.InActiveBackColor = System.Drawing.Color.Honeydew
        Me.TxtOSTaxbAmt.InActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtOSTaxbAmt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtOSTaxbAmt.Location = New System.Drawing.Point(241, 297)
        Me.TxtOSTaxbAmt.MaxLength = 20
        Me.TxtOSTaxbAmt.MaxValue = 999999999999999.0R
        Me.TxtOSTaxbAmt.MinValue = 0.0R
        Me.TxtOSTaxbAmt.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.Money
        Me.TxtOSTaxbAmt.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.Text
        Me.TxtOSTaxbAmt.Name = "TxtOSTaxbAmt"
        Me.TxtOSTaxbAmt.OpenHelpUp = False
        Me.TxtOSTaxbAmt.PinCode = False
        Me.TxtOSTaxbAmt.ReadOnly = True
        Me.TxtOSTaxbAmt.Size = New System.Drawing.Size(100, 15)
        Me.TxtOSTaxbAmt.TabIndex = 8
        Me.TxtOSTaxbAmt.TableName = ""
        Me.TxtOSTaxbAmt.TabStop = False
        Me.TxtOSTaxbAmt.Text = "0"
        Me.TxtOSTaxbAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label211
        '
        Me.Label211.AutoSize = True
        Me.Label211.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label211.Location = New System.Drawing.Point(81, 297)
        Me.Label211.Name = "Label211"
        Me.Label211.Size = New System.Drawing.Size(93, 15)
        Me.Label211.TabIndex = 75
        Me.Label211.Text = "Taxable Amount"
        '
        'TxtOAbtAmt1
        '
        Me.TxtOAbtAmt1.ActiveBackColor = System.Drawing.Color.SeaShell
        Me.TxtOAbtAmt1.ActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtOAbtAmt1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtOAbtAmt1.AllowHelp = False
        Me.TxtOAbtAmt1.AllowsNegative = False
        Me.TxtOAbtAmt1.AllowsSpaces = True
        Me.TxtOAbtAmt1.AllowType = False
        Me.TxtOAbtAmt1.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtOAbtAmt1.BackColor = System.Drawing.Color.Bisque
        Me.TxtOAbtAmt1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtOAbtAmt1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtOAbtAmt1.CharCase = False
        Me.TxtOAbtAmt1.conStr = Nothing
        Me.TxtOAbtAmt1.DecimalsPlaces = CType(2, Short)
        Me.TxtOAbtAmt1.EnableHelpButton = False
        Me.TxtOAbtAmt1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOAbtAmt1.ForeColor = System.Drawing.Color.Black
        Me.TxtOAbtAmt1.HasParentCntrl = True
        Me.TxtOAbtAmt1.HelpFieldName = ""
        Me.TxtOAbtAmt1.HelpImage = Nothing
        Me.TxtOAbtAmt1.HelpKeyField = ""
        Me.TxtOAbtAmt1.InActiveBackColor = System.Drawing.Color.SeaShell
        Me.TxtOAbtAmt1.InActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtOAbtAmt1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtOAbtAmt1.Location = New System.Drawing.Point(241, 259)
        Me.TxtOAbtAmt1.MaxLength = 20
        Me.TxtOAbtAmt1.MaxValue = 999999999999999.0R
        Me.TxtOAbtAmt1.MinValue = 0.0R
        Me.TxtOAbtAmt1.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.Money
        Me.TxtOAbtAmt1.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.Text
        Me.TxtOAbtAmt1.Name = "TxtOAbtAmt1"
        Me.TxtOAbtAmt1.OpenHelpUp = False
        Me.TxtOAbtAmt1.PinCode = False
        Me.TxtOAbtAmt1.ReadOnly = True
        Me.TxtOAbtAmt1.Size = New System.Drawing.Size(100, 15)
        Me.TxtOAbtAmt1.TabIndex = 7
        Me.TxtOAbtAmt1.TableName = ""
        Me.TxtOAbtAmt1.TabStop = False
        Me.TxtOAbtAmt1.Text = "0"
        Me.TxtOAbtAmt1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label210
        '
        Me.Label210.AutoSize = True
        Me.Label210.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label210.Location = New System.Drawing.Point(81, 259)
        Me.Label210.Name = "Label210"
        Me.Label210.Size = New System.Drawing.Size(66, 15)
        Me.Label210.TabIndex = 73
        Me.Label210.Text = "Abatement"
        '
        'TxtOAbtRt1
        '
        Me.TxtOAbtRt1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtOAbtRt1.ActiveFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOAbtRt1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtOAbtRt1.AllowHelp = False
        Me.TxtOAbtRt1.AllowsNegative = False
        Me.TxtOAbtRt1.AllowsSpaces = True
        Me.TxtOAbtRt1.AllowType = False
        Me.TxtOAbtRt1.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtOAbtRt1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TxtOAbtRt1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtOAbtRt1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtOAbtRt1.CharCase = False
        Me.TxtOAbtRt1.conStr = Nothing
        Me.TxtOAbtRt1.DecimalsPlaces = CType(2, Short)
        Me.TxtOAbtRt1.EnableHelpButton = False
        Me.TxtOAbtRt1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOAbtRt1.ForeColor = System.Drawing.Color.Black
        Me.TxtOAbtRt1.HasParentCntrl = True
        Me.TxtOAbtRt1.HelpFieldName = ""
        Me.TxtOAbtRt1.HelpImage = Nothing
        Me.TxtOAbtRt1.HelpKeyField = ""
        Me.TxtOAbtRt1.InActiveBackColor = System.Drawing.Color.White
        Me.TxtOAbtRt1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtOAbtRt1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtOAbtRt1.Location = New System.Drawing.Point(156, 258)
        Me.TxtOAbtRt1.MaxLength = 10
        Me.TxtOAbtRt1.MaxValue = 999999999999999.0R
        Me.TxtOAbtRt1.MinValue = 0.0R
        Me.TxtOAbtRt1.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.Money
        Me.TxtOAbtRt1.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.Text
        Me.TxtOAbtRt1.Name = "TxtOAbtRt1"
        Me.TxtOAbtRt1.OpenHelpUp = False
        Me.TxtOAbtRt1.PinCode = False
        Me.TxtOAbtRt1.Size = New System.Drawing.Size(56, 14)
        Me.TxtOAbtRt1.TabIndex = 6
        Me.TxtOAbtRt1.TableName = ""
        Me.TxtOAbtRt1.Text = "0"
        Me.TxtOAbtRt1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label209
        '
        Me.Label209.AutoSize = True
        Me.Label209.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label209.Location = New System.Drawing.Point(81, 239)
        Me.Label209.Name = "Label209"
        Me.Label209.Size = New System.Drawing.Size(154, 15)
        Me.Label209.TabIndex = 71
        Me.Label209.Text = "Total Amount Excluding Tax"
        '
        'TxtOServTot
        '
        Me.TxtOServTot.ActiveBackColor = System.Drawing.Color.SeaShell
        Me.TxtOServTot.ActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtOServTot.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtOServTot.AllowHelp = False
        Me.TxtOServTot.AllowsNegative = False
        Me.TxtOServTot.AllowsSpaces = True
        Me.TxtOServTot.AllowType = False
        Me.TxtOServTot.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtOServTot.BackColor = System.Drawing.Color.Bisque
        Me.TxtOServTot.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtOServTot.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtOServTot.CharCase = False
        Me.TxtOServTot.conStr = Nothing
        Me.TxtOServTot.DecimalsPlaces = CType(2, Short)
        Me.TxtOServTot.EnableHelpButton = False
        Me.TxtOServTot.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOServTot.ForeColor = System.Drawing.Color.Black
        Me.TxtOServTot.HasParentCntrl = True
        Me.TxtOServTot.HelpFieldName = ""
        Me.TxtOServTot.HelpImage = Nothing
        Me.TxtOServTot.HelpKeyField = ""
        Me.TxtOServTot.InActiveBackColor = System.Drawing.Color.SeaShell
        Me.TxtOServTot.InActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtOServTot.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtOServTot.Location = New System.Drawing.Point(241, 239)
        Me.TxtOServTot.MaxLength = 20
        Me.TxtOServTot.MaxValue = 999999999999999.0R
        Me.TxtOServTot.MinValue = 0.0R
        Me.TxtOServTot.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.Money
        Me.TxtOServTot.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.Text
        Me.TxtOServTot.Name = "TxtOServTot"
        Me.TxtOServTot.OpenHelpUp = False
        Me.TxtOServTot.PinCode = False
        Me.TxtOServTot.ReadOnly = True
        Me.TxtOServTot.Size = New System.Drawing.Size(100, 15)
        Me.TxtOServTot.TabIndex = 5
        Me.TxtOServTot.TableName = ""
        Me.TxtOServTot.TabStop = False
        Me.TxtOServTot.Text = "0"
        Me.TxtOServTot.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtOPrvOrdNo
        '
        Me.TxtOPrvOrdNo.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtOPrvOrdNo.ActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtOPrvOrdNo.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtOPrvOrdNo.AllowHelp = False
        Me.TxtOPrvOrdNo.AllowsNegative = False
        Me.TxtOPrvOrdNo.AllowsSpaces = True
        Me.TxtOPrvOrdNo.AllowType = False
        Me.TxtOPrvOrdNo.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtOPrvOrdNo.BackColor = System.Drawing.Color.White
        Me.TxtOPrvOrdNo.CharCase = True
        Me.TxtOPrvOrdNo.conStr = Nothing
        Me.TxtOPrvOrdNo.DecimalsPlaces = CType(0, Short)
        Me.TxtOPrvOrdNo.EnableHelpButton = False
        Me.TxtOPrvOrdNo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtOPrvOrdNo.ForeColor = System.Drawing.Color.Black
        Me.TxtOPrvOrdNo.HasParentCntrl = True
        Me.TxtOPrvOrdNo.HelpFieldName = ""
        Me.TxtOPrvOrdNo.HelpImage = Nothing
        Me.TxtOPrvOrdNo.HelpKeyField = ""
        Me.TxtOPrvOrdNo.InActiveBackColor = System.Drawing.Color.White
        Me.TxtOPrvOrdNo.InActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtOPrvOrdNo.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtOPrvOrdNo.Location = New System.Drawing.Point(549, 339)
        Me.TxtOPrvOrdNo.MaxLength = 40
        Me.TxtOPrvOrdNo.MaxValue = 999999999999999.0R
        Me.TxtOPrvOrdNo.MinValue = 0.0R
        Me.TxtOPrvOrdNo.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.UperCase
        Me.TxtOPrvOrdNo.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.Text
        Me.TxtOPrvOrdNo.Name = "TxtOPrvOrdNo"
        Me.TxtOPrvOrdNo.OpenHelpUp = False
        Me.TxtOPrvOrdNo.PinCode = False
        Me.TxtOPrvOrdNo.Size = New System.Drawing.Size(114, 21)
        Me.TxtOPrvOrdNo.TabIndex = 23
        Me.TxtOPrvOrdNo.TableName = ""
        '
        'Label208
        '
        Me.Label208.AutoSize = True
        Me.Label208.BackColor = System.Drawing.Color.Transparent
        Me.Label208.Location = New System.Drawing.Point(349, 342)
        Me.Label208.Name = "Label208"
        Me.Label208.Size = New System.Drawing.Size(196, 15)
        Me.Label208.TabIndex = 68
        Me.Label208.Text = "Provisional Assessment Order No."
        '
        'Label207
        '
        Me.Label207.AutoSize = True
        Me.Label207.BackColor = System.Drawing.Color.Transparent
        Me.Label207.Location = New System.Drawing.Point(349, 262)
        Me.Label207.Name = "Label207"
        Me.Label207.Size = New System.Drawing.Size(116, 30)
        Me.Label207.TabIndex = 66
        Me.Label207.Text = "Notification Number" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "of Exemption"
        '
        'DGrdOpPercDet
        '
        Me.DGrdOpPercDet.AllowUserToAddRows = False
        Me.DGrdOpPercDet.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGrdOpPercDet.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.DGrdOpPercDet.ColumnHeadersHeight = 20
        Me.DGrdOpPercDet.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.OpRate, Me.OpProv, Me.OpAdv, Me.OpConsid, Me.OpExport, Me.OpExempt, Me.OpPAgent, Me.OpProvI, Me.OpAdvI, Me.OpConsidI, Me.OpExportI, Me.OpExemptI, Me.OpPAgentI, Me.OpRule61, Me.OpWOBILL, Me.OpPReverse, Me.OpOther, Me.OpRule61I, Me.OpWOBILLI, Me.OpPReverseI, Me.OpOtherI, Me.OpEduRate, Me.OpSheRate, Me.OpCessRate, Me.OpKCCRate, Me.OpRateId, Me.FromDate, Me.ToDate})
        DataGridViewCellStyle47.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle47.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle47.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle47.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle47.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle47.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle47.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGrdOpPercDet.DefaultCellStyle = DataGridViewCellStyle47
        Me.DGrdOpPercDet.Location = New System.Drawing.Point(81, 90)
        Me.DGrdOpPercDet.MultiSelect = False
        Me.DGrdOpPercDet.Name = "DGrdOpPercDet"
        Me.DGrdOpPercDet.RowHeadersVisible = False
        Me.DGrdOpPercDet.RowHeadersWidth = 10
        Me.DGrdOpPercDet.RowTemplate.Height = 18
        Me.DGrdOpPercDet.Size = New System.Drawing.Size(681, 143)
        Me.DGrdOpPercDet.TabIndex = 4
        '
        'OpRate
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Maroon
        Me.OpRate.DefaultCellStyle = DataGridViewCellStyle1
        Me.OpRate.Frozen = True
        Me.OpRate.HeaderText = "Rate"
        Me.OpRate.Name = "OpRate"
        Me.OpRate.ReadOnly = True
        Me.OpRate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.OpRate.Width = 60
        '
        'OpProv
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.OpProv.DefaultCellStyle = DataGridViewCellStyle12
        Me.OpProv.HeaderText = "Provided"
        Me.OpProv.Name = "OpProv"
        Me.OpProv.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'OpAdv
        '
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.OpAdv.DefaultCellStyle = DataGridViewCellStyle23
        Me.OpAdv.HeaderText = "Advance"
        Me.OpAdv.Name = "OpAdv"
        Me.OpAdv.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'OpConsid
        '
        DataGridViewCellStyle34.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.OpConsid.DefaultCellStyle = DataGridViewCellStyle34
        Me.OpConsid.HeaderText = "Consideration"
        Me.OpConsid.Name = "OpConsid"
        Me.OpConsid.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'OpExport
        '
        DataGridViewCellStyle36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.OpExport.DefaultCellStyle = DataGridViewCellStyle36
        Me.OpExport.HeaderText = "Export"
        Me.OpExport.Name = "OpExport"
        Me.OpExport.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'OpExempt
        '
        DataGridViewCellStyle37.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.OpExempt.DefaultCellStyle = DataGridViewCellStyle37
        Me.OpExempt.HeaderText = "Exempted"
        Me.OpExempt.Name = "OpExempt"
        Me.OpExempt.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'OpPAgent
        '
        DataGridViewCellStyle38.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.OpPAgent.DefaultCellStyle = DataGridViewCellStyle38
        Me.OpPAgent.HeaderText = "Pure Agent"
        Me.OpPAgent.Name = "OpPAgent"
        Me.OpPAgent.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'OpProvI
        '
        DataGridViewCellStyle39.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.OpProvI.DefaultCellStyle = DataGridViewCellStyle39
        Me.OpProvI.HeaderText = "Provoider-I"
        Me.OpProvI.Name = "OpProvI"
        Me.OpProvI.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'OpAdvI
        '
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.OpAdvI.DefaultCellStyle = DataGridViewCellStyle25
        Me.OpAdvI.HeaderText = "Advance-I"
        Me.OpAdvI.Name = "OpAdvI"
        Me.OpAdvI.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'OpConsidI
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.OpConsidI.DefaultCellStyle = DataGridViewCellStyle14
        Me.OpConsidI.HeaderText = "Consideration-I"
        Me.OpConsidI.Name = "OpConsidI"
        Me.OpConsidI.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'OpExportI
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.OpExportI.DefaultCellStyle = DataGridViewCellStyle13
        Me.OpExportI.HeaderText = "Export-I"
        Me.OpExportI.Name = "OpExportI"
        Me.OpExportI.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'OpExemptI
        '
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.OpExemptI.DefaultCellStyle = DataGridViewCellStyle24
        Me.OpExemptI.HeaderText = "Exempted-I"
        Me.OpExemptI.Name = "OpExemptI"
        Me.OpExemptI.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'OpPAgentI
        '
        DataGridViewCellStyle35.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.OpPAgentI.DefaultCellStyle = DataGridViewCellStyle35
        Me.OpPAgentI.HeaderText = "Pure Agent-I"
        Me.OpPAgentI.Name = "OpPAgentI"
        Me.OpPAgentI.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'OpRule61
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.OpRule61.DefaultCellStyle = DataGridViewCellStyle2
        Me.OpRule61.HeaderText = "Rule 61"
        Me.OpRule61.Name = "OpRule61"
        Me.OpRule61.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'OpWOBILL
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.OpWOBILL.DefaultCellStyle = DataGridViewCellStyle3
        Me.OpWOBILL.HeaderText = "Without Bill"
        Me.OpWOBILL.Name = "OpWOBILL"
        Me.OpWOBILL.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'OpPReverse
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.OpPReverse.DefaultCellStyle = DataGridViewCellStyle4
        Me.OpPReverse.HeaderText = "P.Reverse"
        Me.OpPReverse.Name = "OpPReverse"
        Me.OpPReverse.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'OpOther
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.OpOther.DefaultCellStyle = DataGridViewCellStyle15
        Me.OpOther.HeaderText = "Other Ded."
        Me.OpOther.Name = "OpOther"
        Me.OpOther.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'OpRule61I
        '
        DataGridViewCellStyle46.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.OpRule61I.DefaultCellStyle = DataGridViewCellStyle46
        Me.OpRule61I.HeaderText = "Rule 61-I"
        Me.OpRule61I.Name = "OpRule61I"
        Me.OpRule61I.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'OpWOBILLI
        '
        DataGridViewCellStyle48.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.OpWOBILLI.DefaultCellStyle = DataGridViewCellStyle48
        Me.OpWOBILLI.HeaderText = "Without Bill-I"
        Me.OpWOBILLI.Name = "OpWOBILLI"
        Me.OpWOBILLI.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'OpPReverseI
        '
        DataGridViewCellStyle49.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.OpPReverseI.DefaultCellStyle = DataGridViewCellStyle49
        Me.OpPReverseI.HeaderText = "P.Reverse-I"
        Me.OpPReverseI.Name = "OpPReverseI"
        Me.OpPReverseI.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'OpOtherI
        '
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.OpOtherI.DefaultCellStyle = DataGridViewCellStyle26
        Me.OpOtherI.HeaderText = "Other Ded-I"
        Me.OpOtherI.Name = "OpOtherI"
        Me.OpOtherI.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'OpEduRate
        '
        Me.OpEduRate.HeaderText = "Educ.Rate"
        Me.OpEduRate.Name = "OpEduRate"
        Me.OpEduRate.Visible = False
        '
        'OpSheRate
        '
        Me.OpSheRate.HeaderText = "SHE Rate"
        Me.OpSheRate.Name = "OpSheRate"
        Me.OpSheRate.Visible = False
        '
        'OpCessRate
        '
        Me.OpCessRate.HeaderText = "SBCess"
        Me.OpCessRate.Name = "OpCessRate"
        Me.OpCessRate.Visible = False
        '
        'OpKCCRate
        '
        Me.OpKCCRate.HeaderText = "KCCess"
        Me.OpKCCRate.Name = "OpKCCRate"
        Me.OpKCCRate.Visible = False
        '
        'OpRateId
        '
        Me.OpRateId.HeaderText = "%RATE"
        Me.OpRateId.Name = "OpRateId"
        Me.OpRateId.Visible = False
        '
        'FromDate
        '
        Me.FromDate.HeaderText = "From Date"
        Me.FromDate.Name = "FromDate"
        Me.FromDate.Visible = False
        '
        'ToDate
        '
        Me.ToDate.HeaderText = "To Date"
        Me.ToDate.Name = "ToDate"
        Me.ToDate.Visible = False
        '
        'CmbOServLst
        '
        Me.CmbOServLst.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbOServLst.FormattingEnabled = True
        Me.CmbOServLst.Location = New System.Drawing.Point(198, 3)
        Me.CmbOServLst.Name = "CmbOServLst"
        Me.CmbOServLst.Size = New System.Drawing.Size(439, 23)
        Me.CmbOServLst.TabIndex = 2
        '
        'Label212
        '
        Me.Label212.AutoSize = True
        Me.Label212.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label212.Location = New System.Drawing.Point(220, 259)
        Me.Label212.Name = "Label212"
        Me.Label212.Size = New System.Drawing.Size(18, 15)
        Me.Label212.TabIndex = 76
        Me.Label212.Text = "%"
        '
        'ChkCompSchm
        '
        Me.ChkCompSchm.AutoSize = True
        Me.ChkCompSchm.Location = New System.Drawing.Point(97, 45)
        Me.ChkCompSchm.Name = "ChkCompSchm"
        Me.ChkCompSchm.Size = New System.Drawing.Size(146, 19)
        Me.ChkCompSchm.TabIndex = 127
        Me.ChkCompSchm.Text = "Composition Scheme"
        Me.ChkCompSchm.UseVisualStyleBackColor = False
        '
        'ChkAbtApl
        '
        Me.ChkAbtApl.AutoSize = True
        Me.ChkAbtApl.Location = New System.Drawing.Point(97, 25)
        Me.ChkAbtApl.Name = "ChkAbtApl"
        Me.ChkAbtApl.Size = New System.Drawing.Size(78, 19)
        Me.ChkAbtApl.TabIndex = 3
        Me.ChkAbtApl.Text = "Abatment"
        Me.ChkAbtApl.UseVisualStyleBackColor = False
        '
        'Label204
        '
        Me.Label204.AutoSize = True
        Me.Label204.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label204.Location = New System.Drawing.Point(94, 7)
        Me.Label204.Name = "Label204"
        Me.Label204.Size = New System.Drawing.Size(99, 15)
        Me.Label204.TabIndex = 2
        Me.Label204.Text = "Service Category"
        '
        'Label205
        '
        Me.Label205.BackColor = System.Drawing.Color.Gainsboro
        Me.Label205.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label205.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label205.Location = New System.Drawing.Point(0, 69)
        Me.Label205.Name = "Label205"
        Me.Label205.Size = New System.Drawing.Size(771, 18)
        Me.Label205.TabIndex = 3
        Me.Label205.Text = "TOTAL AMOUNT RECEIVED DURING THE PERIOD FOR THIS SERVICE"
        Me.Label205.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label292
        '
        Me.Label292.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label292.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label292.ForeColor = System.Drawing.Color.Blue
        Me.Label292.Location = New System.Drawing.Point(5, 3)
        Me.Label292.Margin = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.Label292.Name = "Label292"
        Me.Label292.Size = New System.Drawing.Size(87, 64)
        Me.Label292.TabIndex = 118
        Me.Label292.Text = "Service Type"
        Me.Label292.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label263
        '
        Me.Label263.AutoSize = True
        Me.Label263.BackColor = System.Drawing.Color.Transparent
        Me.Label263.Location = New System.Drawing.Point(663, 342)
        Me.Label263.Name = "Label263"
        Me.Label263.Size = New System.Drawing.Size(33, 15)
        Me.Label263.TabIndex = 218
        Me.Label263.Text = "Date"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(664, 240)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(34, 14)
        Me.Label20.TabIndex = 225
        Me.Label20.Text = "SrNo."
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(664, 317)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(34, 14)
        Me.Label24.TabIndex = 228
        Me.Label24.Text = "SrNo."
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(664, 291)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(34, 14)
        Me.Label23.TabIndex = 227
        Me.Label23.Text = "SrNo."
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(664, 265)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(34, 14)
        Me.Label22.TabIndex = 226
        Me.Label22.Text = "SrNo."
        '
        'PnlOTaxChrgd
        '
        Me.PnlOTaxChrgd.BackColor = System.Drawing.Color.White
        Me.PnlOTaxChrgd.Controls.Add(Me.Label14)
        Me.PnlOTaxChrgd.Controls.Add(Me.Label13)
        Me.PnlOTaxChrgd.Controls.Add(Me.Label12)
        Me.PnlOTaxChrgd.Controls.Add(Me.Label11)
        Me.PnlOTaxChrgd.Controls.Add(Me.Label10)
        Me.PnlOTaxChrgd.Controls.Add(Me.Label9)
        Me.PnlOTaxChrgd.Controls.Add(Me.Label224)
        Me.PnlOTaxChrgd.Controls.Add(Me.TxtOTaxPaid)
        Me.PnlOTaxChrgd.Controls.Add(Me.Label228)
        Me.PnlOTaxChrgd.Controls.Add(Me.Label223)
        Me.PnlOTaxChrgd.Controls.Add(Me.TxtOBTaxbAmt)
        Me.PnlOTaxChrgd.Controls.Add(Me.TxtOConsdr)
        Me.PnlOTaxChrgd.Controls.Add(Me.Label225)
        Me.PnlOTaxChrgd.Controls.Add(Me.Label222)
        Me.PnlOTaxChrgd.Controls.Add(Me.Label226)
        Me.PnlOTaxChrgd.Controls.Add(Me.TxtOExempt)
        Me.PnlOTaxChrgd.Controls.Add(Me.TxtOAbtAmt2)
        Me.PnlOTaxChrgd.Controls.Add(Me.Label221)
        Me.PnlOTaxChrgd.Controls.Add(Me.Label227)
        Me.PnlOTaxChrgd.Controls.Add(Me.TxtOExport)
        Me.PnlOTaxChrgd.Controls.Add(Me.TxtOAbtRt2)
        Me.PnlOTaxChrgd.Controls.Add(Me.Label220)
        Me.PnlOTaxChrgd.Controls.Add(Me.TxtOGrsBlAmt)
        Me.PnlOTaxChrgd.Controls.Add(Me.TxtOPureAgnt)
        Me.PnlOTaxChrgd.Controls.Add(Me.Label219)
        Me.PnlOTaxChrgd.Controls.Add(Me.Label229)
        Me.PnlOTaxChrgd.Location = New System.Drawing.Point(6, 4)
        Me.PnlOTaxChrgd.Name = "PnlOTaxChrgd"
        Me.PnlOTaxChrgd.Size = New System.Drawing.Size(771, 424)
        Me.PnlOTaxChrgd.TabIndex = 1
        Me.PnlOTaxChrgd.Visible = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Location = New System.Drawing.Point(446, 294)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(22, 15)
        Me.Label14.TabIndex = 115
        Me.Label14.Text = "(F)"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(445, 216)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(23, 15)
        Me.Label13.TabIndex = 114
        Me.Label13.Text = "(E)"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(445, 190)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(24, 15)
        Me.Label12.TabIndex = 113
        Me.Label12.Text = "(D)"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(445, 164)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(24, 15)
        Me.Label11.TabIndex = 112
        Me.Label11.Text = "(C)"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(445, 137)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(23, 15)
        Me.Label10.TabIndex = 111
        Me.Label10.Text = "(B)"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(445, 110)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(22, 15)
        Me.Label9.TabIndex = 110
        Me.Label9.Text = "(A)"
        '
        'Label224
        '
        Me.Label224.AutoSize = True
        Me.Label224.BackColor = System.Drawing.Color.Transparent
        Me.Label224.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label224.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label224.Location = New System.Drawing.Point(172, 110)
        Me.Label224.Name = "Label224"
        Me.Label224.Size = New System.Drawing.Size(251, 15)
        Me.Label224.TabIndex = 90
        Me.Label224.Text = "Amount Charged on which Tax is to be Paid"
        '
        'TxtOTaxPaid
        '
        Me.TxtOTaxPaid.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtOTaxPaid.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtOTaxPaid.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtOTaxPaid.AllowHelp = False
        Me.TxtOTaxPaid.AllowsNegative = False
        Me.TxtOTaxPaid.AllowsSpaces = True
        Me.TxtOTaxPaid.AllowType = False
        Me.TxtOTaxPaid.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtOTaxPaid.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtOTaxPaid.CharCase = False
        Me.TxtOTaxPaid.conStr = Nothing
        Me.TxtOTaxPaid.DecimalsPlaces = CType(2, Short)
        Me.TxtOTaxPaid.EnableHelpButton = False
        Me.TxtOTaxPaid.ForeColor = System.Drawing.Color.Black
        Me.TxtOTaxPaid.HasParentCntrl = True
        Me.TxtOTaxPaid.HelpFieldName = ""
        Me.TxtOTaxPaid.HelpImage = Nothing
        Me.TxtOTaxPaid.HelpKeyField = ""
        Me.TxtOTaxPaid.InActiveBackColor = System.Drawing.Color.White
        Me.TxtOTaxPaid.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtOTaxPaid.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtOTaxPaid.Location = New System.Drawing.Point(477, 107)
        Me.TxtOTaxPaid.MaxLength = 20
        Me.TxtOTaxPaid.MaxValue = 999999999999999.0R
        Me.TxtOTaxPaid.MinValue = 0.0R
        Me.TxtOTaxPaid.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.Money
        Me.TxtOTaxPaid.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.Text
        Me.TxtOTaxPaid.Name = "TxtOTaxPaid"
        Me.TxtOTaxPaid.OpenHelpUp = False
        Me.TxtOTaxPaid.PinCode = False
        Me.TxtOTaxPaid.Size = New System.Drawing.Size(100, 21)
        Me.TxtOTaxPaid.TabIndex = 0
        Me.TxtOTaxPaid.TableName = ""
        Me.TxtOTaxPaid.Text = "0"
        Me.TxtOTaxPaid.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label228
        '
        Me.Label228.AutoSize = True
        Me.Label228.BackColor = System.Drawing.Color.Transparent
        Me.Label228.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label228.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label228.Location = New System.Drawing.Point(172, 295)
        Me.Label228.Name = "Label228"
        Me.Label228.Size = New System.Drawing.Size(116, 15)
        Me.Label228.TabIndex = 108
        Me.Label228.Text = "Abatement Amount"
        '
        'Label223
        '
        Me.Label223.AutoSize = True
        Me.Label223.BackColor = System.Drawing.Color.Transparent
        Me.Label223.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label223.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label223.Location = New System.Drawing.Point(172, 137)
        Me.Label223.Name = "Label223"
        Me.Label223.Size = New System.Drawing.Size(234, 15)
        Me.Label223.TabIndex = 92
        Me.Label223.Text = "Money equivalent of other Consideration"
        '
        'TxtOBTaxbAmt
        '
        Me.TxtOBTaxbAmt.ActiveBackColor = System.Drawing.Color.Azure
        Me.TxtOBTaxbAmt.ActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtOBTaxbAmt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtOBTaxbAmt.AllowHelp = False
        Me.TxtOBTaxbAmt.AllowsNegative = False
        Me.TxtOBTaxbAmt.AllowsSpaces = True
        Me.TxtOBTaxbAmt.AllowType = False
        Me.TxtOBTaxbAmt.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtOBTaxbAmt.BackColor = System.Drawing.Color.Azure
        Me.TxtOBTaxbAmt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtOBTaxbAmt.CharCase = False
        Me.TxtOBTaxbAmt.conStr = Nothing
        Me.TxtOBTaxbAmt.DecimalsPlaces = CType(2, Short)
        Me.TxtOBTaxbAmt.EnableHelpButton = False
        Me.TxtOBTaxbAmt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOBTaxbAmt.ForeColor = System.Drawing.Color.Black
        Me.TxtOBTaxbAmt.HasParentCntrl = True
        Me.TxtOBTaxbAmt.HelpFieldName = ""
        Me.TxtOBTaxbAmt.HelpImage = Nothing
        Me.TxtOBTaxbAmt.HelpKeyField = ""
        Me.TxtOBTaxbAmt.InActiveBackColor = System.Drawing.Color.Azure
        Me.TxtOBTaxbAmt.InActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtOBTaxbAmt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtOBTaxbAmt.Location = New System.Drawing.Point(477, 319)
        Me.TxtOBTaxbAmt.MaxLength = 20
        Me.TxtOBTaxbAmt.MaxValue = 999999999999999.0R
        Me.TxtOBTaxbAmt.MinValue = 0.0R
        Me.TxtOBTaxbAmt.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.Money
        Me.TxtOBTaxbAmt.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.Text
        Me.TxtOBTaxbAmt.Name = "TxtOBTaxbAmt"
        Me.TxtOBTaxbAmt.OpenHelpUp = False
        Me.TxtOBTaxbAmt.PinCode = False
        Me.TxtOBTaxbAmt.ReadOnly = True
        Me.TxtOBTaxbAmt.Size = New System.Drawing.Size(100, 21)
        Me.TxtOBTaxbAmt.TabIndex = 8
        Me.TxtOBTaxbAmt.TableName = ""
        Me.TxtOBTaxbAmt.TabStop = False
        Me.TxtOBTaxbAmt.Text = "0"
        Me.TxtOBTaxbAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtOConsdr
        '
        Me.TxtOConsdr.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtOConsdr.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtOConsdr.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtOConsdr.AllowHelp = False
        Me.TxtOConsdr.AllowsNegative = False
        Me.TxtOConsdr.AllowsSpaces = True
        Me.TxtOConsdr.AllowType = False
        Me.TxtOConsdr.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtOConsdr.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtOConsdr.CharCase = False
        Me.TxtOConsdr.conStr = Nothing
        Me.TxtOConsdr.DecimalsPlaces = CType(2, Short)
        Me.TxtOConsdr.EnableHelpButton = False
        Me.TxtOConsdr.ForeColor = System.Drawing.Color.Black
        Me.TxtOConsdr.HasParentCntrl = True
        Me.TxtOConsdr.HelpFieldName = ""
        Me.TxtOConsdr.HelpImage = Nothing
        Me.TxtOConsdr.HelpKeyField = ""
        Me.TxtOConsdr.InActiveBackColor = System.Drawing.Color.White
        Me.TxtOConsdr.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtOConsdr.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtOConsdr.Location = New System.Drawing.Point(477, 134)
        Me.TxtOConsdr.MaxLength = 20
        Me.TxtOConsdr.MaxValue = 999999999999999.0R
        Me.TxtOConsdr.MinValue = 0.0R
        Me.TxtOConsdr.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.Money
        Me.TxtOConsdr.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.Text
        Me.TxtOConsdr.Name = "TxtOConsdr"
        Me.TxtOConsdr.OpenHelpUp = False
        Me.TxtOConsdr.PinCode = False
        Me.TxtOConsdr.Size = New System.Drawing.Size(100, 21)
        Me.TxtOConsdr.TabIndex = 1
        Me.TxtOConsdr.TableName = ""
        Me.TxtOConsdr.Text = "0"
        Me.TxtOConsdr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label225
        '
        Me.Label225.AutoSize = True
        Me.Label225.BackColor = System.Drawing.Color.Transparent
        Me.Label225.Location = New System.Drawing.Point(539, 268)
        Me.Label225.Name = "Label225"
        Me.Label225.Size = New System.Drawing.Size(18, 15)
        Me.Label225.TabIndex = 106
        Me.Label225.Text = "%"
        '
        'Label222
        '
        Me.Label222.AutoSize = True
        Me.Label222.BackColor = System.Drawing.Color.Transparent
        Me.Label222.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label222.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label222.Location = New System.Drawing.Point(172, 164)
        Me.Label222.Name = "Label222"
        Me.Label222.Size = New System.Drawing.Size(259, 15)
        Me.Label222.TabIndex = 94
        Me.Label222.Text = "Value of Exempted Service other than Export"
        '
        'Label226
        '
        Me.Label226.AutoSize = True
        Me.Label226.BackColor = System.Drawing.Color.Transparent
        Me.Label226.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label226.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label226.Location = New System.Drawing.Point(172, 322)
        Me.Label226.Name = "Label226"
        Me.Label226.Size = New System.Drawing.Size(142, 15)
        Me.Label226.TabIndex = 105
        Me.Label226.Text = "Taxable Amount (A+B-F)"
        '
        'TxtOExempt
        '
        Me.TxtOExempt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtOExempt.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtOExempt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtOExempt.AllowHelp = False
        Me.TxtOExempt.AllowsNegative = False
        Me.TxtOExempt.AllowsSpaces = True
        Me.TxtOExempt.AllowType = False
        Me.TxtOExempt.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtOExempt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtOExempt.CharCase = False
        Me.TxtOExempt.conStr = Nothing
        Me.TxtOExempt.DecimalsPlaces = CType(2, Short)
        Me.TxtOExempt.EnableHelpButton = False
        Me.TxtOExempt.ForeColor = System.Drawing.Color.Black
        Me.TxtOExempt.HasParentCntrl = True
        Me.TxtOExempt.HelpFieldName = ""
        Me.TxtOExempt.HelpImage = Nothing
        Me.TxtOExempt.HelpKeyField = ""
        Me.TxtOExempt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtOExempt.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtOExempt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtOExempt.Location = New System.Drawing.Point(477, 161)
        Me.TxtOExempt.MaxLength = 20
        Me.TxtOExempt.MaxValue = 999999999999999.0R
        Me.TxtOExempt.MinValue = 0.0R
        Me.TxtOExempt.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.Money
        Me.TxtOExempt.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.Text
        Me.TxtOExempt.Name = "TxtOExempt"
        Me.TxtOExempt.OpenHelpUp = False
        Me.TxtOExempt.PinCode = False
        Me.TxtOExempt.Size = New System.Drawing.Size(100, 21)
        Me.TxtOExempt.TabIndex = 2
        Me.TxtOExempt.TableName = ""
        Me.TxtOExempt.Text = "0"
        Me.TxtOExempt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtOAbtAmt2
        '
        Me.TxtOAbtAmt2.ActiveBackColor = System.Drawing.Color.Linen
        Me.TxtOAbtAmt2.ActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtOAbtAmt2.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtOAbtAmt2.AllowHelp = False
        Me.TxtOAbtAmt2.AllowsNegative = False
        Me.TxtOAbtAmt2.AllowsSpaces = True
        Me.TxtOAbtAmt2.AllowType = False
        Me.TxtOAbtAmt2.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtOAbtAmt2.BackColor = System.Drawing.Color.Linen
        Me.TxtOAbtAmt2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtOAbtAmt2.CharCase = False
        Me.TxtOAbtAmt2.conStr = Nothing
        Me.TxtOAbtAmt2.DecimalsPlaces = CType(2, Short)
        Me.TxtOAbtAmt2.EnableHelpButton = False
        Me.TxtOAbtAmt2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOAbtAmt2.ForeColor = System.Drawing.Color.Black
        Me.TxtOAbtAmt2.HasParentCntrl = True
        Me.TxtOAbtAmt2.HelpFieldName = ""
        Me.TxtOAbtAmt2.HelpImage = Nothing
        Me.TxtOAbtAmt2.HelpKeyField = ""
        Me.TxtOAbtAmt2.InActiveBackColor = System.Drawing.Color.Linen
        Me.TxtOAbtAmt2.InActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtOAbtAmt2.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtOAbtAmt2.Location = New System.Drawing.Point(477, 292)
        Me.TxtOAbtAmt2.MaxLength = 20
        Me.TxtOAbtAmt2.MaxValue = 999999999999999.0R
        Me.TxtOAbtAmt2.MinValue = 0.0R
        Me.TxtOAbtAmt2.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.Money
        Me.TxtOAbtAmt2.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.Text
        Me.TxtOAbtAmt2.Name = "TxtOAbtAmt2"
        Me.TxtOAbtAmt2.OpenHelpUp = False
        Me.TxtOAbtAmt2.PinCode = False
        Me.TxtOAbtAmt2.ReadOnly = True
        Me.TxtOAbtAmt2.Size = New System.Drawing.Size(100, 21)
        Me.TxtOAbtAmt2.TabIndex = 7
        Me.TxtOAbtAmt2.TableName = ""
        Me.TxtOAbtAmt2.TabStop = False
        Me.TxtOAbtAmt2.Text = "0"
        Me.TxtOAbtAmt2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label221
        '
        Me.Label221.AutoSize = True
        Me.Label221.BackColor = System.Drawing.Color.Transparent
        Me.Label221.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label221.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label221.Location = New System.Drawing.Point(172, 190)
        Me.Label221.Name = "Label221"
        Me.Label221.Size = New System.Drawing.Size(256, 15)
        Me.Label221.TabIndex = 96
        Me.Label221.Text = "Value of Export Service without tax payment"
        '
        'Label227
        '
        Me.Label227.AutoSize = True
        Me.Label227.BackColor = System.Drawing.Color.Transparent
        Me.Label227.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label227.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label227.Location = New System.Drawing.Point(172, 268)
        Me.Label227.Name = "Label227"
        Me.Label227.Size = New System.Drawing.Size(120, 15)
        Me.Label227.TabIndex = 103
        Me.Label227.Text = "Abatement on (A+B)"
        '
        'TxtOExport
        '
        Me.TxtOExport.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtOExport.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtOExport.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtOExport.AllowHelp = False
        Me.TxtOExport.AllowsNegative = False
        Me.TxtOExport.AllowsSpaces = True
        Me.TxtOExport.AllowType = False
        Me.TxtOExport.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtOExport.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtOExport.CharCase = False
        Me.TxtOExport.conStr = Nothing
        Me.TxtOExport.DecimalsPlaces = CType(2, Short)
        Me.TxtOExport.EnableHelpButton = False
        Me.TxtOExport.ForeColor = System.Drawing.Color.Black
        Me.TxtOExport.HasParentCntrl = True
        Me.TxtOExport.HelpFieldName = ""
        Me.TxtOExport.HelpImage = Nothing
        Me.TxtOExport.HelpKeyField = ""
        Me.TxtOExport.InActiveBackColor = System.Drawing.Color.White
        Me.TxtOExport.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtOExport.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtOExport.Location = New System.Drawing.Point(477, 187)
        Me.TxtOExport.MaxLength = 20
        Me.TxtOExport.MaxValue = 999999999999999.0R
        Me.TxtOExport.MinValue = 0.0R
        Me.TxtOExport.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.Money
        Me.TxtOExport.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.Text
        Me.TxtOExport.Name = "TxtOExport"
        Me.TxtOExport.OpenHelpUp = False
        Me.TxtOExport.PinCode = False
        Me.TxtOExport.Size = New System.Drawing.Size(100, 21)
        Me.TxtOExport.TabIndex = 3
        Me.TxtOExport.TableName = ""
        Me.TxtOExport.Text = "0"
        Me.TxtOExport.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtOAbtRt2
        '
        Me.TxtOAbtRt2.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtOAbtRt2.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtOAbtRt2.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtOAbtRt2.AllowHelp = False
        Me.TxtOAbtRt2.AllowsNegative = False
        Me.TxtOAbtRt2.AllowsSpaces = True
        Me.TxtOAbtRt2.AllowType = False
        Me.TxtOAbtRt2.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtOAbtRt2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtOAbtRt2.CharCase = False
        Me.TxtOAbtRt2.conStr = Nothing
        Me.TxtOAbtRt2.DecimalsPlaces = CType(2, Short)
        Me.TxtOAbtRt2.EnableHelpButton = False
        Me.TxtOAbtRt2.ForeColor = System.Drawing.Color.Black
        Me.TxtOAbtRt2.HasParentCntrl = True
        Me.TxtOAbtRt2.HelpFieldName = ""
        Me.TxtOAbtRt2.HelpImage = Nothing
        Me.TxtOAbtRt2.HelpKeyField = ""
        Me.TxtOAbtRt2.InActiveBackColor = System.Drawing.Color.White
        Me.TxtOAbtRt2.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtOAbtRt2.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtOAbtRt2.Location = New System.Drawing.Point(477, 265)
        Me.TxtOAbtRt2.MaxLength = 10
        Me.TxtOAbtRt2.MaxValue = 999999999999999.0R
        Me.TxtOAbtRt2.MinValue = 0.0R
        Me.TxtOAbtRt2.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.Money
        Me.TxtOAbtRt2.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.Text
        Me.TxtOAbtRt2.Name = "TxtOAbtRt2"
        Me.TxtOAbtRt2.OpenHelpUp = False
        Me.TxtOAbtRt2.PinCode = False
        Me.TxtOAbtRt2.Size = New System.Drawing.Size(56, 21)
        Me.TxtOAbtRt2.TabIndex = 6
        Me.TxtOAbtRt2.TableName = ""
        Me.TxtOAbtRt2.Text = "0"
        Me.TxtOAbtRt2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label220
        '
        Me.Label220.AutoSize = True
        Me.Label220.BackColor = System.Drawing.Color.Transparent
        Me.Label220.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label220.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label220.Location = New System.Drawing.Point(172, 216)
        Me.Label220.Name = "Label220"
        Me.Label220.Size = New System.Drawing.Size(185, 15)
        Me.Label220.TabIndex = 98
        Me.Label220.Text = "Amount Charged as Pure Agent"
        '
        'TxtOGrsBlAmt
        '
        Me.TxtOGrsBlAmt.ActiveBackColor = System.Drawing.Color.Honeydew
        Me.TxtOGrsBlAmt.ActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtOGrsBlAmt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtOGrsBlAmt.AllowHelp = False
        Me.TxtOGrsBlAmt.AllowsNegative = False
        Me.TxtOGrsBlAmt.AllowsSpaces = True
        Me.TxtOGrsBlAmt.AllowType = False
        Me.TxtOGrsBlAmt.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtOGrsBlAmt.BackColor = System.Drawing.Color.Honeydew
        Me.TxtOGrsBlAmt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtOGrsBlAmt.CharCase = False
        Me.TxtOGrsBlAmt.conStr = Nothing
        Me.TxtOGrsBlAmt.DecimalsPlaces = CType(2, Short)
        Me.TxtOGrsBlAmt.EnableHelpButton = False
        Me.TxtOGrsBlAmt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOGrsBlAmt.ForeColor = System.Drawing.Color.Black
        Me.TxtOGrsBlAmt.HasParentCntrl = True
        Me.TxtOGrsBlAmt.HelpFieldName = ""
        Me.TxtOGrsBlAmt.HelpImage = Nothing
        Me.TxtOGrsBlAmt.HelpKeyField = ""
        Me.TxtOGrsBlAmt.InActiveBackColor = System.Drawing.Color.Honeydew
        Me.TxtOGrsBlAmt.InActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtOGrsBlAmt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtOGrsBlAmt.Location = New System.Drawing.Point(477, 239)
        Me.TxtOGrsBlAmt.MaxLength = 20
        Me.TxtOGrsBlAmt.MaxValue = 999999999999999.0R
        Me.TxtOGrsBlAmt.MinValue = 0.0R
        Me.TxtOGrsBlAmt.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.Money
        Me.TxtOGrsBlAmt.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.Text
        Me.TxtOGrsBlAmt.Name = "TxtOGrsBlAmt"
        Me.TxtOGrsBlAmt.OpenHelpUp = False
        Me.TxtOGrsBlAmt.PinCode = False
        Me.TxtOGrsBlAmt.ReadOnly = True
        Me.TxtOGrsBlAmt.Size = New System.Drawing.Size(100, 21)
        Me.TxtOGrsBlAmt.TabIndex = 5
        Me.TxtOGrsBlAmt.TableName = ""
        Me.TxtOGrsBlAmt.TabStop = False
        Me.TxtOGrsBlAmt.Text = "0"
        Me.TxtOGrsBlAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtOPureAgnt
        '
        Me.TxtOPureAgnt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtOPureAgnt.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtOPureAgnt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtOPureAgnt.AllowHelp = False
        Me.TxtOPureAgnt.AllowsNegative = False
        Me.TxtOPureAgnt.AllowsSpaces = True
        Me.TxtOPureAgnt.AllowType = False
        Me.TxtOPureAgnt.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtOPureAgnt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtOPureAgnt.CharCase = False
        Me.TxtOPureAgnt.conStr = Nothing
        Me.TxtOPureAgnt.DecimalsPlaces = CType(2, Short)
        Me.TxtOPureAgnt.EnableHelpButton = False
        Me.TxtOPureAgnt.ForeColor = System.Drawing.Color.Black
        Me.TxtOPureAgnt.HasParentCntrl = True
        Me.TxtOPureAgnt.HelpFieldName = ""
        Me.TxtOPureAgnt.HelpImage = Nothing
        Me.TxtOPureAgnt.HelpKeyField = ""
        Me.TxtOPureAgnt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtOPureAgnt.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtOPureAgnt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtOPureAgnt.Location = New System.Drawing.Point(477, 213)
        Me.TxtOPureAgnt.MaxLength = 20
        Me.TxtOPureAgnt.MaxValue = 999999999999999.0R
        Me.TxtOPureAgnt.MinValue = 0.0R
        Me.TxtOPureAgnt.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.Money
        Me.TxtOPureAgnt.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.Text
        Me.TxtOPureAgnt.Name = "TxtOPureAgnt"
        Me.TxtOPureAgnt.OpenHelpUp = False
        Me.TxtOPureAgnt.PinCode = False
        Me.TxtOPureAgnt.Size = New System.Drawing.Size(100, 21)
        Me.TxtOPureAgnt.TabIndex = 4
        Me.TxtOPureAgnt.TableName = ""
        Me.TxtOPureAgnt.Text = "0"
        Me.TxtOPureAgnt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label219
        '
        Me.Label219.AutoSize = True
        Me.Label219.BackColor = System.Drawing.Color.Transparent
        Me.Label219.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label219.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label219.Location = New System.Drawing.Point(172, 242)
        Me.Label219.Name = "Label219"
        Me.Label219.Size = New System.Drawing.Size(186, 15)
        Me.Label219.TabIndex = 100
        Me.Label219.Text = "Gross Bill Amount (A+B+C+D+E)"
        '
        'Label229
        '
        Me.Label229.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label229.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label229.ForeColor = System.Drawing.Color.Blue
        Me.Label229.Location = New System.Drawing.Point(2, 56)
        Me.Label229.Name = "Label229"
        Me.Label229.Padding = New System.Windows.Forms.Padding(5, 2, 0, 0)
        Me.Label229.Size = New System.Drawing.Size(785, 28)
        Me.Label229.TabIndex = 109
        Me.Label229.Text = "TAXABLE AMOUNT CHARGED DURING THE PERIOD (AMOUNT BILLED)"
        Me.Label229.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlEntr
        '
        Me.PnlEntr.BackColor = System.Drawing.Color.White
        Me.PnlEntr.Controls.Add(Me.Panel2)
        Me.PnlEntr.Controls.Add(Me.BtnSave)
        Me.PnlEntr.Controls.Add(Me.BtnBack)
        Me.PnlEntr.Controls.Add(Me.PnlOServDet)
        Me.PnlEntr.Controls.Add(Me.PnlOTaxChrgd)
        Me.PnlEntr.Location = New System.Drawing.Point(4, 45)
        Me.PnlEntr.Name = "PnlEntr"
        Me.PnlEntr.Size = New System.Drawing.Size(783, 475)
        Me.PnlEntr.TabIndex = 1
        Me.PnlEntr.Visible = False
        '
        'Panel2
        '
        Me.Panel2.Location = New System.Drawing.Point(425, 449)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(258, 25)
        Me.Panel2.TabIndex = 227
        '
        'PnlMonSel
        '
        Me.PnlMonSel.Controls.Add(Me.TxtTDate)
        Me.PnlMonSel.Controls.Add(Me.Label298)
        Me.PnlMonSel.Controls.Add(Me.TxtFDate)
        Me.PnlMonSel.Controls.Add(Me.Label297)
        Me.PnlMonSel.Controls.Add(Me.BtnMonSel)
        Me.PnlMonSel.Controls.Add(Me.CmbMonQtr)
        Me.PnlMonSel.Controls.Add(Me.Label1)
        Me.PnlMonSel.Location = New System.Drawing.Point(0, 6)
        Me.PnlMonSel.Name = "PnlMonSel"
        Me.PnlMonSel.Size = New System.Drawing.Size(607, 33)
        Me.PnlMonSel.TabIndex = 106
        '
        'TxtTDate
        '
        Me.TxtTDate.BackColor = System.Drawing.Color.SeaShell
        Me.TxtTDate.Location = New System.Drawing.Point(438, 6)
        Me.TxtTDate.Name = "TxtTDate"
        Me.TxtTDate.ReadOnly = True
        Me.TxtTDate.Size = New System.Drawing.Size(100, 21)
        Me.TxtTDate.TabIndex = 6
        '
        'Label298
        '
        Me.Label298.AutoSize = True
        Me.Label298.Location = New System.Drawing.Point(413, 9)
        Me.Label298.Name = "Label298"
        Me.Label298.Size = New System.Drawing.Size(20, 15)
        Me.Label298.TabIndex = 5
        Me.Label298.Text = "To"
        '
        'TxtFDate
        '
        Me.TxtFDate.BackColor = System.Drawing.Color.SeaShell
        Me.TxtFDate.Location = New System.Drawing.Point(310, 6)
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
        Me.BtnMonSel.Location = New System.Drawing.Point(544, 4)
        Me.BtnMonSel.Name = "BtnMonSel"
        Me.BtnMonSel.Size = New System.Drawing.Size(59, 24)
        Me.BtnMonSel.TabIndex = 2
        Me.BtnMonSel.Text = "F5. OK"
        Me.BtnMonSel.UseVisualStyleBackColor = True
        '
        'CmbMonQtr
        '
        Me.CmbMonQtr.BackColor = System.Drawing.Color.White
        Me.CmbMonQtr.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbMonQtr.FormattingEnabled = True
        Me.CmbMonQtr.Location = New System.Drawing.Point(59, 5)
        Me.CmbMonQtr.Name = "CmbMonQtr"
        Me.CmbMonQtr.Size = New System.Drawing.Size(159, 23)
        Me.CmbMonQtr.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(9, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 15)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Month"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(610, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(178, 28)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "OUTPUT SERVICES"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DGrdLst
        '
        Me.DGrdLst.AllowUserToAddRows = False
        Me.DGrdLst.AllowUserToResizeRows = False
        Me.DGrdLst.BackgroundColor = System.Drawing.Color.Ivory
        Me.DGrdLst.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ServName, Me.NETRCV, Me.STPay, Me.TCess, Me.HSECess, Me.SBC, Me.KCC, Me.TABID, Me.SERV})
        Me.DGrdLst.Location = New System.Drawing.Point(13, 264)
        Me.DGrdLst.MultiSelect = False
        Me.DGrdLst.Name = "DGrdLst"
        Me.DGrdLst.ReadOnly = True
        Me.DGrdLst.RowHeadersWidth = 10
        Me.DGrdLst.Size = New System.Drawing.Size(752, 159)
        Me.DGrdLst.TabIndex = 10
        '
        'ServName
        '
        Me.ServName.HeaderText = "Service Category"
        Me.ServName.Name = "ServName"
        Me.ServName.ReadOnly = True
        Me.ServName.Width = 330
        '
        'NETRCV
        '
        Me.NETRCV.DataPropertyName = "NETRCV"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.NETRCV.DefaultCellStyle = DataGridViewCellStyle6
        Me.NETRCV.HeaderText = "Taxable Amount"
        Me.NETRCV.Name = "NETRCV"
        Me.NETRCV.ReadOnly = True
        '
        'STPay
        '
        Me.STPay.DataPropertyName = "STPay"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.STPay.DefaultCellStyle = DataGridViewCellStyle7
        Me.STPay.HeaderText = "Service Tax"
        Me.STPay.Name = "STPay"
        Me.STPay.ReadOnly = True
        '
        'TCess
        '
        Me.TCess.DataPropertyName = "TCess"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.TCess.DefaultCellStyle = DataGridViewCellStyle8
        Me.TCess.HeaderText = "Educ. Cess"
        Me.TCess.Name = "TCess"
        Me.TCess.ReadOnly = True
        '
        'HSECess
        '
        Me.HSECess.DataPropertyName = "HSECess"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.HSECess.DefaultCellStyle = DataGridViewCellStyle9
        Me.HSECess.HeaderText = "SHE Cess"
        Me.HSECess.Name = "HSECess"
        Me.HSECess.ReadOnly = True
        '
        'SBC
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.SBC.DefaultCellStyle = DataGridViewCellStyle10
        Me.SBC.HeaderText = "SBC"
        Me.SBC.Name = "SBC"
        Me.SBC.ReadOnly = True
        '
        'KCC
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.KCC.DefaultCellStyle = DataGridViewCellStyle11
        Me.KCC.HeaderText = "KKC"
        Me.KCC.Name = "KCC"
        Me.KCC.ReadOnly = True
        '
        'TABID
        '
        Me.TABID.DataPropertyName = "TABID"
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.TABID.DefaultCellStyle = DataGridViewCellStyle16
        Me.TABID.HeaderText = "TABID"
        Me.TABID.Name = "TABID"
        Me.TABID.ReadOnly = True
        Me.TABID.Visible = False
        '
        'SERV
        '
        Me.SERV.DataPropertyName = "SERV"
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.SERV.DefaultCellStyle = DataGridViewCellStyle17
        Me.SERV.HeaderText = "SERV"
        Me.SERV.Name = "SERV"
        Me.SERV.ReadOnly = True
        Me.SERV.Visible = False
        '
        'TxtChlSearch
        '
        Me.TxtChlSearch.Location = New System.Drawing.Point(13, 442)
        Me.TxtChlSearch.Name = "TxtChlSearch"
        Me.TxtChlSearch.Size = New System.Drawing.Size(100, 21)
        Me.TxtChlSearch.TabIndex = 2
        '
        'BtnExit
        '
        Me.BtnExit.Location = New System.Drawing.Point(717, 427)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Size = New System.Drawing.Size(52, 40)
        Me.BtnExit.TabIndex = 8
        Me.BtnExit.Text = "F10" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Back"
        '
        'BtnRem
        '
        Me.BtnRem.Location = New System.Drawing.Point(593, 427)
        Me.BtnRem.Name = "BtnRem"
        Me.BtnRem.Size = New System.Drawing.Size(62, 40)
        Me.BtnRem.TabIndex = 5
        Me.BtnRem.Text = "F4" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Remove"
        '
        'Label296
        '
        Me.Label296.AutoSize = True
        Me.Label296.Location = New System.Drawing.Point(13, 425)
        Me.Label296.Name = "Label296"
        Me.Label296.Size = New System.Drawing.Size(46, 15)
        Me.Label296.TabIndex = 1
        Me.Label296.Text = "Search"
        '
        'BtnMod
        '
        Me.BtnMod.Location = New System.Drawing.Point(534, 427)
        Me.BtnMod.Name = "BtnMod"
        Me.BtnMod.Size = New System.Drawing.Size(56, 40)
        Me.BtnMod.TabIndex = 4
        Me.BtnMod.Text = "F3" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Modify"
        '
        'BtnNew
        '
        Me.BtnNew.Location = New System.Drawing.Point(475, 427)
        Me.BtnNew.Name = "BtnNew"
        Me.BtnNew.Size = New System.Drawing.Size(56, 40)
        Me.BtnNew.TabIndex = 3
        Me.BtnNew.Text = "F2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&New"
        '
        'PnlDGrd
        '
        Me.PnlDGrd.BtnPrnt = Me.BtnPrnt
        Me.PnlDGrd.Controls.Add(Me.DGrdLst)
        Me.PnlDGrd.Controls.Add(Me.BtnPrnt)
        Me.PnlDGrd.Controls.Add(Me.TxtChlSearch)
        Me.PnlDGrd.Controls.Add(Me.BtnExit)
        Me.PnlDGrd.Controls.Add(Me.BtnNew)
        Me.PnlDGrd.Controls.Add(Me.BtnRem)
        Me.PnlDGrd.Controls.Add(Me.BtnMod)
        Me.PnlDGrd.Controls.Add(Me.Label296)
        Me.PnlDGrd.DbFieldNames = Nothing
        Me.PnlDGrd.DbSourceFile = "D:\FenraVo\FenraVo\bin\Debug\DATA\2009\1\servtax.mdb"
        Me.PnlDGrd.DbSourceType = myNTOOL.imsTools.DbSrcTy.MSAccess
        Me.PnlDGrd.DbTableName = "CHAL"
        Me.PnlDGrd.DesignChngOn = False
        Me.PnlDGrd.Location = New System.Drawing.Point(4, 45)
        Me.PnlDGrd.Name = "PnlDGrd"
        Me.PnlDGrd.SetDbFldToQry = False
        Me.PnlDGrd.Size = New System.Drawing.Size(783, 475)
        Me.PnlDGrd.TabIndex = 111
        Me.PnlDGrd.Visible = False
        '
        'BtnPrnt
        '
        Me.BtnPrnt.Location = New System.Drawing.Point(658, 427)
        Me.BtnPrnt.Name = "BtnPrnt"
        Me.BtnPrnt.Size = New System.Drawing.Size(56, 40)
        Me.BtnPrnt.TabIndex = 7
        Me.BtnPrnt.Text = "F8" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Print"
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.White
        Me.Label25.Font = New System.Drawing.Font("Arial", 48.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label25.Location = New System.Drawing.Point(94, 96)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(624, 332)
        Me.Label25.TabIndex = 112
        Me.Label25.Text = "OUTPUT SERVICES"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FrmOutPut
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(790, 520)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.PnlMonSel)
        Me.Controls.Add(Me.PnlEntr)
        Me.Controls.Add(Me.PnlDGrd)
        Me.Controls.Add(Me.Label25)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.KeyPreview = True
        Me.Name = "FrmOutPut"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.PnlOServDet.ResumeLayout(False)
        Me.PnlOServDet.PerformLayout()
        Me.PnlNServType.ResumeLayout(False)
        Me.PnlNServType.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.DGrdOpPercDet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlOTaxChrgd.ResumeLayout(False)
        Me.PnlOTaxChrgd.PerformLayout()
        Me.PnlEntr.ResumeLayout(False)
        Me.PnlMonSel.ResumeLayout(False)
        Me.PnlMonSel.PerformLayout()
        CType(Me.DGrdLst, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlDGrd.ResumeLayout(False)
        Me.PnlDGrd.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
