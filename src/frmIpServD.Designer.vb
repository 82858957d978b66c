<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmIPServD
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.PnlEntr = New System.Windows.Forms.Panel()
        Me.TxtIKCCDist = New myNTOOL.imsTools.myTextbox1.MyTextbox()
        Me.TxtIKCCCrdt = New myNTOOL.imsTools.myTextbox1.MyTextbox()
        Me.lblKCC = New System.Windows.Forms.Label()
        Me.TxtISHECessDist = New myNTOOL.imsTools.myTextbox1.MyTextbox()
        Me.TxtISHECessCrdt = New myNTOOL.imsTools.myTextbox1.MyTextbox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.BtnPartyHelp = New System.Windows.Forms.Button()
        Me.CmbIPName = New myNTOOL.imsTools.myTextbox1.MyTextbox()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.BtnBack = New System.Windows.Forms.Button()
        Me.TxtIEduCessDist = New myNTOOL.imsTools.myTextbox1.MyTextbox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TxtISTaxDist = New myNTOOL.imsTools.myTextbox1.MyTextbox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TxtIEduCessCrdt = New myNTOOL.imsTools.myTextbox1.MyTextbox()
        Me.Label256 = New System.Windows.Forms.Label()
        Me.TxtISTaxCrdt = New myNTOOL.imsTools.myTextbox1.MyTextbox()
        Me.Label257 = New System.Windows.Forms.Label()
        Me.Label265 = New System.Windows.Forms.Label()
        Me.CmbIAllServ = New System.Windows.Forms.ComboBox()
        Me.TxtIPAddr = New myNTOOL.imsTools.myTextbox1.MyTextbox()
        Me.Label246 = New System.Windows.Forms.Label()
        Me.TxtIRegNo = New myNTOOL.imsTools.myTextbox1.MyTextbox()
        Me.Label245 = New System.Windows.Forms.Label()
        Me.Label244 = New System.Windows.Forms.Label()
        Me.Label243 = New System.Windows.Forms.Label()
        Me.TxtICrdDate = New myNTOOL.imsTools.Mydate1.MyDate()
        Me.TxtIDocNo = New myNTOOL.imsTools.myTextbox1.MyTextbox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BtnSumEdCess = New System.Windows.Forms.Button()
        Me.BtnSumSTax = New System.Windows.Forms.Button()
        Me.TxtOpSearch = New System.Windows.Forms.TextBox()
        Me.DGrdLst = New System.Windows.Forms.DataGridView()
        Me.DCRDATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DOCNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PNAME = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TAXCR = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CESSCR = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.REGNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IADDR = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IADDR1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ServName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NTAX = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NCESS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ISERV = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TABID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CRDATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label293 = New System.Windows.Forms.Label()
        Me.BtnNew = New System.Windows.Forms.Button()
        Me.BtnMod = New System.Windows.Forms.Button()
        Me.BtnRem = New System.Windows.Forms.Button()
        Me.BtnExit = New System.Windows.Forms.Button()
        Me.PnlDGrd = New myNTOOL.imsTools.MyPnlDGrdLst()
        Me.BtnPrnt = New System.Windows.Forms.Button()
        Me.btnSHESumm = New System.Windows.Forms.Button()
        Me.btnKKC = New System.Windows.Forms.Button()
        Me.PnlEntr.SuspendLayout()
        CType(Me.DGrdLst, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlDGrd.SuspendLayout()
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
        Me.LblTitle.Size = New System.Drawing.Size(796, 26)
        Me.LblTitle.TabIndex = 104
        Me.LblTitle.Text = "TITLE"
        Me.LblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlEntr
        '
        Me.PnlEntr.Controls.Add(Me.TxtIKCCDist)
        Me.PnlEntr.Controls.Add(Me.TxtIKCCCrdt)
        Me.PnlEntr.Controls.Add(Me.lblKCC)
        Me.PnlEntr.Controls.Add(Me.TxtISHECessDist)
        Me.PnlEntr.Controls.Add(Me.TxtISHECessCrdt)
        Me.PnlEntr.Controls.Add(Me.Label3)
        Me.PnlEntr.Controls.Add(Me.BtnPartyHelp)
        Me.PnlEntr.Controls.Add(Me.CmbIPName)
        Me.PnlEntr.Controls.Add(Me.BtnSave)
        Me.PnlEntr.Controls.Add(Me.BtnBack)
        Me.PnlEntr.Controls.Add(Me.TxtIEduCessDist)
        Me.PnlEntr.Controls.Add(Me.Label11)
        Me.PnlEntr.Controls.Add(Me.TxtISTaxDist)
        Me.PnlEntr.Controls.Add(Me.Label10)
        Me.PnlEntr.Controls.Add(Me.TxtIEduCessCrdt)
        Me.PnlEntr.Controls.Add(Me.Label256)
        Me.PnlEntr.Controls.Add(Me.TxtISTaxCrdt)
        Me.PnlEntr.Controls.Add(Me.Label257)
        Me.PnlEntr.Controls.Add(Me.Label265)
        Me.PnlEntr.Controls.Add(Me.CmbIAllServ)
        Me.PnlEntr.Controls.Add(Me.TxtIPAddr)
        Me.PnlEntr.Controls.Add(Me.Label246)
        Me.PnlEntr.Controls.Add(Me.TxtIRegNo)
        Me.PnlEntr.Controls.Add(Me.Label245)
        Me.PnlEntr.Controls.Add(Me.Label244)
        Me.PnlEntr.Controls.Add(Me.Label243)
        Me.PnlEntr.Controls.Add(Me.TxtICrdDate)
        Me.PnlEntr.Controls.Add(Me.TxtIDocNo)
        Me.PnlEntr.Controls.Add(Me.Label2)
        Me.PnlEntr.Controls.Add(Me.Label1)
        Me.PnlEntr.Location = New System.Drawing.Point(4, 29)
        Me.PnlEntr.Name = "PnlEntr"
        Me.PnlEntr.Size = New System.Drawing.Size(792, 495)
        Me.PnlEntr.TabIndex = 1
        Me.PnlEntr.Visible = False
        '
        'TxtIKCCDist
        '
        Me.TxtIKCCDist.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtIKCCDist.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIKCCDist.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtIKCCDist.AllowHelp = False
        Me.TxtIKCCDist.AllowsNegative = False
        Me.TxtIKCCDist.AllowsSpaces = True
        Me.TxtIKCCDist.AllowType = False
        Me.TxtIKCCDist.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Capitalize
        Me.TxtIKCCDist.BackColor = System.Drawing.Color.White
        Me.TxtIKCCDist.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtIKCCDist.CharCase = False
        Me.TxtIKCCDist.conStr = Nothing
        Me.TxtIKCCDist.DecimalsPlaces = CType(2, Short)
        Me.TxtIKCCDist.EnableHelpButton = False
        Me.TxtIKCCDist.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIKCCDist.ForeColor = System.Drawing.Color.Black
        Me.TxtIKCCDist.HasParentCntrl = True
        Me.TxtIKCCDist.HelpFieldName = ""
        Me.TxtIKCCDist.HelpImage = Nothing
        Me.TxtIKCCDist.HelpKeyField = ""
        Me.TxtIKCCDist.InActiveBackColor = System.Drawing.Color.White
        Me.TxtIKCCDist.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIKCCDist.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtIKCCDist.Location = New System.Drawing.Point(503, 411)
        Me.TxtIKCCDist.MaxLength = 20
        Me.TxtIKCCDist.MaxValue = 999999999999999.0R
        Me.TxtIKCCDist.MinValue = 0.0R
        Me.TxtIKCCDist.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.myDecimal
        Me.TxtIKCCDist.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.nophone
        Me.TxtIKCCDist.Name = "TxtIKCCDist"
        Me.TxtIKCCDist.OpenHelpUp = False
        Me.TxtIKCCDist.PinCode = False
        Me.TxtIKCCDist.Size = New System.Drawing.Size(100, 21)
        Me.TxtIKCCDist.TabIndex = 13
        Me.TxtIKCCDist.TableName = ""
        Me.TxtIKCCDist.Text = "0"
        Me.TxtIKCCDist.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtIKCCDist.Visible = False
        '
        'TxtIKCCCrdt
        '
        Me.TxtIKCCCrdt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtIKCCCrdt.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIKCCCrdt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtIKCCCrdt.AllowHelp = False
        Me.TxtIKCCCrdt.AllowsNegative = False
        Me.TxtIKCCCrdt.AllowsSpaces = True
        Me.TxtIKCCCrdt.AllowType = False
        Me.TxtIKCCCrdt.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Capitalize
        Me.TxtIKCCCrdt.BackColor = System.Drawing.Color.White
        Me.TxtIKCCCrdt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtIKCCCrdt.CharCase = False
        Me.TxtIKCCCrdt.conStr = Nothing
        Me.TxtIKCCCrdt.DecimalsPlaces = CType(2, Short)
        Me.TxtIKCCCrdt.EnableHelpButton = False
        Me.TxtIKCCCrdt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIKCCCrdt.ForeColor = System.Drawing.Color.Black
        Me.TxtIKCCCrdt.HasParentCntrl = True
        Me.TxtIKCCCrdt.HelpFieldName = ""
        Me.TxtIKCCCrdt.HelpImage = Nothing
        Me.TxtIKCCCrdt.HelpKeyField = ""
        Me.TxtIKCCCrdt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtIKCCCrdt.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIKCCCrdt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtIKCCCrdt.Location = New System.Drawing.Point(345, 411)
        Me.TxtIKCCCrdt.MaxLength = 20
        Me.TxtIKCCCrdt.MaxValue = 999999999999999.0R
        Me.TxtIKCCCrdt.MinValue = 0.0R
        Me.TxtIKCCCrdt.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.myDecimal
        Me.TxtIKCCCrdt.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.nophone
        Me.TxtIKCCCrdt.Name = "TxtIKCCCrdt"
        Me.TxtIKCCCrdt.OpenHelpUp = False
        Me.TxtIKCCCrdt.PinCode = False
        Me.TxtIKCCCrdt.Size = New System.Drawing.Size(100, 21)
        Me.TxtIKCCCrdt.TabIndex = 12
        Me.TxtIKCCCrdt.TableName = ""
        Me.TxtIKCCCrdt.Text = "0"
        Me.TxtIKCCCrdt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtIKCCCrdt.Visible = False
        '
        'lblKCC
        '
        Me.lblKCC.AutoSize = True
        Me.lblKCC.BackColor = System.Drawing.Color.White
        Me.lblKCC.Location = New System.Drawing.Point(185, 414)
        Me.lblKCC.Name = "lblKCC"
        Me.lblKCC.Size = New System.Drawing.Size(32, 15)
        Me.lblKCC.TabIndex = 201
        Me.lblKCC.Text = "KKC"
        Me.lblKCC.Visible = False
        '
        'TxtISHECessDist
        '
        Me.TxtISHECessDist.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtISHECessDist.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtISHECessDist.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtISHECessDist.AllowHelp = False
        Me.TxtISHECessDist.AllowsNegative = False
        Me.TxtISHECessDist.AllowsSpaces = True
        Me.TxtISHECessDist.AllowType = False
        Me.TxtISHECessDist.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Capitalize
        Me.TxtISHECessDist.BackColor = System.Drawing.Color.White
        Me.TxtISHECessDist.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtISHECessDist.CharCase = False
        Me.TxtISHECessDist.conStr = Nothing
        Me.TxtISHECessDist.DecimalsPlaces = CType(2, Short)
        Me.TxtISHECessDist.EnableHelpButton = False
        Me.TxtISHECessDist.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtISHECessDist.ForeColor = System.Drawing.Color.Black
        Me.TxtISHECessDist.HasParentCntrl = True
        Me.TxtISHECessDist.HelpFieldName = ""
        Me.TxtISHECessDist.HelpImage = Nothing
        Me.TxtISHECessDist.HelpKeyField = ""
        Me.TxtISHECessDist.InActiveBackColor = System.Drawing.Color.White
        Me.TxtISHECessDist.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtISHECessDist.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtISHECessDist.Location = New System.Drawing.Point(503, 384)
        Me.TxtISHECessDist.MaxLength = 20
        Me.TxtISHECessDist.MaxValue = 999999999999999.0R
        Me.TxtISHECessDist.MinValue = 0.0R
        Me.TxtISHECessDist.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.myDecimal
        Me.TxtISHECessDist.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.nophone
        Me.TxtISHECessDist.Name = "TxtISHECessDist"
        Me.TxtISHECessDist.OpenHelpUp = False
        Me.TxtISHECessDist.PinCode = False
        Me.TxtISHECessDist.Size = New System.Drawing.Size(100, 21)
        Me.TxtISHECessDist.TabIndex = 11
        Me.TxtISHECessDist.TableName = ""
        Me.TxtISHECessDist.Text = "0"
        Me.TxtISHECessDist.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtISHECessCrdt
        '
        Me.TxtISHECessCrdt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtISHECessCrdt.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtISHECessCrdt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtISHECessCrdt.AllowHelp = False
        Me.TxtISHECessCrdt.AllowsNegative = False
        Me.TxtISHECessCrdt.AllowsSpaces = True
        Me.TxtISHECessCrdt.AllowType = False
        Me.TxtISHECessCrdt.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Capitalize
        Me.TxtISHECessCrdt.BackColor = System.Drawing.Color.White
        Me.TxtISHECessCrdt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtISHECessCrdt.CharCase = False
        Me.TxtISHECessCrdt.conStr = Nothing
        Me.TxtISHECessCrdt.DecimalsPlaces = CType(2, Short)
        Me.TxtISHECessCrdt.EnableHelpButton = False
        Me.TxtISHECessCrdt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtISHECessCrdt.ForeColor = System.Drawing.Color.Black
        Me.TxtISHECessCrdt.HasParentCntrl = True
        Me.TxtISHECessCrdt.HelpFieldName = ""
        Me.TxtISHECessCrdt.HelpImage = Nothing
        Me.TxtISHECessCrdt.HelpKeyField = ""
        Me.TxtISHECessCrdt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtISHECessCrdt.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtISHECessCrdt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtISHECessCrdt.Location = New System.Drawing.Point(345, 384)
        Me.TxtISHECessCrdt.MaxLength = 20
        Me.TxtISHECessCrdt.MaxValue = 999999999999999.0R
        Me.TxtISHECessCrdt.MinValue = 0.0R
        Me.TxtISHECessCrdt.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.myDecimal
        Me.TxtISHECessCrdt.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.nophone
        Me.TxtISHECessCrdt.Name = "TxtISHECessCrdt"
        Me.TxtISHECessCrdt.OpenHelpUp = False
        Me.TxtISHECessCrdt.PinCode = False
        Me.TxtISHECessCrdt.Size = New System.Drawing.Size(100, 21)
        Me.TxtISHECessCrdt.TabIndex = 8
        Me.TxtISHECessCrdt.TableName = ""
        Me.TxtISHECessCrdt.Text = "0"
        Me.TxtISHECessCrdt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(185, 387)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(32, 15)
        Me.Label3.TabIndex = 156
        Me.Label3.Text = "SHE"
        '
        'BtnPartyHelp
        '
        Me.BtnPartyHelp.Location = New System.Drawing.Point(705, 107)
        Me.BtnPartyHelp.Name = "BtnPartyHelp"
        Me.BtnPartyHelp.Size = New System.Drawing.Size(31, 23)
        Me.BtnPartyHelp.TabIndex = 153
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
        Me.CmbIPName.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Capitalize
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
        Me.CmbIPName.Location = New System.Drawing.Point(276, 109)
        Me.CmbIPName.MaxLength = 100
        Me.CmbIPName.MaxValue = 999999999999999.0R
        Me.CmbIPName.MinValue = 0.0R
        Me.CmbIPName.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.myCharacters
        Me.CmbIPName.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.nophone
        Me.CmbIPName.Name = "CmbIPName"
        Me.CmbIPName.OpenHelpUp = False
        Me.CmbIPName.PinCode = False
        Me.CmbIPName.Size = New System.Drawing.Size(424, 21)
        Me.CmbIPName.TabIndex = 2
        Me.CmbIPName.TableName = ""
        '
        'BtnSave
        '
        Me.BtnSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnSave.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSave.ForeColor = System.Drawing.Color.Black
        Me.BtnSave.Location = New System.Drawing.Point(639, 438)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(61, 38)
        Me.BtnSave.TabIndex = 15
        Me.BtnSave.Text = "F10" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Save"
        Me.BtnSave.UseVisualStyleBackColor = False
        '
        'BtnBack
        '
        Me.BtnBack.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnBack.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBack.ForeColor = System.Drawing.Color.Black
        Me.BtnBack.Location = New System.Drawing.Point(130, 438)
        Me.BtnBack.Name = "BtnBack"
        Me.BtnBack.Size = New System.Drawing.Size(61, 38)
        Me.BtnBack.TabIndex = 16
        Me.BtnBack.Text = "F6" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Back"
        Me.BtnBack.UseVisualStyleBackColor = False
        '
        'TxtIEduCessDist
        '
        Me.TxtIEduCessDist.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtIEduCessDist.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIEduCessDist.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtIEduCessDist.AllowHelp = False
        Me.TxtIEduCessDist.AllowsNegative = False
        Me.TxtIEduCessDist.AllowsSpaces = True
        Me.TxtIEduCessDist.AllowType = False
        Me.TxtIEduCessDist.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Capitalize
        Me.TxtIEduCessDist.BackColor = System.Drawing.Color.White
        Me.TxtIEduCessDist.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtIEduCessDist.CharCase = False
        Me.TxtIEduCessDist.conStr = Nothing
        Me.TxtIEduCessDist.DecimalsPlaces = CType(2, Short)
        Me.TxtIEduCessDist.EnableHelpButton = False
        Me.TxtIEduCessDist.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIEduCessDist.ForeColor = System.Drawing.Color.Black
        Me.TxtIEduCessDist.HasParentCntrl = True
        Me.TxtIEduCessDist.HelpFieldName = ""
        Me.TxtIEduCessDist.HelpImage = Nothing
        Me.TxtIEduCessDist.HelpKeyField = ""
        Me.TxtIEduCessDist.InActiveBackColor = System.Drawing.Color.White
        Me.TxtIEduCessDist.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIEduCessDist.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtIEduCessDist.Location = New System.Drawing.Point(503, 355)
        Me.TxtIEduCessDist.MaxLength = 20
        Me.TxtIEduCessDist.MaxValue = 999999999999999.0R
        Me.TxtIEduCessDist.MinValue = 0.0R
        Me.TxtIEduCessDist.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.myDecimal
        Me.TxtIEduCessDist.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.nophone
        Me.TxtIEduCessDist.Name = "TxtIEduCessDist"
        Me.TxtIEduCessDist.OpenHelpUp = False
        Me.TxtIEduCessDist.PinCode = False
        Me.TxtIEduCessDist.Size = New System.Drawing.Size(100, 21)
        Me.TxtIEduCessDist.TabIndex = 10
        Me.TxtIEduCessDist.TableName = ""
        Me.TxtIEduCessDist.Text = "0"
        Me.TxtIEduCessDist.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(479, 299)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(148, 15)
        Me.Label11.TabIndex = 147
        Me.Label11.Text = "Not elligible to Distributed"
        '
        'TxtISTaxDist
        '
        Me.TxtISTaxDist.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtISTaxDist.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtISTaxDist.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtISTaxDist.AllowHelp = False
        Me.TxtISTaxDist.AllowsNegative = False
        Me.TxtISTaxDist.AllowsSpaces = True
        Me.TxtISTaxDist.AllowType = False
        Me.TxtISTaxDist.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Capitalize
        Me.TxtISTaxDist.BackColor = System.Drawing.Color.White
        Me.TxtISTaxDist.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtISTaxDist.CharCase = False
        Me.TxtISTaxDist.conStr = Nothing
        Me.TxtISTaxDist.DecimalsPlaces = CType(2, Short)
        Me.TxtISTaxDist.EnableHelpButton = False
        Me.TxtISTaxDist.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtISTaxDist.ForeColor = System.Drawing.Color.Black
        Me.TxtISTaxDist.HasParentCntrl = True
        Me.TxtISTaxDist.HelpFieldName = ""
        Me.TxtISTaxDist.HelpImage = Nothing
        Me.TxtISTaxDist.HelpKeyField = ""
        Me.TxtISTaxDist.InActiveBackColor = System.Drawing.Color.White
        Me.TxtISTaxDist.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtISTaxDist.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtISTaxDist.Location = New System.Drawing.Point(503, 326)
        Me.TxtISTaxDist.MaxLength = 20
        Me.TxtISTaxDist.MaxValue = 999999999999999.0R
        Me.TxtISTaxDist.MinValue = 0.0R
        Me.TxtISTaxDist.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.myDecimal
        Me.TxtISTaxDist.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.nophone
        Me.TxtISTaxDist.Name = "TxtISTaxDist"
        Me.TxtISTaxDist.OpenHelpUp = False
        Me.TxtISTaxDist.PinCode = False
        Me.TxtISTaxDist.Size = New System.Drawing.Size(100, 21)
        Me.TxtISTaxDist.TabIndex = 9
        Me.TxtISTaxDist.TableName = ""
        Me.TxtISTaxDist.Text = "0"
        Me.TxtISTaxDist.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(348, 299)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(94, 15)
        Me.Label10.TabIndex = 145
        Me.Label10.Text = "Credit Received"
        '
        'TxtIEduCessCrdt
        '
        Me.TxtIEduCessCrdt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtIEduCessCrdt.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIEduCessCrdt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtIEduCessCrdt.AllowHelp = False
        Me.TxtIEduCessCrdt.AllowsNegative = False
        Me.TxtIEduCessCrdt.AllowsSpaces = True
        Me.TxtIEduCessCrdt.AllowType = False
        Me.TxtIEduCessCrdt.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Capitalize
        Me.TxtIEduCessCrdt.BackColor = System.Drawing.Color.White
        Me.TxtIEduCessCrdt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtIEduCessCrdt.CharCase = False
        Me.TxtIEduCessCrdt.conStr = Nothing
        Me.TxtIEduCessCrdt.DecimalsPlaces = CType(2, Short)
        Me.TxtIEduCessCrdt.EnableHelpButton = False
        Me.TxtIEduCessCrdt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIEduCessCrdt.ForeColor = System.Drawing.Color.Black
        Me.TxtIEduCessCrdt.HasParentCntrl = True
        Me.TxtIEduCessCrdt.HelpFieldName = ""
        Me.TxtIEduCessCrdt.HelpImage = Nothing
        Me.TxtIEduCessCrdt.HelpKeyField = ""
        Me.TxtIEduCessCrdt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtIEduCessCrdt.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIEduCessCrdt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtIEduCessCrdt.Location = New System.Drawing.Point(345, 355)
        Me.TxtIEduCessCrdt.MaxLength = 20
        Me.TxtIEduCessCrdt.MaxValue = 999999999999999.0R
        Me.TxtIEduCessCrdt.MinValue = 0.0R
        Me.TxtIEduCessCrdt.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.myDecimal
        Me.TxtIEduCessCrdt.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.nophone
        Me.TxtIEduCessCrdt.Name = "TxtIEduCessCrdt"
        Me.TxtIEduCessCrdt.OpenHelpUp = False
        Me.TxtIEduCessCrdt.PinCode = False
        Me.TxtIEduCessCrdt.Size = New System.Drawing.Size(100, 21)
        Me.TxtIEduCessCrdt.TabIndex = 7
        Me.TxtIEduCessCrdt.TableName = ""
        Me.TxtIEduCessCrdt.Text = "0"
        Me.TxtIEduCessCrdt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label256
        '
        Me.Label256.AutoSize = True
        Me.Label256.BackColor = System.Drawing.Color.White
        Me.Label256.Location = New System.Drawing.Point(185, 358)
        Me.Label256.Name = "Label256"
        Me.Label256.Size = New System.Drawing.Size(95, 15)
        Me.Label256.TabIndex = 143
        Me.Label256.Text = "Education Cess"
        '
        'TxtISTaxCrdt
        '
        Me.TxtISTaxCrdt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtISTaxCrdt.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtISTaxCrdt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtISTaxCrdt.AllowHelp = False
        Me.TxtISTaxCrdt.AllowsNegative = False
        Me.TxtISTaxCrdt.AllowsSpaces = True
        Me.TxtISTaxCrdt.AllowType = False
        Me.TxtISTaxCrdt.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Capitalize
        Me.TxtISTaxCrdt.BackColor = System.Drawing.Color.White
        Me.TxtISTaxCrdt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtISTaxCrdt.CharCase = False
        Me.TxtISTaxCrdt.conStr = Nothing
        Me.TxtISTaxCrdt.DecimalsPlaces = CType(2, Short)
        Me.TxtISTaxCrdt.EnableHelpButton = False
        Me.TxtISTaxCrdt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtISTaxCrdt.ForeColor = System.Drawing.Color.Black
        Me.TxtISTaxCrdt.HasParentCntrl = True
        Me.TxtISTaxCrdt.HelpFieldName = ""
        Me.TxtISTaxCrdt.HelpImage = Nothing
        Me.TxtISTaxCrdt.HelpKeyField = ""
        Me.TxtISTaxCrdt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtISTaxCrdt.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtISTaxCrdt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtISTaxCrdt.Location = New System.Drawing.Point(345, 326)
        Me.TxtISTaxCrdt.MaxLength = 20
        Me.TxtISTaxCrdt.MaxValue = 999999999999999.0R
        Me.TxtISTaxCrdt.MinValue = 0.0R
        Me.TxtISTaxCrdt.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.myDecimal
        Me.TxtISTaxCrdt.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.nophone
        Me.TxtISTaxCrdt.Name = "TxtISTaxCrdt"
        Me.TxtISTaxCrdt.OpenHelpUp = False
        Me.TxtISTaxCrdt.PinCode = False
        Me.TxtISTaxCrdt.Size = New System.Drawing.Size(100, 21)
        Me.TxtISTaxCrdt.TabIndex = 6
        Me.TxtISTaxCrdt.TableName = ""
        Me.TxtISTaxCrdt.Text = "0"
        Me.TxtISTaxCrdt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label257
        '
        Me.Label257.AutoSize = True
        Me.Label257.BackColor = System.Drawing.Color.White
        Me.Label257.Location = New System.Drawing.Point(185, 329)
        Me.Label257.Name = "Label257"
        Me.Label257.Size = New System.Drawing.Size(68, 15)
        Me.Label257.TabIndex = 141
        Me.Label257.Text = "Service Tax"
        '
        'Label265
        '
        Me.Label265.AutoSize = True
        Me.Label265.BackColor = System.Drawing.Color.Transparent
        Me.Label265.Location = New System.Drawing.Point(130, 246)
        Me.Label265.Name = "Label265"
        Me.Label265.Size = New System.Drawing.Size(99, 15)
        Me.Label265.TabIndex = 140
        Me.Label265.Text = "Service Category"
        '
        'CmbIAllServ
        '
        Me.CmbIAllServ.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbIAllServ.FormattingEnabled = True
        Me.CmbIAllServ.Location = New System.Drawing.Point(276, 242)
        Me.CmbIAllServ.Name = "CmbIAllServ"
        Me.CmbIAllServ.Size = New System.Drawing.Size(424, 23)
        Me.CmbIAllServ.TabIndex = 5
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
        Me.TxtIPAddr.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Capitalize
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
        Me.TxtIPAddr.Location = New System.Drawing.Point(276, 164)
        Me.TxtIPAddr.MaxLength = 100
        Me.TxtIPAddr.MaxValue = 999999999999999.0R
        Me.TxtIPAddr.MinValue = 0.0R
        Me.TxtIPAddr.Multiline = True
        Me.TxtIPAddr.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.myCharacters
        Me.TxtIPAddr.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.nophone
        Me.TxtIPAddr.Name = "TxtIPAddr"
        Me.TxtIPAddr.OpenHelpUp = False
        Me.TxtIPAddr.PinCode = False
        Me.TxtIPAddr.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtIPAddr.Size = New System.Drawing.Size(424, 50)
        Me.TxtIPAddr.TabIndex = 4
        Me.TxtIPAddr.TableName = ""
        '
        'Label246
        '
        Me.Label246.AutoSize = True
        Me.Label246.BackColor = System.Drawing.Color.Transparent
        Me.Label246.Location = New System.Drawing.Point(130, 163)
        Me.Label246.Name = "Label246"
        Me.Label246.Size = New System.Drawing.Size(53, 15)
        Me.Label246.TabIndex = 136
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
        Me.TxtIRegNo.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Capitalize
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
        Me.TxtIRegNo.Location = New System.Drawing.Point(276, 137)
        Me.TxtIRegNo.MaxLength = 100
        Me.TxtIRegNo.MaxValue = 999999999999999.0R
        Me.TxtIRegNo.MinValue = 0.0R
        Me.TxtIRegNo.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.myCharacters
        Me.TxtIRegNo.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.nophone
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
        Me.Label245.Location = New System.Drawing.Point(130, 139)
        Me.Label245.Name = "Label245"
        Me.Label245.Size = New System.Drawing.Size(96, 15)
        Me.Label245.TabIndex = 134
        Me.Label245.Text = "Registration No."
        '
        'Label244
        '
        Me.Label244.AutoSize = True
        Me.Label244.BackColor = System.Drawing.Color.Transparent
        Me.Label244.Location = New System.Drawing.Point(130, 112)
        Me.Label244.Name = "Label244"
        Me.Label244.Size = New System.Drawing.Size(71, 15)
        Me.Label244.TabIndex = 133
        Me.Label244.Text = "Party Name"
        '
        'Label243
        '
        Me.Label243.AutoSize = True
        Me.Label243.BackColor = System.Drawing.Color.Transparent
        Me.Label243.Location = New System.Drawing.Point(130, 35)
        Me.Label243.Name = "Label243"
        Me.Label243.Size = New System.Drawing.Size(69, 15)
        Me.Label243.TabIndex = 131
        Me.Label243.Text = "Credit Date"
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
        Me.TxtICrdDate.Location = New System.Drawing.Point(276, 32)
        Me.TxtICrdDate.Mask = "00/00/0000"
        Me.TxtICrdDate.MaxDate = New Date(CType(0, Long))
        Me.TxtICrdDate.MinDate = New Date(CType(0, Long))
        Me.TxtICrdDate.Name = "TxtICrdDate"
        Me.TxtICrdDate.ShowCalButton = False
        Me.TxtICrdDate.Size = New System.Drawing.Size(100, 21)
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
        Me.TxtIDocNo.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Capitalize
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
        Me.TxtIDocNo.Location = New System.Drawing.Point(276, 58)
        Me.TxtIDocNo.MaxLength = 100
        Me.TxtIDocNo.MaxValue = 999999999999999.0R
        Me.TxtIDocNo.MinValue = 0.0R
        Me.TxtIDocNo.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.myCharacters
        Me.TxtIDocNo.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.nophone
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
        Me.Label2.Location = New System.Drawing.Point(130, 61)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(86, 15)
        Me.Label2.TabIndex = 128
        Me.Label2.Text = "Document No."
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Brown
        Me.Label1.Location = New System.Drawing.Point(132, 287)
        Me.Label1.Name = "Label1"
        Me.Label1.Padding = New System.Windows.Forms.Padding(4, 5, 0, 0)
        Me.Label1.Size = New System.Drawing.Size(570, 148)
        Me.Label1.TabIndex = 1111
        Me.Label1.Text = "TAX CREDIT"
        '
        'BtnSumEdCess
        '
        Me.BtnSumEdCess.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSumEdCess.Location = New System.Drawing.Point(273, 422)
        Me.BtnSumEdCess.Name = "BtnSumEdCess"
        Me.BtnSumEdCess.Size = New System.Drawing.Size(75, 40)
        Me.BtnSumEdCess.TabIndex = 8
        Me.BtnSumEdCess.Text = "&Summary" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Educ. Cess)"
        '
        'BtnSumSTax
        '
        Me.BtnSumSTax.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSumSTax.Location = New System.Drawing.Point(191, 422)
        Me.BtnSumSTax.Name = "BtnSumSTax"
        Me.BtnSumSTax.Size = New System.Drawing.Size(75, 40)
        Me.BtnSumSTax.TabIndex = 7
        Me.BtnSumSTax.Text = "&Summary" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Service Tax)"
        '
        'TxtOpSearch
        '
        Me.TxtOpSearch.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOpSearch.Location = New System.Drawing.Point(85, 440)
        Me.TxtOpSearch.Name = "TxtOpSearch"
        Me.TxtOpSearch.Size = New System.Drawing.Size(100, 20)
        Me.TxtOpSearch.TabIndex = 6
        Me.TxtOpSearch.TabStop = False
        '
        'DGrdLst
        '
        Me.DGrdLst.AllowUserToAddRows = False
        Me.DGrdLst.AllowUserToResizeRows = False
        Me.DGrdLst.BackgroundColor = System.Drawing.Color.Ivory
        Me.DGrdLst.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DCRDATE, Me.DOCNO, Me.PNAME, Me.TAXCR, Me.CESSCR, Me.REGNO, Me.IADDR, Me.IADDR1, Me.ServName, Me.NTAX, Me.NCESS, Me.ISERV, Me.TABID, Me.CRDATE})
        Me.DGrdLst.Location = New System.Drawing.Point(20, 35)
        Me.DGrdLst.MultiSelect = False
        Me.DGrdLst.Name = "DGrdLst"
        Me.DGrdLst.ReadOnly = True
        Me.DGrdLst.RowHeadersWidth = 10
        Me.DGrdLst.RowTemplate.Height = 20
        Me.DGrdLst.Size = New System.Drawing.Size(752, 381)
        Me.DGrdLst.TabIndex = 0
        '
        'DCRDATE
        '
        DataGridViewCellStyle1.Format = "dd/MM/yyyy"
        Me.DCRDATE.DefaultCellStyle = DataGridViewCellStyle1
        Me.DCRDATE.HeaderText = "Date"
        Me.DCRDATE.Name = "DCRDATE"
        Me.DCRDATE.ReadOnly = True
        Me.DCRDATE.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'DOCNO
        '
        Me.DOCNO.HeaderText = "Document No."
        Me.DOCNO.Name = "DOCNO"
        Me.DOCNO.ReadOnly = True
        '
        'PNAME
        '
        Me.PNAME.HeaderText = "Party Name"
        Me.PNAME.Name = "PNAME"
        Me.PNAME.ReadOnly = True
        Me.PNAME.Width = 200
        '
        'TAXCR
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.TAXCR.DefaultCellStyle = DataGridViewCellStyle2
        Me.TAXCR.HeaderText = "Tax Credit"
        Me.TAXCR.Name = "TAXCR"
        Me.TAXCR.ReadOnly = True
        '
        'CESSCR
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.CESSCR.DefaultCellStyle = DataGridViewCellStyle3
        Me.CESSCR.HeaderText = "Cess Credit"
        Me.CESSCR.Name = "CESSCR"
        Me.CESSCR.ReadOnly = True
        '
        'REGNO
        '
        Me.REGNO.HeaderText = "Registration No."
        Me.REGNO.Name = "REGNO"
        Me.REGNO.ReadOnly = True
        '
        'IADDR
        '
        Me.IADDR.HeaderText = "Address 1"
        Me.IADDR.Name = "IADDR"
        Me.IADDR.ReadOnly = True
        '
        'IADDR1
        '
        Me.IADDR1.HeaderText = "Address 2"
        Me.IADDR1.Name = "IADDR1"
        Me.IADDR1.ReadOnly = True
        '
        'ServName
        '
        Me.ServName.HeaderText = "Service Name"
        Me.ServName.Name = "ServName"
        Me.ServName.ReadOnly = True
        '
        'NTAX
        '
        Me.NTAX.HeaderText = "Not Ellig. Tax"
        Me.NTAX.Name = "NTAX"
        Me.NTAX.ReadOnly = True
        Me.NTAX.Visible = False
        '
        'NCESS
        '
        Me.NCESS.HeaderText = "Not Ellig. Educ. Cess"
        Me.NCESS.Name = "NCESS"
        Me.NCESS.ReadOnly = True
        Me.NCESS.Visible = False
        '
        'ISERV
        '
        Me.ISERV.HeaderText = "ISERV"
        Me.ISERV.Name = "ISERV"
        Me.ISERV.ReadOnly = True
        Me.ISERV.Visible = False
        '
        'TABID
        '
        Me.TABID.DataPropertyName = "TABID"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.TABID.DefaultCellStyle = DataGridViewCellStyle4
        Me.TABID.HeaderText = "TABID"
        Me.TABID.Name = "TABID"
        Me.TABID.ReadOnly = True
        Me.TABID.Visible = False
        '
        'CRDATE
        '
        Me.CRDATE.HeaderText = "Credit Date"
        Me.CRDATE.Name = "CRDATE"
        Me.CRDATE.ReadOnly = True
        Me.CRDATE.Visible = False
        '
        'Label293
        '
        Me.Label293.AutoSize = True
        Me.Label293.Location = New System.Drawing.Point(85, 423)
        Me.Label293.Name = "Label293"
        Me.Label293.Size = New System.Drawing.Size(46, 15)
        Me.Label293.TabIndex = 1
        Me.Label293.Text = "Search"
        '
        'BtnNew
        '
        Me.BtnNew.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNew.Location = New System.Drawing.Point(519, 422)
        Me.BtnNew.Name = "BtnNew"
        Me.BtnNew.Size = New System.Drawing.Size(56, 40)
        Me.BtnNew.TabIndex = 1
        Me.BtnNew.Text = "F2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&New"
        '
        'BtnMod
        '
        Me.BtnMod.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnMod.Location = New System.Drawing.Point(582, 422)
        Me.BtnMod.Name = "BtnMod"
        Me.BtnMod.Size = New System.Drawing.Size(56, 40)
        Me.BtnMod.TabIndex = 2
        Me.BtnMod.Text = "F3" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Modify"
        '
        'BtnRem
        '
        Me.BtnRem.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnRem.Location = New System.Drawing.Point(645, 422)
        Me.BtnRem.Name = "BtnRem"
        Me.BtnRem.Size = New System.Drawing.Size(62, 40)
        Me.BtnRem.TabIndex = 3
        Me.BtnRem.Text = "F4" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Remove"
        '
        'BtnExit
        '
        Me.BtnExit.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnExit.Location = New System.Drawing.Point(20, 422)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Size = New System.Drawing.Size(56, 40)
        Me.BtnExit.TabIndex = 5
        Me.BtnExit.Text = "F10" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "E&xit"
        '
        'PnlDGrd
        '
        Me.PnlDGrd.BtnPrnt = Me.BtnPrnt
        Me.PnlDGrd.Controls.Add(Me.btnKKC)
        Me.PnlDGrd.Controls.Add(Me.btnSHESumm)
        Me.PnlDGrd.Controls.Add(Me.BtnSumEdCess)
        Me.PnlDGrd.Controls.Add(Me.BtnPrnt)
        Me.PnlDGrd.Controls.Add(Me.BtnSumSTax)
        Me.PnlDGrd.Controls.Add(Me.DGrdLst)
        Me.PnlDGrd.Controls.Add(Me.TxtOpSearch)
        Me.PnlDGrd.Controls.Add(Me.BtnExit)
        Me.PnlDGrd.Controls.Add(Me.BtnRem)
        Me.PnlDGrd.Controls.Add(Me.Label293)
        Me.PnlDGrd.Controls.Add(Me.BtnMod)
        Me.PnlDGrd.Controls.Add(Me.BtnNew)
        Me.PnlDGrd.DbFieldNames = Nothing
        Me.PnlDGrd.DbSourceFile = "D:\FenraVo\FenraVo\bin\Debug\DATA\2009\1\servtax.mdb"
        Me.PnlDGrd.DbSourceType = myNTOOL.imsTools.DbSrcTy.mDAT
        Me.PnlDGrd.DbTableName = "CHAL"
        Me.PnlDGrd.DesignChngOn = False
        Me.PnlDGrd.Location = New System.Drawing.Point(4, 29)
        Me.PnlDGrd.Name = "PnlDGrd"
        Me.PnlDGrd.SetDbFldToQry = False
        Me.PnlDGrd.Size = New System.Drawing.Size(792, 495)
        Me.PnlDGrd.TabIndex = 105
        '
        'BtnPrnt
        '
        Me.BtnPrnt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPrnt.Location = New System.Drawing.Point(714, 422)
        Me.BtnPrnt.Name = "BtnPrnt"
        Me.BtnPrnt.Size = New System.Drawing.Size(56, 40)
        Me.BtnPrnt.TabIndex = 7
        Me.BtnPrnt.Text = "F8" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Print"
        '
        'btnSHESumm
        '
        Me.btnSHESumm.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSHESumm.Location = New System.Drawing.Point(355, 422)
        Me.btnSHESumm.Name = "btnSHESumm"
        Me.btnSHESumm.Size = New System.Drawing.Size(75, 40)
        Me.btnSHESumm.TabIndex = 9
        Me.btnSHESumm.Text = "&Summary" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(SHE Cess)"
        '
        'btnKKC
        '
        Me.btnKKC.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnKKC.Location = New System.Drawing.Point(437, 422)
        Me.btnKKC.Name = "btnKKC"
        Me.btnKKC.Size = New System.Drawing.Size(75, 40)
        Me.btnKKC.TabIndex = 10
        Me.btnKKC.Text = "&Summary" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(KKC)"
        '
        'FrmIPServD
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(796, 526)
        Me.ControlBox = False
        Me.Controls.Add(Me.LblTitle)
        Me.Controls.Add(Me.PnlDGrd)
        Me.Controls.Add(Me.PnlEntr)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "FrmIPServD"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.PnlEntr.ResumeLayout(False)
        Me.PnlEntr.PerformLayout()
        CType(Me.DGrdLst, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlDGrd.ResumeLayout(False)
        Me.PnlDGrd.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents PnlEntr As System.Windows.Forms.Panel
    Friend WithEvents TxtIPAddr As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents Label246 As System.Windows.Forms.Label
    Friend WithEvents TxtIRegNo As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents Label245 As System.Windows.Forms.Label
    Friend WithEvents Label244 As System.Windows.Forms.Label
    Friend WithEvents Label243 As System.Windows.Forms.Label
    Friend WithEvents TxtICrdDate As myNTOOL.imsTools.Mydate1.MyDate
    Friend WithEvents TxtIDocNo As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TxtIEduCessDist As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TxtISTaxDist As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TxtIEduCessCrdt As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents Label256 As System.Windows.Forms.Label
    Friend WithEvents TxtISTaxCrdt As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents Label257 As System.Windows.Forms.Label
    Friend WithEvents Label265 As System.Windows.Forms.Label
    Friend WithEvents CmbIAllServ As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents BtnBack As System.Windows.Forms.Button
    Friend WithEvents TxtOpSearch As System.Windows.Forms.TextBox
    Friend WithEvents DGrdLst As System.Windows.Forms.DataGridView
    Friend WithEvents Label293 As System.Windows.Forms.Label
    Friend WithEvents BtnNew As System.Windows.Forms.Button
    Friend WithEvents BtnMod As System.Windows.Forms.Button
    Friend WithEvents BtnRem As System.Windows.Forms.Button
    Friend WithEvents BtnExit As System.Windows.Forms.Button
    Friend WithEvents CmbIPName As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents BtnPartyHelp As System.Windows.Forms.Button
    Friend WithEvents BtnSumSTax As System.Windows.Forms.Button
    Friend WithEvents BtnSumEdCess As System.Windows.Forms.Button
    Friend WithEvents DCRDATE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DOCNO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PNAME As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TAXCR As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CESSCR As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents REGNO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IADDR As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IADDR1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ServName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NTAX As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NCESS As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ISERV As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TABID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CRDATE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PnlDGrd As myNTOOL.imsTools.MyPnlDGrdLst
    Friend WithEvents BtnPrnt As System.Windows.Forms.Button
    Friend WithEvents TxtISHECessDist As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents TxtISHECessCrdt As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TxtIKCCDist As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents TxtIKCCCrdt As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents lblKCC As System.Windows.Forms.Label
    Friend WithEvents btnSHESumm As System.Windows.Forms.Button
    Friend WithEvents btnKKC As System.Windows.Forms.Button
End Class
