Partial Class ServCtgMast
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.BtnQry = New System.Windows.Forms.Button
        Me.BtnPrnt = New System.Windows.Forms.Button
        Me.PnlEntr = New System.Windows.Forms.Panel
        Me.LblDeptDesc = New System.Windows.Forms.Label
        Me.cmbESCode = New System.Windows.Forms.ComboBox
        Me.chkEdteName = New System.Windows.Forms.CheckBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.CmbeFileCatgNm = New System.Windows.Forms.ComboBox
        Me.TxtNotifSr = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.ChkSpcRate = New System.Windows.Forms.CheckBox
        Me.BtnChlDet = New System.Windows.Forms.Button
        Me.BtnBack = New System.Windows.Forms.Button
        Me.Label7 = New System.Windows.Forms.Label
        Me.TxtSec65 = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label5 = New System.Windows.Forms.Label
        Me.TxtCatgName = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label3 = New System.Windows.Forms.Label
        Me.TxtAbatmt = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label2 = New System.Windows.Forms.Label
        Me.TxtEffDate = New myNTOOL.imsTools.Mydate1.MyDate
        Me.BtnSave = New System.Windows.Forms.Button
        Me.PnlSpcRate = New System.Windows.Forms.Panel
        Me.txtKC = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.txtSBC = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtSheRate = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.TxtEducRate = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label16 = New System.Windows.Forms.Label
        Me.TxtStRate = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.PnlCodeDet = New System.Windows.Forms.Panel
        Me.txtPenAcNo = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label20 = New System.Windows.Forms.Label
        Me.TxtDedSCCD = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtDedAcNo = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label13 = New System.Windows.Forms.Label
        Me.TxtDedCode = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtOthRecSCCD = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtOthRecAcNo = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label12 = New System.Windows.Forms.Label
        Me.TxtOthRecCode = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtTxColSCCD = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtTxColAcNo = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label11 = New System.Windows.Forms.Label
        Me.TxtTxColCode = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtMinAcNo = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.TxtMinCode = New myNTOOL.imsTools.myTextbox1.MyTextbox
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.PnlDGrdLst = New myNTOOL.imsTools.MyPnlDGrdLst
        Me.BtnRem = New System.Windows.Forms.Button
        Me.BtnNew = New System.Windows.Forms.Button
        Me.BtnMod = New System.Windows.Forms.Button
        Me.TxtSearch = New System.Windows.Forms.TextBox
        Me.DGrdLst = New System.Windows.Forms.DataGridView
        Me.Label14 = New System.Windows.Forms.Label
        Me.SNAME = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DFROMDATE = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ACCODE1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SERVCODE = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CLAUSE65 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AMENT = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ACCODE2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ACCODE3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ACCODE = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PENACCD = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DEPTDESC = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.FROMDATE = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TABID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.EFILETEXT = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PnlEntr.SuspendLayout()
        Me.PnlSpcRate.SuspendLayout()
        Me.PnlCodeDet.SuspendLayout()
        Me.PnlChlDet.SuspendLayout()
        Me.PnlDGrdLst.SuspendLayout()
        CType(Me.DGrdLst, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BtnQry
        '
        Me.BtnQry.Location = New System.Drawing.Point(639, 436)
        Me.BtnQry.Name = "BtnQry"
        Me.BtnQry.Size = New System.Drawing.Size(56, 40)
        Me.BtnQry.TabIndex = 6
        Me.BtnQry.Text = "F9" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Query"
        '
        'BtnPrnt
        '
        Me.BtnPrnt.Location = New System.Drawing.Point(710, 436)
        Me.BtnPrnt.Name = "BtnPrnt"
        Me.BtnPrnt.Size = New System.Drawing.Size(56, 40)
        Me.BtnPrnt.TabIndex = 7
        Me.BtnPrnt.Text = "F8" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Print"
        '
        'PnlEntr
        '
        Me.PnlEntr.BackColor = System.Drawing.Color.White
        Me.PnlEntr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlEntr.Controls.Add(Me.LblDeptDesc)
        Me.PnlEntr.Controls.Add(Me.cmbESCode)
        Me.PnlEntr.Controls.Add(Me.chkEdteName)
        Me.PnlEntr.Controls.Add(Me.Label19)
        Me.PnlEntr.Controls.Add(Me.CmbeFileCatgNm)
        Me.PnlEntr.Controls.Add(Me.TxtNotifSr)
        Me.PnlEntr.Controls.Add(Me.ChkSpcRate)
        Me.PnlEntr.Controls.Add(Me.BtnChlDet)
        Me.PnlEntr.Controls.Add(Me.BtnBack)
        Me.PnlEntr.Controls.Add(Me.Label7)
        Me.PnlEntr.Controls.Add(Me.TxtSec65)
        Me.PnlEntr.Controls.Add(Me.Label5)
        Me.PnlEntr.Controls.Add(Me.TxtCatgName)
        Me.PnlEntr.Controls.Add(Me.Label3)
        Me.PnlEntr.Controls.Add(Me.TxtAbatmt)
        Me.PnlEntr.Controls.Add(Me.Label2)
        Me.PnlEntr.Controls.Add(Me.TxtEffDate)
        Me.PnlEntr.Controls.Add(Me.BtnSave)
        Me.PnlEntr.Controls.Add(Me.PnlSpcRate)
        Me.PnlEntr.Controls.Add(Me.Label17)
        Me.PnlEntr.Controls.Add(Me.Label18)
        Me.PnlEntr.Controls.Add(Me.PnlCodeDet)
        Me.PnlEntr.Controls.Add(Me.PnlChlDet)
        Me.PnlEntr.Location = New System.Drawing.Point(21, 31)
        Me.PnlEntr.Name = "PnlEntr"
        Me.PnlEntr.Size = New System.Drawing.Size(754, 480)
        Me.PnlEntr.TabIndex = 105
        Me.PnlEntr.Visible = False
        '
        'LblDeptDesc
        '
        Me.LblDeptDesc.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblDeptDesc.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDeptDesc.ForeColor = System.Drawing.Color.Navy
        Me.LblDeptDesc.Location = New System.Drawing.Point(277, 59)
        Me.LblDeptDesc.Name = "LblDeptDesc"
        Me.LblDeptDesc.Padding = New System.Windows.Forms.Padding(3)
        Me.LblDeptDesc.Size = New System.Drawing.Size(459, 80)
        Me.LblDeptDesc.TabIndex = 38
        Me.LblDeptDesc.Text = "A/c Code"
        Me.LblDeptDesc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmbESCode
        '
        Me.cmbESCode.FormattingEnabled = True
        Me.cmbESCode.Location = New System.Drawing.Point(571, 404)
        Me.cmbESCode.Name = "cmbESCode"
        Me.cmbESCode.Size = New System.Drawing.Size(58, 23)
        Me.cmbESCode.TabIndex = 88
        Me.cmbESCode.Visible = False
        '
        'chkEdteName
        '
        Me.chkEdteName.AutoSize = True
        Me.chkEdteName.Location = New System.Drawing.Point(235, 403)
        Me.chkEdteName.Name = "chkEdteName"
        Me.chkEdteName.Size = New System.Drawing.Size(334, 19)
        Me.chkEdteName.TabIndex = 7
        Me.chkEdteName.Text = "Enable editing of Text of Service Category Name in e-File"
        Me.chkEdteName.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(118, 440)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(88, 15)
        Me.Label19.TabIndex = 87
        Me.Label19.Text = "Name in e-File"
        '
        'CmbeFileCatgNm
        '
        Me.CmbeFileCatgNm.FormattingEnabled = True
        Me.CmbeFileCatgNm.Location = New System.Drawing.Point(235, 437)
        Me.CmbeFileCatgNm.Name = "CmbeFileCatgNm"
        Me.CmbeFileCatgNm.Size = New System.Drawing.Size(394, 23)
        Me.CmbeFileCatgNm.TabIndex = 8
        '
        'TxtNotifSr
        '
        Me.TxtNotifSr.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtNotifSr.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtNotifSr.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtNotifSr.AllowHelp = False
        Me.TxtNotifSr.AllowsNegative = False
        Me.TxtNotifSr.AllowsSpaces = True
        Me.TxtNotifSr.AllowType = False
        Me.TxtNotifSr.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.INIT
        Me.TxtNotifSr.CharCase = True
        Me.TxtNotifSr.conStr = Nothing
        Me.TxtNotifSr.DecimalsPlaces = CType(0, Short)
        Me.TxtNotifSr.EnableHelpButton = False
        Me.TxtNotifSr.ForeColor = System.Drawing.Color.Black
        Me.TxtNotifSr.HasParentCntrl = True
        Me.TxtNotifSr.HelpFieldName = ""
        Me.TxtNotifSr.HelpImage = Nothing
        Me.TxtNotifSr.HelpKeyField = ""
        Me.TxtNotifSr.InActiveBackColor = System.Drawing.Color.White
        Me.TxtNotifSr.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtNotifSr.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtNotifSr.Location = New System.Drawing.Point(149, 122)
        Me.TxtNotifSr.MaxLength = 10
        Me.TxtNotifSr.MaxValue = 999999999999999.0R
        Me.TxtNotifSr.MinValue = 0
        Me.TxtNotifSr.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.MyNumeric
        Me.TxtNotifSr.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.IntPh
        Me.TxtNotifSr.Name = "TxtNotifSr"
        Me.TxtNotifSr.OpenHelpUp = False
        Me.TxtNotifSr.PinCode = False
        Me.TxtNotifSr.Size = New System.Drawing.Size(86, 21)
        Me.TxtNotifSr.TabIndex = 4
        Me.TxtNotifSr.TableName = ""
        '
        'ChkSpcRate
        '
        Me.ChkSpcRate.AutoSize = True
        Me.ChkSpcRate.Location = New System.Drawing.Point(554, 160)
        Me.ChkSpcRate.Name = "ChkSpcRate"
        Me.ChkSpcRate.Size = New System.Drawing.Size(192, 19)
        Me.ChkSpcRate.TabIndex = 13
        Me.ChkSpcRate.Text = "Any Special Service Tax Rate ?"
        Me.ChkSpcRate.UseVisualStyleBackColor = True
        '
        'BtnChlDet
        '
        Me.BtnChlDet.BackColor = System.Drawing.Color.Snow
        Me.BtnChlDet.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnChlDet.ForeColor = System.Drawing.Color.DimGray
        Me.BtnChlDet.Location = New System.Drawing.Point(638, 355)
        Me.BtnChlDet.Name = "BtnChlDet"
        Me.BtnChlDet.Size = New System.Drawing.Size(64, 59)
        Me.BtnChlDet.TabIndex = 14
        Me.BtnChlDet.Text = "F7" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Challan Details"
        Me.BtnChlDet.UseVisualStyleBackColor = False
        '
        'BtnBack
        '
        Me.BtnBack.BackColor = System.Drawing.Color.Snow
        Me.BtnBack.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBack.ForeColor = System.Drawing.Color.DimGray
        Me.BtnBack.Location = New System.Drawing.Point(50, 423)
        Me.BtnBack.Name = "BtnBack"
        Me.BtnBack.Size = New System.Drawing.Size(55, 41)
        Me.BtnBack.TabIndex = 13
        Me.BtnBack.Text = "F6" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Back"
        Me.BtnBack.UseVisualStyleBackColor = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(31, 155)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(104, 15)
        Me.Label7.TabIndex = 80
        Me.Label7.Text = "Clause of Sec. 65"
        '
        'TxtSec65
        '
        Me.TxtSec65.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtSec65.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSec65.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtSec65.AllowHelp = False
        Me.TxtSec65.AllowsNegative = False
        Me.TxtSec65.AllowsSpaces = True
        Me.TxtSec65.AllowType = False
        Me.TxtSec65.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.INIT
        Me.TxtSec65.CharCase = True
        Me.TxtSec65.conStr = Nothing
        Me.TxtSec65.DecimalsPlaces = CType(0, Short)
        Me.TxtSec65.EnableHelpButton = False
        Me.TxtSec65.ForeColor = System.Drawing.Color.Black
        Me.TxtSec65.HasParentCntrl = True
        Me.TxtSec65.HelpFieldName = ""
        Me.TxtSec65.HelpImage = Nothing
        Me.TxtSec65.HelpKeyField = ""
        Me.TxtSec65.InActiveBackColor = System.Drawing.Color.White
        Me.TxtSec65.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSec65.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtSec65.Location = New System.Drawing.Point(149, 152)
        Me.TxtSec65.MaxLength = 40
        Me.TxtSec65.MaxValue = 999999999999999.0R
        Me.TxtSec65.MinValue = 0
        Me.TxtSec65.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.MyNumeric
        Me.TxtSec65.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.IntPh
        Me.TxtSec65.Name = "TxtSec65"
        Me.TxtSec65.OpenHelpUp = False
        Me.TxtSec65.PinCode = False
        Me.TxtSec65.Size = New System.Drawing.Size(204, 21)
        Me.TxtSec65.TabIndex = 5
        Me.TxtSec65.TableName = ""
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(31, 24)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(99, 15)
        Me.Label5.TabIndex = 75
        Me.Label5.Text = "Service Category"
        '
        'TxtCatgName
        '
        Me.TxtCatgName.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCatgName.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCatgName.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCatgName.AllowHelp = False
        Me.TxtCatgName.AllowsNegative = False
        Me.TxtCatgName.AllowsSpaces = True
        Me.TxtCatgName.AllowType = False
        Me.TxtCatgName.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.UPPER
        Me.TxtCatgName.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCatgName.CharCase = False
        Me.TxtCatgName.conStr = Nothing
        Me.TxtCatgName.DecimalsPlaces = CType(0, Short)
        Me.TxtCatgName.EnableHelpButton = False
        Me.TxtCatgName.ForeColor = System.Drawing.Color.Black
        Me.TxtCatgName.HasParentCntrl = True
        Me.TxtCatgName.HelpFieldName = ""
        Me.TxtCatgName.HelpImage = Nothing
        Me.TxtCatgName.HelpKeyField = ""
        Me.TxtCatgName.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCatgName.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCatgName.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCatgName.Location = New System.Drawing.Point(149, 21)
        Me.TxtCatgName.MaxLength = 100
        Me.TxtCatgName.MaxValue = 999999999999999.0R
        Me.TxtCatgName.MinValue = 0
        Me.TxtCatgName.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.MyNumeric
        Me.TxtCatgName.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.IntPh
        Me.TxtCatgName.Name = "TxtCatgName"
        Me.TxtCatgName.OpenHelpUp = False
        Me.TxtCatgName.PinCode = False
        Me.TxtCatgName.Size = New System.Drawing.Size(394, 21)
        Me.TxtCatgName.TabIndex = 0
        Me.TxtCatgName.TableName = ""
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(31, 95)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(66, 15)
        Me.Label3.TabIndex = 73
        Me.Label3.Text = "Abatement"
        '
        'TxtAbatmt
        '
        Me.TxtAbatmt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtAbatmt.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAbatmt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtAbatmt.AllowHelp = False
        Me.TxtAbatmt.AllowsNegative = False
        Me.TxtAbatmt.AllowsSpaces = True
        Me.TxtAbatmt.AllowType = False
        Me.TxtAbatmt.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.UPPER
        Me.TxtAbatmt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtAbatmt.CharCase = False
        Me.TxtAbatmt.conStr = Nothing
        Me.TxtAbatmt.DecimalsPlaces = CType(2, Short)
        Me.TxtAbatmt.EnableHelpButton = False
        Me.TxtAbatmt.ForeColor = System.Drawing.Color.Black
        Me.TxtAbatmt.HasParentCntrl = True
        Me.TxtAbatmt.HelpFieldName = ""
        Me.TxtAbatmt.HelpImage = Nothing
        Me.TxtAbatmt.HelpKeyField = ""
        Me.TxtAbatmt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtAbatmt.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAbatmt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtAbatmt.Location = New System.Drawing.Point(149, 92)
        Me.TxtAbatmt.MaxValue = 999999999999999.0R
        Me.TxtAbatmt.MinValue = 0
        Me.TxtAbatmt.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.TxtAbatmt.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.IntPh
        Me.TxtAbatmt.Name = "TxtAbatmt"
        Me.TxtAbatmt.OpenHelpUp = False
        Me.TxtAbatmt.PinCode = False
        Me.TxtAbatmt.Size = New System.Drawing.Size(86, 21)
        Me.TxtAbatmt.TabIndex = 3
        Me.TxtAbatmt.TableName = ""
        Me.TxtAbatmt.Text = "0"
        Me.TxtAbatmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(31, 62)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(112, 15)
        Me.Label2.TabIndex = 71
        Me.Label2.Text = "Effected From Date"
        '
        'TxtEffDate
        '
        Me.TxtEffDate.ActiveBackColor = System.Drawing.Color.Yellow
        Me.TxtEffDate.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.TxtEffDate.ActiveForeColor = System.Drawing.Color.Red
        Me.TxtEffDate.AllowBlank = True
        Me.TxtEffDate.CalOnUp = False
        Me.TxtEffDate.calVisible = False
        Me.TxtEffDate.ForeColor = System.Drawing.Color.Black
        Me.TxtEffDate.InActiveBackColor = System.Drawing.Color.White
        Me.TxtEffDate.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.TxtEffDate.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtEffDate.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.TxtEffDate.Location = New System.Drawing.Point(149, 59)
        Me.TxtEffDate.Mask = "00/00/0000"
        Me.TxtEffDate.MaxDate = New Date(CType(0, Long))
        Me.TxtEffDate.MinDate = New Date(CType(0, Long))
        Me.TxtEffDate.Name = "TxtEffDate"
        Me.TxtEffDate.ShowCalButton = False
        Me.TxtEffDate.Size = New System.Drawing.Size(100, 21)
        Me.TxtEffDate.TabIndex = 2
        Me.TxtEffDate.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.TxtEffDate.ToolTipText = "Invalid Date !!"
        Me.TxtEffDate.ValidatingType = GetType(Date)
        '
        'BtnSave
        '
        Me.BtnSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnSave.Location = New System.Drawing.Point(638, 417)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(64, 44)
        Me.BtnSave.TabIndex = 12
        Me.BtnSave.Text = "F10" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Save"
        Me.BtnSave.UseVisualStyleBackColor = False
        '
        'PnlSpcRate
        '
        Me.PnlSpcRate.Controls.Add(Me.txtKC)
        Me.PnlSpcRate.Controls.Add(Me.Label21)
        Me.PnlSpcRate.Controls.Add(Me.Label22)
        Me.PnlSpcRate.Controls.Add(Me.txtSBC)
        Me.PnlSpcRate.Controls.Add(Me.TxtSheRate)
        Me.PnlSpcRate.Controls.Add(Me.Label6)
        Me.PnlSpcRate.Controls.Add(Me.Label15)
        Me.PnlSpcRate.Controls.Add(Me.TxtEducRate)
        Me.PnlSpcRate.Controls.Add(Me.Label16)
        Me.PnlSpcRate.Controls.Add(Me.TxtStRate)
        Me.PnlSpcRate.Location = New System.Drawing.Point(559, 185)
        Me.PnlSpcRate.Name = "PnlSpcRate"
        Me.PnlSpcRate.Size = New System.Drawing.Size(177, 131)
        Me.PnlSpcRate.TabIndex = 14
        Me.PnlSpcRate.Visible = False
        '
        'txtKC
        '
        Me.txtKC.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtKC.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtKC.ActiveForeColor = System.Drawing.Color.Black
        Me.txtKC.AllowHelp = False
        Me.txtKC.AllowsNegative = False
        Me.txtKC.AllowsSpaces = True
        Me.txtKC.AllowType = False
        Me.txtKC.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.UPPER
        Me.txtKC.BackColor = System.Drawing.Color.White
        Me.txtKC.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtKC.CharCase = False
        Me.txtKC.conStr = Nothing
        Me.txtKC.DecimalsPlaces = CType(2, Short)
        Me.txtKC.EnableHelpButton = False
        Me.txtKC.ForeColor = System.Drawing.Color.Black
        Me.txtKC.HasParentCntrl = True
        Me.txtKC.HelpFieldName = ""
        Me.txtKC.HelpImage = Nothing
        Me.txtKC.HelpKeyField = ""
        Me.txtKC.InActiveBackColor = System.Drawing.Color.White
        Me.txtKC.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtKC.InActiveForeColor = System.Drawing.Color.Black
        Me.txtKC.Location = New System.Drawing.Point(95, 105)
        Me.txtKC.MaxValue = 999999999999999.0R
        Me.txtKC.MinValue = 0
        Me.txtKC.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.txtKC.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.IntPh
        Me.txtKC.Name = "txtKC"
        Me.txtKC.OpenHelpUp = False
        Me.txtKC.PinCode = False
        Me.txtKC.Size = New System.Drawing.Size(66, 21)
        Me.txtKC.TabIndex = 91
        Me.txtKC.TableName = ""
        Me.txtKC.Text = "0"
        Me.txtKC.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(27, 108)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(33, 15)
        Me.Label21.TabIndex = 93
        Me.Label21.Text = "KCC"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(27, 83)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(32, 15)
        Me.Label22.TabIndex = 92
        Me.Label22.Text = "SBC"
        '
        'txtSBC
        '
        Me.txtSBC.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtSBC.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtSBC.ActiveForeColor = System.Drawing.Color.Black
        Me.txtSBC.AllowHelp = False
        Me.txtSBC.AllowsNegative = False
        Me.txtSBC.AllowsSpaces = True
        Me.txtSBC.AllowType = False
        Me.txtSBC.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.UPPER
        Me.txtSBC.BackColor = System.Drawing.Color.White
        Me.txtSBC.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtSBC.CharCase = False
        Me.txtSBC.conStr = Nothing
        Me.txtSBC.DecimalsPlaces = CType(2, Short)
        Me.txtSBC.EnableHelpButton = False
        Me.txtSBC.ForeColor = System.Drawing.Color.Black
        Me.txtSBC.HasParentCntrl = True
        Me.txtSBC.HelpFieldName = ""
        Me.txtSBC.HelpImage = Nothing
        Me.txtSBC.HelpKeyField = ""
        Me.txtSBC.InActiveBackColor = System.Drawing.Color.White
        Me.txtSBC.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtSBC.InActiveForeColor = System.Drawing.Color.Black
        Me.txtSBC.Location = New System.Drawing.Point(95, 80)
        Me.txtSBC.MaxValue = 999999999999999.0R
        Me.txtSBC.MinValue = 0
        Me.txtSBC.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.txtSBC.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.IntPh
        Me.txtSBC.Name = "txtSBC"
        Me.txtSBC.OpenHelpUp = False
        Me.txtSBC.PinCode = False
        Me.txtSBC.Size = New System.Drawing.Size(66, 21)
        Me.txtSBC.TabIndex = 90
        Me.txtSBC.TableName = ""
        Me.txtSBC.Text = "0"
        Me.txtSBC.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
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
        Me.TxtSheRate.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.UPPER
        Me.TxtSheRate.BackColor = System.Drawing.Color.White
        Me.TxtSheRate.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtSheRate.CharCase = False
        Me.TxtSheRate.conStr = Nothing
        Me.TxtSheRate.DecimalsPlaces = CType(2, Short)
        Me.TxtSheRate.EnableHelpButton = False
        Me.TxtSheRate.ForeColor = System.Drawing.Color.Black
        Me.TxtSheRate.HasParentCntrl = True
        Me.TxtSheRate.HelpFieldName = ""
        Me.TxtSheRate.HelpImage = Nothing
        Me.TxtSheRate.HelpKeyField = ""
        Me.TxtSheRate.InActiveBackColor = System.Drawing.Color.White
        Me.TxtSheRate.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSheRate.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtSheRate.Location = New System.Drawing.Point(95, 56)
        Me.TxtSheRate.MaxValue = 999999999999999.0R
        Me.TxtSheRate.MinValue = 0
        Me.TxtSheRate.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.TxtSheRate.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.IntPh
        Me.TxtSheRate.Name = "TxtSheRate"
        Me.TxtSheRate.OpenHelpUp = False
        Me.TxtSheRate.PinCode = False
        Me.TxtSheRate.Size = New System.Drawing.Size(66, 21)
        Me.TxtSheRate.TabIndex = 2
        Me.TxtSheRate.TableName = ""
        Me.TxtSheRate.Text = "0"
        Me.TxtSheRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(27, 59)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(65, 15)
        Me.Label6.TabIndex = 89
        Me.Label6.Text = "SHE Cess"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(27, 34)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(48, 15)
        Me.Label15.TabIndex = 88
        Me.Label15.Text = "E.Cess"
        '
        'TxtEducRate
        '
        Me.TxtEducRate.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtEducRate.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtEducRate.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtEducRate.AllowHelp = False
        Me.TxtEducRate.AllowsNegative = False
        Me.TxtEducRate.AllowsSpaces = True
        Me.TxtEducRate.AllowType = False
        Me.TxtEducRate.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.UPPER
        Me.TxtEducRate.BackColor = System.Drawing.Color.White
        Me.TxtEducRate.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtEducRate.CharCase = False
        Me.TxtEducRate.conStr = Nothing
        Me.TxtEducRate.DecimalsPlaces = CType(2, Short)
        Me.TxtEducRate.EnableHelpButton = False
        Me.TxtEducRate.ForeColor = System.Drawing.Color.Black
        Me.TxtEducRate.HasParentCntrl = True
        Me.TxtEducRate.HelpFieldName = ""
        Me.TxtEducRate.HelpImage = Nothing
        Me.TxtEducRate.HelpKeyField = ""
        Me.TxtEducRate.InActiveBackColor = System.Drawing.Color.White
        Me.TxtEducRate.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtEducRate.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtEducRate.Location = New System.Drawing.Point(95, 31)
        Me.TxtEducRate.MaxValue = 999999999999999.0R
        Me.TxtEducRate.MinValue = 0
        Me.TxtEducRate.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.TxtEducRate.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.IntPh
        Me.TxtEducRate.Name = "TxtEducRate"
        Me.TxtEducRate.OpenHelpUp = False
        Me.TxtEducRate.PinCode = False
        Me.TxtEducRate.Size = New System.Drawing.Size(66, 21)
        Me.TxtEducRate.TabIndex = 1
        Me.TxtEducRate.TableName = ""
        Me.TxtEducRate.Text = "0"
        Me.TxtEducRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(27, 8)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(51, 15)
        Me.Label16.TabIndex = 87
        Me.Label16.Text = "ST Rate"
        '
        'TxtStRate
        '
        Me.TxtStRate.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtStRate.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtStRate.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtStRate.AllowHelp = False
        Me.TxtStRate.AllowsNegative = False
        Me.TxtStRate.AllowsSpaces = True
        Me.TxtStRate.AllowType = False
        Me.TxtStRate.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.UPPER
        Me.TxtStRate.BackColor = System.Drawing.Color.White
        Me.TxtStRate.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtStRate.CharCase = False
        Me.TxtStRate.conStr = Nothing
        Me.TxtStRate.DecimalsPlaces = CType(2, Short)
        Me.TxtStRate.EnableHelpButton = False
        Me.TxtStRate.ForeColor = System.Drawing.Color.Black
        Me.TxtStRate.HasParentCntrl = True
        Me.TxtStRate.HelpFieldName = ""
        Me.TxtStRate.HelpImage = Nothing
        Me.TxtStRate.HelpKeyField = ""
        Me.TxtStRate.InActiveBackColor = System.Drawing.Color.White
        Me.TxtStRate.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtStRate.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtStRate.Location = New System.Drawing.Point(95, 5)
        Me.TxtStRate.MaxValue = 999999999999999.0R
        Me.TxtStRate.MinValue = 0
        Me.TxtStRate.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.TxtStRate.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.IntPh
        Me.TxtStRate.Name = "TxtStRate"
        Me.TxtStRate.OpenHelpUp = False
        Me.TxtStRate.PinCode = False
        Me.TxtStRate.Size = New System.Drawing.Size(66, 21)
        Me.TxtStRate.TabIndex = 0
        Me.TxtStRate.TableName = ""
        Me.TxtStRate.Text = "0"
        Me.TxtStRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(31, 124)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(117, 15)
        Me.Label17.TabIndex = 84
        Me.Label17.Text = "Sr.No. in Notification"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(33, 137)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(109, 12)
        Me.Label18.TabIndex = 85
        Me.Label18.Text = "(if abatement is claimed)"
        '
        'PnlCodeDet
        '
        Me.PnlCodeDet.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.PnlCodeDet.Controls.Add(Me.txtPenAcNo)
        Me.PnlCodeDet.Controls.Add(Me.Label20)
        Me.PnlCodeDet.Controls.Add(Me.TxtDedSCCD)
        Me.PnlCodeDet.Controls.Add(Me.TxtDedAcNo)
        Me.PnlCodeDet.Controls.Add(Me.Label13)
        Me.PnlCodeDet.Controls.Add(Me.TxtDedCode)
        Me.PnlCodeDet.Controls.Add(Me.TxtOthRecSCCD)
        Me.PnlCodeDet.Controls.Add(Me.TxtOthRecAcNo)
        Me.PnlCodeDet.Controls.Add(Me.Label12)
        Me.PnlCodeDet.Controls.Add(Me.TxtOthRecCode)
        Me.PnlCodeDet.Controls.Add(Me.TxtTxColSCCD)
        Me.PnlCodeDet.Controls.Add(Me.TxtTxColAcNo)
        Me.PnlCodeDet.Controls.Add(Me.Label11)
        Me.PnlCodeDet.Controls.Add(Me.TxtTxColCode)
        Me.PnlCodeDet.Controls.Add(Me.TxtMinAcNo)
        Me.PnlCodeDet.Controls.Add(Me.Label10)
        Me.PnlCodeDet.Controls.Add(Me.Label9)
        Me.PnlCodeDet.Controls.Add(Me.Label8)
        Me.PnlCodeDet.Controls.Add(Me.Label4)
        Me.PnlCodeDet.Controls.Add(Me.TxtMinCode)
        Me.PnlCodeDet.Location = New System.Drawing.Point(25, 185)
        Me.PnlCodeDet.Name = "PnlCodeDet"
        Me.PnlCodeDet.Size = New System.Drawing.Size(519, 184)
        Me.PnlCodeDet.TabIndex = 6
        '
        'txtPenAcNo
        '
        Me.txtPenAcNo.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtPenAcNo.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtPenAcNo.ActiveForeColor = System.Drawing.Color.Black
        Me.txtPenAcNo.AllowHelp = False
        Me.txtPenAcNo.AllowsNegative = False
        Me.txtPenAcNo.AllowsSpaces = True
        Me.txtPenAcNo.AllowType = False
        Me.txtPenAcNo.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.INIT
        Me.txtPenAcNo.CharCase = True
        Me.txtPenAcNo.conStr = Nothing
        Me.txtPenAcNo.DecimalsPlaces = CType(0, Short)
        Me.txtPenAcNo.EnableHelpButton = False
        Me.txtPenAcNo.ForeColor = System.Drawing.Color.Black
        Me.txtPenAcNo.HasParentCntrl = True
        Me.txtPenAcNo.HelpFieldName = ""
        Me.txtPenAcNo.HelpImage = Nothing
        Me.txtPenAcNo.HelpKeyField = ""
        Me.txtPenAcNo.InActiveBackColor = System.Drawing.Color.White
        Me.txtPenAcNo.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtPenAcNo.InActiveForeColor = System.Drawing.Color.Black
        Me.txtPenAcNo.Location = New System.Drawing.Point(272, 145)
        Me.txtPenAcNo.MaxLength = 8
        Me.txtPenAcNo.MaxValue = 999999999999999.0R
        Me.txtPenAcNo.MinValue = 0
        Me.txtPenAcNo.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.MyNumeric
        Me.txtPenAcNo.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.IntPh
        Me.txtPenAcNo.Name = "txtPenAcNo"
        Me.txtPenAcNo.OpenHelpUp = False
        Me.txtPenAcNo.PinCode = False
        Me.txtPenAcNo.Size = New System.Drawing.Size(118, 21)
        Me.txtPenAcNo.TabIndex = 36
        Me.txtPenAcNo.TableName = ""
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(159, 148)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(47, 15)
        Me.Label20.TabIndex = 37
        Me.Label20.Text = "Penalty"
        '
        'TxtDedSCCD
        '
        Me.TxtDedSCCD.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtDedSCCD.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtDedSCCD.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtDedSCCD.AllowHelp = False
        Me.TxtDedSCCD.AllowsNegative = False
        Me.TxtDedSCCD.AllowsSpaces = True
        Me.TxtDedSCCD.AllowType = False
        Me.TxtDedSCCD.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.INIT
        Me.TxtDedSCCD.CharCase = True
        Me.TxtDedSCCD.conStr = Nothing
        Me.TxtDedSCCD.DecimalsPlaces = CType(0, Short)
        Me.TxtDedSCCD.EnableHelpButton = False
        Me.TxtDedSCCD.ForeColor = System.Drawing.Color.Black
        Me.TxtDedSCCD.HasParentCntrl = True
        Me.TxtDedSCCD.HelpFieldName = ""
        Me.TxtDedSCCD.HelpImage = Nothing
        Me.TxtDedSCCD.HelpKeyField = ""
        Me.TxtDedSCCD.InActiveBackColor = System.Drawing.Color.White
        Me.TxtDedSCCD.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtDedSCCD.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtDedSCCD.Location = New System.Drawing.Point(424, 118)
        Me.TxtDedSCCD.MaxLength = 3
        Me.TxtDedSCCD.MaxValue = 999999999999999.0R
        Me.TxtDedSCCD.MinValue = 0
        Me.TxtDedSCCD.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.MyNumeric
        Me.TxtDedSCCD.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.IntPh
        Me.TxtDedSCCD.Name = "TxtDedSCCD"
        Me.TxtDedSCCD.OpenHelpUp = False
        Me.TxtDedSCCD.PinCode = False
        Me.TxtDedSCCD.Size = New System.Drawing.Size(76, 21)
        Me.TxtDedSCCD.TabIndex = 11
        Me.TxtDedSCCD.TableName = ""
        '
        'TxtDedAcNo
        '
        Me.TxtDedAcNo.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtDedAcNo.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtDedAcNo.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtDedAcNo.AllowHelp = False
        Me.TxtDedAcNo.AllowsNegative = False
        Me.TxtDedAcNo.AllowsSpaces = True
        Me.TxtDedAcNo.AllowType = False
        Me.TxtDedAcNo.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.INIT
        Me.TxtDedAcNo.CharCase = True
        Me.TxtDedAcNo.conStr = Nothing
        Me.TxtDedAcNo.DecimalsPlaces = CType(0, Short)
        Me.TxtDedAcNo.EnableHelpButton = False
        Me.TxtDedAcNo.ForeColor = System.Drawing.Color.Black
        Me.TxtDedAcNo.HasParentCntrl = True
        Me.TxtDedAcNo.HelpFieldName = ""
        Me.TxtDedAcNo.HelpImage = Nothing
        Me.TxtDedAcNo.HelpKeyField = ""
        Me.TxtDedAcNo.InActiveBackColor = System.Drawing.Color.White
        Me.TxtDedAcNo.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtDedAcNo.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtDedAcNo.Location = New System.Drawing.Point(272, 118)
        Me.TxtDedAcNo.MaxLength = 8
        Me.TxtDedAcNo.MaxValue = 999999999999999.0R
        Me.TxtDedAcNo.MinValue = 0
        Me.TxtDedAcNo.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.MyNumeric
        Me.TxtDedAcNo.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.IntPh
        Me.TxtDedAcNo.Name = "TxtDedAcNo"
        Me.TxtDedAcNo.OpenHelpUp = False
        Me.TxtDedAcNo.PinCode = False
        Me.TxtDedAcNo.Size = New System.Drawing.Size(118, 21)
        Me.TxtDedAcNo.TabIndex = 10
        Me.TxtDedAcNo.TableName = ""
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(159, 121)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(96, 15)
        Me.Label13.TabIndex = 35
        Me.Label13.Text = "Deduct Refunds"
        '
        'TxtDedCode
        '
        Me.TxtDedCode.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtDedCode.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtDedCode.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtDedCode.AllowHelp = False
        Me.TxtDedCode.AllowsNegative = False
        Me.TxtDedCode.AllowsSpaces = True
        Me.TxtDedCode.AllowType = False
        Me.TxtDedCode.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.INIT
        Me.TxtDedCode.CharCase = True
        Me.TxtDedCode.conStr = Nothing
        Me.TxtDedCode.DecimalsPlaces = CType(0, Short)
        Me.TxtDedCode.EnableHelpButton = False
        Me.TxtDedCode.ForeColor = System.Drawing.Color.Black
        Me.TxtDedCode.HasParentCntrl = True
        Me.TxtDedCode.HelpFieldName = ""
        Me.TxtDedCode.HelpImage = Nothing
        Me.TxtDedCode.HelpKeyField = ""
        Me.TxtDedCode.InActiveBackColor = System.Drawing.Color.White
        Me.TxtDedCode.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtDedCode.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtDedCode.Location = New System.Drawing.Point(8, 118)
        Me.TxtDedCode.MaxLength = 11
        Me.TxtDedCode.MaxValue = 999999999999999.0R
        Me.TxtDedCode.MinValue = 0
        Me.TxtDedCode.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.MyNumeric
        Me.TxtDedCode.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.IntPh
        Me.TxtDedCode.Name = "TxtDedCode"
        Me.TxtDedCode.OpenHelpUp = False
        Me.TxtDedCode.PinCode = False
        Me.TxtDedCode.Size = New System.Drawing.Size(129, 21)
        Me.TxtDedCode.TabIndex = 9
        Me.TxtDedCode.TableName = ""
        '
        'TxtOthRecSCCD
        '
        Me.TxtOthRecSCCD.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtOthRecSCCD.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtOthRecSCCD.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtOthRecSCCD.AllowHelp = False
        Me.TxtOthRecSCCD.AllowsNegative = False
        Me.TxtOthRecSCCD.AllowsSpaces = True
        Me.TxtOthRecSCCD.AllowType = False
        Me.TxtOthRecSCCD.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.INIT
        Me.TxtOthRecSCCD.CharCase = True
        Me.TxtOthRecSCCD.conStr = Nothing
        Me.TxtOthRecSCCD.DecimalsPlaces = CType(0, Short)
        Me.TxtOthRecSCCD.EnableHelpButton = False
        Me.TxtOthRecSCCD.ForeColor = System.Drawing.Color.Black
        Me.TxtOthRecSCCD.HasParentCntrl = True
        Me.TxtOthRecSCCD.HelpFieldName = ""
        Me.TxtOthRecSCCD.HelpImage = Nothing
        Me.TxtOthRecSCCD.HelpKeyField = ""
        Me.TxtOthRecSCCD.InActiveBackColor = System.Drawing.Color.White
        Me.TxtOthRecSCCD.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtOthRecSCCD.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtOthRecSCCD.Location = New System.Drawing.Point(424, 93)
        Me.TxtOthRecSCCD.MaxLength = 3
        Me.TxtOthRecSCCD.MaxValue = 999999999999999.0R
        Me.TxtOthRecSCCD.MinValue = 0
        Me.TxtOthRecSCCD.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.MyNumeric
        Me.TxtOthRecSCCD.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.IntPh
        Me.TxtOthRecSCCD.Name = "TxtOthRecSCCD"
        Me.TxtOthRecSCCD.OpenHelpUp = False
        Me.TxtOthRecSCCD.PinCode = False
        Me.TxtOthRecSCCD.Size = New System.Drawing.Size(76, 21)
        Me.TxtOthRecSCCD.TabIndex = 8
        Me.TxtOthRecSCCD.TableName = ""
        '
        'TxtOthRecAcNo
        '
        Me.TxtOthRecAcNo.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtOthRecAcNo.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtOthRecAcNo.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtOthRecAcNo.AllowHelp = False
        Me.TxtOthRecAcNo.AllowsNegative = False
        Me.TxtOthRecAcNo.AllowsSpaces = True
        Me.TxtOthRecAcNo.AllowType = False
        Me.TxtOthRecAcNo.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.INIT
        Me.TxtOthRecAcNo.CharCase = True
        Me.TxtOthRecAcNo.conStr = Nothing
        Me.TxtOthRecAcNo.DecimalsPlaces = CType(0, Short)
        Me.TxtOthRecAcNo.EnableHelpButton = False
        Me.TxtOthRecAcNo.ForeColor = System.Drawing.Color.Black
        Me.TxtOthRecAcNo.HasParentCntrl = True
        Me.TxtOthRecAcNo.HelpFieldName = ""
        Me.TxtOthRecAcNo.HelpImage = Nothing
        Me.TxtOthRecAcNo.HelpKeyField = ""
        Me.TxtOthRecAcNo.InActiveBackColor = System.Drawing.Color.White
        Me.TxtOthRecAcNo.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtOthRecAcNo.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtOthRecAcNo.Location = New System.Drawing.Point(272, 93)
        Me.TxtOthRecAcNo.MaxLength = 8
        Me.TxtOthRecAcNo.MaxValue = 999999999999999.0R
        Me.TxtOthRecAcNo.MinValue = 0
        Me.TxtOthRecAcNo.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.MyNumeric
        Me.TxtOthRecAcNo.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.IntPh
        Me.TxtOthRecAcNo.Name = "TxtOthRecAcNo"
        Me.TxtOthRecAcNo.OpenHelpUp = False
        Me.TxtOthRecAcNo.PinCode = False
        Me.TxtOthRecAcNo.Size = New System.Drawing.Size(118, 21)
        Me.TxtOthRecAcNo.TabIndex = 7
        Me.TxtOthRecAcNo.TableName = ""
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(159, 96)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(89, 15)
        Me.Label12.TabIndex = 31
        Me.Label12.Text = "Other Receipts"
        '
        'TxtOthRecCode
        '
        Me.TxtOthRecCode.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtOthRecCode.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtOthRecCode.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtOthRecCode.AllowHelp = False
        Me.TxtOthRecCode.AllowsNegative = False
        Me.TxtOthRecCode.AllowsSpaces = True
        Me.TxtOthRecCode.AllowType = False
        Me.TxtOthRecCode.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.INIT
        Me.TxtOthRecCode.CharCase = True
        Me.TxtOthRecCode.conStr = Nothing
        Me.TxtOthRecCode.DecimalsPlaces = CType(0, Short)
        Me.TxtOthRecCode.EnableHelpButton = False
        Me.TxtOthRecCode.ForeColor = System.Drawing.Color.Black
        Me.TxtOthRecCode.HasParentCntrl = True
        Me.TxtOthRecCode.HelpFieldName = ""
        Me.TxtOthRecCode.HelpImage = Nothing
        Me.TxtOthRecCode.HelpKeyField = ""
        Me.TxtOthRecCode.InActiveBackColor = System.Drawing.Color.White
        Me.TxtOthRecCode.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtOthRecCode.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtOthRecCode.Location = New System.Drawing.Point(8, 93)
        Me.TxtOthRecCode.MaxLength = 11
        Me.TxtOthRecCode.MaxValue = 999999999999999.0R
        Me.TxtOthRecCode.MinValue = 0
        Me.TxtOthRecCode.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.MyNumeric
        Me.TxtOthRecCode.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.IntPh
        Me.TxtOthRecCode.Name = "TxtOthRecCode"
        Me.TxtOthRecCode.OpenHelpUp = False
        Me.TxtOthRecCode.PinCode = False
        Me.TxtOthRecCode.Size = New System.Drawing.Size(129, 21)
        Me.TxtOthRecCode.TabIndex = 6
        Me.TxtOthRecCode.TableName = ""
        '
        'TxtTxColSCCD
        '
        Me.TxtTxColSCCD.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtTxColSCCD.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTxColSCCD.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtTxColSCCD.AllowHelp = False
        Me.TxtTxColSCCD.AllowsNegative = False
        Me.TxtTxColSCCD.AllowsSpaces = True
        Me.TxtTxColSCCD.AllowType = False
        Me.TxtTxColSCCD.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.INIT
        Me.TxtTxColSCCD.CharCase = True
        Me.TxtTxColSCCD.conStr = Nothing
        Me.TxtTxColSCCD.DecimalsPlaces = CType(0, Short)
        Me.TxtTxColSCCD.EnableHelpButton = False
        Me.TxtTxColSCCD.ForeColor = System.Drawing.Color.Black
        Me.TxtTxColSCCD.HasParentCntrl = True
        Me.TxtTxColSCCD.HelpFieldName = ""
        Me.TxtTxColSCCD.HelpImage = Nothing
        Me.TxtTxColSCCD.HelpKeyField = ""
        Me.TxtTxColSCCD.InActiveBackColor = System.Drawing.Color.White
        Me.TxtTxColSCCD.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTxColSCCD.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtTxColSCCD.Location = New System.Drawing.Point(424, 68)
        Me.TxtTxColSCCD.MaxLength = 3
        Me.TxtTxColSCCD.MaxValue = 999999999999999.0R
        Me.TxtTxColSCCD.MinValue = 0
        Me.TxtTxColSCCD.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.MyNumeric
        Me.TxtTxColSCCD.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.IntPh
        Me.TxtTxColSCCD.Name = "TxtTxColSCCD"
        Me.TxtTxColSCCD.OpenHelpUp = False
        Me.TxtTxColSCCD.PinCode = False
        Me.TxtTxColSCCD.Size = New System.Drawing.Size(76, 21)
        Me.TxtTxColSCCD.TabIndex = 5
        Me.TxtTxColSCCD.TableName = ""
        '
        'TxtTxColAcNo
        '
        Me.TxtTxColAcNo.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtTxColAcNo.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTxColAcNo.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtTxColAcNo.AllowHelp = False
        Me.TxtTxColAcNo.AllowsNegative = False
        Me.TxtTxColAcNo.AllowsSpaces = True
        Me.TxtTxColAcNo.AllowType = False
        Me.TxtTxColAcNo.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.INIT
        Me.TxtTxColAcNo.CharCase = True
        Me.TxtTxColAcNo.conStr = Nothing
        Me.TxtTxColAcNo.DecimalsPlaces = CType(0, Short)
        Me.TxtTxColAcNo.EnableHelpButton = False
        Me.TxtTxColAcNo.ForeColor = System.Drawing.Color.Black
        Me.TxtTxColAcNo.HasParentCntrl = True
        Me.TxtTxColAcNo.HelpFieldName = ""
        Me.TxtTxColAcNo.HelpImage = Nothing
        Me.TxtTxColAcNo.HelpKeyField = ""
        Me.TxtTxColAcNo.InActiveBackColor = System.Drawing.Color.White
        Me.TxtTxColAcNo.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTxColAcNo.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtTxColAcNo.Location = New System.Drawing.Point(272, 68)
        Me.TxtTxColAcNo.MaxLength = 8
        Me.TxtTxColAcNo.MaxValue = 999999999999999.0R
        Me.TxtTxColAcNo.MinValue = 0
        Me.TxtTxColAcNo.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.MyNumeric
        Me.TxtTxColAcNo.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.IntPh
        Me.TxtTxColAcNo.Name = "TxtTxColAcNo"
        Me.TxtTxColAcNo.OpenHelpUp = False
        Me.TxtTxColAcNo.PinCode = False
        Me.TxtTxColAcNo.Size = New System.Drawing.Size(118, 21)
        Me.TxtTxColAcNo.TabIndex = 4
        Me.TxtTxColAcNo.TableName = ""
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(159, 71)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(83, 15)
        Me.Label11.TabIndex = 27
        Me.Label11.Text = "Tax Collection"
        '
        'TxtTxColCode
        '
        Me.TxtTxColCode.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtTxColCode.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTxColCode.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtTxColCode.AllowHelp = False
        Me.TxtTxColCode.AllowsNegative = False
        Me.TxtTxColCode.AllowsSpaces = True
        Me.TxtTxColCode.AllowType = False
        Me.TxtTxColCode.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.INIT
        Me.TxtTxColCode.CharCase = True
        Me.TxtTxColCode.conStr = Nothing
        Me.TxtTxColCode.DecimalsPlaces = CType(0, Short)
        Me.TxtTxColCode.EnableHelpButton = False
        Me.TxtTxColCode.ForeColor = System.Drawing.Color.Black
        Me.TxtTxColCode.HasParentCntrl = True
        Me.TxtTxColCode.HelpFieldName = ""
        Me.TxtTxColCode.HelpImage = Nothing
        Me.TxtTxColCode.HelpKeyField = ""
        Me.TxtTxColCode.InActiveBackColor = System.Drawing.Color.White
        Me.TxtTxColCode.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTxColCode.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtTxColCode.Location = New System.Drawing.Point(8, 68)
        Me.TxtTxColCode.MaxLength = 11
        Me.TxtTxColCode.MaxValue = 999999999999999.0R
        Me.TxtTxColCode.MinValue = 0
        Me.TxtTxColCode.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.MyNumeric
        Me.TxtTxColCode.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.IntPh
        Me.TxtTxColCode.Name = "TxtTxColCode"
        Me.TxtTxColCode.OpenHelpUp = False
        Me.TxtTxColCode.PinCode = False
        Me.TxtTxColCode.Size = New System.Drawing.Size(129, 21)
        Me.TxtTxColCode.TabIndex = 3
        Me.TxtTxColCode.TableName = ""
        '
        'TxtMinAcNo
        '
        Me.TxtMinAcNo.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtMinAcNo.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtMinAcNo.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtMinAcNo.AllowHelp = False
        Me.TxtMinAcNo.AllowsNegative = False
        Me.TxtMinAcNo.AllowsSpaces = True
        Me.TxtMinAcNo.AllowType = False
        Me.TxtMinAcNo.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.INIT
        Me.TxtMinAcNo.CharCase = True
        Me.TxtMinAcNo.conStr = Nothing
        Me.TxtMinAcNo.DecimalsPlaces = CType(0, Short)
        Me.TxtMinAcNo.EnableHelpButton = False
        Me.TxtMinAcNo.ForeColor = System.Drawing.Color.Black
        Me.TxtMinAcNo.HasParentCntrl = True
        Me.TxtMinAcNo.HelpFieldName = ""
        Me.TxtMinAcNo.HelpImage = Nothing
        Me.TxtMinAcNo.HelpKeyField = ""
        Me.TxtMinAcNo.InActiveBackColor = System.Drawing.Color.White
        Me.TxtMinAcNo.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtMinAcNo.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtMinAcNo.Location = New System.Drawing.Point(272, 43)
        Me.TxtMinAcNo.MaxLength = 8
        Me.TxtMinAcNo.MaxValue = 999999999999999.0R
        Me.TxtMinAcNo.MinValue = 0
        Me.TxtMinAcNo.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.MyNumeric
        Me.TxtMinAcNo.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.IntPh
        Me.TxtMinAcNo.Name = "TxtMinAcNo"
        Me.TxtMinAcNo.OpenHelpUp = False
        Me.TxtMinAcNo.PinCode = False
        Me.TxtMinAcNo.Size = New System.Drawing.Size(118, 21)
        Me.TxtMinAcNo.TabIndex = 2
        Me.TxtMinAcNo.TableName = ""
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Navy
        Me.Label10.Location = New System.Drawing.Point(431, 19)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(44, 16)
        Me.Label10.TabIndex = 23
        Me.Label10.Text = "SCCD"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Navy
        Me.Label9.Location = New System.Drawing.Point(303, 19)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(62, 16)
        Me.Label9.TabIndex = 22
        Me.Label9.Text = "A/c Code"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Navy
        Me.Label8.Location = New System.Drawing.Point(16, 19)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(87, 16)
        Me.Label8.TabIndex = 21
        Me.Label8.Text = "Code Number"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(159, 46)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(70, 15)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "Minor Head"
        '
        'TxtMinCode
        '
        Me.TxtMinCode.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtMinCode.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtMinCode.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtMinCode.AllowHelp = False
        Me.TxtMinCode.AllowsNegative = False
        Me.TxtMinCode.AllowsSpaces = True
        Me.TxtMinCode.AllowType = False
        Me.TxtMinCode.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.INIT
        Me.TxtMinCode.CharCase = True
        Me.TxtMinCode.conStr = Nothing
        Me.TxtMinCode.DecimalsPlaces = CType(0, Short)
        Me.TxtMinCode.EnableHelpButton = False
        Me.TxtMinCode.ForeColor = System.Drawing.Color.Black
        Me.TxtMinCode.HasParentCntrl = True
        Me.TxtMinCode.HelpFieldName = ""
        Me.TxtMinCode.HelpImage = Nothing
        Me.TxtMinCode.HelpKeyField = ""
        Me.TxtMinCode.InActiveBackColor = System.Drawing.Color.White
        Me.TxtMinCode.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtMinCode.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtMinCode.Location = New System.Drawing.Point(8, 43)
        Me.TxtMinCode.MaxLength = 9
        Me.TxtMinCode.MaxValue = 999999999999999.0R
        Me.TxtMinCode.MinValue = 0
        Me.TxtMinCode.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.MyNumeric
        Me.TxtMinCode.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.IntPh
        Me.TxtMinCode.Name = "TxtMinCode"
        Me.TxtMinCode.OpenHelpUp = False
        Me.TxtMinCode.PinCode = False
        Me.TxtMinCode.Size = New System.Drawing.Size(113, 21)
        Me.TxtMinCode.TabIndex = 1
        Me.TxtMinCode.TableName = ""
        '
        'PnlChlDet
        '
        Me.PnlChlDet.BackColor = System.Drawing.Color.Snow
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
        Me.PnlChlDet.Location = New System.Drawing.Point(25, 185)
        Me.PnlChlDet.Name = "PnlChlDet"
        Me.PnlChlDet.Size = New System.Drawing.Size(519, 158)
        Me.PnlChlDet.TabIndex = 82
        Me.PnlChlDet.Visible = False
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.Color.Gainsboro
        Me.Label35.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Green
        Me.Label35.Location = New System.Drawing.Point(2, 2)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(502, 15)
        Me.Label35.TabIndex = 65
        Me.Label35.Text = "MASTER DETAILS FOR CHALLAN SUBMISSION"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CmbFclPnBank
        '
        Me.CmbFclPnBank.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbFclPnBank.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbFclPnBank.FormattingEnabled = True
        Me.CmbFclPnBank.Items.AddRange(New Object() {"New", "Amendment"})
        Me.CmbFclPnBank.Location = New System.Drawing.Point(202, 130)
        Me.CmbFclPnBank.Name = "CmbFclPnBank"
        Me.CmbFclPnBank.Size = New System.Drawing.Size(253, 22)
        Me.CmbFclPnBank.TabIndex = 64
        '
        'CmbChlBank
        '
        Me.CmbChlBank.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbChlBank.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbChlBank.FormattingEnabled = True
        Me.CmbChlBank.Items.AddRange(New Object() {"New", "Amendment"})
        Me.CmbChlBank.Location = New System.Drawing.Point(202, 103)
        Me.CmbChlBank.Name = "CmbChlBank"
        Me.CmbChlBank.Size = New System.Drawing.Size(253, 22)
        Me.CmbChlBank.TabIndex = 62
        '
        'CmbRange
        '
        Me.CmbRange.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbRange.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbRange.FormattingEnabled = True
        Me.CmbRange.Items.AddRange(New Object() {"New", "Amendment"})
        Me.CmbRange.Location = New System.Drawing.Point(202, 76)
        Me.CmbRange.Name = "CmbRange"
        Me.CmbRange.Size = New System.Drawing.Size(253, 22)
        Me.CmbRange.TabIndex = 60
        '
        'CmbDiv
        '
        Me.CmbDiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbDiv.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbDiv.FormattingEnabled = True
        Me.CmbDiv.Items.AddRange(New Object() {"New", "Amendment"})
        Me.CmbDiv.Location = New System.Drawing.Point(202, 49)
        Me.CmbDiv.Name = "CmbDiv"
        Me.CmbDiv.Size = New System.Drawing.Size(253, 22)
        Me.CmbDiv.TabIndex = 58
        '
        'CmbCollectr
        '
        Me.CmbCollectr.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbCollectr.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbCollectr.FormattingEnabled = True
        Me.CmbCollectr.Items.AddRange(New Object() {"New", "Amendment"})
        Me.CmbCollectr.Location = New System.Drawing.Point(202, 21)
        Me.CmbCollectr.Name = "CmbCollectr"
        Me.CmbCollectr.Size = New System.Drawing.Size(253, 22)
        Me.CmbCollectr.TabIndex = 56
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(53, 134)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(99, 15)
        Me.Label33.TabIndex = 63
        Me.Label33.Text = "Focal Point Bank"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(53, 107)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(146, 15)
        Me.Label32.TabIndex = 61
        Me.Label32.Text = "Challan Paid Bank Name"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(53, 80)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(44, 15)
        Me.Label31.TabIndex = 59
        Me.Label31.Text = "Range"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(53, 52)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(51, 15)
        Me.Label29.TabIndex = 57
        Me.Label29.Text = "Division"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(53, 25)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(73, 15)
        Me.Label28.TabIndex = 55
        Me.Label28.Text = "Collectorate"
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
        Me.Label1.Text = "SERVICE CATEGORY MASTER"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlDGrdLst
        '
        Me.PnlDGrdLst.BtnPrnt = Me.BtnPrnt
        Me.PnlDGrdLst.BtnQry = Me.BtnQry
        Me.PnlDGrdLst.Controls.Add(Me.BtnRem)
        Me.PnlDGrdLst.Controls.Add(Me.BtnNew)
        Me.PnlDGrdLst.Controls.Add(Me.BtnMod)
        Me.PnlDGrdLst.Controls.Add(Me.TxtSearch)
        Me.PnlDGrdLst.Controls.Add(Me.DGrdLst)
        Me.PnlDGrdLst.Controls.Add(Me.Label14)
        Me.PnlDGrdLst.Controls.Add(Me.BtnQry)
        Me.PnlDGrdLst.Controls.Add(Me.BtnPrnt)
        Me.PnlDGrdLst.DbFieldNames = Nothing
        Me.PnlDGrdLst.DbSourceFile = "D:\FenraVo\FenraVo\bin\Debug\data\STAXMAST.mdb"
        Me.PnlDGrdLst.DbSourceType = myNTOOL.imsTools.DbSrcTy.OleDb_DB
        Me.PnlDGrdLst.DbTableName = "pay"
        Me.PnlDGrdLst.DesignChngOn = False
        Me.PnlDGrdLst.DGrdLst = Me.DGrdLst
        Me.PnlDGrdLst.Location = New System.Drawing.Point(8, 31)
        Me.PnlDGrdLst.Name = "PnlDGrdLst"
        Me.PnlDGrdLst.SetDbFldToQry = False
        Me.PnlDGrdLst.Size = New System.Drawing.Size(780, 487)
        Me.PnlDGrdLst.TabIndex = 106
        Me.PnlDGrdLst.TxtSearch = Me.TxtSearch
        '
        'BtnRem
        '
        Me.BtnRem.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnRem.Location = New System.Drawing.Point(561, 436)
        Me.BtnRem.Name = "BtnRem"
        Me.BtnRem.Size = New System.Drawing.Size(63, 40)
        Me.BtnRem.TabIndex = 10
        Me.BtnRem.Text = "F4" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Remove"
        '
        'BtnNew
        '
        Me.BtnNew.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNew.Location = New System.Drawing.Point(421, 436)
        Me.BtnNew.Name = "BtnNew"
        Me.BtnNew.Size = New System.Drawing.Size(55, 40)
        Me.BtnNew.TabIndex = 8
        Me.BtnNew.Text = "F2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&New"
        '
        'BtnMod
        '
        Me.BtnMod.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnMod.Location = New System.Drawing.Point(491, 436)
        Me.BtnMod.Name = "BtnMod"
        Me.BtnMod.Size = New System.Drawing.Size(55, 40)
        Me.BtnMod.TabIndex = 9
        Me.BtnMod.Text = "F3" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Modify"
        '
        'TxtSearch
        '
        Me.TxtSearch.Location = New System.Drawing.Point(62, 444)
        Me.TxtSearch.Name = "TxtSearch"
        Me.TxtSearch.Size = New System.Drawing.Size(179, 21)
        Me.TxtSearch.TabIndex = 2
        '
        'DGrdLst
        '
        Me.DGrdLst.AllowUserToAddRows = False
        Me.DGrdLst.AllowUserToResizeRows = False
        Me.DGrdLst.BackgroundColor = System.Drawing.Color.Snow
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGrdLst.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DGrdLst.ColumnHeadersHeight = 40
        Me.DGrdLst.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SNAME, Me.DFROMDATE, Me.ACCODE1, Me.SERVCODE, Me.CLAUSE65, Me.AMENT, Me.ACCODE2, Me.ACCODE3, Me.ACCODE, Me.PENACCD, Me.DEPTDESC, Me.FROMDATE, Me.TABID, Me.EFILETEXT})
        Me.DGrdLst.Location = New System.Drawing.Point(13, 8)
        Me.DGrdLst.MultiSelect = False
        Me.DGrdLst.Name = "DGrdLst"
        Me.DGrdLst.ReadOnly = True
        Me.DGrdLst.RowHeadersWidth = 10
        Me.DGrdLst.RowTemplate.Height = 18
        Me.DGrdLst.Size = New System.Drawing.Size(754, 419)
        Me.DGrdLst.TabIndex = 1
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(15, 447)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(46, 15)
        Me.Label14.TabIndex = 1
        Me.Label14.Text = "Search"
        '
        'SNAME
        '
        Me.SNAME.DataPropertyName = "NAME"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.SNAME.DefaultCellStyle = DataGridViewCellStyle2
        Me.SNAME.HeaderText = "NAME"
        Me.SNAME.Name = "SNAME"
        Me.SNAME.ReadOnly = True
        Me.SNAME.Width = 250
        '
        'DFROMDATE
        '
        Me.DFROMDATE.DataPropertyName = "DFROMDATE"
        DataGridViewCellStyle11.Format = "dd/MM/yyyy"
        Me.DFROMDATE.DefaultCellStyle = DataGridViewCellStyle11
        Me.DFROMDATE.HeaderText = "Effected Date"
        Me.DFROMDATE.Name = "DFROMDATE"
        Me.DFROMDATE.ReadOnly = True
        Me.DFROMDATE.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DFROMDATE.Width = 70
        '
        'ACCODE1
        '
        Me.ACCODE1.DataPropertyName = "ACCODE1"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.ACCODE1.DefaultCellStyle = DataGridViewCellStyle12
        Me.ACCODE1.HeaderText = "Service Code"
        Me.ACCODE1.Name = "ACCODE1"
        Me.ACCODE1.ReadOnly = True
        Me.ACCODE1.Width = 80
        '
        'SERVCODE
        '
        Me.SERVCODE.DataPropertyName = "SERVCODE"
        Me.SERVCODE.HeaderText = "Efile Service Code"
        Me.SERVCODE.Name = "SERVCODE"
        Me.SERVCODE.ReadOnly = True
        Me.SERVCODE.Width = 65
        '
        'CLAUSE65
        '
        Me.CLAUSE65.DataPropertyName = "CLAUSE65"
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.CLAUSE65.DefaultCellStyle = DataGridViewCellStyle13
        Me.CLAUSE65.HeaderText = "u/s 65"
        Me.CLAUSE65.Name = "CLAUSE65"
        Me.CLAUSE65.ReadOnly = True
        Me.CLAUSE65.Width = 40
        '
        'AMENT
        '
        Me.AMENT.DataPropertyName = "AMENT"
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.AMENT.DefaultCellStyle = DataGridViewCellStyle14
        Me.AMENT.HeaderText = "Amentment"
        Me.AMENT.Name = "AMENT"
        Me.AMENT.ReadOnly = True
        Me.AMENT.Width = 30
        '
        'ACCODE2
        '
        Me.ACCODE2.DataPropertyName = "ACCODE2"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.ACCODE2.DefaultCellStyle = DataGridViewCellStyle15
        Me.ACCODE2.HeaderText = "Other Reciept"
        Me.ACCODE2.Name = "ACCODE2"
        Me.ACCODE2.ReadOnly = True
        Me.ACCODE2.Width = 65
        '
        'ACCODE3
        '
        Me.ACCODE3.DataPropertyName = "ACCODE3"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.ACCODE3.DefaultCellStyle = DataGridViewCellStyle3
        Me.ACCODE3.HeaderText = "Ded. Refund"
        Me.ACCODE3.Name = "ACCODE3"
        Me.ACCODE3.ReadOnly = True
        Me.ACCODE3.Width = 65
        '
        'ACCODE
        '
        Me.ACCODE.DataPropertyName = "ACCODE"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.ACCODE.DefaultCellStyle = DataGridViewCellStyle4
        Me.ACCODE.HeaderText = "A/c Code"
        Me.ACCODE.Name = "ACCODE"
        Me.ACCODE.ReadOnly = True
        Me.ACCODE.Width = 65
        '
        'PENACCD
        '
        Me.PENACCD.DataPropertyName = "PENACCD"
        Me.PENACCD.HeaderText = "Penalty Code"
        Me.PENACCD.Name = "PENACCD"
        Me.PENACCD.ReadOnly = True
        '
        'DEPTDESC
        '
        Me.DEPTDESC.DataPropertyName = "DEPTDESC"
        Me.DEPTDESC.HeaderText = "Description"
        Me.DEPTDESC.Name = "DEPTDESC"
        Me.DEPTDESC.ReadOnly = True
        '
        'FROMDATE
        '
        Me.FROMDATE.DataPropertyName = "FROMDATE"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.FROMDATE.DefaultCellStyle = DataGridViewCellStyle5
        Me.FROMDATE.HeaderText = "Effected Date"
        Me.FROMDATE.Name = "FROMDATE"
        Me.FROMDATE.ReadOnly = True
        Me.FROMDATE.Visible = False
        '
        'TABID
        '
        Me.TABID.DataPropertyName = "TABID"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.TABID.DefaultCellStyle = DataGridViewCellStyle6
        Me.TABID.HeaderText = "TABID"
        Me.TABID.Name = "TABID"
        Me.TABID.ReadOnly = True
        Me.TABID.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'EFILETEXT
        '
        Me.EFILETEXT.DataPropertyName = "EFILETEXT"
        Me.EFILETEXT.HeaderText = "eFile Service Category"
        Me.EFILETEXT.Name = "EFILETEXT"
        Me.EFILETEXT.ReadOnly = True
        Me.EFILETEXT.Width = 200
        '
        'ServCtgMast
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(796, 526)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PnlEntr)
        Me.Controls.Add(Me.PnlDGrdLst)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "ServCtgMast"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.TransparencyKey = System.Drawing.Color.WhiteSmoke
        Me.PnlEntr.ResumeLayout(False)
        Me.PnlEntr.PerformLayout()
        Me.PnlSpcRate.ResumeLayout(False)
        Me.PnlSpcRate.PerformLayout()
        Me.PnlCodeDet.ResumeLayout(False)
        Me.PnlCodeDet.PerformLayout()
        Me.PnlChlDet.ResumeLayout(False)
        Me.PnlChlDet.PerformLayout()
        Me.PnlDGrdLst.ResumeLayout(False)
        Me.PnlDGrdLst.PerformLayout()
        CType(Me.DGrdLst, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
