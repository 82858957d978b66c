Partial Class PrintOpt
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PrintOpt))
        Me.PnlPrnSel = New System.Windows.Forms.Panel
        Me.ChkDefStup = New System.Windows.Forms.CheckBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.BtnExt = New System.Windows.Forms.Button
        Me.Label15 = New System.Windows.Forms.Label
        Me.BtnGnrt = New System.Windows.Forms.Button
        Me.PnlPrnSet = New System.Windows.Forms.Panel
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.TxtWinLeft = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtPgLen = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtWinTop = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.ChkPrntChr = New System.Windows.Forms.CheckBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.RdDos = New System.Windows.Forms.RadioButton
        Me.RdWin = New System.Windows.Forms.RadioButton
        Me.RdSpec = New System.Windows.Forms.RadioButton
        Me.Label19 = New System.Windows.Forms.Label
        Me.LblWait = New System.Windows.Forms.Label
        Me.PgBar1 = New System.Windows.Forms.ProgressBar
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog
        Me.PnlSel = New System.Windows.Forms.Panel
        Me.BtnValidate = New System.Windows.Forms.Button
        Me.CmbFlTy = New System.Windows.Forms.ComboBox
        Me.BtnExport = New System.Windows.Forms.Button
        Me.BtnExit = New System.Windows.Forms.Button
        Me.BtnFile = New System.Windows.Forms.Button
        Me.BtnMail = New System.Windows.Forms.Button
        Me.BtnView = New System.Windows.Forms.Button
        Me.BtnPrnt = New System.Windows.Forms.Button
        Me.LblFlName = New System.Windows.Forms.Label
        Me.PnlWnPrntSt = New System.Windows.Forms.Panel
        Me.pnlDosPrinter = New System.Windows.Forms.Panel
        Me.TxtOthPrnt = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label14 = New System.Windows.Forms.Label
        Me.RdOther = New System.Windows.Forms.RadioButton
        Me.RdLpt1 = New System.Windows.Forms.RadioButton
        Me.TxtPgTo = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtNCopy = New System.Windows.Forms.NumericUpDown
        Me.BtnWnBack = New System.Windows.Forms.Button
        Me.TxtPrntName = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label7 = New System.Windows.Forms.Label
        Me.TxtPgFrom = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.BrnWnPrnt = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.RdAllPg = New System.Windows.Forms.RadioButton
        Me.RdOddPg = New System.Windows.Forms.RadioButton
        Me.RdEvenPg = New System.Windows.Forms.RadioButton
        Me.Label9 = New System.Windows.Forms.Label
        Me.RdSelPg = New System.Windows.Forms.RadioButton
        Me.PnlDosView = New System.Windows.Forms.Panel
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.BtnDosBack = New System.Windows.Forms.Button
        Me.RtbDosView = New System.Windows.Forms.RichTextBox
        Me.PnlSpcPrnt = New System.Windows.Forms.Panel
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.LblSpFileLoc = New System.Windows.Forms.Label
        Me.BtnSaveHtm = New System.Windows.Forms.Button
        Me.btnPrintPrev = New System.Windows.Forms.Button
        Me.Label25 = New System.Windows.Forms.Label
        Me.BtnViewBack = New System.Windows.Forms.Button
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser
        Me.PnlMain = New System.Windows.Forms.Panel
        Me.lblHead = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.PnlFile = New System.Windows.Forms.Panel
        Me.CmbExtn = New System.Windows.Forms.ComboBox
        Me.TxtCrtBy = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label10 = New System.Windows.Forms.Label
        Me.BtnFlBack = New System.Windows.Forms.Button
        Me.BtnFlSave = New System.Windows.Forms.Button
        Me.Label20 = New System.Windows.Forms.Label
        Me.TxtDesc1 = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label21 = New System.Windows.Forms.Label
        Me.TxtFlNm = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label23 = New System.Windows.Forms.Label
        Me.PnlEmail = New System.Windows.Forms.Panel
        Me.BtnHelp = New System.Windows.Forms.Button
        Me.BtnEmailBack = New System.Windows.Forms.Button
        Me.Label38 = New System.Windows.Forms.Label
        Me.txtFrom = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.TxtCC = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtAttach = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.BtnSendMail = New System.Windows.Forms.Button
        Me.TxtEmailDesc = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtEmailSub = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Preview = New System.Windows.Forms.PrintPreviewDialog
        Me.PnlPrnSel.SuspendLayout()
        Me.PnlPrnSet.SuspendLayout()
        Me.PnlSel.SuspendLayout()
        Me.PnlWnPrntSt.SuspendLayout()
        Me.pnlDosPrinter.SuspendLayout()
        CType(Me.TxtNCopy, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlDosView.SuspendLayout()
        Me.PnlSpcPrnt.SuspendLayout()
        Me.PnlMain.SuspendLayout()
        Me.PnlFile.SuspendLayout()
        Me.PnlEmail.SuspendLayout()
        Me.SuspendLayout()
        '
        'PnlPrnSel
        '
        Me.PnlPrnSel.BackColor = System.Drawing.Color.White
        Me.PnlPrnSel.Controls.Add(Me.ChkDefStup)
        Me.PnlPrnSel.Controls.Add(Me.Label1)
        Me.PnlPrnSel.Controls.Add(Me.Label16)
        Me.PnlPrnSel.Controls.Add(Me.Label17)
        Me.PnlPrnSel.Controls.Add(Me.BtnExt)
        Me.PnlPrnSel.Controls.Add(Me.Label15)
        Me.PnlPrnSel.Controls.Add(Me.BtnGnrt)
        Me.PnlPrnSel.Controls.Add(Me.PnlPrnSet)
        Me.PnlPrnSel.Controls.Add(Me.RdDos)
        Me.PnlPrnSel.Controls.Add(Me.RdWin)
        Me.PnlPrnSel.Controls.Add(Me.RdSpec)
        Me.PnlPrnSel.Controls.Add(Me.Label19)
        Me.PnlPrnSel.Controls.Add(Me.LblWait)
        Me.PnlPrnSel.Controls.Add(Me.PgBar1)
        Me.PnlPrnSel.Location = New System.Drawing.Point(222, 139)
        Me.PnlPrnSel.Name = "PnlPrnSel"
        Me.PnlPrnSel.Size = New System.Drawing.Size(388, 361)
        Me.PnlPrnSel.TabIndex = 0
        '
        'ChkDefStup
        '
        Me.ChkDefStup.AutoSize = True
        Me.ChkDefStup.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkDefStup.ForeColor = System.Drawing.Color.Maroon
        Me.ChkDefStup.Location = New System.Drawing.Point(152, 238)
        Me.ChkDefStup.Name = "ChkDefStup"
        Me.ChkDefStup.Padding = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.ChkDefStup.Size = New System.Drawing.Size(178, 23)
        Me.ChkDefStup.TabIndex = 262
        Me.ChkDefStup.Text = "SET AS DEFAULT PRINT SETUP"
        Me.ChkDefStup.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Gainsboro
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Maroon
        Me.Label1.Location = New System.Drawing.Point(57, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(273, 22)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "PRINT FORMAT"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label16.Location = New System.Drawing.Point(181, 91)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(144, 13)
        Me.Label16.TabIndex = 258
        Me.Label16.Text = "(Inkjet/Deskjet/Laser Printer)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label17.Location = New System.Drawing.Point(181, 66)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(144, 13)
        Me.Label17.TabIndex = 257
        Me.Label17.Text = "(Inkjet/Deskjet/Laser Printer)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'BtnExt
        '
        Me.BtnExt.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnExt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnExt.ForeColor = System.Drawing.Color.Black
        Me.BtnExt.Location = New System.Drawing.Point(57, 263)
        Me.BtnExt.Name = "BtnExt"
        Me.BtnExt.Size = New System.Drawing.Size(53, 53)
        Me.BtnExt.TabIndex = 10
        Me.BtnExt.Text = "F6" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Back"
        Me.BtnExt.UseVisualStyleBackColor = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label15.Location = New System.Drawing.Point(181, 41)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(131, 13)
        Me.Label15.TabIndex = 255
        Me.Label15.Text = "(for Dot Matrix Printer only)"
        '
        'BtnGnrt
        '
        Me.BtnGnrt.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.BtnGnrt.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGnrt.ForeColor = System.Drawing.Color.Black
        Me.BtnGnrt.Location = New System.Drawing.Point(213, 262)
        Me.BtnGnrt.Name = "BtnGnrt"
        Me.BtnGnrt.Size = New System.Drawing.Size(117, 53)
        Me.BtnGnrt.TabIndex = 9
        Me.BtnGnrt.Text = "F10" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "GENERATE"
        Me.BtnGnrt.UseVisualStyleBackColor = False
        '
        'PnlPrnSet
        '
        Me.PnlPrnSet.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlPrnSet.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PnlPrnSet.Controls.Add(Me.Label18)
        Me.PnlPrnSet.Controls.Add(Me.Label22)
        Me.PnlPrnSet.Controls.Add(Me.TxtWinLeft)
        Me.PnlPrnSet.Controls.Add(Me.TxtPgLen)
        Me.PnlPrnSet.Controls.Add(Me.TxtWinTop)
        Me.PnlPrnSet.Controls.Add(Me.Label8)
        Me.PnlPrnSet.Controls.Add(Me.Label6)
        Me.PnlPrnSet.Controls.Add(Me.ChkPrntChr)
        Me.PnlPrnSet.Controls.Add(Me.Label4)
        Me.PnlPrnSet.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PnlPrnSet.Location = New System.Drawing.Point(57, 136)
        Me.PnlPrnSet.Name = "PnlPrnSet"
        Me.PnlPrnSet.Size = New System.Drawing.Size(273, 91)
        Me.PnlPrnSet.TabIndex = 4
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Gainsboro
        Me.Label18.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label18.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Maroon
        Me.Label18.Location = New System.Drawing.Point(0, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(269, 22)
        Me.Label18.TabIndex = 259
        Me.Label18.Text = "PAGE SETUP"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Maroon
        Me.Label22.Location = New System.Drawing.Point(186, 30)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(47, 14)
        Me.Label22.TabIndex = 19
        Me.Label22.Text = "MARGIN"
        '
        'TxtWinLeft
        '
        Me.TxtWinLeft.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtWinLeft.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtWinLeft.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtWinLeft.AllowHelp = False
        Me.TxtWinLeft.AllowsNegative = False
        Me.TxtWinLeft.AllowsSpaces = True
        Me.TxtWinLeft.AllowType = False
        Me.TxtWinLeft.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.UP
        Me.TxtWinLeft.CharCase = True
        Me.TxtWinLeft.conStr = Nothing
        Me.TxtWinLeft.DecimalsPlaces = CType(0, Short)
        Me.TxtWinLeft.EnableHelpButton = False
        Me.TxtWinLeft.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtWinLeft.ForeColor = System.Drawing.Color.Black
        Me.TxtWinLeft.HasParentCntrl = True
        Me.TxtWinLeft.HelpFieldName = ""
        Me.TxtWinLeft.HelpImage = Nothing
        Me.TxtWinLeft.HelpKeyField = ""
        Me.TxtWinLeft.InActiveBackColor = System.Drawing.Color.White
        Me.TxtWinLeft.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtWinLeft.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtWinLeft.Location = New System.Drawing.Point(213, 61)
        Me.TxtWinLeft.MaxLength = 2
        Me.TxtWinLeft.MaxValue = 999999999999999.0R
        Me.TxtWinLeft.MinValue = 0.0R
        Me.TxtWinLeft.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.NUMERIC
        Me.TxtWinLeft.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.NUMERIC
        Me.TxtWinLeft.Name = "TxtWinLeft"
        Me.TxtWinLeft.OpenHelpUp = False
        Me.TxtWinLeft.PinCode = False
        Me.TxtWinLeft.Size = New System.Drawing.Size(31, 21)
        Me.TxtWinLeft.TabIndex = 7
        Me.TxtWinLeft.TableName = ""
        Me.TxtWinLeft.Text = "2"
        Me.TxtWinLeft.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtPgLen
        '
        Me.TxtPgLen.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtPgLen.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPgLen.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtPgLen.AllowHelp = False
        Me.TxtPgLen.AllowsNegative = False
        Me.TxtPgLen.AllowsSpaces = True
        Me.TxtPgLen.AllowType = False
        Me.TxtPgLen.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.UP
        Me.TxtPgLen.CharCase = True
        Me.TxtPgLen.conStr = Nothing
        Me.TxtPgLen.DecimalsPlaces = CType(0, Short)
        Me.TxtPgLen.EnableHelpButton = False
        Me.TxtPgLen.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPgLen.ForeColor = System.Drawing.Color.Black
        Me.TxtPgLen.HasParentCntrl = True
        Me.TxtPgLen.HelpFieldName = ""
        Me.TxtPgLen.HelpImage = Nothing
        Me.TxtPgLen.HelpKeyField = ""
        Me.TxtPgLen.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPgLen.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPgLen.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtPgLen.Location = New System.Drawing.Point(98, 61)
        Me.TxtPgLen.MaxLength = 2
        Me.TxtPgLen.MaxValue = 999999999999999.0R
        Me.TxtPgLen.MinValue = 0.0R
        Me.TxtPgLen.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.NUMERIC
        Me.TxtPgLen.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.NUMERIC
        Me.TxtPgLen.Name = "TxtPgLen"
        Me.TxtPgLen.OpenHelpUp = False
        Me.TxtPgLen.PinCode = False
        Me.TxtPgLen.Size = New System.Drawing.Size(33, 21)
        Me.TxtPgLen.TabIndex = 5
        Me.TxtPgLen.TableName = ""
        Me.TxtPgLen.Text = "62"
        Me.TxtPgLen.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtWinTop
        '
        Me.TxtWinTop.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtWinTop.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtWinTop.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtWinTop.AllowHelp = False
        Me.TxtWinTop.AllowsNegative = False
        Me.TxtWinTop.AllowsSpaces = True
        Me.TxtWinTop.AllowType = False
        Me.TxtWinTop.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.UP
        Me.TxtWinTop.CharCase = True
        Me.TxtWinTop.conStr = Nothing
        Me.TxtWinTop.DecimalsPlaces = CType(0, Short)
        Me.TxtWinTop.EnableHelpButton = False
        Me.TxtWinTop.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtWinTop.ForeColor = System.Drawing.Color.Black
        Me.TxtWinTop.HasParentCntrl = True
        Me.TxtWinTop.HelpFieldName = ""
        Me.TxtWinTop.HelpImage = Nothing
        Me.TxtWinTop.HelpKeyField = ""
        Me.TxtWinTop.InActiveBackColor = System.Drawing.Color.White
        Me.TxtWinTop.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtWinTop.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtWinTop.Location = New System.Drawing.Point(163, 61)
        Me.TxtWinTop.MaxLength = 2
        Me.TxtWinTop.MaxValue = 999999999999999.0R
        Me.TxtWinTop.MinValue = 0.0R
        Me.TxtWinTop.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.NUMERIC
        Me.TxtWinTop.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.NUMERIC
        Me.TxtWinTop.Name = "TxtWinTop"
        Me.TxtWinTop.OpenHelpUp = False
        Me.TxtWinTop.PinCode = False
        Me.TxtWinTop.Size = New System.Drawing.Size(31, 21)
        Me.TxtWinTop.TabIndex = 6
        Me.TxtWinTop.TableName = ""
        Me.TxtWinTop.Text = "5"
        Me.TxtWinTop.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Green
        Me.Label8.Location = New System.Drawing.Point(213, 44)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(31, 14)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "LEFT"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Maroon
        Me.Label6.Location = New System.Drawing.Point(95, 29)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(47, 28)
        Me.Label6.TabIndex = 18
        Me.Label6.Text = "PAGE" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "LENGTH"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ChkPrntChr
        '
        Me.ChkPrntChr.AutoSize = True
        Me.ChkPrntChr.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ChkPrntChr.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkPrntChr.ForeColor = System.Drawing.Color.Maroon
        Me.ChkPrntChr.Location = New System.Drawing.Point(18, 30)
        Me.ChkPrntChr.Name = "ChkPrntChr"
        Me.ChkPrntChr.Padding = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.ChkPrntChr.Size = New System.Drawing.Size(58, 51)
        Me.ChkPrntChr.TabIndex = 8
        Me.ChkPrntChr.Text = "PRINTER" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "CHAR ON"
        Me.ChkPrntChr.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkPrntChr.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Green
        Me.Label4.Location = New System.Drawing.Point(167, 44)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(27, 14)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "TOP"
        '
        'RdDos
        '
        Me.RdDos.AutoSize = True
        Me.RdDos.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RdDos.Checked = True
        Me.RdDos.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdDos.Location = New System.Drawing.Point(83, 37)
        Me.RdDos.Name = "RdDos"
        Me.RdDos.Size = New System.Drawing.Size(54, 20)
        Me.RdDos.TabIndex = 1
        Me.RdDos.TabStop = True
        Me.RdDos.Text = "DOS"
        Me.RdDos.UseVisualStyleBackColor = False
        '
        'RdWin
        '
        Me.RdWin.AutoSize = True
        Me.RdWin.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RdWin.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdWin.Location = New System.Drawing.Point(83, 62)
        Me.RdWin.Name = "RdWin"
        Me.RdWin.Size = New System.Drawing.Size(83, 20)
        Me.RdWin.TabIndex = 2
        Me.RdWin.Text = "WINDOW"
        Me.RdWin.UseVisualStyleBackColor = False
        '
        'RdSpec
        '
        Me.RdSpec.AutoSize = True
        Me.RdSpec.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RdSpec.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdSpec.Location = New System.Drawing.Point(83, 87)
        Me.RdSpec.Name = "RdSpec"
        Me.RdSpec.Size = New System.Drawing.Size(81, 20)
        Me.RdSpec.TabIndex = 3
        Me.RdSpec.Text = "SPECIAL"
        Me.RdSpec.UseVisualStyleBackColor = False
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label19.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Maroon
        Me.Label19.Location = New System.Drawing.Point(57, 8)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(273, 119)
        Me.Label19.TabIndex = 259
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblWait
        '
        Me.LblWait.BackColor = System.Drawing.Color.White
        Me.LblWait.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWait.ForeColor = System.Drawing.Color.DarkRed
        Me.LblWait.Location = New System.Drawing.Point(13, 321)
        Me.LblWait.Name = "LblWait"
        Me.LblWait.Size = New System.Drawing.Size(362, 32)
        Me.LblWait.TabIndex = 260
        Me.LblWait.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PgBar1
        '
        Me.PgBar1.BackColor = System.Drawing.Color.Yellow
        Me.PgBar1.Location = New System.Drawing.Point(13, 321)
        Me.PgBar1.Name = "PgBar1"
        Me.PgBar1.Size = New System.Drawing.Size(362, 32)
        Me.PgBar1.Step = 1
        Me.PgBar1.TabIndex = 2
        Me.PgBar1.Visible = False
        '
        'PnlSel
        '
        Me.PnlSel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlSel.Controls.Add(Me.BtnValidate)
        Me.PnlSel.Controls.Add(Me.CmbFlTy)
        Me.PnlSel.Controls.Add(Me.BtnExport)
        Me.PnlSel.Controls.Add(Me.BtnExit)
        Me.PnlSel.Controls.Add(Me.BtnFile)
        Me.PnlSel.Controls.Add(Me.BtnMail)
        Me.PnlSel.Controls.Add(Me.BtnView)
        Me.PnlSel.Controls.Add(Me.BtnPrnt)
        Me.PnlSel.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PnlSel.Location = New System.Drawing.Point(44, 139)
        Me.PnlSel.Name = "PnlSel"
        Me.PnlSel.Size = New System.Drawing.Size(717, 361)
        Me.PnlSel.TabIndex = 1
        Me.PnlSel.Visible = False
        '
        'BtnValidate
        '
        Me.BtnValidate.BackColor = System.Drawing.Color.Ivory
        Me.BtnValidate.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnValidate.FlatAppearance.BorderSize = 4
        Me.BtnValidate.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnValidate.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BtnValidate.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.BtnValidate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnValidate.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnValidate.ForeColor = System.Drawing.Color.Black
        Me.BtnValidate.Location = New System.Drawing.Point(441, 141)
        Me.BtnValidate.Name = "BtnValidate"
        Me.BtnValidate.Size = New System.Drawing.Size(95, 62)
        Me.BtnValidate.TabIndex = 28
        Me.BtnValidate.Text = "&VALIDATE" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F7)"
        Me.BtnValidate.UseVisualStyleBackColor = False
        '
        'CmbFlTy
        '
        Me.CmbFlTy.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbFlTy.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmbFlTy.FormattingEnabled = True
        Me.CmbFlTy.Location = New System.Drawing.Point(324, 212)
        Me.CmbFlTy.Name = "CmbFlTy"
        Me.CmbFlTy.Size = New System.Drawing.Size(87, 22)
        Me.CmbFlTy.TabIndex = 27
        '
        'BtnExport
        '
        Me.BtnExport.BackColor = System.Drawing.Color.Ivory
        Me.BtnExport.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnExport.FlatAppearance.BorderSize = 4
        Me.BtnExport.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnExport.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BtnExport.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.BtnExport.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnExport.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnExport.ForeColor = System.Drawing.Color.Black
        Me.BtnExport.Location = New System.Drawing.Point(320, 141)
        Me.BtnExport.Name = "BtnExport"
        Me.BtnExport.Size = New System.Drawing.Size(95, 62)
        Me.BtnExport.TabIndex = 6
        Me.BtnExport.Text = "&EXPORT" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F6)"
        Me.BtnExport.UseVisualStyleBackColor = False
        '
        'BtnExit
        '
        Me.BtnExit.BackColor = System.Drawing.Color.SeaShell
        Me.BtnExit.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnExit.FlatAppearance.BorderSize = 3
        Me.BtnExit.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnExit.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BtnExit.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.BtnExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnExit.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnExit.ForeColor = System.Drawing.Color.Black
        Me.BtnExit.Location = New System.Drawing.Point(317, 256)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Size = New System.Drawing.Size(95, 50)
        Me.BtnExit.TabIndex = 8
        Me.BtnExit.Text = "&BACK" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F10) "
        Me.BtnExit.UseVisualStyleBackColor = False
        '
        'BtnFile
        '
        Me.BtnFile.BackColor = System.Drawing.Color.Ivory
        Me.BtnFile.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnFile.FlatAppearance.BorderSize = 4
        Me.BtnFile.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnFile.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BtnFile.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.BtnFile.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnFile.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnFile.ForeColor = System.Drawing.Color.Black
        Me.BtnFile.Location = New System.Drawing.Point(198, 141)
        Me.BtnFile.Name = "BtnFile"
        Me.BtnFile.Size = New System.Drawing.Size(95, 62)
        Me.BtnFile.TabIndex = 5
        Me.BtnFile.Text = "&COPY" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F5)  "
        Me.BtnFile.UseVisualStyleBackColor = False
        '
        'BtnMail
        '
        Me.BtnMail.BackColor = System.Drawing.Color.Ivory
        Me.BtnMail.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnMail.FlatAppearance.BorderSize = 4
        Me.BtnMail.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnMail.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BtnMail.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.BtnMail.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnMail.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnMail.ForeColor = System.Drawing.Color.Black
        Me.BtnMail.Location = New System.Drawing.Point(441, 54)
        Me.BtnMail.Name = "BtnMail"
        Me.BtnMail.Size = New System.Drawing.Size(95, 62)
        Me.BtnMail.TabIndex = 4
        Me.BtnMail.Text = "E-&MAIL" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F4)"
        Me.BtnMail.UseVisualStyleBackColor = False
        '
        'BtnView
        '
        Me.BtnView.BackColor = System.Drawing.Color.Ivory
        Me.BtnView.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnView.FlatAppearance.BorderSize = 4
        Me.BtnView.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnView.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BtnView.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.BtnView.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnView.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnView.ForeColor = System.Drawing.Color.Black
        Me.BtnView.Location = New System.Drawing.Point(198, 54)
        Me.BtnView.Name = "BtnView"
        Me.BtnView.Size = New System.Drawing.Size(95, 62)
        Me.BtnView.TabIndex = 2
        Me.BtnView.Text = "&VIEW" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F2)"
        Me.BtnView.UseVisualStyleBackColor = False
        '
        'BtnPrnt
        '
        Me.BtnPrnt.BackColor = System.Drawing.Color.Ivory
        Me.BtnPrnt.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnPrnt.FlatAppearance.BorderSize = 4
        Me.BtnPrnt.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnPrnt.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BtnPrnt.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.BtnPrnt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnPrnt.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPrnt.ForeColor = System.Drawing.Color.Black
        Me.BtnPrnt.Location = New System.Drawing.Point(320, 54)
        Me.BtnPrnt.Name = "BtnPrnt"
        Me.BtnPrnt.Size = New System.Drawing.Size(95, 62)
        Me.BtnPrnt.TabIndex = 3
        Me.BtnPrnt.Text = "&PRINT" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F3)  "
        Me.BtnPrnt.UseVisualStyleBackColor = False
        '
        'LblFlName
        '
        Me.LblFlName.AllowDrop = True
        Me.LblFlName.BackColor = System.Drawing.Color.Transparent
        Me.LblFlName.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFlName.ForeColor = System.Drawing.Color.Green
        Me.LblFlName.Location = New System.Drawing.Point(10, 100)
        Me.LblFlName.Name = "LblFlName"
        Me.LblFlName.Size = New System.Drawing.Size(770, 28)
        Me.LblFlName.TabIndex = 18
        Me.LblFlName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlWnPrntSt
        '
        Me.PnlWnPrntSt.BackColor = System.Drawing.Color.White
        Me.PnlWnPrntSt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlWnPrntSt.Controls.Add(Me.pnlDosPrinter)
        Me.PnlWnPrntSt.Controls.Add(Me.TxtPgTo)
        Me.PnlWnPrntSt.Controls.Add(Me.TxtNCopy)
        Me.PnlWnPrntSt.Controls.Add(Me.BtnWnBack)
        Me.PnlWnPrntSt.Controls.Add(Me.TxtPrntName)
        Me.PnlWnPrntSt.Controls.Add(Me.Label7)
        Me.PnlWnPrntSt.Controls.Add(Me.TxtPgFrom)
        Me.PnlWnPrntSt.Controls.Add(Me.Label3)
        Me.PnlWnPrntSt.Controls.Add(Me.Label11)
        Me.PnlWnPrntSt.Controls.Add(Me.Label5)
        Me.PnlWnPrntSt.Controls.Add(Me.BrnWnPrnt)
        Me.PnlWnPrntSt.Controls.Add(Me.Button5)
        Me.PnlWnPrntSt.Controls.Add(Me.RdAllPg)
        Me.PnlWnPrntSt.Controls.Add(Me.RdOddPg)
        Me.PnlWnPrntSt.Controls.Add(Me.RdEvenPg)
        Me.PnlWnPrntSt.Controls.Add(Me.Label9)
        Me.PnlWnPrntSt.Controls.Add(Me.RdSelPg)
        Me.PnlWnPrntSt.Location = New System.Drawing.Point(222, 139)
        Me.PnlWnPrntSt.Name = "PnlWnPrntSt"
        Me.PnlWnPrntSt.Size = New System.Drawing.Size(388, 361)
        Me.PnlWnPrntSt.TabIndex = 0
        Me.PnlWnPrntSt.Visible = False
        '
        'pnlDosPrinter
        '
        Me.pnlDosPrinter.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnlDosPrinter.Controls.Add(Me.TxtOthPrnt)
        Me.pnlDosPrinter.Controls.Add(Me.Label14)
        Me.pnlDosPrinter.Controls.Add(Me.RdOther)
        Me.pnlDosPrinter.Controls.Add(Me.RdLpt1)
        Me.pnlDosPrinter.Location = New System.Drawing.Point(25, 233)
        Me.pnlDosPrinter.Name = "pnlDosPrinter"
        Me.pnlDosPrinter.Size = New System.Drawing.Size(343, 56)
        Me.pnlDosPrinter.TabIndex = 9
        '
        'TxtOthPrnt
        '
        Me.TxtOthPrnt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtOthPrnt.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtOthPrnt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtOthPrnt.AllowHelp = False
        Me.TxtOthPrnt.AllowsNegative = False
        Me.TxtOthPrnt.AllowsSpaces = True
        Me.TxtOthPrnt.AllowType = False
        Me.TxtOthPrnt.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.UP
        Me.TxtOthPrnt.BackColor = System.Drawing.Color.White
        Me.TxtOthPrnt.CharCase = True
        Me.TxtOthPrnt.conStr = Nothing
        Me.TxtOthPrnt.DecimalsPlaces = CType(0, Short)
        Me.TxtOthPrnt.EnableHelpButton = False
        Me.TxtOthPrnt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOthPrnt.ForeColor = System.Drawing.Color.Black
        Me.TxtOthPrnt.HasParentCntrl = True
        Me.TxtOthPrnt.HelpFieldName = ""
        Me.TxtOthPrnt.HelpImage = Nothing
        Me.TxtOthPrnt.HelpKeyField = ""
        Me.TxtOthPrnt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtOthPrnt.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtOthPrnt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtOthPrnt.Location = New System.Drawing.Point(185, 27)
        Me.TxtOthPrnt.MaxValue = 999999999999999.0R
        Me.TxtOthPrnt.MinValue = 0.0R
        Me.TxtOthPrnt.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.TEXT
        Me.TxtOthPrnt.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.NUMERIC
        Me.TxtOthPrnt.Name = "TxtOthPrnt"
        Me.TxtOthPrnt.OpenHelpUp = False
        Me.TxtOthPrnt.PinCode = False
        Me.TxtOthPrnt.Size = New System.Drawing.Size(144, 21)
        Me.TxtOthPrnt.TabIndex = 11
        Me.TxtOthPrnt.TableName = ""
        Me.TxtOthPrnt.Visible = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Firebrick
        Me.Label14.Location = New System.Drawing.Point(8, 6)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(100, 15)
        Me.Label14.TabIndex = 26
        Me.Label14.Text = "PRINT ON PORT"
        '
        'RdOther
        '
        Me.RdOther.AutoSize = True
        Me.RdOther.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdOther.Location = New System.Drawing.Point(114, 28)
        Me.RdOther.Name = "RdOther"
        Me.RdOther.Size = New System.Drawing.Size(67, 19)
        Me.RdOther.TabIndex = 10
        Me.RdOther.Text = "OTHER"
        Me.RdOther.UseVisualStyleBackColor = True
        '
        'RdLpt1
        '
        Me.RdLpt1.AutoSize = True
        Me.RdLpt1.Checked = True
        Me.RdLpt1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdLpt1.Location = New System.Drawing.Point(114, 4)
        Me.RdLpt1.Name = "RdLpt1"
        Me.RdLpt1.Size = New System.Drawing.Size(54, 19)
        Me.RdLpt1.TabIndex = 9
        Me.RdLpt1.TabStop = True
        Me.RdLpt1.Text = "LPT1"
        Me.RdLpt1.UseVisualStyleBackColor = True
        '
        'TxtPgTo
        '
        Me.TxtPgTo.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtPgTo.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPgTo.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtPgTo.AllowHelp = False
        Me.TxtPgTo.AllowsNegative = False
        Me.TxtPgTo.AllowsSpaces = True
        Me.TxtPgTo.AllowType = False
        Me.TxtPgTo.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.UP
        Me.TxtPgTo.BackColor = System.Drawing.Color.White
        Me.TxtPgTo.CharCase = True
        Me.TxtPgTo.conStr = Nothing
        Me.TxtPgTo.DecimalsPlaces = CType(0, Short)
        Me.TxtPgTo.Enabled = False
        Me.TxtPgTo.EnableHelpButton = False
        Me.TxtPgTo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPgTo.ForeColor = System.Drawing.Color.Black
        Me.TxtPgTo.HasParentCntrl = True
        Me.TxtPgTo.HelpFieldName = ""
        Me.TxtPgTo.HelpImage = Nothing
        Me.TxtPgTo.HelpKeyField = ""
        Me.TxtPgTo.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPgTo.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPgTo.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtPgTo.Location = New System.Drawing.Point(310, 121)
        Me.TxtPgTo.MaxValue = 999999999999999.0R
        Me.TxtPgTo.MinValue = 0.0R
        Me.TxtPgTo.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.NUMERIC
        Me.TxtPgTo.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.NUMERIC
        Me.TxtPgTo.Name = "TxtPgTo"
        Me.TxtPgTo.OpenHelpUp = False
        Me.TxtPgTo.PinCode = False
        Me.TxtPgTo.Size = New System.Drawing.Size(44, 21)
        Me.TxtPgTo.TabIndex = 5
        Me.TxtPgTo.TableName = ""
        Me.TxtPgTo.Text = "0"
        Me.TxtPgTo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtNCopy
        '
        Me.TxtNCopy.BackColor = System.Drawing.Color.White
        Me.TxtNCopy.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNCopy.Location = New System.Drawing.Point(139, 201)
        Me.TxtNCopy.Name = "TxtNCopy"
        Me.TxtNCopy.Size = New System.Drawing.Size(49, 21)
        Me.TxtNCopy.TabIndex = 8
        Me.TxtNCopy.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtNCopy.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'BtnWnBack
        '
        Me.BtnWnBack.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnWnBack.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnWnBack.Location = New System.Drawing.Point(33, 296)
        Me.BtnWnBack.Name = "BtnWnBack"
        Me.BtnWnBack.Size = New System.Drawing.Size(49, 49)
        Me.BtnWnBack.TabIndex = 13
        Me.BtnWnBack.Text = "F6" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Back"
        Me.BtnWnBack.UseVisualStyleBackColor = False
        '
        'TxtPrntName
        '
        Me.TxtPrntName.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtPrntName.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPrntName.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtPrntName.AllowHelp = False
        Me.TxtPrntName.AllowsNegative = False
        Me.TxtPrntName.AllowsSpaces = True
        Me.TxtPrntName.AllowType = False
        Me.TxtPrntName.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.UP
        Me.TxtPrntName.BackColor = System.Drawing.Color.White
        Me.TxtPrntName.CharCase = True
        Me.TxtPrntName.conStr = Nothing
        Me.TxtPrntName.DecimalsPlaces = CType(0, Short)
        Me.TxtPrntName.EnableHelpButton = False
        Me.TxtPrntName.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPrntName.ForeColor = System.Drawing.Color.Black
        Me.TxtPrntName.HasParentCntrl = True
        Me.TxtPrntName.HelpFieldName = ""
        Me.TxtPrntName.HelpImage = Nothing
        Me.TxtPrntName.HelpKeyField = ""
        Me.TxtPrntName.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPrntName.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPrntName.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtPrntName.Location = New System.Drawing.Point(36, 39)
        Me.TxtPrntName.MaxValue = 999999999999999.0R
        Me.TxtPrntName.MinValue = 0.0R
        Me.TxtPrntName.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.TEXT
        Me.TxtPrntName.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.NUMERIC
        Me.TxtPrntName.Name = "TxtPrntName"
        Me.TxtPrntName.OpenHelpUp = False
        Me.TxtPrntName.PinCode = False
        Me.TxtPrntName.Size = New System.Drawing.Size(268, 21)
        Me.TxtPrntName.TabIndex = 1
        Me.TxtPrntName.TableName = ""
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(33, 204)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(95, 15)
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "NO. OF COPIES"
        '
        'TxtPgFrom
        '
        Me.TxtPgFrom.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtPgFrom.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPgFrom.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtPgFrom.AllowHelp = False
        Me.TxtPgFrom.AllowsNegative = False
        Me.TxtPgFrom.AllowsSpaces = True
        Me.TxtPgFrom.AllowType = False
        Me.TxtPgFrom.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.UP
        Me.TxtPgFrom.BackColor = System.Drawing.Color.White
        Me.TxtPgFrom.CharCase = True
        Me.TxtPgFrom.conStr = Nothing
        Me.TxtPgFrom.DecimalsPlaces = CType(0, Short)
        Me.TxtPgFrom.Enabled = False
        Me.TxtPgFrom.EnableHelpButton = False
        Me.TxtPgFrom.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPgFrom.ForeColor = System.Drawing.Color.Black
        Me.TxtPgFrom.HasParentCntrl = True
        Me.TxtPgFrom.HelpFieldName = ""
        Me.TxtPgFrom.HelpImage = Nothing
        Me.TxtPgFrom.HelpKeyField = ""
        Me.TxtPgFrom.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPgFrom.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPgFrom.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtPgFrom.Location = New System.Drawing.Point(236, 121)
        Me.TxtPgFrom.MaxValue = 999999999999999.0R
        Me.TxtPgFrom.MinValue = 0.0R
        Me.TxtPgFrom.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.NUMERIC
        Me.TxtPgFrom.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.NUMERIC
        Me.TxtPgFrom.Name = "TxtPgFrom"
        Me.TxtPgFrom.OpenHelpUp = False
        Me.TxtPgFrom.PinCode = False
        Me.TxtPgFrom.Size = New System.Drawing.Size(44, 21)
        Me.TxtPgFrom.TabIndex = 4
        Me.TxtPgFrom.TableName = ""
        Me.TxtPgFrom.Text = "0"
        Me.TxtPgFrom.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(282, 124)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(26, 15)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "TO "
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(33, 21)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(110, 15)
        Me.Label11.TabIndex = 33
        Me.Label11.Text = "SELECT PRINTER"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Firebrick
        Me.Label5.Location = New System.Drawing.Point(33, 77)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(86, 15)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "PRINT PAGES"
        '
        'BrnWnPrnt
        '
        Me.BrnWnPrnt.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.BrnWnPrnt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BrnWnPrnt.Location = New System.Drawing.Point(285, 296)
        Me.BrnWnPrnt.Name = "BrnWnPrnt"
        Me.BrnWnPrnt.Size = New System.Drawing.Size(69, 49)
        Me.BrnWnPrnt.TabIndex = 12
        Me.BrnWnPrnt.Text = "F10" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&PRINT"
        Me.BrnWnPrnt.UseVisualStyleBackColor = False
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.PapayaWhip
        Me.Button5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.Location = New System.Drawing.Point(310, 37)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(44, 23)
        Me.Button5.TabIndex = 31
        Me.Button5.Text = "List"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'RdAllPg
        '
        Me.RdAllPg.AutoSize = True
        Me.RdAllPg.Checked = True
        Me.RdAllPg.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdAllPg.Location = New System.Drawing.Point(139, 75)
        Me.RdAllPg.Name = "RdAllPg"
        Me.RdAllPg.Size = New System.Drawing.Size(89, 19)
        Me.RdAllPg.TabIndex = 2
        Me.RdAllPg.TabStop = True
        Me.RdAllPg.Text = "ALL PAGES"
        Me.RdAllPg.UseVisualStyleBackColor = True
        '
        'RdOddPg
        '
        Me.RdOddPg.AutoSize = True
        Me.RdOddPg.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdOddPg.Location = New System.Drawing.Point(139, 144)
        Me.RdOddPg.Name = "RdOddPg"
        Me.RdOddPg.Size = New System.Drawing.Size(95, 19)
        Me.RdOddPg.TabIndex = 6
        Me.RdOddPg.Text = "ODD PAGES"
        Me.RdOddPg.UseVisualStyleBackColor = True
        '
        'RdEvenPg
        '
        Me.RdEvenPg.AutoSize = True
        Me.RdEvenPg.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdEvenPg.Location = New System.Drawing.Point(139, 168)
        Me.RdEvenPg.Name = "RdEvenPg"
        Me.RdEvenPg.Size = New System.Drawing.Size(100, 19)
        Me.RdEvenPg.TabIndex = 7
        Me.RdEvenPg.Text = "EVEN PAGES"
        Me.RdEvenPg.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(156, 124)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(76, 15)
        Me.Label9.TabIndex = 13
        Me.Label9.Text = "PAGE FROM"
        '
        'RdSelPg
        '
        Me.RdSelPg.AutoSize = True
        Me.RdSelPg.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdSelPg.Location = New System.Drawing.Point(139, 99)
        Me.RdSelPg.Name = "RdSelPg"
        Me.RdSelPg.Size = New System.Drawing.Size(124, 19)
        Me.RdSelPg.TabIndex = 3
        Me.RdSelPg.Text = "SELECTED PAGE"
        Me.RdSelPg.UseVisualStyleBackColor = True
        '
        'PnlDosView
        '
        Me.PnlDosView.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlDosView.Controls.Add(Me.Label33)
        Me.PnlDosView.Controls.Add(Me.Label32)
        Me.PnlDosView.Controls.Add(Me.Label31)
        Me.PnlDosView.Controls.Add(Me.Label28)
        Me.PnlDosView.Controls.Add(Me.Label27)
        Me.PnlDosView.Controls.Add(Me.Label26)
        Me.PnlDosView.Controls.Add(Me.Label24)
        Me.PnlDosView.Controls.Add(Me.BtnDosBack)
        Me.PnlDosView.Controls.Add(Me.RtbDosView)
        Me.PnlDosView.Location = New System.Drawing.Point(2, 2)
        Me.PnlDosView.Name = "PnlDosView"
        Me.PnlDosView.Size = New System.Drawing.Size(794, 519)
        Me.PnlDosView.TabIndex = 250
        Me.PnlDosView.Visible = False
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.ForeColor = System.Drawing.Color.Purple
        Me.Label33.Location = New System.Drawing.Point(366, 478)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(109, 13)
        Me.Label33.TabIndex = 47
        Me.Label33.Text = "(Alt+L) Go to Line No."
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.ForeColor = System.Drawing.Color.Olive
        Me.Label32.Location = New System.Drawing.Point(588, 478)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(107, 13)
        Me.Label32.TabIndex = 46
        Me.Label32.Text = "(F3) Continue Search"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.ForeColor = System.Drawing.Color.Green
        Me.Label31.Location = New System.Drawing.Point(496, 478)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(77, 13)
        Me.Label31.TabIndex = 45
        Me.Label31.Text = "(Ctrl+F) Search"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.White
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(103, 495)
        Me.Label28.Name = "Label28"
        Me.Label28.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.Label28.Size = New System.Drawing.Size(38, 13)
        Me.Label28.TabIndex = 13
        Me.Label28.Text = "(1,1)"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.White
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(21, 495)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(76, 13)
        Me.Label27.TabIndex = 12
        Me.Label27.Text = "Generated File"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(21, 476)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(28, 13)
        Me.Label26.TabIndex = 11
        Me.Label26.Text = "(1,1)"
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.LightSalmon
        Me.Label24.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.White
        Me.Label24.Location = New System.Drawing.Point(284, 9)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(219, 28)
        Me.Label24.TabIndex = 10
        Me.Label24.Text = "DOS PRINT VIEW"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtnDosBack
        '
        Me.BtnDosBack.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnDosBack.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDosBack.ForeColor = System.Drawing.Color.Black
        Me.BtnDosBack.Location = New System.Drawing.Point(701, 473)
        Me.BtnDosBack.Name = "BtnDosBack"
        Me.BtnDosBack.Size = New System.Drawing.Size(60, 40)
        Me.BtnDosBack.TabIndex = 9
        Me.BtnDosBack.Text = "Esc." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Back"
        Me.BtnDosBack.UseVisualStyleBackColor = False
        '
        'RtbDosView
        '
        Me.RtbDosView.AcceptsTab = True
        Me.RtbDosView.AutoWordSelection = True
        Me.RtbDosView.BackColor = System.Drawing.Color.White
        Me.RtbDosView.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RtbDosView.EnableAutoDragDrop = True
        Me.RtbDosView.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RtbDosView.HideSelection = False
        Me.RtbDosView.Location = New System.Drawing.Point(20, 43)
        Me.RtbDosView.Margin = New System.Windows.Forms.Padding(0)
        Me.RtbDosView.Name = "RtbDosView"
        Me.RtbDosView.ReadOnly = True
        Me.RtbDosView.ShowSelectionMargin = True
        Me.RtbDosView.Size = New System.Drawing.Size(741, 427)
        Me.RtbDosView.TabIndex = 8
        Me.RtbDosView.Text = "123456789012345678901234567890123456789012345678901234567890123456789012345678"
        Me.RtbDosView.WordWrap = False
        '
        'PnlSpcPrnt
        '
        Me.PnlSpcPrnt.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PnlSpcPrnt.Controls.Add(Me.Label30)
        Me.PnlSpcPrnt.Controls.Add(Me.Label29)
        Me.PnlSpcPrnt.Controls.Add(Me.LblSpFileLoc)
        Me.PnlSpcPrnt.Controls.Add(Me.BtnSaveHtm)
        Me.PnlSpcPrnt.Controls.Add(Me.btnPrintPrev)
        Me.PnlSpcPrnt.Controls.Add(Me.Label25)
        Me.PnlSpcPrnt.Controls.Add(Me.BtnViewBack)
        Me.PnlSpcPrnt.Controls.Add(Me.WebBrowser1)
        Me.PnlSpcPrnt.Location = New System.Drawing.Point(2, 2)
        Me.PnlSpcPrnt.Name = "PnlSpcPrnt"
        Me.PnlSpcPrnt.Size = New System.Drawing.Size(789, 523)
        Me.PnlSpcPrnt.TabIndex = 40
        Me.PnlSpcPrnt.Visible = False
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(502, 473)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(77, 13)
        Me.Label30.TabIndex = 44
        Me.Label30.Text = "(Ctrl+F) Search"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(93, 492)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(48, 13)
        Me.Label29.TabIndex = 43
        Me.Label29.Text = "Location"
        '
        'LblSpFileLoc
        '
        Me.LblSpFileLoc.BackColor = System.Drawing.Color.White
        Me.LblSpFileLoc.ForeColor = System.Drawing.Color.Black
        Me.LblSpFileLoc.Location = New System.Drawing.Point(147, 492)
        Me.LblSpFileLoc.Name = "LblSpFileLoc"
        Me.LblSpFileLoc.Size = New System.Drawing.Size(443, 13)
        Me.LblSpFileLoc.TabIndex = 42
        Me.LblSpFileLoc.Text = "Generated File"
        '
        'BtnSaveHtm
        '
        Me.BtnSaveHtm.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnSaveHtm.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSaveHtm.ForeColor = System.Drawing.Color.Black
        Me.BtnSaveHtm.Location = New System.Drawing.Point(597, 476)
        Me.BtnSaveHtm.Name = "BtnSaveHtm"
        Me.BtnSaveHtm.Size = New System.Drawing.Size(60, 40)
        Me.BtnSaveHtm.TabIndex = 41
        Me.BtnSaveHtm.Text = "F10" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Save File"
        Me.BtnSaveHtm.UseVisualStyleBackColor = False
        Me.BtnSaveHtm.Visible = False
        '
        'btnPrintPrev
        '
        Me.btnPrintPrev.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnPrintPrev.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrintPrev.ForeColor = System.Drawing.Color.Black
        Me.btnPrintPrev.Location = New System.Drawing.Point(670, 476)
        Me.btnPrintPrev.Name = "btnPrintPrev"
        Me.btnPrintPrev.Size = New System.Drawing.Size(91, 40)
        Me.btnPrintPrev.TabIndex = 40
        Me.btnPrintPrev.Text = "F8" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Print Preview"
        Me.btnPrintPrev.UseVisualStyleBackColor = False
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.LightSalmon
        Me.Label25.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.White
        Me.Label25.Location = New System.Drawing.Point(289, 9)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(216, 28)
        Me.Label25.TabIndex = 39
        Me.Label25.Text = "SPECIAL PRINT VIEW"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label25.UseMnemonic = False
        '
        'BtnViewBack
        '
        Me.BtnViewBack.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnViewBack.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnViewBack.ForeColor = System.Drawing.Color.Black
        Me.BtnViewBack.Location = New System.Drawing.Point(20, 476)
        Me.BtnViewBack.Name = "BtnViewBack"
        Me.BtnViewBack.Size = New System.Drawing.Size(60, 40)
        Me.BtnViewBack.TabIndex = 38
        Me.BtnViewBack.Text = "Esc." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Back"
        Me.BtnViewBack.UseVisualStyleBackColor = False
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Location = New System.Drawing.Point(3, 50)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(788, 416)
        Me.WebBrowser1.TabIndex = 36
        '
        'PnlMain
        '
        Me.PnlMain.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlMain.Controls.Add(Me.lblHead)
        Me.PnlMain.Controls.Add(Me.LblFlName)
        Me.PnlMain.Controls.Add(Me.Label2)
        Me.PnlMain.Controls.Add(Me.Label13)
        Me.PnlMain.Controls.Add(Me.PnlPrnSel)
        Me.PnlMain.Controls.Add(Me.PnlEmail)
        Me.PnlMain.Controls.Add(Me.PnlSel)
        Me.PnlMain.Controls.Add(Me.PnlWnPrntSt)
        Me.PnlMain.Controls.Add(Me.PnlFile)
        Me.PnlMain.Location = New System.Drawing.Point(2, 2)
        Me.PnlMain.Name = "PnlMain"
        Me.PnlMain.Size = New System.Drawing.Size(791, 523)
        Me.PnlMain.TabIndex = 0
        '
        'lblHead
        '
        Me.lblHead.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblHead.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblHead.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHead.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblHead.Location = New System.Drawing.Point(219, 50)
        Me.lblHead.Name = "lblHead"
        Me.lblHead.Size = New System.Drawing.Size(373, 22)
        Me.lblHead.TabIndex = 22
        Me.lblHead.Text = "PRINT MANAGER"
        Me.lblHead.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(355, 87)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(103, 13)
        Me.Label2.TabIndex = 20
        Me.Label2.Text = "LOCATION OF FILE"
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.LightSalmon
        Me.Label13.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Location = New System.Drawing.Point(314, 14)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(191, 34)
        Me.Label13.TabIndex = 19
        Me.Label13.Text = "PRINT MANAGER"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlFile
        '
        Me.PnlFile.Controls.Add(Me.CmbExtn)
        Me.PnlFile.Controls.Add(Me.TxtCrtBy)
        Me.PnlFile.Controls.Add(Me.Label10)
        Me.PnlFile.Controls.Add(Me.BtnFlBack)
        Me.PnlFile.Controls.Add(Me.BtnFlSave)
        Me.PnlFile.Controls.Add(Me.Label20)
        Me.PnlFile.Controls.Add(Me.TxtDesc1)
        Me.PnlFile.Controls.Add(Me.Label21)
        Me.PnlFile.Controls.Add(Me.TxtFlNm)
        Me.PnlFile.Controls.Add(Me.Label23)
        Me.PnlFile.Location = New System.Drawing.Point(160, 139)
        Me.PnlFile.Name = "PnlFile"
        Me.PnlFile.Size = New System.Drawing.Size(497, 361)
        Me.PnlFile.TabIndex = 21
        Me.PnlFile.Visible = False
        '
        'CmbExtn
        '
        Me.CmbExtn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbExtn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmbExtn.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbExtn.FormattingEnabled = True
        Me.CmbExtn.Items.AddRange(New Object() {".Txt", ".Doc", ".Html"})
        Me.CmbExtn.Location = New System.Drawing.Point(310, 144)
        Me.CmbExtn.Name = "CmbExtn"
        Me.CmbExtn.Size = New System.Drawing.Size(51, 22)
        Me.CmbExtn.TabIndex = 1
        '
        'TxtCrtBy
        '
        Me.TxtCrtBy.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCrtBy.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtCrtBy.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCrtBy.AllowHelp = False
        Me.TxtCrtBy.AllowsNegative = False
        Me.TxtCrtBy.AllowsSpaces = True
        Me.TxtCrtBy.AllowType = False
        Me.TxtCrtBy.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.UP
        Me.TxtCrtBy.CharCase = True
        Me.TxtCrtBy.conStr = Nothing
        Me.TxtCrtBy.DecimalsPlaces = CType(0, Short)
        Me.TxtCrtBy.EnableHelpButton = False
        Me.TxtCrtBy.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCrtBy.ForeColor = System.Drawing.Color.Black
        Me.TxtCrtBy.HasParentCntrl = True
        Me.TxtCrtBy.HelpFieldName = ""
        Me.TxtCrtBy.HelpImage = Nothing
        Me.TxtCrtBy.HelpKeyField = ""
        Me.TxtCrtBy.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCrtBy.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtCrtBy.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCrtBy.Location = New System.Drawing.Point(137, 204)
        Me.TxtCrtBy.MaxLength = 50
        Me.TxtCrtBy.MaxValue = 999999999999999.0R
        Me.TxtCrtBy.MinValue = 0.0R
        Me.TxtCrtBy.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.TEXT
        Me.TxtCrtBy.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.NUMERIC
        Me.TxtCrtBy.Name = "TxtCrtBy"
        Me.TxtCrtBy.OpenHelpUp = False
        Me.TxtCrtBy.PinCode = False
        Me.TxtCrtBy.Size = New System.Drawing.Size(334, 21)
        Me.TxtCrtBy.TabIndex = 3
        Me.TxtCrtBy.TableName = ""
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(43, 209)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(82, 15)
        Me.Label10.TabIndex = 45
        Me.Label10.Text = "CREATED BY"
        '
        'BtnFlBack
        '
        Me.BtnFlBack.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnFlBack.ForeColor = System.Drawing.Color.Black
        Me.BtnFlBack.Location = New System.Drawing.Point(39, 270)
        Me.BtnFlBack.Name = "BtnFlBack"
        Me.BtnFlBack.Size = New System.Drawing.Size(60, 40)
        Me.BtnFlBack.TabIndex = 5
        Me.BtnFlBack.Text = "F6" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&BACK"
        Me.BtnFlBack.UseVisualStyleBackColor = True
        '
        'BtnFlSave
        '
        Me.BtnFlSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.BtnFlSave.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnFlSave.Location = New System.Drawing.Point(408, 270)
        Me.BtnFlSave.Name = "BtnFlSave"
        Me.BtnFlSave.Size = New System.Drawing.Size(60, 40)
        Me.BtnFlSave.TabIndex = 4
        Me.BtnFlSave.Text = "F10" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&SAVE"
        Me.BtnFlSave.UseVisualStyleBackColor = False
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Maroon
        Me.Label20.Location = New System.Drawing.Point(195, 93)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(105, 16)
        Me.Label20.TabIndex = 41
        Me.Label20.Text = "FILE MANAGER"
        '
        'TxtDesc1
        '
        Me.TxtDesc1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtDesc1.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtDesc1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtDesc1.AllowHelp = False
        Me.TxtDesc1.AllowsNegative = False
        Me.TxtDesc1.AllowsSpaces = True
        Me.TxtDesc1.AllowType = False
        Me.TxtDesc1.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.UP
        Me.TxtDesc1.CharCase = True
        Me.TxtDesc1.conStr = Nothing
        Me.TxtDesc1.DecimalsPlaces = CType(0, Short)
        Me.TxtDesc1.EnableHelpButton = False
        Me.TxtDesc1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDesc1.ForeColor = System.Drawing.Color.Black
        Me.TxtDesc1.HasParentCntrl = True
        Me.TxtDesc1.HelpFieldName = ""
        Me.TxtDesc1.HelpImage = Nothing
        Me.TxtDesc1.HelpKeyField = ""
        Me.TxtDesc1.InActiveBackColor = System.Drawing.Color.White
        Me.TxtDesc1.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtDesc1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtDesc1.Location = New System.Drawing.Point(137, 174)
        Me.TxtDesc1.MaxLength = 50
        Me.TxtDesc1.MaxValue = 999999999999999.0R
        Me.TxtDesc1.MinValue = 0.0R
        Me.TxtDesc1.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.TEXT
        Me.TxtDesc1.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.NUMERIC
        Me.TxtDesc1.Name = "TxtDesc1"
        Me.TxtDesc1.OpenHelpUp = False
        Me.TxtDesc1.PinCode = False
        Me.TxtDesc1.Size = New System.Drawing.Size(334, 21)
        Me.TxtDesc1.TabIndex = 2
        Me.TxtDesc1.TableName = ""
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(42, 177)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(89, 15)
        Me.Label21.TabIndex = 37
        Me.Label21.Text = "DESCRIPTION"
        '
        'TxtFlNm
        '
        Me.TxtFlNm.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtFlNm.ActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtFlNm.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtFlNm.AllowHelp = False
        Me.TxtFlNm.AllowsNegative = False
        Me.TxtFlNm.AllowsSpaces = True
        Me.TxtFlNm.AllowType = False
        Me.TxtFlNm.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.UP
        Me.TxtFlNm.CharCase = True
        Me.TxtFlNm.conStr = Nothing
        Me.TxtFlNm.DecimalsPlaces = CType(0, Short)
        Me.TxtFlNm.EnableHelpButton = False
        Me.TxtFlNm.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFlNm.ForeColor = System.Drawing.Color.Black
        Me.TxtFlNm.HasParentCntrl = True
        Me.TxtFlNm.HelpFieldName = ""
        Me.TxtFlNm.HelpImage = Nothing
        Me.TxtFlNm.HelpKeyField = ""
        Me.TxtFlNm.InActiveBackColor = System.Drawing.Color.White
        Me.TxtFlNm.InActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtFlNm.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtFlNm.Location = New System.Drawing.Point(137, 145)
        Me.TxtFlNm.MaxLength = 20
        Me.TxtFlNm.MaxValue = 999999999999999.0R
        Me.TxtFlNm.MinValue = 0.0R
        Me.TxtFlNm.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.TEXT
        Me.TxtFlNm.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.NUMERIC
        Me.TxtFlNm.Name = "TxtFlNm"
        Me.TxtFlNm.OpenHelpUp = False
        Me.TxtFlNm.PinCode = False
        Me.TxtFlNm.Size = New System.Drawing.Size(167, 21)
        Me.TxtFlNm.TabIndex = 0
        Me.TxtFlNm.TableName = ""
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(42, 148)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(68, 15)
        Me.Label23.TabIndex = 35
        Me.Label23.Text = "FILE NAME"
        '
        'PnlEmail
        '
        Me.PnlEmail.Controls.Add(Me.BtnHelp)
        Me.PnlEmail.Controls.Add(Me.BtnEmailBack)
        Me.PnlEmail.Controls.Add(Me.Label38)
        Me.PnlEmail.Controls.Add(Me.txtFrom)
        Me.PnlEmail.Controls.Add(Me.Label41)
        Me.PnlEmail.Controls.Add(Me.Label40)
        Me.PnlEmail.Controls.Add(Me.TxtCC)
        Me.PnlEmail.Controls.Add(Me.TxtAttach)
        Me.PnlEmail.Controls.Add(Me.BtnSendMail)
        Me.PnlEmail.Controls.Add(Me.TxtEmailDesc)
        Me.PnlEmail.Controls.Add(Me.TxtEmailSub)
        Me.PnlEmail.Controls.Add(Me.Label35)
        Me.PnlEmail.Controls.Add(Me.Label36)
        Me.PnlEmail.Controls.Add(Me.Label37)
        Me.PnlEmail.Location = New System.Drawing.Point(44, 139)
        Me.PnlEmail.Name = "PnlEmail"
        Me.PnlEmail.Size = New System.Drawing.Size(717, 361)
        Me.PnlEmail.TabIndex = 31
        Me.PnlEmail.Visible = False
        '
        'BtnHelp
        '
        Me.BtnHelp.BackColor = System.Drawing.Color.White
        Me.BtnHelp.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnHelp.ForeColor = System.Drawing.Color.Maroon
        Me.BtnHelp.Location = New System.Drawing.Point(638, 149)
        Me.BtnHelp.Name = "BtnHelp"
        Me.BtnHelp.Size = New System.Drawing.Size(71, 20)
        Me.BtnHelp.TabIndex = 7
        Me.BtnHelp.TabStop = False
        Me.BtnHelp.Text = "F1.  HELP"
        Me.BtnHelp.UseVisualStyleBackColor = False
        '
        'BtnEmailBack
        '
        Me.BtnEmailBack.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnEmailBack.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnEmailBack.ForeColor = System.Drawing.Color.Black
        Me.BtnEmailBack.Location = New System.Drawing.Point(638, -1)
        Me.BtnEmailBack.Name = "BtnEmailBack"
        Me.BtnEmailBack.Size = New System.Drawing.Size(79, 28)
        Me.BtnEmailBack.TabIndex = 8
        Me.BtnEmailBack.Text = "Esc. &Back"
        Me.BtnEmailBack.UseVisualStyleBackColor = False
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(34, 112)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(23, 15)
        Me.Label38.TabIndex = 134
        Me.Label38.Text = "TO"
        '
        'txtFrom
        '
        Me.txtFrom.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtFrom.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtFrom.ActiveForeColor = System.Drawing.Color.Black
        Me.txtFrom.AllowHelp = False
        Me.txtFrom.AllowsNegative = False
        Me.txtFrom.AllowsSpaces = True
        Me.txtFrom.AllowType = False
        Me.txtFrom.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.DOWN
        Me.txtFrom.BackColor = System.Drawing.Color.White
        Me.txtFrom.CharCase = True
        Me.txtFrom.conStr = Nothing
        Me.txtFrom.DecimalsPlaces = CType(0, Short)
        Me.txtFrom.Enabled = False
        Me.txtFrom.EnableHelpButton = False
        Me.txtFrom.ForeColor = System.Drawing.Color.Black
        Me.txtFrom.HasParentCntrl = True
        Me.txtFrom.HelpFieldName = ""
        Me.txtFrom.HelpImage = Nothing
        Me.txtFrom.HelpKeyField = ""
        Me.txtFrom.InActiveBackColor = System.Drawing.Color.White
        Me.txtFrom.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtFrom.InActiveForeColor = System.Drawing.Color.Black
        Me.txtFrom.Location = New System.Drawing.Point(116, 69)
        Me.txtFrom.MaxValue = 999999999999999.0R
        Me.txtFrom.MinValue = 0.0R
        Me.txtFrom.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.TEXT
        Me.txtFrom.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.NUMERIC
        Me.txtFrom.Name = "txtFrom"
        Me.txtFrom.OpenHelpUp = False
        Me.txtFrom.PinCode = False
        Me.txtFrom.Size = New System.Drawing.Size(515, 20)
        Me.txtFrom.TabIndex = 1
        Me.txtFrom.TableName = ""
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(34, 71)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(41, 15)
        Me.Label41.TabIndex = 131
        Me.Label41.Text = "FROM"
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label40.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label40.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label40.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label40.Location = New System.Drawing.Point(0, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(717, 29)
        Me.Label40.TabIndex = 129
        Me.Label40.Text = "E - M A I L"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtCC
        '
        Me.TxtCC.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCC.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCC.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCC.AllowHelp = False
        Me.TxtCC.AllowsNegative = False
        Me.TxtCC.AllowsSpaces = True
        Me.TxtCC.AllowType = False
        Me.TxtCC.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.DOWN
        Me.TxtCC.CharCase = True
        Me.TxtCC.conStr = Nothing
        Me.TxtCC.DecimalsPlaces = CType(0, Short)
        Me.TxtCC.EnableHelpButton = False
        Me.TxtCC.ForeColor = System.Drawing.Color.Black
        Me.TxtCC.HasParentCntrl = True
        Me.TxtCC.HelpFieldName = ""
        Me.TxtCC.HelpImage = Nothing
        Me.TxtCC.HelpKeyField = ""
        Me.TxtCC.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCC.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCC.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCC.Location = New System.Drawing.Point(116, 109)
        Me.TxtCC.MaxValue = 999999999999999.0R
        Me.TxtCC.MinValue = 0.0R
        Me.TxtCC.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.TEXT
        Me.TxtCC.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.NUMERIC
        Me.TxtCC.Name = "TxtCC"
        Me.TxtCC.OpenHelpUp = False
        Me.TxtCC.PinCode = False
        Me.TxtCC.Size = New System.Drawing.Size(515, 20)
        Me.TxtCC.TabIndex = 2
        Me.TxtCC.TableName = ""
        '
        'TxtAttach
        '
        Me.TxtAttach.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtAttach.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAttach.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtAttach.AllowHelp = False
        Me.TxtAttach.AllowsNegative = False
        Me.TxtAttach.AllowsSpaces = True
        Me.TxtAttach.AllowType = False
        Me.TxtAttach.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.DOWN
        Me.TxtAttach.BackColor = System.Drawing.Color.White
        Me.TxtAttach.CharCase = True
        Me.TxtAttach.conStr = Nothing
        Me.TxtAttach.DecimalsPlaces = CType(0, Short)
        Me.TxtAttach.EnableHelpButton = False
        Me.TxtAttach.ForeColor = System.Drawing.Color.Black
        Me.TxtAttach.HasParentCntrl = True
        Me.TxtAttach.HelpFieldName = ""
        Me.TxtAttach.HelpImage = Nothing
        Me.TxtAttach.HelpKeyField = ""
        Me.TxtAttach.InActiveBackColor = System.Drawing.Color.White
        Me.TxtAttach.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAttach.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtAttach.Location = New System.Drawing.Point(116, 328)
        Me.TxtAttach.MaxValue = 999999999999999.0R
        Me.TxtAttach.MinValue = 0.0R
        Me.TxtAttach.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.TEXT
        Me.TxtAttach.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.NUMERIC
        Me.TxtAttach.Name = "TxtAttach"
        Me.TxtAttach.OpenHelpUp = False
        Me.TxtAttach.PinCode = False
        Me.TxtAttach.ReadOnly = True
        Me.TxtAttach.Size = New System.Drawing.Size(515, 20)
        Me.TxtAttach.TabIndex = 5
        Me.TxtAttach.TableName = ""
        '
        'BtnSendMail
        '
        Me.BtnSendMail.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnSendMail.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSendMail.Location = New System.Drawing.Point(638, 263)
        Me.BtnSendMail.Name = "BtnSendMail"
        Me.BtnSendMail.Size = New System.Drawing.Size(71, 84)
        Me.BtnSendMail.TabIndex = 6
        Me.BtnSendMail.TabStop = False
        Me.BtnSendMail.Text = "F10" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "SEND E-MAIL"
        Me.BtnSendMail.UseVisualStyleBackColor = False
        '
        'TxtEmailDesc
        '
        Me.TxtEmailDesc.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtEmailDesc.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtEmailDesc.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtEmailDesc.AllowHelp = False
        Me.TxtEmailDesc.AllowsNegative = False
        Me.TxtEmailDesc.AllowsSpaces = True
        Me.TxtEmailDesc.AllowType = False
        Me.TxtEmailDesc.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.DOWN
        Me.TxtEmailDesc.CharCase = True
        Me.TxtEmailDesc.conStr = Nothing
        Me.TxtEmailDesc.DecimalsPlaces = CType(0, Short)
        Me.TxtEmailDesc.EnableHelpButton = False
        Me.TxtEmailDesc.ForeColor = System.Drawing.Color.Black
        Me.TxtEmailDesc.HasParentCntrl = True
        Me.TxtEmailDesc.HelpFieldName = ""
        Me.TxtEmailDesc.HelpImage = Nothing
        Me.TxtEmailDesc.HelpKeyField = ""
        Me.TxtEmailDesc.InActiveBackColor = System.Drawing.Color.White
        Me.TxtEmailDesc.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtEmailDesc.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtEmailDesc.Location = New System.Drawing.Point(116, 185)
        Me.TxtEmailDesc.MaxValue = 999999999999999.0R
        Me.TxtEmailDesc.MinValue = 0.0R
        Me.TxtEmailDesc.Multiline = True
        Me.TxtEmailDesc.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.TEXT
        Me.TxtEmailDesc.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.NUMERIC
        Me.TxtEmailDesc.Name = "TxtEmailDesc"
        Me.TxtEmailDesc.OpenHelpUp = False
        Me.TxtEmailDesc.PinCode = False
        Me.TxtEmailDesc.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TxtEmailDesc.Size = New System.Drawing.Size(515, 131)
        Me.TxtEmailDesc.TabIndex = 4
        Me.TxtEmailDesc.TableName = ""
        '
        'TxtEmailSub
        '
        Me.TxtEmailSub.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtEmailSub.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtEmailSub.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtEmailSub.AllowHelp = False
        Me.TxtEmailSub.AllowsNegative = False
        Me.TxtEmailSub.AllowsSpaces = True
        Me.TxtEmailSub.AllowType = False
        Me.TxtEmailSub.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.DOWN
        Me.TxtEmailSub.CharCase = True
        Me.TxtEmailSub.conStr = Nothing
        Me.TxtEmailSub.DecimalsPlaces = CType(0, Short)
        Me.TxtEmailSub.EnableHelpButton = False
        Me.TxtEmailSub.ForeColor = System.Drawing.Color.Black
        Me.TxtEmailSub.HasParentCntrl = True
        Me.TxtEmailSub.HelpFieldName = ""
        Me.TxtEmailSub.HelpImage = Nothing
        Me.TxtEmailSub.HelpKeyField = ""
        Me.TxtEmailSub.InActiveBackColor = System.Drawing.Color.White
        Me.TxtEmailSub.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtEmailSub.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtEmailSub.Location = New System.Drawing.Point(116, 149)
        Me.TxtEmailSub.MaxValue = 999999999999999.0R
        Me.TxtEmailSub.MinValue = 0.0R
        Me.TxtEmailSub.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.TEXT
        Me.TxtEmailSub.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.NUMERIC
        Me.TxtEmailSub.Name = "TxtEmailSub"
        Me.TxtEmailSub.OpenHelpUp = False
        Me.TxtEmailSub.PinCode = False
        Me.TxtEmailSub.Size = New System.Drawing.Size(515, 20)
        Me.TxtEmailSub.TabIndex = 3
        Me.TxtEmailSub.TableName = ""
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(34, 333)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(68, 15)
        Me.Label35.TabIndex = 124
        Me.Label35.Text = "Attachment"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(34, 153)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(48, 15)
        Me.Label36.TabIndex = 123
        Me.Label36.Text = "Subject"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(34, 191)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(66, 15)
        Me.Label37.TabIndex = 122
        Me.Label37.Text = "E-Mail Text"
        '
        'Preview
        '
        Me.Preview.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.Preview.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.Preview.ClientSize = New System.Drawing.Size(400, 300)
        Me.Preview.Enabled = True
        Me.Preview.Icon = CType(resources.GetObject("Preview.Icon"), System.Drawing.Icon)
        Me.Preview.Name = "PrintPreviewDialog1"
        Me.Preview.Visible = False
        '
        'PrintOpt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(794, 524)
        Me.ControlBox = False
        Me.Controls.Add(Me.PnlMain)
        Me.Controls.Add(Me.PnlSpcPrnt)
        Me.Controls.Add(Me.PnlDosView)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "PrintOpt"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.PnlPrnSel.ResumeLayout(False)
        Me.PnlPrnSel.PerformLayout()
        Me.PnlPrnSet.ResumeLayout(False)
        Me.PnlPrnSet.PerformLayout()
        Me.PnlSel.ResumeLayout(False)
        Me.PnlWnPrntSt.ResumeLayout(False)
        Me.PnlWnPrntSt.PerformLayout()
        Me.pnlDosPrinter.ResumeLayout(False)
        Me.pnlDosPrinter.PerformLayout()
        CType(Me.TxtNCopy, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlDosView.ResumeLayout(False)
        Me.PnlDosView.PerformLayout()
        Me.PnlSpcPrnt.ResumeLayout(False)
        Me.PnlSpcPrnt.PerformLayout()
        Me.PnlMain.ResumeLayout(False)
        Me.PnlMain.PerformLayout()
        Me.PnlFile.ResumeLayout(False)
        Me.PnlFile.PerformLayout()
        Me.PnlEmail.ResumeLayout(False)
        Me.PnlEmail.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
