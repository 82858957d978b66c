<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCenVat
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TxtCSHELTU = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtCEdLTU = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtCVLTU = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label299 = New System.Windows.Forms.Label
        Me.TxtCSHECapG = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtCSHEIput = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtCEdCapG = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtCEdIput = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.BtnIServ = New System.Windows.Forms.Button
        Me.BtnGds = New System.Windows.Forms.Button
        Me.BtnInput = New System.Windows.Forms.Button
        Me.TxtCVExmGClr = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label242 = New System.Windows.Forms.Label
        Me.TxtCSHETot = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtCEdTot = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtCVTot = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtCSHEDistr = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label240 = New System.Windows.Forms.Label
        Me.TxtCSHEIPutServ = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtCEdDistr = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label237 = New System.Windows.Forms.Label
        Me.TxtCEdIPutServ = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtCVDistr = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label235 = New System.Windows.Forms.Label
        Me.TxtCVIPutServ = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label234 = New System.Windows.Forms.Label
        Me.TxtCVCapG = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label233 = New System.Windows.Forms.Label
        Me.Label232 = New System.Windows.Forms.Label
        Me.TxtCVIput = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label231 = New System.Windows.Forms.Label
        Me.BtnSave = New System.Windows.Forms.Button
        Me.BtnBack = New System.Windows.Forms.Button
        Me.Label236 = New System.Windows.Forms.Label
        Me.PnlEntr = New System.Windows.Forms.Panel
        Me.TxtKCCOth = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtKCCLTU = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtKCCCapG = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtKCCIput = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtKCCTot = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtKCCDistr = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.lblKCCTop = New System.Windows.Forms.Label
        Me.TxtKCCIPutServ = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.BtnOthr = New System.Windows.Forms.Button
        Me.BtnLTU = New System.Windows.Forms.Button
        Me.BtnDistr = New System.Windows.Forms.Button
        Me.TxtCVOthDesc = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtCVSHEOth = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtCVEdOth = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtCVOth = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.PnlMonSel = New System.Windows.Forms.Panel
        Me.TxtTDate = New System.Windows.Forms.TextBox
        Me.Label298 = New System.Windows.Forms.Label
        Me.TxtFDate = New System.Windows.Forms.TextBox
        Me.Label297 = New System.Windows.Forms.Label
        Me.BtnMonSel = New System.Windows.Forms.Button
        Me.CmbMonQtr = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.PnlEntr.SuspendLayout()
        Me.PnlMonSel.SuspendLayout()
        Me.SuspendLayout()
        '
        'TxtCSHELTU
        '
        Me.TxtCSHELTU.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCSHELTU.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCSHELTU.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCSHELTU.AllowHelp = False
        Me.TxtCSHELTU.AllowsNegative = False
        Me.TxtCSHELTU.AllowsSpaces = True
        Me.TxtCSHELTU.AllowType = False
        Me.TxtCSHELTU.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtCSHELTU.BackColor = System.Drawing.Color.White
        Me.TxtCSHELTU.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCSHELTU.CharCase = False
        Me.TxtCSHELTU.conStr = Nothing
        Me.TxtCSHELTU.DecimalsPlaces = CType(2, Short)
        Me.TxtCSHELTU.EnableHelpButton = False
        Me.TxtCSHELTU.ForeColor = System.Drawing.Color.Black
        Me.TxtCSHELTU.HasParentCntrl = True
        Me.TxtCSHELTU.HelpFieldName = ""
        Me.TxtCSHELTU.HelpImage = Nothing
        Me.TxtCSHELTU.HelpKeyField = ""
        Me.TxtCSHELTU.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCSHELTU.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCSHELTU.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCSHELTU.Location = New System.Drawing.Point(558, 191)
        Me.TxtCSHELTU.MaxLength = 20
        Me.TxtCSHELTU.MaxValue = 999999999999999.0R
        Me.TxtCSHELTU.MinValue = 0
        Me.TxtCSHELTU.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.AnyChar
        Me.TxtCSHELTU.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.NumericOnly
        Me.TxtCSHELTU.Name = "TxtCSHELTU"
        Me.TxtCSHELTU.OpenHelpUp = False
        Me.TxtCSHELTU.PinCode = False
        Me.TxtCSHELTU.Size = New System.Drawing.Size(100, 21)
        Me.TxtCSHELTU.TabIndex = 42
        Me.TxtCSHELTU.TableName = ""
        Me.TxtCSHELTU.Text = "0"
        Me.TxtCSHELTU.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCEdLTU
        '
        Me.TxtCEdLTU.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCEdLTU.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCEdLTU.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCEdLTU.AllowHelp = False
        Me.TxtCEdLTU.AllowsNegative = False
        Me.TxtCEdLTU.AllowsSpaces = True
        Me.TxtCEdLTU.AllowType = False
        Me.TxtCEdLTU.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtCEdLTU.BackColor = System.Drawing.Color.White
        Me.TxtCEdLTU.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCEdLTU.CharCase = False
        Me.TxtCEdLTU.conStr = Nothing
        Me.TxtCEdLTU.DecimalsPlaces = CType(2, Short)
        Me.TxtCEdLTU.EnableHelpButton = False
        Me.TxtCEdLTU.ForeColor = System.Drawing.Color.Black
        Me.TxtCEdLTU.HasParentCntrl = True
        Me.TxtCEdLTU.HelpFieldName = ""
        Me.TxtCEdLTU.HelpImage = Nothing
        Me.TxtCEdLTU.HelpKeyField = ""
        Me.TxtCEdLTU.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCEdLTU.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCEdLTU.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCEdLTU.Location = New System.Drawing.Point(452, 191)
        Me.TxtCEdLTU.MaxLength = 20
        Me.TxtCEdLTU.MaxValue = 999999999999999.0R
        Me.TxtCEdLTU.MinValue = 0
        Me.TxtCEdLTU.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.AnyChar
        Me.TxtCEdLTU.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.NumericOnly
        Me.TxtCEdLTU.Name = "TxtCEdLTU"
        Me.TxtCEdLTU.OpenHelpUp = False
        Me.TxtCEdLTU.PinCode = False
        Me.TxtCEdLTU.Size = New System.Drawing.Size(100, 21)
        Me.TxtCEdLTU.TabIndex = 41
        Me.TxtCEdLTU.TableName = ""
        Me.TxtCEdLTU.Text = "0"
        Me.TxtCEdLTU.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCVLTU
        '
        Me.TxtCVLTU.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCVLTU.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCVLTU.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCVLTU.AllowHelp = False
        Me.TxtCVLTU.AllowsNegative = False
        Me.TxtCVLTU.AllowsSpaces = True
        Me.TxtCVLTU.AllowType = False
        Me.TxtCVLTU.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtCVLTU.BackColor = System.Drawing.Color.White
        Me.TxtCVLTU.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCVLTU.CharCase = False
        Me.TxtCVLTU.conStr = Nothing
        Me.TxtCVLTU.DecimalsPlaces = CType(2, Short)
        Me.TxtCVLTU.EnableHelpButton = False
        Me.TxtCVLTU.ForeColor = System.Drawing.Color.Black
        Me.TxtCVLTU.HasParentCntrl = True
        Me.TxtCVLTU.HelpFieldName = ""
        Me.TxtCVLTU.HelpImage = Nothing
        Me.TxtCVLTU.HelpKeyField = ""
        Me.TxtCVLTU.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCVLTU.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCVLTU.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCVLTU.Location = New System.Drawing.Point(347, 191)
        Me.TxtCVLTU.MaxLength = 20
        Me.TxtCVLTU.MaxValue = 999999999999999.0R
        Me.TxtCVLTU.MinValue = 0
        Me.TxtCVLTU.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.AnyChar
        Me.TxtCVLTU.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.NumericOnly
        Me.TxtCVLTU.Name = "TxtCVLTU"
        Me.TxtCVLTU.OpenHelpUp = False
        Me.TxtCVLTU.PinCode = False
        Me.TxtCVLTU.Size = New System.Drawing.Size(100, 21)
        Me.TxtCVLTU.TabIndex = 40
        Me.TxtCVLTU.TableName = ""
        Me.TxtCVLTU.Text = "0"
        Me.TxtCVLTU.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label299
        '
        Me.Label299.AutoSize = True
        Me.Label299.BackColor = System.Drawing.Color.Transparent
        Me.Label299.Location = New System.Drawing.Point(36, 194)
        Me.Label299.Name = "Label299"
        Me.Label299.Size = New System.Drawing.Size(259, 15)
        Me.Label299.TabIndex = 152
        Me.Label299.Text = "Credit availed From inter unit transfer by a LTU"
        '
        'TxtCSHECapG
        '
        Me.TxtCSHECapG.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCSHECapG.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCSHECapG.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCSHECapG.AllowHelp = False
        Me.TxtCSHECapG.AllowsNegative = False
        Me.TxtCSHECapG.AllowsSpaces = True
        Me.TxtCSHECapG.AllowType = False
        Me.TxtCSHECapG.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtCSHECapG.BackColor = System.Drawing.Color.White
        Me.TxtCSHECapG.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCSHECapG.CharCase = False
        Me.TxtCSHECapG.conStr = Nothing
        Me.TxtCSHECapG.DecimalsPlaces = CType(2, Short)
        Me.TxtCSHECapG.EnableHelpButton = False
        Me.TxtCSHECapG.ForeColor = System.Drawing.Color.Black
        Me.TxtCSHECapG.HasParentCntrl = True
        Me.TxtCSHECapG.HelpFieldName = ""
        Me.TxtCSHECapG.HelpImage = Nothing
        Me.TxtCSHECapG.HelpKeyField = ""
        Me.TxtCSHECapG.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCSHECapG.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCSHECapG.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCSHECapG.Location = New System.Drawing.Point(558, 108)
        Me.TxtCSHECapG.MaxLength = 20
        Me.TxtCSHECapG.MaxValue = 999999999999999.0R
        Me.TxtCSHECapG.MinValue = 0
        Me.TxtCSHECapG.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.AnyChar
        Me.TxtCSHECapG.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.NumericOnly
        Me.TxtCSHECapG.Name = "TxtCSHECapG"
        Me.TxtCSHECapG.OpenHelpUp = False
        Me.TxtCSHECapG.PinCode = False
        Me.TxtCSHECapG.Size = New System.Drawing.Size(100, 21)
        Me.TxtCSHECapG.TabIndex = 12
        Me.TxtCSHECapG.TableName = ""
        Me.TxtCSHECapG.Text = "0"
        Me.TxtCSHECapG.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCSHEIput
        '
        Me.TxtCSHEIput.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCSHEIput.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCSHEIput.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCSHEIput.AllowHelp = False
        Me.TxtCSHEIput.AllowsNegative = False
        Me.TxtCSHEIput.AllowsSpaces = True
        Me.TxtCSHEIput.AllowType = False
        Me.TxtCSHEIput.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtCSHEIput.BackColor = System.Drawing.Color.White
        Me.TxtCSHEIput.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCSHEIput.CharCase = False
        Me.TxtCSHEIput.conStr = Nothing
        Me.TxtCSHEIput.DecimalsPlaces = CType(2, Short)
        Me.TxtCSHEIput.EnableHelpButton = False
        Me.TxtCSHEIput.ForeColor = System.Drawing.Color.Black
        Me.TxtCSHEIput.HasParentCntrl = True
        Me.TxtCSHEIput.HelpFieldName = ""
        Me.TxtCSHEIput.HelpImage = Nothing
        Me.TxtCSHEIput.HelpKeyField = ""
        Me.TxtCSHEIput.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCSHEIput.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCSHEIput.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCSHEIput.Location = New System.Drawing.Point(558, 80)
        Me.TxtCSHEIput.MaxLength = 20
        Me.TxtCSHEIput.MaxValue = 999999999999999.0R
        Me.TxtCSHEIput.MinValue = 0
        Me.TxtCSHEIput.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.AnyChar
        Me.TxtCSHEIput.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.NumericOnly
        Me.TxtCSHEIput.Name = "TxtCSHEIput"
        Me.TxtCSHEIput.OpenHelpUp = False
        Me.TxtCSHEIput.PinCode = False
        Me.TxtCSHEIput.Size = New System.Drawing.Size(100, 21)
        Me.TxtCSHEIput.TabIndex = 2
        Me.TxtCSHEIput.TableName = ""
        Me.TxtCSHEIput.Text = "0"
        Me.TxtCSHEIput.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCEdCapG
        '
        Me.TxtCEdCapG.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCEdCapG.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCEdCapG.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCEdCapG.AllowHelp = False
        Me.TxtCEdCapG.AllowsNegative = False
        Me.TxtCEdCapG.AllowsSpaces = True
        Me.TxtCEdCapG.AllowType = False
        Me.TxtCEdCapG.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtCEdCapG.BackColor = System.Drawing.Color.White
        Me.TxtCEdCapG.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCEdCapG.CharCase = False
        Me.TxtCEdCapG.conStr = Nothing
        Me.TxtCEdCapG.DecimalsPlaces = CType(2, Short)
        Me.TxtCEdCapG.EnableHelpButton = False
        Me.TxtCEdCapG.ForeColor = System.Drawing.Color.Black
        Me.TxtCEdCapG.HasParentCntrl = True
        Me.TxtCEdCapG.HelpFieldName = ""
        Me.TxtCEdCapG.HelpImage = Nothing
        Me.TxtCEdCapG.HelpKeyField = ""
        Me.TxtCEdCapG.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCEdCapG.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCEdCapG.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCEdCapG.Location = New System.Drawing.Point(452, 108)
        Me.TxtCEdCapG.MaxLength = 20
        Me.TxtCEdCapG.MaxValue = 999999999999999.0R
        Me.TxtCEdCapG.MinValue = 0
        Me.TxtCEdCapG.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.AnyChar
        Me.TxtCEdCapG.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.NumericOnly
        Me.TxtCEdCapG.Name = "TxtCEdCapG"
        Me.TxtCEdCapG.OpenHelpUp = False
        Me.TxtCEdCapG.PinCode = False
        Me.TxtCEdCapG.Size = New System.Drawing.Size(100, 21)
        Me.TxtCEdCapG.TabIndex = 11
        Me.TxtCEdCapG.TableName = ""
        Me.TxtCEdCapG.Text = "0"
        Me.TxtCEdCapG.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCEdIput
        '
        Me.TxtCEdIput.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCEdIput.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCEdIput.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCEdIput.AllowHelp = False
        Me.TxtCEdIput.AllowsNegative = False
        Me.TxtCEdIput.AllowsSpaces = True
        Me.TxtCEdIput.AllowType = False
        Me.TxtCEdIput.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtCEdIput.BackColor = System.Drawing.Color.White
        Me.TxtCEdIput.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCEdIput.CharCase = False
        Me.TxtCEdIput.conStr = Nothing
        Me.TxtCEdIput.DecimalsPlaces = CType(2, Short)
        Me.TxtCEdIput.EnableHelpButton = False
        Me.TxtCEdIput.ForeColor = System.Drawing.Color.Black
        Me.TxtCEdIput.HasParentCntrl = True
        Me.TxtCEdIput.HelpFieldName = ""
        Me.TxtCEdIput.HelpImage = Nothing
        Me.TxtCEdIput.HelpKeyField = ""
        Me.TxtCEdIput.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCEdIput.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCEdIput.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCEdIput.Location = New System.Drawing.Point(452, 80)
        Me.TxtCEdIput.MaxLength = 20
        Me.TxtCEdIput.MaxValue = 999999999999999.0R
        Me.TxtCEdIput.MinValue = 0
        Me.TxtCEdIput.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.AnyChar
        Me.TxtCEdIput.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.NumericOnly
        Me.TxtCEdIput.Name = "TxtCEdIput"
        Me.TxtCEdIput.OpenHelpUp = False
        Me.TxtCEdIput.PinCode = False
        Me.TxtCEdIput.Size = New System.Drawing.Size(100, 21)
        Me.TxtCEdIput.TabIndex = 1
        Me.TxtCEdIput.TableName = ""
        Me.TxtCEdIput.Text = "0"
        Me.TxtCEdIput.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'BtnIServ
        '
        Me.BtnIServ.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnIServ.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnIServ.ForeColor = System.Drawing.Color.Black
        Me.BtnIServ.Location = New System.Drawing.Point(302, 135)
        Me.BtnIServ.Name = "BtnIServ"
        Me.BtnIServ.Size = New System.Drawing.Size(31, 22)
        Me.BtnIServ.TabIndex = 146
        Me.BtnIServ.Text = "F4"
        Me.BtnIServ.UseVisualStyleBackColor = False
        '
        'BtnGds
        '
        Me.BtnGds.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnGds.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGds.ForeColor = System.Drawing.Color.Black
        Me.BtnGds.Location = New System.Drawing.Point(302, 107)
        Me.BtnGds.Name = "BtnGds"
        Me.BtnGds.Size = New System.Drawing.Size(31, 22)
        Me.BtnGds.TabIndex = 145
        Me.BtnGds.Text = "F3"
        Me.BtnGds.UseVisualStyleBackColor = False
        '
        'BtnInput
        '
        Me.BtnInput.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnInput.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnInput.ForeColor = System.Drawing.Color.Black
        Me.BtnInput.Location = New System.Drawing.Point(302, 79)
        Me.BtnInput.Name = "BtnInput"
        Me.BtnInput.Size = New System.Drawing.Size(31, 22)
        Me.BtnInput.TabIndex = 144
        Me.BtnInput.Text = "F2"
        Me.BtnInput.UseVisualStyleBackColor = False
        '
        'TxtCVExmGClr
        '
        Me.TxtCVExmGClr.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCVExmGClr.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCVExmGClr.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCVExmGClr.AllowHelp = False
        Me.TxtCVExmGClr.AllowsNegative = False
        Me.TxtCVExmGClr.AllowsSpaces = True
        Me.TxtCVExmGClr.AllowType = False
        Me.TxtCVExmGClr.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtCVExmGClr.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCVExmGClr.CharCase = False
        Me.TxtCVExmGClr.conStr = Nothing
        Me.TxtCVExmGClr.DecimalsPlaces = CType(2, Short)
        Me.TxtCVExmGClr.EnableHelpButton = False
        Me.TxtCVExmGClr.ForeColor = System.Drawing.Color.Black
        Me.TxtCVExmGClr.HasParentCntrl = True
        Me.TxtCVExmGClr.HelpFieldName = ""
        Me.TxtCVExmGClr.HelpImage = Nothing
        Me.TxtCVExmGClr.HelpKeyField = ""
        Me.TxtCVExmGClr.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCVExmGClr.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCVExmGClr.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCVExmGClr.Location = New System.Drawing.Point(347, 292)
        Me.TxtCVExmGClr.MaxLength = 20
        Me.TxtCVExmGClr.MaxValue = 999999999999999.0R
        Me.TxtCVExmGClr.MinValue = 0
        Me.TxtCVExmGClr.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.AnyChar
        Me.TxtCVExmGClr.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.NumericOnly
        Me.TxtCVExmGClr.Name = "TxtCVExmGClr"
        Me.TxtCVExmGClr.OpenHelpUp = False
        Me.TxtCVExmGClr.PinCode = False
        Me.TxtCVExmGClr.Size = New System.Drawing.Size(100, 21)
        Me.TxtCVExmGClr.TabIndex = 60
        Me.TxtCVExmGClr.TableName = ""
        Me.TxtCVExmGClr.Text = "0"
        Me.TxtCVExmGClr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label242
        '
        Me.Label242.AutoSize = True
        Me.Label242.BackColor = System.Drawing.Color.Transparent
        Me.Label242.Location = New System.Drawing.Point(36, 295)
        Me.Label242.Name = "Label242"
        Me.Label242.Size = New System.Drawing.Size(195, 15)
        Me.Label242.TabIndex = 135
        Me.Label242.Text = "Value of Exempted Goods Cleared"
        '
        'TxtCSHETot
        '
        Me.TxtCSHETot.ActiveBackColor = System.Drawing.Color.Azure
        Me.TxtCSHETot.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCSHETot.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCSHETot.AllowHelp = False
        Me.TxtCSHETot.AllowsNegative = False
        Me.TxtCSHETot.AllowsSpaces = True
        Me.TxtCSHETot.AllowType = False
        Me.TxtCSHETot.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtCSHETot.BackColor = System.Drawing.Color.Azure
        Me.TxtCSHETot.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCSHETot.CharCase = False
        Me.TxtCSHETot.conStr = Nothing
        Me.TxtCSHETot.DecimalsPlaces = CType(2, Short)
        Me.TxtCSHETot.EnableHelpButton = False
        Me.TxtCSHETot.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCSHETot.ForeColor = System.Drawing.Color.Black
        Me.TxtCSHETot.HasParentCntrl = True
        Me.TxtCSHETot.HelpFieldName = ""
        Me.TxtCSHETot.HelpImage = Nothing
        Me.TxtCSHETot.HelpKeyField = ""
        Me.TxtCSHETot.InActiveBackColor = System.Drawing.Color.Azure
        Me.TxtCSHETot.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCSHETot.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCSHETot.Location = New System.Drawing.Point(558, 253)
        Me.TxtCSHETot.MaxLength = 20
        Me.TxtCSHETot.MaxValue = 999999999999999.0R
        Me.TxtCSHETot.MinValue = 0
        Me.TxtCSHETot.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.AnyChar
        Me.TxtCSHETot.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.NumericOnly
        Me.TxtCSHETot.Name = "TxtCSHETot"
        Me.TxtCSHETot.OpenHelpUp = False
        Me.TxtCSHETot.PinCode = False
        Me.TxtCSHETot.ReadOnly = True
        Me.TxtCSHETot.Size = New System.Drawing.Size(100, 21)
        Me.TxtCSHETot.TabIndex = 134
        Me.TxtCSHETot.TableName = ""
        Me.TxtCSHETot.TabStop = False
        Me.TxtCSHETot.Text = "0"
        Me.TxtCSHETot.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCEdTot
        '
        Me.TxtCEdTot.ActiveBackColor = System.Drawing.Color.Azure
        Me.TxtCEdTot.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCEdTot.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCEdTot.AllowHelp = False
        Me.TxtCEdTot.AllowsNegative = False
        Me.TxtCEdTot.AllowsSpaces = True
        Me.TxtCEdTot.AllowType = False
        Me.TxtCEdTot.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtCEdTot.BackColor = System.Drawing.Color.Azure
        Me.TxtCEdTot.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCEdTot.CharCase = False
        Me.TxtCEdTot.conStr = Nothing
        Me.TxtCEdTot.DecimalsPlaces = CType(2, Short)
        Me.TxtCEdTot.EnableHelpButton = False
        Me.TxtCEdTot.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCEdTot.ForeColor = System.Drawing.Color.Black
        Me.TxtCEdTot.HasParentCntrl = True
        Me.TxtCEdTot.HelpFieldName = ""
        Me.TxtCEdTot.HelpImage = Nothing
        Me.TxtCEdTot.HelpKeyField = ""
        Me.TxtCEdTot.InActiveBackColor = System.Drawing.Color.Azure
        Me.TxtCEdTot.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCEdTot.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCEdTot.Location = New System.Drawing.Point(452, 253)
        Me.TxtCEdTot.MaxLength = 20
        Me.TxtCEdTot.MaxValue = 999999999999999.0R
        Me.TxtCEdTot.MinValue = 0
        Me.TxtCEdTot.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.AnyChar
        Me.TxtCEdTot.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.NumericOnly
        Me.TxtCEdTot.Name = "TxtCEdTot"
        Me.TxtCEdTot.OpenHelpUp = False
        Me.TxtCEdTot.PinCode = False
        Me.TxtCEdTot.ReadOnly = True
        Me.TxtCEdTot.Size = New System.Drawing.Size(100, 21)
        Me.TxtCEdTot.TabIndex = 133
        Me.TxtCEdTot.TableName = ""
        Me.TxtCEdTot.TabStop = False
        Me.TxtCEdTot.Text = "0"
        Me.TxtCEdTot.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCVTot
        '
        Me.TxtCVTot.ActiveBackColor = System.Drawing.Color.Azure
        Me.TxtCVTot.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCVTot.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCVTot.AllowHelp = False
        Me.TxtCVTot.AllowsNegative = False
        Me.TxtCVTot.AllowsSpaces = True
        Me.TxtCVTot.AllowType = False
        Me.TxtCVTot.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtCVTot.BackColor = System.Drawing.Color.Azure
        Me.TxtCVTot.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCVTot.CharCase = False
        Me.TxtCVTot.conStr = Nothing
        Me.TxtCVTot.DecimalsPlaces = CType(2, Short)
        Me.TxtCVTot.EnableHelpButton = False
        Me.TxtCVTot.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCVTot.ForeColor = System.Drawing.Color.Black
        Me.TxtCVTot.HasParentCntrl = True
        Me.TxtCVTot.HelpFieldName = ""
        Me.TxtCVTot.HelpImage = Nothing
        Me.TxtCVTot.HelpKeyField = ""
        Me.TxtCVTot.InActiveBackColor = System.Drawing.Color.Azure
        Me.TxtCVTot.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCVTot.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCVTot.Location = New System.Drawing.Point(347, 253)
        Me.TxtCVTot.MaxLength = 20
        Me.TxtCVTot.MaxValue = 999999999999999.0R
        Me.TxtCVTot.MinValue = 0
        Me.TxtCVTot.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.AnyChar
        Me.TxtCVTot.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.NumericOnly
        Me.TxtCVTot.Name = "TxtCVTot"
        Me.TxtCVTot.OpenHelpUp = False
        Me.TxtCVTot.PinCode = False
        Me.TxtCVTot.ReadOnly = True
        Me.TxtCVTot.Size = New System.Drawing.Size(100, 21)
        Me.TxtCVTot.TabIndex = 132
        Me.TxtCVTot.TableName = ""
        Me.TxtCVTot.TabStop = False
        Me.TxtCVTot.Text = "0"
        Me.TxtCVTot.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCSHEDistr
        '
        Me.TxtCSHEDistr.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCSHEDistr.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCSHEDistr.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCSHEDistr.AllowHelp = False
        Me.TxtCSHEDistr.AllowsNegative = False
        Me.TxtCSHEDistr.AllowsSpaces = True
        Me.TxtCSHEDistr.AllowType = False
        Me.TxtCSHEDistr.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtCSHEDistr.BackColor = System.Drawing.Color.White
        Me.TxtCSHEDistr.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCSHEDistr.CharCase = False
        Me.TxtCSHEDistr.conStr = Nothing
        Me.TxtCSHEDistr.DecimalsPlaces = CType(2, Short)
        Me.TxtCSHEDistr.EnableHelpButton = False
        Me.TxtCSHEDistr.ForeColor = System.Drawing.Color.Black
        Me.TxtCSHEDistr.HasParentCntrl = True
        Me.TxtCSHEDistr.HelpFieldName = ""
        Me.TxtCSHEDistr.HelpImage = Nothing
        Me.TxtCSHEDistr.HelpKeyField = ""
        Me.TxtCSHEDistr.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCSHEDistr.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCSHEDistr.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCSHEDistr.Location = New System.Drawing.Point(558, 164)
        Me.TxtCSHEDistr.MaxLength = 20
        Me.TxtCSHEDistr.MaxValue = 999999999999999.0R
        Me.TxtCSHEDistr.MinValue = 0
        Me.TxtCSHEDistr.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.AnyChar
        Me.TxtCSHEDistr.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.NumericOnly
        Me.TxtCSHEDistr.Name = "TxtCSHEDistr"
        Me.TxtCSHEDistr.OpenHelpUp = False
        Me.TxtCSHEDistr.PinCode = False
        Me.TxtCSHEDistr.Size = New System.Drawing.Size(100, 21)
        Me.TxtCSHEDistr.TabIndex = 32
        Me.TxtCSHEDistr.TableName = ""
        Me.TxtCSHEDistr.Text = "0"
        Me.TxtCSHEDistr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label240
        '
        Me.Label240.AutoSize = True
        Me.Label240.BackColor = System.Drawing.Color.Transparent
        Me.Label240.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label240.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label240.Location = New System.Drawing.Point(576, 52)
        Me.Label240.Name = "Label240"
        Me.Label240.Size = New System.Drawing.Size(64, 15)
        Me.Label240.TabIndex = 129
        Me.Label240.Text = "SHE CESS"
        Me.Label240.UseMnemonic = False
        '
        'TxtCSHEIPutServ
        '
        Me.TxtCSHEIPutServ.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCSHEIPutServ.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCSHEIPutServ.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCSHEIPutServ.AllowHelp = False
        Me.TxtCSHEIPutServ.AllowsNegative = False
        Me.TxtCSHEIPutServ.AllowsSpaces = True
        Me.TxtCSHEIPutServ.AllowType = False
        Me.TxtCSHEIPutServ.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtCSHEIPutServ.BackColor = System.Drawing.Color.White
        Me.TxtCSHEIPutServ.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCSHEIPutServ.CharCase = False
        Me.TxtCSHEIPutServ.conStr = Nothing
        Me.TxtCSHEIPutServ.DecimalsPlaces = CType(2, Short)
        Me.TxtCSHEIPutServ.EnableHelpButton = False
        Me.TxtCSHEIPutServ.ForeColor = System.Drawing.Color.Black
        Me.TxtCSHEIPutServ.HasParentCntrl = True
        Me.TxtCSHEIPutServ.HelpFieldName = ""
        Me.TxtCSHEIPutServ.HelpImage = Nothing
        Me.TxtCSHEIPutServ.HelpKeyField = ""
        Me.TxtCSHEIPutServ.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCSHEIPutServ.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCSHEIPutServ.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCSHEIPutServ.Location = New System.Drawing.Point(558, 136)
        Me.TxtCSHEIPutServ.MaxLength = 20
        Me.TxtCSHEIPutServ.MaxValue = 999999999999999.0R
        Me.TxtCSHEIPutServ.MinValue = 0
        Me.TxtCSHEIPutServ.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.AnyChar
        Me.TxtCSHEIPutServ.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.NumericOnly
        Me.TxtCSHEIPutServ.Name = "TxtCSHEIPutServ"
        Me.TxtCSHEIPutServ.OpenHelpUp = False
        Me.TxtCSHEIPutServ.PinCode = False
        Me.TxtCSHEIPutServ.Size = New System.Drawing.Size(100, 21)
        Me.TxtCSHEIPutServ.TabIndex = 22
        Me.TxtCSHEIPutServ.TableName = ""
        Me.TxtCSHEIPutServ.Text = "0"
        Me.TxtCSHEIPutServ.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCEdDistr
        '
        Me.TxtCEdDistr.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCEdDistr.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCEdDistr.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCEdDistr.AllowHelp = False
        Me.TxtCEdDistr.AllowsNegative = False
        Me.TxtCEdDistr.AllowsSpaces = True
        Me.TxtCEdDistr.AllowType = False
        Me.TxtCEdDistr.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtCEdDistr.BackColor = System.Drawing.Color.White
        Me.TxtCEdDistr.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCEdDistr.CharCase = False
        Me.TxtCEdDistr.conStr = Nothing
        Me.TxtCEdDistr.DecimalsPlaces = CType(2, Short)
        Me.TxtCEdDistr.EnableHelpButton = False
        Me.TxtCEdDistr.ForeColor = System.Drawing.Color.Black
        Me.TxtCEdDistr.HasParentCntrl = True
        Me.TxtCEdDistr.HelpFieldName = ""
        Me.TxtCEdDistr.HelpImage = Nothing
        Me.TxtCEdDistr.HelpKeyField = ""
        Me.TxtCEdDistr.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCEdDistr.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCEdDistr.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCEdDistr.Location = New System.Drawing.Point(452, 164)
        Me.TxtCEdDistr.MaxLength = 20
        Me.TxtCEdDistr.MaxValue = 999999999999999.0R
        Me.TxtCEdDistr.MinValue = 0
        Me.TxtCEdDistr.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.AnyChar
        Me.TxtCEdDistr.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.NumericOnly
        Me.TxtCEdDistr.Name = "TxtCEdDistr"
        Me.TxtCEdDistr.OpenHelpUp = False
        Me.TxtCEdDistr.PinCode = False
        Me.TxtCEdDistr.Size = New System.Drawing.Size(100, 21)
        Me.TxtCEdDistr.TabIndex = 31
        Me.TxtCEdDistr.TableName = ""
        Me.TxtCEdDistr.Text = "0"
        Me.TxtCEdDistr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label237
        '
        Me.Label237.AutoSize = True
        Me.Label237.BackColor = System.Drawing.Color.Transparent
        Me.Label237.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label237.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label237.Location = New System.Drawing.Point(449, 52)
        Me.Label237.Name = "Label237"
        Me.Label237.Size = New System.Drawing.Size(106, 15)
        Me.Label237.TabIndex = 124
        Me.Label237.Text = "EDUCATION CESS"
        '
        'TxtCEdIPutServ
        '
        Me.TxtCEdIPutServ.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCEdIPutServ.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCEdIPutServ.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCEdIPutServ.AllowHelp = False
        Me.TxtCEdIPutServ.AllowsNegative = False
        Me.TxtCEdIPutServ.AllowsSpaces = True
        Me.TxtCEdIPutServ.AllowType = False
        Me.TxtCEdIPutServ.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtCEdIPutServ.BackColor = System.Drawing.Color.White
        Me.TxtCEdIPutServ.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCEdIPutServ.CharCase = False
        Me.TxtCEdIPutServ.conStr = Nothing
        Me.TxtCEdIPutServ.DecimalsPlaces = CType(2, Short)
        Me.TxtCEdIPutServ.EnableHelpButton = False
        Me.TxtCEdIPutServ.ForeColor = System.Drawing.Color.Black
        Me.TxtCEdIPutServ.HasParentCntrl = True
        Me.TxtCEdIPutServ.HelpFieldName = ""
        Me.TxtCEdIPutServ.HelpImage = Nothing
        Me.TxtCEdIPutServ.HelpKeyField = ""
        Me.TxtCEdIPutServ.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCEdIPutServ.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCEdIPutServ.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCEdIPutServ.Location = New System.Drawing.Point(452, 136)
        Me.TxtCEdIPutServ.MaxLength = 20
        Me.TxtCEdIPutServ.MaxValue = 999999999999999.0R
        Me.TxtCEdIPutServ.MinValue = 0
        Me.TxtCEdIPutServ.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.AnyChar
        Me.TxtCEdIPutServ.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.NumericOnly
        Me.TxtCEdIPutServ.Name = "TxtCEdIPutServ"
        Me.TxtCEdIPutServ.OpenHelpUp = False
        Me.TxtCEdIPutServ.PinCode = False
        Me.TxtCEdIPutServ.Size = New System.Drawing.Size(100, 21)
        Me.TxtCEdIPutServ.TabIndex = 21
        Me.TxtCEdIPutServ.TableName = ""
        Me.TxtCEdIPutServ.Text = "0"
        Me.TxtCEdIPutServ.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCVDistr
        '
        Me.TxtCVDistr.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCVDistr.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCVDistr.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCVDistr.AllowHelp = False
        Me.TxtCVDistr.AllowsNegative = False
        Me.TxtCVDistr.AllowsSpaces = True
        Me.TxtCVDistr.AllowType = False
        Me.TxtCVDistr.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtCVDistr.BackColor = System.Drawing.Color.White
        Me.TxtCVDistr.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCVDistr.CharCase = False
        Me.TxtCVDistr.conStr = Nothing
        Me.TxtCVDistr.DecimalsPlaces = CType(2, Short)
        Me.TxtCVDistr.EnableHelpButton = False
        Me.TxtCVDistr.ForeColor = System.Drawing.Color.Black
        Me.TxtCVDistr.HasParentCntrl = True
        Me.TxtCVDistr.HelpFieldName = ""
        Me.TxtCVDistr.HelpImage = Nothing
        Me.TxtCVDistr.HelpKeyField = ""
        Me.TxtCVDistr.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCVDistr.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCVDistr.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCVDistr.Location = New System.Drawing.Point(347, 164)
        Me.TxtCVDistr.MaxLength = 20
        Me.TxtCVDistr.MaxValue = 999999999999999.0R
        Me.TxtCVDistr.MinValue = 0
        Me.TxtCVDistr.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.AnyChar
        Me.TxtCVDistr.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.NumericOnly
        Me.TxtCVDistr.Name = "TxtCVDistr"
        Me.TxtCVDistr.OpenHelpUp = False
        Me.TxtCVDistr.PinCode = False
        Me.TxtCVDistr.Size = New System.Drawing.Size(100, 21)
        Me.TxtCVDistr.TabIndex = 30
        Me.TxtCVDistr.TableName = ""
        Me.TxtCVDistr.Text = "0"
        Me.TxtCVDistr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label235
        '
        Me.Label235.AutoSize = True
        Me.Label235.BackColor = System.Drawing.Color.Transparent
        Me.Label235.Location = New System.Drawing.Point(36, 167)
        Me.Label235.Name = "Label235"
        Me.Label235.Size = New System.Drawing.Size(177, 15)
        Me.Label235.TabIndex = 120
        Me.Label235.Text = "Credit availed from Distributors"
        '
        'TxtCVIPutServ
        '
        Me.TxtCVIPutServ.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCVIPutServ.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCVIPutServ.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCVIPutServ.AllowHelp = False
        Me.TxtCVIPutServ.AllowsNegative = False
        Me.TxtCVIPutServ.AllowsSpaces = True
        Me.TxtCVIPutServ.AllowType = False
        Me.TxtCVIPutServ.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtCVIPutServ.BackColor = System.Drawing.Color.White
        Me.TxtCVIPutServ.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCVIPutServ.CharCase = False
        Me.TxtCVIPutServ.conStr = Nothing
        Me.TxtCVIPutServ.DecimalsPlaces = CType(2, Short)
        Me.TxtCVIPutServ.EnableHelpButton = False
        Me.TxtCVIPutServ.ForeColor = System.Drawing.Color.Black
        Me.TxtCVIPutServ.HasParentCntrl = True
        Me.TxtCVIPutServ.HelpFieldName = ""
        Me.TxtCVIPutServ.HelpImage = Nothing
        Me.TxtCVIPutServ.HelpKeyField = ""
        Me.TxtCVIPutServ.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCVIPutServ.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCVIPutServ.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCVIPutServ.Location = New System.Drawing.Point(347, 136)
        Me.TxtCVIPutServ.MaxLength = 20
        Me.TxtCVIPutServ.MaxValue = 999999999999999.0R
        Me.TxtCVIPutServ.MinValue = 0
        Me.TxtCVIPutServ.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.AnyChar
        Me.TxtCVIPutServ.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.NumericOnly
        Me.TxtCVIPutServ.Name = "TxtCVIPutServ"
        Me.TxtCVIPutServ.OpenHelpUp = False
        Me.TxtCVIPutServ.PinCode = False
        Me.TxtCVIPutServ.Size = New System.Drawing.Size(100, 21)
        Me.TxtCVIPutServ.TabIndex = 20
        Me.TxtCVIPutServ.TableName = ""
        Me.TxtCVIPutServ.Text = "0"
        Me.TxtCVIPutServ.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label234
        '
        Me.Label234.AutoSize = True
        Me.Label234.BackColor = System.Drawing.Color.Transparent
        Me.Label234.Location = New System.Drawing.Point(36, 139)
        Me.Label234.Name = "Label234"
        Me.Label234.Size = New System.Drawing.Size(186, 15)
        Me.Label234.TabIndex = 118
        Me.Label234.Text = "Credit availed on Inputs Services"
        '
        'TxtCVCapG
        '
        Me.TxtCVCapG.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCVCapG.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCVCapG.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCVCapG.AllowHelp = False
        Me.TxtCVCapG.AllowsNegative = False
        Me.TxtCVCapG.AllowsSpaces = True
        Me.TxtCVCapG.AllowType = False
        Me.TxtCVCapG.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtCVCapG.BackColor = System.Drawing.Color.White
        Me.TxtCVCapG.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCVCapG.CharCase = False
        Me.TxtCVCapG.conStr = Nothing
        Me.TxtCVCapG.DecimalsPlaces = CType(2, Short)
        Me.TxtCVCapG.EnableHelpButton = False
        Me.TxtCVCapG.ForeColor = System.Drawing.Color.Black
        Me.TxtCVCapG.HasParentCntrl = True
        Me.TxtCVCapG.HelpFieldName = ""
        Me.TxtCVCapG.HelpImage = Nothing
        Me.TxtCVCapG.HelpKeyField = ""
        Me.TxtCVCapG.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCVCapG.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCVCapG.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCVCapG.Location = New System.Drawing.Point(347, 108)
        Me.TxtCVCapG.MaxLength = 20
        Me.TxtCVCapG.MaxValue = 999999999999999.0R
        Me.TxtCVCapG.MinValue = 0
        Me.TxtCVCapG.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.AnyChar
        Me.TxtCVCapG.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.NumericOnly
        Me.TxtCVCapG.Name = "TxtCVCapG"
        Me.TxtCVCapG.OpenHelpUp = False
        Me.TxtCVCapG.PinCode = False
        Me.TxtCVCapG.Size = New System.Drawing.Size(100, 21)
        Me.TxtCVCapG.TabIndex = 10
        Me.TxtCVCapG.TableName = ""
        Me.TxtCVCapG.Text = "0"
        Me.TxtCVCapG.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label233
        '
        Me.Label233.AutoSize = True
        Me.Label233.BackColor = System.Drawing.Color.Transparent
        Me.Label233.Location = New System.Drawing.Point(36, 111)
        Me.Label233.Name = "Label233"
        Me.Label233.Size = New System.Drawing.Size(181, 15)
        Me.Label233.TabIndex = 116
        Me.Label233.Text = "Credit availed on Capital Goods"
        '
        'Label232
        '
        Me.Label232.AutoSize = True
        Me.Label232.BackColor = System.Drawing.Color.Transparent
        Me.Label232.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label232.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label232.Location = New System.Drawing.Point(371, 52)
        Me.Label232.Name = "Label232"
        Me.Label232.Size = New System.Drawing.Size(51, 15)
        Me.Label232.TabIndex = 115
        Me.Label232.Text = "CENVAT"
        '
        'TxtCVIput
        '
        Me.TxtCVIput.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCVIput.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCVIput.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCVIput.AllowHelp = False
        Me.TxtCVIput.AllowsNegative = False
        Me.TxtCVIput.AllowsSpaces = True
        Me.TxtCVIput.AllowType = False
        Me.TxtCVIput.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtCVIput.BackColor = System.Drawing.Color.White
        Me.TxtCVIput.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCVIput.CharCase = False
        Me.TxtCVIput.conStr = Nothing
        Me.TxtCVIput.DecimalsPlaces = CType(2, Short)
        Me.TxtCVIput.EnableHelpButton = False
        Me.TxtCVIput.ForeColor = System.Drawing.Color.Black
        Me.TxtCVIput.HasParentCntrl = True
        Me.TxtCVIput.HelpFieldName = ""
        Me.TxtCVIput.HelpImage = Nothing
        Me.TxtCVIput.HelpKeyField = ""
        Me.TxtCVIput.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCVIput.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCVIput.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCVIput.Location = New System.Drawing.Point(347, 80)
        Me.TxtCVIput.MaxLength = 20
        Me.TxtCVIput.MaxValue = 999999999999999.0R
        Me.TxtCVIput.MinValue = 0
        Me.TxtCVIput.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.AnyChar
        Me.TxtCVIput.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.NumericOnly
        Me.TxtCVIput.Name = "TxtCVIput"
        Me.TxtCVIput.OpenHelpUp = False
        Me.TxtCVIput.PinCode = False
        Me.TxtCVIput.Size = New System.Drawing.Size(100, 21)
        Me.TxtCVIput.TabIndex = 0
        Me.TxtCVIput.TableName = ""
        Me.TxtCVIput.Text = "0"
        Me.TxtCVIput.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label231
        '
        Me.Label231.AutoSize = True
        Me.Label231.BackColor = System.Drawing.Color.Transparent
        Me.Label231.Location = New System.Drawing.Point(36, 83)
        Me.Label231.Name = "Label231"
        Me.Label231.Size = New System.Drawing.Size(136, 15)
        Me.Label231.TabIndex = 113
        Me.Label231.Text = "Credit availed on Inputs"
        '
        'BtnSave
        '
        Me.BtnSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnSave.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSave.ForeColor = System.Drawing.Color.Black
        Me.BtnSave.Location = New System.Drawing.Point(640, 354)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(61, 42)
        Me.BtnSave.TabIndex = 70
        Me.BtnSave.Text = "F10" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Save"
        Me.BtnSave.UseVisualStyleBackColor = False
        '
        'BtnBack
        '
        Me.BtnBack.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnBack.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBack.ForeColor = System.Drawing.Color.Black
        Me.BtnBack.Location = New System.Drawing.Point(84, 354)
        Me.BtnBack.Name = "BtnBack"
        Me.BtnBack.Size = New System.Drawing.Size(61, 42)
        Me.BtnBack.TabIndex = 75
        Me.BtnBack.Text = "F6" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Back"
        Me.BtnBack.UseVisualStyleBackColor = False
        '
        'Label236
        '
        Me.Label236.BackColor = System.Drawing.Color.Snow
        Me.Label236.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label236.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label236.Location = New System.Drawing.Point(20, 248)
        Me.Label236.Name = "Label236"
        Me.Label236.Padding = New System.Windows.Forms.Padding(18, 0, 0, 0)
        Me.Label236.Size = New System.Drawing.Size(745, 30)
        Me.Label236.TabIndex = 139
        Me.Label236.Text = "Total"
        Me.Label236.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PnlEntr
        '
        Me.PnlEntr.BackColor = System.Drawing.Color.White
        Me.PnlEntr.Controls.Add(Me.TxtKCCOth)
        Me.PnlEntr.Controls.Add(Me.TxtKCCLTU)
        Me.PnlEntr.Controls.Add(Me.TxtKCCCapG)
        Me.PnlEntr.Controls.Add(Me.TxtKCCIput)
        Me.PnlEntr.Controls.Add(Me.TxtKCCTot)
        Me.PnlEntr.Controls.Add(Me.TxtKCCDistr)
        Me.PnlEntr.Controls.Add(Me.lblKCCTop)
        Me.PnlEntr.Controls.Add(Me.TxtKCCIPutServ)
        Me.PnlEntr.Controls.Add(Me.BtnOthr)
        Me.PnlEntr.Controls.Add(Me.BtnLTU)
        Me.PnlEntr.Controls.Add(Me.BtnDistr)
        Me.PnlEntr.Controls.Add(Me.TxtCVOthDesc)
        Me.PnlEntr.Controls.Add(Me.TxtCVSHEOth)
        Me.PnlEntr.Controls.Add(Me.TxtCVEdOth)
        Me.PnlEntr.Controls.Add(Me.TxtCVOth)
        Me.PnlEntr.Controls.Add(Me.TxtCSHELTU)
        Me.PnlEntr.Controls.Add(Me.TxtCEdLTU)
        Me.PnlEntr.Controls.Add(Me.TxtCVLTU)
        Me.PnlEntr.Controls.Add(Me.Label231)
        Me.PnlEntr.Controls.Add(Me.Label299)
        Me.PnlEntr.Controls.Add(Me.TxtCSHECapG)
        Me.PnlEntr.Controls.Add(Me.BtnBack)
        Me.PnlEntr.Controls.Add(Me.TxtCSHEIput)
        Me.PnlEntr.Controls.Add(Me.BtnSave)
        Me.PnlEntr.Controls.Add(Me.TxtCEdCapG)
        Me.PnlEntr.Controls.Add(Me.TxtCVIput)
        Me.PnlEntr.Controls.Add(Me.TxtCEdIput)
        Me.PnlEntr.Controls.Add(Me.Label232)
        Me.PnlEntr.Controls.Add(Me.BtnIServ)
        Me.PnlEntr.Controls.Add(Me.Label233)
        Me.PnlEntr.Controls.Add(Me.BtnGds)
        Me.PnlEntr.Controls.Add(Me.TxtCVCapG)
        Me.PnlEntr.Controls.Add(Me.BtnInput)
        Me.PnlEntr.Controls.Add(Me.Label234)
        Me.PnlEntr.Controls.Add(Me.TxtCVExmGClr)
        Me.PnlEntr.Controls.Add(Me.TxtCVIPutServ)
        Me.PnlEntr.Controls.Add(Me.Label242)
        Me.PnlEntr.Controls.Add(Me.Label235)
        Me.PnlEntr.Controls.Add(Me.TxtCSHETot)
        Me.PnlEntr.Controls.Add(Me.TxtCVDistr)
        Me.PnlEntr.Controls.Add(Me.TxtCEdTot)
        Me.PnlEntr.Controls.Add(Me.TxtCEdIPutServ)
        Me.PnlEntr.Controls.Add(Me.TxtCVTot)
        Me.PnlEntr.Controls.Add(Me.Label237)
        Me.PnlEntr.Controls.Add(Me.TxtCSHEDistr)
        Me.PnlEntr.Controls.Add(Me.TxtCEdDistr)
        Me.PnlEntr.Controls.Add(Me.Label240)
        Me.PnlEntr.Controls.Add(Me.TxtCSHEIPutServ)
        Me.PnlEntr.Controls.Add(Me.Label236)
        Me.PnlEntr.Location = New System.Drawing.Point(1, 45)
        Me.PnlEntr.Name = "PnlEntr"
        Me.PnlEntr.Size = New System.Drawing.Size(785, 463)
        Me.PnlEntr.TabIndex = 154
        Me.PnlEntr.Visible = False
        '
        'TxtKCCOth
        '
        Me.TxtKCCOth.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtKCCOth.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtKCCOth.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtKCCOth.AllowHelp = False
        Me.TxtKCCOth.AllowsNegative = False
        Me.TxtKCCOth.AllowsSpaces = True
        Me.TxtKCCOth.AllowType = False
        Me.TxtKCCOth.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtKCCOth.BackColor = System.Drawing.Color.White
        Me.TxtKCCOth.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtKCCOth.CharCase = False
        Me.TxtKCCOth.conStr = Nothing
        Me.TxtKCCOth.DecimalsPlaces = CType(2, Short)
        Me.TxtKCCOth.EnableHelpButton = False
        Me.TxtKCCOth.ForeColor = System.Drawing.Color.Black
        Me.TxtKCCOth.HasParentCntrl = True
        Me.TxtKCCOth.HelpFieldName = ""
        Me.TxtKCCOth.HelpImage = Nothing
        Me.TxtKCCOth.HelpKeyField = ""
        Me.TxtKCCOth.InActiveBackColor = System.Drawing.Color.White
        Me.TxtKCCOth.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtKCCOth.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtKCCOth.Location = New System.Drawing.Point(665, 218)
        Me.TxtKCCOth.MaxLength = 20
        Me.TxtKCCOth.MaxValue = 999999999999999.0R
        Me.TxtKCCOth.MinValue = 0
        Me.TxtKCCOth.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.AnyChar
        Me.TxtKCCOth.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.NumericOnly
        Me.TxtKCCOth.Name = "TxtKCCOth"
        Me.TxtKCCOth.OpenHelpUp = False
        Me.TxtKCCOth.PinCode = False
        Me.TxtKCCOth.Size = New System.Drawing.Size(100, 21)
        Me.TxtKCCOth.TabIndex = 54
        Me.TxtKCCOth.TableName = ""
        Me.TxtKCCOth.Text = "0"
        Me.TxtKCCOth.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtKCCOth.Visible = False
        '
        'TxtKCCLTU
        '
        Me.TxtKCCLTU.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtKCCLTU.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtKCCLTU.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtKCCLTU.AllowHelp = False
        Me.TxtKCCLTU.AllowsNegative = False
        Me.TxtKCCLTU.AllowsSpaces = True
        Me.TxtKCCLTU.AllowType = False
        Me.TxtKCCLTU.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtKCCLTU.BackColor = System.Drawing.Color.White
        Me.TxtKCCLTU.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtKCCLTU.CharCase = False
        Me.TxtKCCLTU.conStr = Nothing
        Me.TxtKCCLTU.DecimalsPlaces = CType(2, Short)
        Me.TxtKCCLTU.Enabled = False
        Me.TxtKCCLTU.EnableHelpButton = False
        Me.TxtKCCLTU.ForeColor = System.Drawing.Color.Black
        Me.TxtKCCLTU.HasParentCntrl = True
        Me.TxtKCCLTU.HelpFieldName = ""
        Me.TxtKCCLTU.HelpImage = Nothing
        Me.TxtKCCLTU.HelpKeyField = ""
        Me.TxtKCCLTU.InActiveBackColor = System.Drawing.Color.White
        Me.TxtKCCLTU.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtKCCLTU.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtKCCLTU.Location = New System.Drawing.Point(665, 191)
        Me.TxtKCCLTU.MaxLength = 20
        Me.TxtKCCLTU.MaxValue = 999999999999999.0R
        Me.TxtKCCLTU.MinValue = 0
        Me.TxtKCCLTU.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.AnyChar
        Me.TxtKCCLTU.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.NumericOnly
        Me.TxtKCCLTU.Name = "TxtKCCLTU"
        Me.TxtKCCLTU.OpenHelpUp = False
        Me.TxtKCCLTU.PinCode = False
        Me.TxtKCCLTU.Size = New System.Drawing.Size(100, 21)
        Me.TxtKCCLTU.TabIndex = 43
        Me.TxtKCCLTU.TableName = ""
        Me.TxtKCCLTU.Text = "0"
        Me.TxtKCCLTU.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtKCCLTU.Visible = False
        '
        'TxtKCCCapG
        '
        Me.TxtKCCCapG.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtKCCCapG.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtKCCCapG.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtKCCCapG.AllowHelp = False
        Me.TxtKCCCapG.AllowsNegative = False
        Me.TxtKCCCapG.AllowsSpaces = True
        Me.TxtKCCCapG.AllowType = False
        Me.TxtKCCCapG.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtKCCCapG.BackColor = System.Drawing.Color.White
        Me.TxtKCCCapG.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtKCCCapG.CharCase = False
        Me.TxtKCCCapG.conStr = Nothing
        Me.TxtKCCCapG.DecimalsPlaces = CType(2, Short)
        Me.TxtKCCCapG.Enabled = False
        Me.TxtKCCCapG.EnableHelpButton = False
        Me.TxtKCCCapG.ForeColor = System.Drawing.Color.Black
        Me.TxtKCCCapG.HasParentCntrl = True
        Me.TxtKCCCapG.HelpFieldName = ""
        Me.TxtKCCCapG.HelpImage = Nothing
        Me.TxtKCCCapG.HelpKeyField = ""
        Me.TxtKCCCapG.InActiveBackColor = System.Drawing.Color.White
        Me.TxtKCCCapG.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtKCCCapG.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtKCCCapG.Location = New System.Drawing.Point(665, 108)
        Me.TxtKCCCapG.MaxLength = 20
        Me.TxtKCCCapG.MaxValue = 999999999999999.0R
        Me.TxtKCCCapG.MinValue = 0
        Me.TxtKCCCapG.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.AnyChar
        Me.TxtKCCCapG.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.NumericOnly
        Me.TxtKCCCapG.Name = "TxtKCCCapG"
        Me.TxtKCCCapG.OpenHelpUp = False
        Me.TxtKCCCapG.PinCode = False
        Me.TxtKCCCapG.Size = New System.Drawing.Size(100, 21)
        Me.TxtKCCCapG.TabIndex = 13
        Me.TxtKCCCapG.TableName = ""
        Me.TxtKCCCapG.Text = "0"
        Me.TxtKCCCapG.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtKCCCapG.Visible = False
        '
        'TxtKCCIput
        '
        Me.TxtKCCIput.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtKCCIput.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtKCCIput.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtKCCIput.AllowHelp = False
        Me.TxtKCCIput.AllowsNegative = False
        Me.TxtKCCIput.AllowsSpaces = True
        Me.TxtKCCIput.AllowType = False
        Me.TxtKCCIput.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtKCCIput.BackColor = System.Drawing.Color.White
        Me.TxtKCCIput.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtKCCIput.CharCase = False
        Me.TxtKCCIput.conStr = Nothing
        Me.TxtKCCIput.DecimalsPlaces = CType(2, Short)
        Me.TxtKCCIput.Enabled = False
        Me.TxtKCCIput.EnableHelpButton = False
        Me.TxtKCCIput.ForeColor = System.Drawing.Color.Black
        Me.TxtKCCIput.HasParentCntrl = True
        Me.TxtKCCIput.HelpFieldName = ""
        Me.TxtKCCIput.HelpImage = Nothing
        Me.TxtKCCIput.HelpKeyField = ""
        Me.TxtKCCIput.InActiveBackColor = System.Drawing.Color.White
        Me.TxtKCCIput.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtKCCIput.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtKCCIput.Location = New System.Drawing.Point(665, 80)
        Me.TxtKCCIput.MaxLength = 20
        Me.TxtKCCIput.MaxValue = 999999999999999.0R
        Me.TxtKCCIput.MinValue = 0
        Me.TxtKCCIput.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.AnyChar
        Me.TxtKCCIput.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.NumericOnly
        Me.TxtKCCIput.Name = "TxtKCCIput"
        Me.TxtKCCIput.OpenHelpUp = False
        Me.TxtKCCIput.PinCode = False
        Me.TxtKCCIput.Size = New System.Drawing.Size(100, 21)
        Me.TxtKCCIput.TabIndex = 3
        Me.TxtKCCIput.TableName = ""
        Me.TxtKCCIput.Text = "0"
        Me.TxtKCCIput.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtKCCIput.Visible = False
        '
        'TxtKCCTot
        '
        Me.TxtKCCTot.ActiveBackColor = System.Drawing.Color.Azure
        Me.TxtKCCTot.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtKCCTot.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtKCCTot.AllowHelp = False
        Me.TxtKCCTot.AllowsNegative = False
        Me.TxtKCCTot.AllowsSpaces = True
        Me.TxtKCCTot.AllowType = False
        Me.TxtKCCTot.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtKCCTot.BackColor = System.Drawing.Color.Azure
        Me.TxtKCCTot.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtKCCTot.CharCase = False
        Me.TxtKCCTot.conStr = Nothing
        Me.TxtKCCTot.DecimalsPlaces = CType(2, Short)
        Me.TxtKCCTot.EnableHelpButton = False
        Me.TxtKCCTot.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKCCTot.ForeColor = System.Drawing.Color.Black
        Me.TxtKCCTot.HasParentCntrl = True
        Me.TxtKCCTot.HelpFieldName = ""
        Me.TxtKCCTot.HelpImage = Nothing
        Me.TxtKCCTot.HelpKeyField = ""
        Me.TxtKCCTot.InActiveBackColor = System.Drawing.Color.Azure
        Me.TxtKCCTot.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtKCCTot.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtKCCTot.Location = New System.Drawing.Point(665, 253)
        Me.TxtKCCTot.MaxLength = 20
        Me.TxtKCCTot.MaxValue = 999999999999999.0R
        Me.TxtKCCTot.MinValue = 0
        Me.TxtKCCTot.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.AnyChar
        Me.TxtKCCTot.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.NumericOnly
        Me.TxtKCCTot.Name = "TxtKCCTot"
        Me.TxtKCCTot.OpenHelpUp = False
        Me.TxtKCCTot.PinCode = False
        Me.TxtKCCTot.ReadOnly = True
        Me.TxtKCCTot.Size = New System.Drawing.Size(100, 21)
        Me.TxtKCCTot.TabIndex = 248
        Me.TxtKCCTot.TableName = ""
        Me.TxtKCCTot.TabStop = False
        Me.TxtKCCTot.Text = "0"
        Me.TxtKCCTot.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtKCCTot.Visible = False
        '
        'TxtKCCDistr
        '
        Me.TxtKCCDistr.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtKCCDistr.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtKCCDistr.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtKCCDistr.AllowHelp = False
        Me.TxtKCCDistr.AllowsNegative = False
        Me.TxtKCCDistr.AllowsSpaces = True
        Me.TxtKCCDistr.AllowType = False
        Me.TxtKCCDistr.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtKCCDistr.BackColor = System.Drawing.Color.White
        Me.TxtKCCDistr.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtKCCDistr.CharCase = False
        Me.TxtKCCDistr.conStr = Nothing
        Me.TxtKCCDistr.DecimalsPlaces = CType(2, Short)
        Me.TxtKCCDistr.EnableHelpButton = False
        Me.TxtKCCDistr.ForeColor = System.Drawing.Color.Black
        Me.TxtKCCDistr.HasParentCntrl = True
        Me.TxtKCCDistr.HelpFieldName = ""
        Me.TxtKCCDistr.HelpImage = Nothing
        Me.TxtKCCDistr.HelpKeyField = ""
        Me.TxtKCCDistr.InActiveBackColor = System.Drawing.Color.White
        Me.TxtKCCDistr.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtKCCDistr.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtKCCDistr.Location = New System.Drawing.Point(665, 164)
        Me.TxtKCCDistr.MaxLength = 20
        Me.TxtKCCDistr.MaxValue = 999999999999999.0R
        Me.TxtKCCDistr.MinValue = 0
        Me.TxtKCCDistr.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.AnyChar
        Me.TxtKCCDistr.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.NumericOnly
        Me.TxtKCCDistr.Name = "TxtKCCDistr"
        Me.TxtKCCDistr.OpenHelpUp = False
        Me.TxtKCCDistr.PinCode = False
        Me.TxtKCCDistr.Size = New System.Drawing.Size(100, 21)
        Me.TxtKCCDistr.TabIndex = 33
        Me.TxtKCCDistr.TableName = ""
        Me.TxtKCCDistr.Text = "0"
        Me.TxtKCCDistr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtKCCDistr.Visible = False
        '
        'lblKCCTop
        '
        Me.lblKCCTop.AutoSize = True
        Me.lblKCCTop.BackColor = System.Drawing.Color.Transparent
        Me.lblKCCTop.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKCCTop.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblKCCTop.Location = New System.Drawing.Point(656, 52)
        Me.lblKCCTop.Name = "lblKCCTop"
        Me.lblKCCTop.Size = New System.Drawing.Size(126, 15)
        Me.lblKCCTop.TabIndex = 247
        Me.lblKCCTop.Text = "KRISHI KALYAN CESS"
        Me.lblKCCTop.UseMnemonic = False
        Me.lblKCCTop.Visible = False
        '
        'TxtKCCIPutServ
        '
        Me.TxtKCCIPutServ.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtKCCIPutServ.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtKCCIPutServ.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtKCCIPutServ.AllowHelp = False
        Me.TxtKCCIPutServ.AllowsNegative = False
        Me.TxtKCCIPutServ.AllowsSpaces = True
        Me.TxtKCCIPutServ.AllowType = False
        Me.TxtKCCIPutServ.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtKCCIPutServ.BackColor = System.Drawing.Color.White
        Me.TxtKCCIPutServ.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtKCCIPutServ.CharCase = False
        Me.TxtKCCIPutServ.conStr = Nothing
        Me.TxtKCCIPutServ.DecimalsPlaces = CType(2, Short)
        Me.TxtKCCIPutServ.EnableHelpButton = False
        Me.TxtKCCIPutServ.ForeColor = System.Drawing.Color.Black
        Me.TxtKCCIPutServ.HasParentCntrl = True
        Me.TxtKCCIPutServ.HelpFieldName = ""
        Me.TxtKCCIPutServ.HelpImage = Nothing
        Me.TxtKCCIPutServ.HelpKeyField = ""
        Me.TxtKCCIPutServ.InActiveBackColor = System.Drawing.Color.White
        Me.TxtKCCIPutServ.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtKCCIPutServ.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtKCCIPutServ.Location = New System.Drawing.Point(665, 136)
        Me.TxtKCCIPutServ.MaxLength = 20
        Me.TxtKCCIPutServ.MaxValue = 999999999999999.0R
        Me.TxtKCCIPutServ.MinValue = 0
        Me.TxtKCCIPutServ.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.AnyChar
        Me.TxtKCCIPutServ.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.NumericOnly
        Me.TxtKCCIPutServ.Name = "TxtKCCIPutServ"
        Me.TxtKCCIPutServ.OpenHelpUp = False
        Me.TxtKCCIPutServ.PinCode = False
        Me.TxtKCCIPutServ.Size = New System.Drawing.Size(100, 21)
        Me.TxtKCCIPutServ.TabIndex = 23
        Me.TxtKCCIPutServ.TableName = ""
        Me.TxtKCCIPutServ.Text = "0"
        Me.TxtKCCIPutServ.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtKCCIPutServ.Visible = False
        '
        'BtnOthr
        '
        Me.BtnOthr.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnOthr.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOthr.ForeColor = System.Drawing.Color.Black
        Me.BtnOthr.Location = New System.Drawing.Point(301, 217)
        Me.BtnOthr.Name = "BtnOthr"
        Me.BtnOthr.Size = New System.Drawing.Size(31, 22)
        Me.BtnOthr.TabIndex = 155
        Me.BtnOthr.Text = "F9"
        Me.BtnOthr.UseVisualStyleBackColor = False
        '
        'BtnLTU
        '
        Me.BtnLTU.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnLTU.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnLTU.ForeColor = System.Drawing.Color.Black
        Me.BtnLTU.Location = New System.Drawing.Point(301, 190)
        Me.BtnLTU.Name = "BtnLTU"
        Me.BtnLTU.Size = New System.Drawing.Size(31, 22)
        Me.BtnLTU.TabIndex = 154
        Me.BtnLTU.Text = "F8"
        Me.BtnLTU.UseVisualStyleBackColor = False
        '
        'BtnDistr
        '
        Me.BtnDistr.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnDistr.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDistr.ForeColor = System.Drawing.Color.Black
        Me.BtnDistr.Location = New System.Drawing.Point(302, 163)
        Me.BtnDistr.Name = "BtnDistr"
        Me.BtnDistr.Size = New System.Drawing.Size(31, 22)
        Me.BtnDistr.TabIndex = 153
        Me.BtnDistr.Text = "F7"
        Me.BtnDistr.UseVisualStyleBackColor = False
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
        Me.TxtCVOthDesc.Location = New System.Drawing.Point(39, 218)
        Me.TxtCVOthDesc.MaxLength = 100
        Me.TxtCVOthDesc.MaxValue = 999999999999999.0R
        Me.TxtCVOthDesc.MinValue = 0
        Me.TxtCVOthDesc.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.AnyChar_UpperFirst
        Me.TxtCVOthDesc.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.NumericOnly
        Me.TxtCVOthDesc.Name = "TxtCVOthDesc"
        Me.TxtCVOthDesc.OpenHelpUp = False
        Me.TxtCVOthDesc.PinCode = False
        Me.TxtCVOthDesc.Size = New System.Drawing.Size(250, 21)
        Me.TxtCVOthDesc.TabIndex = 50
        Me.TxtCVOthDesc.TableName = ""
        '
        'TxtCVSHEOth
        '
        Me.TxtCVSHEOth.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCVSHEOth.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCVSHEOth.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCVSHEOth.AllowHelp = False
        Me.TxtCVSHEOth.AllowsNegative = False
        Me.TxtCVSHEOth.AllowsSpaces = True
        Me.TxtCVSHEOth.AllowType = False
        Me.TxtCVSHEOth.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtCVSHEOth.BackColor = System.Drawing.Color.White
        Me.TxtCVSHEOth.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCVSHEOth.CharCase = False
        Me.TxtCVSHEOth.conStr = Nothing
        Me.TxtCVSHEOth.DecimalsPlaces = CType(2, Short)
        Me.TxtCVSHEOth.EnableHelpButton = False
        Me.TxtCVSHEOth.ForeColor = System.Drawing.Color.Black
        Me.TxtCVSHEOth.HasParentCntrl = True
        Me.TxtCVSHEOth.HelpFieldName = ""
        Me.TxtCVSHEOth.HelpImage = Nothing
        Me.TxtCVSHEOth.HelpKeyField = ""
        Me.TxtCVSHEOth.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCVSHEOth.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCVSHEOth.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCVSHEOth.Location = New System.Drawing.Point(558, 218)
        Me.TxtCVSHEOth.MaxLength = 20
        Me.TxtCVSHEOth.MaxValue = 999999999999999.0R
        Me.TxtCVSHEOth.MinValue = 0
        Me.TxtCVSHEOth.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.AnyChar
        Me.TxtCVSHEOth.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.NumericOnly
        Me.TxtCVSHEOth.Name = "TxtCVSHEOth"
        Me.TxtCVSHEOth.OpenHelpUp = False
        Me.TxtCVSHEOth.PinCode = False
        Me.TxtCVSHEOth.Size = New System.Drawing.Size(100, 21)
        Me.TxtCVSHEOth.TabIndex = 53
        Me.TxtCVSHEOth.TableName = ""
        Me.TxtCVSHEOth.Text = "0"
        Me.TxtCVSHEOth.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCVEdOth
        '
        Me.TxtCVEdOth.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCVEdOth.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCVEdOth.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCVEdOth.AllowHelp = False
        Me.TxtCVEdOth.AllowsNegative = False
        Me.TxtCVEdOth.AllowsSpaces = True
        Me.TxtCVEdOth.AllowType = False
        Me.TxtCVEdOth.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtCVEdOth.BackColor = System.Drawing.Color.White
        Me.TxtCVEdOth.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCVEdOth.CharCase = False
        Me.TxtCVEdOth.conStr = Nothing
        Me.TxtCVEdOth.DecimalsPlaces = CType(2, Short)
        Me.TxtCVEdOth.EnableHelpButton = False
        Me.TxtCVEdOth.ForeColor = System.Drawing.Color.Black
        Me.TxtCVEdOth.HasParentCntrl = True
        Me.TxtCVEdOth.HelpFieldName = ""
        Me.TxtCVEdOth.HelpImage = Nothing
        Me.TxtCVEdOth.HelpKeyField = ""
        Me.TxtCVEdOth.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCVEdOth.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCVEdOth.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCVEdOth.Location = New System.Drawing.Point(452, 218)
        Me.TxtCVEdOth.MaxLength = 20
        Me.TxtCVEdOth.MaxValue = 999999999999999.0R
        Me.TxtCVEdOth.MinValue = 0
        Me.TxtCVEdOth.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.AnyChar
        Me.TxtCVEdOth.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.NumericOnly
        Me.TxtCVEdOth.Name = "TxtCVEdOth"
        Me.TxtCVEdOth.OpenHelpUp = False
        Me.TxtCVEdOth.PinCode = False
        Me.TxtCVEdOth.Size = New System.Drawing.Size(100, 21)
        Me.TxtCVEdOth.TabIndex = 52
        Me.TxtCVEdOth.TableName = ""
        Me.TxtCVEdOth.Text = "0"
        Me.TxtCVEdOth.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCVOth
        '
        Me.TxtCVOth.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCVOth.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCVOth.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCVOth.AllowHelp = False
        Me.TxtCVOth.AllowsNegative = False
        Me.TxtCVOth.AllowsSpaces = True
        Me.TxtCVOth.AllowType = False
        Me.TxtCVOth.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtCVOth.BackColor = System.Drawing.Color.White
        Me.TxtCVOth.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCVOth.CharCase = False
        Me.TxtCVOth.conStr = Nothing
        Me.TxtCVOth.DecimalsPlaces = CType(2, Short)
        Me.TxtCVOth.EnableHelpButton = False
        Me.TxtCVOth.ForeColor = System.Drawing.Color.Black
        Me.TxtCVOth.HasParentCntrl = True
        Me.TxtCVOth.HelpFieldName = ""
        Me.TxtCVOth.HelpImage = Nothing
        Me.TxtCVOth.HelpKeyField = ""
        Me.TxtCVOth.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCVOth.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCVOth.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCVOth.Location = New System.Drawing.Point(347, 218)
        Me.TxtCVOth.MaxLength = 20
        Me.TxtCVOth.MaxValue = 999999999999999.0R
        Me.TxtCVOth.MinValue = 0
        Me.TxtCVOth.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.AnyChar
        Me.TxtCVOth.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.NumericOnly
        Me.TxtCVOth.Name = "TxtCVOth"
        Me.TxtCVOth.OpenHelpUp = False
        Me.TxtCVOth.PinCode = False
        Me.TxtCVOth.Size = New System.Drawing.Size(100, 21)
        Me.TxtCVOth.TabIndex = 51
        Me.TxtCVOth.TableName = ""
        Me.TxtCVOth.Text = "0"
        Me.TxtCVOth.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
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
        Me.PnlMonSel.Location = New System.Drawing.Point(1, 4)
        Me.PnlMonSel.Name = "PnlMonSel"
        Me.PnlMonSel.Size = New System.Drawing.Size(623, 33)
        Me.PnlMonSel.TabIndex = 155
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
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(644, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(142, 28)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "CENVAT CREDIT"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.White
        Me.Label25.Font = New System.Drawing.Font("Arial", 48.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label25.Location = New System.Drawing.Point(83, 94)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(624, 332)
        Me.Label25.TabIndex = 156
        Me.Label25.Text = "CENVAT CREDIT"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FrmCenVat
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(790, 520)
        Me.ControlBox = False
        Me.Controls.Add(Me.PnlEntr)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.PnlMonSel)
        Me.Controls.Add(Me.Label25)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.KeyPreview = True
        Me.Name = "FrmCenVat"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.PnlEntr.ResumeLayout(False)
        Me.PnlEntr.PerformLayout()
        Me.PnlMonSel.ResumeLayout(False)
        Me.PnlMonSel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label299 As System.Windows.Forms.Label
    Friend WithEvents BtnIServ As System.Windows.Forms.Button
    Friend WithEvents BtnGds As System.Windows.Forms.Button
    Friend WithEvents BtnInput As System.Windows.Forms.Button
    Friend WithEvents Label242 As System.Windows.Forms.Label
    Friend WithEvents Label240 As System.Windows.Forms.Label
    Friend WithEvents Label237 As System.Windows.Forms.Label
    Friend WithEvents Label235 As System.Windows.Forms.Label
    Friend WithEvents Label234 As System.Windows.Forms.Label
    Friend WithEvents Label233 As System.Windows.Forms.Label
    Friend WithEvents Label232 As System.Windows.Forms.Label
    Friend WithEvents Label231 As System.Windows.Forms.Label
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents BtnBack As System.Windows.Forms.Button
    Friend WithEvents Label236 As System.Windows.Forms.Label
    Friend WithEvents lblKCCTop As System.Windows.Forms.Label
    Friend WithEvents BtnOthr As System.Windows.Forms.Button
    Friend WithEvents BtnLTU As System.Windows.Forms.Button
    Friend WithEvents BtnDistr As System.Windows.Forms.Button
    Friend WithEvents TxtTDate As System.Windows.Forms.TextBox
    Friend WithEvents Label298 As System.Windows.Forms.Label
    Friend WithEvents TxtFDate As System.Windows.Forms.TextBox
    Friend WithEvents Label297 As System.Windows.Forms.Label
    Friend WithEvents BtnMonSel As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
End Class
