<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPrntDet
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.PnlEntr = New System.Windows.Forms.Panel
        Me.RdMonChl = New System.Windows.Forms.CheckBox
        Me.BtnNoteRule = New System.Windows.Forms.Button
        Me.TxtNextRule = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.ChkRule6 = New System.Windows.Forms.CheckBox
        Me.BtnNoteOput = New System.Windows.Forms.Button
        Me.TxtNextOPut = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.ChkOPut = New System.Windows.Forms.CheckBox
        Me.ChkAuth = New System.Windows.Forms.CheckBox
        Me.ChkLateFile = New System.Windows.Forms.CheckBox
        Me.ChkDepIntr = New System.Windows.Forms.CheckBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.TxtIntUptoDt = New myNTOOL.imsTools.Mydate1.MyDate
        Me.BtnNoteDistr = New System.Windows.Forms.Button
        Me.BtnNoteOServ = New System.Windows.Forms.Button
        Me.BtnNoteStxCrdt = New System.Windows.Forms.Button
        Me.BtnNoteAddInf = New System.Windows.Forms.Button
        Me.BtnNoteInt = New System.Windows.Forms.Button
        Me.BtnNoteChl = New System.Windows.Forms.Button
        Me.BtnNoteStax = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.BtnSave = New System.Windows.Forms.Button
        Me.TxtNextDistr = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.BtnBack = New System.Windows.Forms.Button
        Me.TxtNextOServ = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtNextStxCrdt = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label6 = New System.Windows.Forms.Label
        Me.TxtNextAddInfo = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label239 = New System.Windows.Forms.Label
        Me.TxtNextInt = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label241 = New System.Windows.Forms.Label
        Me.TxtNextChl = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label291 = New System.Windows.Forms.Label
        Me.TxtNextStax = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.CmbHalf = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.TxtPlace = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtStrpNo = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtRetDate = New myNTOOL.imsTools.Mydate1.MyDate
        Me.Label4 = New System.Windows.Forms.Label
        Me.ChkPayExmServ = New System.Windows.Forms.CheckBox
        Me.TxtStrpName = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.ChkPayCenvat = New System.Windows.Forms.CheckBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.ChkRevsRet = New System.Windows.Forms.CheckBox
        Me.ChkPDistr = New System.Windows.Forms.CheckBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.ChkPOServ = New System.Windows.Forms.CheckBox
        Me.TxtSTaxNotPaid = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.ChkPSTaxCrdt = New System.Windows.Forms.CheckBox
        Me.ChkPSTax = New System.Windows.Forms.CheckBox
        Me.ChkPAddInfo = New System.Windows.Forms.CheckBox
        Me.ChkPChlDet = New System.Windows.Forms.CheckBox
        Me.ChkPInt = New System.Windows.Forms.CheckBox
        Me.BtnPrevValid = New System.Windows.Forms.Button
        Me.BtnXMLFile = New System.Windows.Forms.Button
        Me.PnlDGrd = New System.Windows.Forms.Panel
        Me.TxtSearch = New System.Windows.Forms.TextBox
        Me.DGrdLst = New System.Windows.Forms.DataGridView
        Me.RETHALF = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.RETDATE = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PLACE = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TABID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Label238 = New System.Windows.Forms.Label
        Me.BtnNew = New System.Windows.Forms.Button
        Me.BtnMod = New System.Windows.Forms.Button
        Me.BtnRem = New System.Windows.Forms.Button
        Me.BtnExit = New System.Windows.Forms.Button
        Me.LblTitle = New System.Windows.Forms.Label
        Me.PnlNote = New System.Windows.Forms.Panel
        Me.LblNoteTitle = New System.Windows.Forms.Label
        Me.BtnNoteBack = New System.Windows.Forms.Button
        Me.TxtCmnNote = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.PnlEntr.SuspendLayout()
        Me.PnlDGrd.SuspendLayout()
        CType(Me.DGrdLst, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlNote.SuspendLayout()
        Me.SuspendLayout()
        '
        'PnlEntr
        '
        Me.PnlEntr.BackColor = System.Drawing.Color.White
        Me.PnlEntr.Controls.Add(Me.RdMonChl)
        Me.PnlEntr.Controls.Add(Me.BtnNoteRule)
        Me.PnlEntr.Controls.Add(Me.TxtNextRule)
        Me.PnlEntr.Controls.Add(Me.ChkRule6)
        Me.PnlEntr.Controls.Add(Me.BtnNoteOput)
        Me.PnlEntr.Controls.Add(Me.TxtNextOPut)
        Me.PnlEntr.Controls.Add(Me.ChkOPut)
        Me.PnlEntr.Controls.Add(Me.ChkAuth)
        Me.PnlEntr.Controls.Add(Me.ChkLateFile)
        Me.PnlEntr.Controls.Add(Me.ChkDepIntr)
        Me.PnlEntr.Controls.Add(Me.Label5)
        Me.PnlEntr.Controls.Add(Me.TxtIntUptoDt)
        Me.PnlEntr.Controls.Add(Me.BtnNoteDistr)
        Me.PnlEntr.Controls.Add(Me.BtnNoteOServ)
        Me.PnlEntr.Controls.Add(Me.BtnNoteStxCrdt)
        Me.PnlEntr.Controls.Add(Me.BtnNoteAddInf)
        Me.PnlEntr.Controls.Add(Me.BtnNoteInt)
        Me.PnlEntr.Controls.Add(Me.BtnNoteChl)
        Me.PnlEntr.Controls.Add(Me.BtnNoteStax)
        Me.PnlEntr.Controls.Add(Me.Label2)
        Me.PnlEntr.Controls.Add(Me.BtnSave)
        Me.PnlEntr.Controls.Add(Me.TxtNextDistr)
        Me.PnlEntr.Controls.Add(Me.BtnBack)
        Me.PnlEntr.Controls.Add(Me.TxtNextOServ)
        Me.PnlEntr.Controls.Add(Me.TxtNextStxCrdt)
        Me.PnlEntr.Controls.Add(Me.Label6)
        Me.PnlEntr.Controls.Add(Me.TxtNextAddInfo)
        Me.PnlEntr.Controls.Add(Me.Label239)
        Me.PnlEntr.Controls.Add(Me.TxtNextInt)
        Me.PnlEntr.Controls.Add(Me.Label241)
        Me.PnlEntr.Controls.Add(Me.TxtNextChl)
        Me.PnlEntr.Controls.Add(Me.Label291)
        Me.PnlEntr.Controls.Add(Me.TxtNextStax)
        Me.PnlEntr.Controls.Add(Me.CmbHalf)
        Me.PnlEntr.Controls.Add(Me.Label7)
        Me.PnlEntr.Controls.Add(Me.TxtPlace)
        Me.PnlEntr.Controls.Add(Me.TxtStrpNo)
        Me.PnlEntr.Controls.Add(Me.TxtRetDate)
        Me.PnlEntr.Controls.Add(Me.Label4)
        Me.PnlEntr.Controls.Add(Me.ChkPayExmServ)
        Me.PnlEntr.Controls.Add(Me.TxtStrpName)
        Me.PnlEntr.Controls.Add(Me.ChkPayCenvat)
        Me.PnlEntr.Controls.Add(Me.Label3)
        Me.PnlEntr.Controls.Add(Me.ChkRevsRet)
        Me.PnlEntr.Controls.Add(Me.ChkPDistr)
        Me.PnlEntr.Controls.Add(Me.Label1)
        Me.PnlEntr.Controls.Add(Me.ChkPOServ)
        Me.PnlEntr.Controls.Add(Me.TxtSTaxNotPaid)
        Me.PnlEntr.Controls.Add(Me.ChkPSTaxCrdt)
        Me.PnlEntr.Controls.Add(Me.ChkPSTax)
        Me.PnlEntr.Controls.Add(Me.ChkPAddInfo)
        Me.PnlEntr.Controls.Add(Me.ChkPChlDet)
        Me.PnlEntr.Controls.Add(Me.ChkPInt)
        Me.PnlEntr.Controls.Add(Me.BtnPrevValid)
        Me.PnlEntr.Controls.Add(Me.BtnXMLFile)
        Me.PnlEntr.Location = New System.Drawing.Point(31, 29)
        Me.PnlEntr.Name = "PnlEntr"
        Me.PnlEntr.Size = New System.Drawing.Size(726, 497)
        Me.PnlEntr.TabIndex = 1
        Me.PnlEntr.Visible = False
        '
        'RdMonChl
        '
        Me.RdMonChl.AutoSize = True
        Me.RdMonChl.BackColor = System.Drawing.Color.Transparent
        Me.RdMonChl.Location = New System.Drawing.Point(456, 312)
        Me.RdMonChl.Name = "RdMonChl"
        Me.RdMonChl.Size = New System.Drawing.Size(85, 19)
        Me.RdMonChl.TabIndex = 61
        Me.RdMonChl.Text = "Monthwise"
        Me.RdMonChl.UseMnemonic = False
        Me.RdMonChl.UseVisualStyleBackColor = False
        '
        'BtnNoteRule
        '
        Me.BtnNoteRule.Location = New System.Drawing.Point(418, 468)
        Me.BtnNoteRule.Name = "BtnNoteRule"
        Me.BtnNoteRule.Size = New System.Drawing.Size(32, 22)
        Me.BtnNoteRule.TabIndex = 60
        Me.BtnNoteRule.Text = "..."
        Me.BtnNoteRule.UseVisualStyleBackColor = True
        Me.BtnNoteRule.Visible = False
        '
        'TxtNextRule
        '
        Me.TxtNextRule.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtNextRule.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtNextRule.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtNextRule.AllowHelp = False
        Me.TxtNextRule.AllowsNegative = False
        Me.TxtNextRule.AllowsSpaces = True
        Me.TxtNextRule.AllowType = False
        Me.TxtNextRule.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.ApplicationDefault
        Me.TxtNextRule.BackColor = System.Drawing.Color.White
        Me.TxtNextRule.CharCase = True
        Me.TxtNextRule.conStr = Nothing
        Me.TxtNextRule.DecimalsPlaces = CType(0, Short)
        Me.TxtNextRule.Enabled = False
        Me.TxtNextRule.EnableHelpButton = False
        Me.TxtNextRule.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNextRule.ForeColor = System.Drawing.Color.Black
        Me.TxtNextRule.HasParentCntrl = True
        Me.TxtNextRule.HelpFieldName = ""
        Me.TxtNextRule.HelpImage = Nothing
        Me.TxtNextRule.HelpKeyField = ""
        Me.TxtNextRule.InActiveBackColor = System.Drawing.Color.White
        Me.TxtNextRule.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtNextRule.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtNextRule.Location = New System.Drawing.Point(382, 470)
        Me.TxtNextRule.MaxLength = 20
        Me.TxtNextRule.MaxValue = 999999999999999.0R
        Me.TxtNextRule.MinValue = 0.0R
        Me.TxtNextRule.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.TextBox
        Me.TxtNextRule.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.ISD
        Me.TxtNextRule.Name = "TxtNextRule"
        Me.TxtNextRule.OpenHelpUp = False
        Me.TxtNextRule.PinCode = False
        Me.TxtNextRule.Size = New System.Drawing.Size(27, 20)
        Me.TxtNextRule.TabIndex = 30
        Me.TxtNextRule.TableName = ""
        '
        'ChkRule6
        '
        Me.ChkRule6.AutoSize = True
        Me.ChkRule6.BackColor = System.Drawing.Color.Transparent
        Me.ChkRule6.Location = New System.Drawing.Point(128, 471)
        Me.ChkRule6.Name = "ChkRule6"
        Me.ChkRule6.Size = New System.Drawing.Size(175, 19)
        Me.ChkRule6.TabIndex = 29
        Me.ChkRule6.Text = "Challan - Excess Tax Detail"
        Me.ChkRule6.UseMnemonic = False
        Me.ChkRule6.UseVisualStyleBackColor = False
        '
        'BtnNoteOput
        '
        Me.BtnNoteOput.Location = New System.Drawing.Point(418, 446)
        Me.BtnNoteOput.Name = "BtnNoteOput"
        Me.BtnNoteOput.Size = New System.Drawing.Size(32, 22)
        Me.BtnNoteOput.TabIndex = 57
        Me.BtnNoteOput.Text = "..."
        Me.BtnNoteOput.UseVisualStyleBackColor = True
        Me.BtnNoteOput.Visible = False
        '
        'TxtNextOPut
        '
        Me.TxtNextOPut.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtNextOPut.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtNextOPut.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtNextOPut.AllowHelp = False
        Me.TxtNextOPut.AllowsNegative = False
        Me.TxtNextOPut.AllowsSpaces = True
        Me.TxtNextOPut.AllowType = False
        Me.TxtNextOPut.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.ApplicationDefault
        Me.TxtNextOPut.BackColor = System.Drawing.Color.White
        Me.TxtNextOPut.CharCase = True
        Me.TxtNextOPut.conStr = Nothing
        Me.TxtNextOPut.DecimalsPlaces = CType(0, Short)
        Me.TxtNextOPut.Enabled = False
        Me.TxtNextOPut.EnableHelpButton = False
        Me.TxtNextOPut.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNextOPut.ForeColor = System.Drawing.Color.Black
        Me.TxtNextOPut.HasParentCntrl = True
        Me.TxtNextOPut.HelpFieldName = ""
        Me.TxtNextOPut.HelpImage = Nothing
        Me.TxtNextOPut.HelpKeyField = ""
        Me.TxtNextOPut.InActiveBackColor = System.Drawing.Color.White
        Me.TxtNextOPut.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtNextOPut.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtNextOPut.Location = New System.Drawing.Point(382, 448)
        Me.TxtNextOPut.MaxLength = 20
        Me.TxtNextOPut.MaxValue = 999999999999999.0R
        Me.TxtNextOPut.MinValue = 0.0R
        Me.TxtNextOPut.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.TextBox
        Me.TxtNextOPut.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.ISD
        Me.TxtNextOPut.Name = "TxtNextOPut"
        Me.TxtNextOPut.OpenHelpUp = False
        Me.TxtNextOPut.PinCode = False
        Me.TxtNextOPut.Size = New System.Drawing.Size(27, 20)
        Me.TxtNextOPut.TabIndex = 28
        Me.TxtNextOPut.TableName = ""
        '
        'ChkOPut
        '
        Me.ChkOPut.AutoSize = True
        Me.ChkOPut.BackColor = System.Drawing.Color.Transparent
        Me.ChkOPut.Location = New System.Drawing.Point(128, 449)
        Me.ChkOPut.Name = "ChkOPut"
        Me.ChkOPut.Size = New System.Drawing.Size(202, 19)
        Me.ChkOPut.TabIndex = 27
        Me.ChkOPut.Text = "Output Service Detail - Datewise"
        Me.ChkOPut.UseMnemonic = False
        Me.ChkOPut.UseVisualStyleBackColor = False
        '
        'ChkAuth
        '
        Me.ChkAuth.AutoSize = True
        Me.ChkAuth.BackColor = System.Drawing.Color.Transparent
        Me.ChkAuth.Checked = True
        Me.ChkAuth.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkAuth.Location = New System.Drawing.Point(128, 177)
        Me.ChkAuth.Name = "ChkAuth"
        Me.ChkAuth.Size = New System.Drawing.Size(251, 19)
        Me.ChkAuth.TabIndex = 9
        Me.ChkAuth.Text = "Authorised as the person to file the return"
        Me.ChkAuth.UseMnemonic = False
        Me.ChkAuth.UseVisualStyleBackColor = False
        '
        'ChkLateFile
        '
        Me.ChkLateFile.AutoSize = True
        Me.ChkLateFile.BackColor = System.Drawing.Color.Transparent
        Me.ChkLateFile.Checked = True
        Me.ChkLateFile.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkLateFile.Location = New System.Drawing.Point(128, 155)
        Me.ChkLateFile.Name = "ChkLateFile"
        Me.ChkLateFile.Size = New System.Drawing.Size(568, 19)
        Me.ChkLateFile.TabIndex = 8
        Me.ChkLateFile.Text = "Filed the Return within the Specified time and in case of delay deposited the late" & _
            " fee as per Rule 7C"
        Me.ChkLateFile.UseMnemonic = False
        Me.ChkLateFile.UseVisualStyleBackColor = False
        '
        'ChkDepIntr
        '
        Me.ChkDepIntr.AutoSize = True
        Me.ChkDepIntr.BackColor = System.Drawing.Color.Transparent
        Me.ChkDepIntr.Checked = True
        Me.ChkDepIntr.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkDepIntr.Location = New System.Drawing.Point(128, 133)
        Me.ChkDepIntr.Name = "ChkDepIntr"
        Me.ChkDepIntr.Size = New System.Drawing.Size(538, 19)
        Me.ChkDepIntr.TabIndex = 7
        Me.ChkDepIntr.Text = "Paid Duty within the Specified time and in case of delay deposited the interest le" & _
            "viable thereon"
        Me.ChkDepIntr.UseMnemonic = False
        Me.ChkDepIntr.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(454, 337)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(33, 15)
        Me.Label5.TabIndex = 52
        Me.Label5.Text = "Upto"
        '
        'TxtIntUptoDt
        '
        Me.TxtIntUptoDt.ActiveBackColor = System.Drawing.Color.Yellow
        Me.TxtIntUptoDt.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.TxtIntUptoDt.ActiveForeColor = System.Drawing.Color.Red
        Me.TxtIntUptoDt.AllowBlank = True
        Me.TxtIntUptoDt.BackColor = System.Drawing.Color.White
        Me.TxtIntUptoDt.CalOnUp = False
        Me.TxtIntUptoDt.calVisible = False
        Me.TxtIntUptoDt.ForeColor = System.Drawing.Color.Black
        Me.TxtIntUptoDt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtIntUptoDt.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.TxtIntUptoDt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtIntUptoDt.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.TxtIntUptoDt.Location = New System.Drawing.Point(493, 333)
        Me.TxtIntUptoDt.Mask = "00/00/0000"
        Me.TxtIntUptoDt.MaxDate = New Date(CType(0, Long))
        Me.TxtIntUptoDt.MinDate = New Date(CType(0, Long))
        Me.TxtIntUptoDt.Name = "TxtIntUptoDt"
        Me.TxtIntUptoDt.ShowCalButton = False
        Me.TxtIntUptoDt.Size = New System.Drawing.Size(78, 21)
        Me.TxtIntUptoDt.TabIndex = 51
        Me.TxtIntUptoDt.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.TxtIntUptoDt.ToolTipText = "Invalid Date !!"
        Me.TxtIntUptoDt.ValidatingType = GetType(Date)
        '
        'BtnNoteDistr
        '
        Me.BtnNoteDistr.Location = New System.Drawing.Point(418, 424)
        Me.BtnNoteDistr.Name = "BtnNoteDistr"
        Me.BtnNoteDistr.Size = New System.Drawing.Size(32, 22)
        Me.BtnNoteDistr.TabIndex = 50
        Me.BtnNoteDistr.Text = "F9"
        Me.BtnNoteDistr.UseVisualStyleBackColor = True
        Me.BtnNoteDistr.Visible = False
        '
        'BtnNoteOServ
        '
        Me.BtnNoteOServ.Location = New System.Drawing.Point(418, 401)
        Me.BtnNoteOServ.Name = "BtnNoteOServ"
        Me.BtnNoteOServ.Size = New System.Drawing.Size(32, 22)
        Me.BtnNoteOServ.TabIndex = 49
        Me.BtnNoteOServ.Text = "F8"
        Me.BtnNoteOServ.UseVisualStyleBackColor = True
        Me.BtnNoteOServ.Visible = False
        '
        'BtnNoteStxCrdt
        '
        Me.BtnNoteStxCrdt.Location = New System.Drawing.Point(418, 378)
        Me.BtnNoteStxCrdt.Name = "BtnNoteStxCrdt"
        Me.BtnNoteStxCrdt.Size = New System.Drawing.Size(32, 22)
        Me.BtnNoteStxCrdt.TabIndex = 48
        Me.BtnNoteStxCrdt.Text = "F7"
        Me.BtnNoteStxCrdt.UseVisualStyleBackColor = True
        Me.BtnNoteStxCrdt.Visible = False
        '
        'BtnNoteAddInf
        '
        Me.BtnNoteAddInf.Location = New System.Drawing.Point(418, 355)
        Me.BtnNoteAddInf.Name = "BtnNoteAddInf"
        Me.BtnNoteAddInf.Size = New System.Drawing.Size(32, 22)
        Me.BtnNoteAddInf.TabIndex = 47
        Me.BtnNoteAddInf.Text = "F5"
        Me.BtnNoteAddInf.UseVisualStyleBackColor = True
        Me.BtnNoteAddInf.Visible = False
        '
        'BtnNoteInt
        '
        Me.BtnNoteInt.Location = New System.Drawing.Point(418, 332)
        Me.BtnNoteInt.Name = "BtnNoteInt"
        Me.BtnNoteInt.Size = New System.Drawing.Size(32, 22)
        Me.BtnNoteInt.TabIndex = 46
        Me.BtnNoteInt.Text = "F4"
        Me.BtnNoteInt.UseVisualStyleBackColor = True
        Me.BtnNoteInt.Visible = False
        '
        'BtnNoteChl
        '
        Me.BtnNoteChl.Location = New System.Drawing.Point(418, 309)
        Me.BtnNoteChl.Name = "BtnNoteChl"
        Me.BtnNoteChl.Size = New System.Drawing.Size(32, 22)
        Me.BtnNoteChl.TabIndex = 45
        Me.BtnNoteChl.Text = "F3"
        Me.BtnNoteChl.UseVisualStyleBackColor = True
        Me.BtnNoteChl.Visible = False
        '
        'BtnNoteStax
        '
        Me.BtnNoteStax.Location = New System.Drawing.Point(418, 285)
        Me.BtnNoteStax.Name = "BtnNoteStax"
        Me.BtnNoteStax.Size = New System.Drawing.Size(32, 22)
        Me.BtnNoteStax.TabIndex = 44
        Me.BtnNoteStax.Text = "F2"
        Me.BtnNoteStax.UseVisualStyleBackColor = True
        Me.BtnNoteStax.Visible = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Maroon
        Me.Label2.Location = New System.Drawing.Point(34, 248)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(672, 21)
        Me.Label2.TabIndex = 43
        Me.Label2.Text = "PRINT OPTION"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtnSave
        '
        Me.BtnSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnSave.Location = New System.Drawing.Point(624, 421)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(82, 65)
        Me.BtnSave.TabIndex = 32
        Me.BtnSave.Text = "F10" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Print"
        Me.BtnSave.UseVisualStyleBackColor = False
        '
        'TxtNextDistr
        '
        Me.TxtNextDistr.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtNextDistr.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtNextDistr.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtNextDistr.AllowHelp = False
        Me.TxtNextDistr.AllowsNegative = False
        Me.TxtNextDistr.AllowsSpaces = True
        Me.TxtNextDistr.AllowType = False
        Me.TxtNextDistr.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.ApplicationDefault
        Me.TxtNextDistr.BackColor = System.Drawing.Color.White
        Me.TxtNextDistr.CharCase = True
        Me.TxtNextDistr.conStr = Nothing
        Me.TxtNextDistr.DecimalsPlaces = CType(0, Short)
        Me.TxtNextDistr.Enabled = False
        Me.TxtNextDistr.EnableHelpButton = False
        Me.TxtNextDistr.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNextDistr.ForeColor = System.Drawing.Color.Black
        Me.TxtNextDistr.HasParentCntrl = True
        Me.TxtNextDistr.HelpFieldName = ""
        Me.TxtNextDistr.HelpImage = Nothing
        Me.TxtNextDistr.HelpKeyField = ""
        Me.TxtNextDistr.InActiveBackColor = System.Drawing.Color.White
        Me.TxtNextDistr.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtNextDistr.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtNextDistr.Location = New System.Drawing.Point(382, 426)
        Me.TxtNextDistr.MaxLength = 20
        Me.TxtNextDistr.MaxValue = 999999999999999.0R
        Me.TxtNextDistr.MinValue = 0.0R
        Me.TxtNextDistr.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.TextBox
        Me.TxtNextDistr.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.ISD
        Me.TxtNextDistr.Name = "TxtNextDistr"
        Me.TxtNextDistr.OpenHelpUp = False
        Me.TxtNextDistr.PinCode = False
        Me.TxtNextDistr.Size = New System.Drawing.Size(27, 20)
        Me.TxtNextDistr.TabIndex = 26
        Me.TxtNextDistr.TableName = ""
        '
        'BtnBack
        '
        Me.BtnBack.Location = New System.Drawing.Point(22, 446)
        Me.BtnBack.Name = "BtnBack"
        Me.BtnBack.Size = New System.Drawing.Size(56, 40)
        Me.BtnBack.TabIndex = 33
        Me.BtnBack.Text = "F6" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Back"
        '
        'TxtNextOServ
        '
        Me.TxtNextOServ.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtNextOServ.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtNextOServ.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtNextOServ.AllowHelp = False
        Me.TxtNextOServ.AllowsNegative = False
        Me.TxtNextOServ.AllowsSpaces = True
        Me.TxtNextOServ.AllowType = False
        Me.TxtNextOServ.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.ApplicationDefault
        Me.TxtNextOServ.BackColor = System.Drawing.Color.White
        Me.TxtNextOServ.CharCase = True
        Me.TxtNextOServ.conStr = Nothing
        Me.TxtNextOServ.DecimalsPlaces = CType(0, Short)
        Me.TxtNextOServ.Enabled = False
        Me.TxtNextOServ.EnableHelpButton = False
        Me.TxtNextOServ.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNextOServ.ForeColor = System.Drawing.Color.Black
        Me.TxtNextOServ.HasParentCntrl = True
        Me.TxtNextOServ.HelpFieldName = ""
        Me.TxtNextOServ.HelpImage = Nothing
        Me.TxtNextOServ.HelpKeyField = ""
        Me.TxtNextOServ.InActiveBackColor = System.Drawing.Color.White
        Me.TxtNextOServ.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtNextOServ.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtNextOServ.Location = New System.Drawing.Point(382, 403)
        Me.TxtNextOServ.MaxLength = 20
        Me.TxtNextOServ.MaxValue = 999999999999999.0R
        Me.TxtNextOServ.MinValue = 0.0R
        Me.TxtNextOServ.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.TextBox
        Me.TxtNextOServ.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.ISD
        Me.TxtNextOServ.Name = "TxtNextOServ"
        Me.TxtNextOServ.OpenHelpUp = False
        Me.TxtNextOServ.PinCode = False
        Me.TxtNextOServ.Size = New System.Drawing.Size(27, 20)
        Me.TxtNextOServ.TabIndex = 24
        Me.TxtNextOServ.TableName = ""
        '
        'TxtNextStxCrdt
        '
        Me.TxtNextStxCrdt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtNextStxCrdt.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtNextStxCrdt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtNextStxCrdt.AllowHelp = False
        Me.TxtNextStxCrdt.AllowsNegative = False
        Me.TxtNextStxCrdt.AllowsSpaces = True
        Me.TxtNextStxCrdt.AllowType = False
        Me.TxtNextStxCrdt.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.ApplicationDefault
        Me.TxtNextStxCrdt.BackColor = System.Drawing.Color.White
        Me.TxtNextStxCrdt.CharCase = True
        Me.TxtNextStxCrdt.conStr = Nothing
        Me.TxtNextStxCrdt.DecimalsPlaces = CType(0, Short)
        Me.TxtNextStxCrdt.Enabled = False
        Me.TxtNextStxCrdt.EnableHelpButton = False
        Me.TxtNextStxCrdt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNextStxCrdt.ForeColor = System.Drawing.Color.Black
        Me.TxtNextStxCrdt.HasParentCntrl = True
        Me.TxtNextStxCrdt.HelpFieldName = ""
        Me.TxtNextStxCrdt.HelpImage = Nothing
        Me.TxtNextStxCrdt.HelpKeyField = ""
        Me.TxtNextStxCrdt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtNextStxCrdt.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtNextStxCrdt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtNextStxCrdt.Location = New System.Drawing.Point(382, 380)
        Me.TxtNextStxCrdt.MaxLength = 20
        Me.TxtNextStxCrdt.MaxValue = 999999999999999.0R
        Me.TxtNextStxCrdt.MinValue = 0.0R
        Me.TxtNextStxCrdt.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.TextBox
        Me.TxtNextStxCrdt.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.ISD
        Me.TxtNextStxCrdt.Name = "TxtNextStxCrdt"
        Me.TxtNextStxCrdt.OpenHelpUp = False
        Me.TxtNextStxCrdt.PinCode = False
        Me.TxtNextStxCrdt.Size = New System.Drawing.Size(27, 20)
        Me.TxtNextStxCrdt.TabIndex = 22
        Me.TxtNextStxCrdt.TableName = ""
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(34, 198)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(672, 23)
        Me.Label6.TabIndex = 34
        Me.Label6.Text = "SERVICE TAX RETURN PREPARER INFORMATION"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtNextAddInfo
        '
        Me.TxtNextAddInfo.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtNextAddInfo.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtNextAddInfo.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtNextAddInfo.AllowHelp = False
        Me.TxtNextAddInfo.AllowsNegative = False
        Me.TxtNextAddInfo.AllowsSpaces = True
        Me.TxtNextAddInfo.AllowType = False
        Me.TxtNextAddInfo.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.ApplicationDefault
        Me.TxtNextAddInfo.BackColor = System.Drawing.Color.White
        Me.TxtNextAddInfo.CharCase = True
        Me.TxtNextAddInfo.conStr = Nothing
        Me.TxtNextAddInfo.DecimalsPlaces = CType(0, Short)
        Me.TxtNextAddInfo.Enabled = False
        Me.TxtNextAddInfo.EnableHelpButton = False
        Me.TxtNextAddInfo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNextAddInfo.ForeColor = System.Drawing.Color.Black
        Me.TxtNextAddInfo.HasParentCntrl = True
        Me.TxtNextAddInfo.HelpFieldName = ""
        Me.TxtNextAddInfo.HelpImage = Nothing
        Me.TxtNextAddInfo.HelpKeyField = ""
        Me.TxtNextAddInfo.InActiveBackColor = System.Drawing.Color.White
        Me.TxtNextAddInfo.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtNextAddInfo.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtNextAddInfo.Location = New System.Drawing.Point(382, 357)
        Me.TxtNextAddInfo.MaxLength = 20
        Me.TxtNextAddInfo.MaxValue = 999999999999999.0R
        Me.TxtNextAddInfo.MinValue = 0.0R
        Me.TxtNextAddInfo.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.TextBox
        Me.TxtNextAddInfo.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.ISD
        Me.TxtNextAddInfo.Name = "TxtNextAddInfo"
        Me.TxtNextAddInfo.OpenHelpUp = False
        Me.TxtNextAddInfo.PinCode = False
        Me.TxtNextAddInfo.Size = New System.Drawing.Size(27, 20)
        Me.TxtNextAddInfo.TabIndex = 20
        Me.TxtNextAddInfo.TableName = ""
        '
        'Label239
        '
        Me.Label239.AutoSize = True
        Me.Label239.BackColor = System.Drawing.Color.Transparent
        Me.Label239.Location = New System.Drawing.Point(124, 38)
        Me.Label239.Name = "Label239"
        Me.Label239.Size = New System.Drawing.Size(73, 15)
        Me.Label239.TabIndex = 9
        Me.Label239.Text = "Return Date"
        '
        'TxtNextInt
        '
        Me.TxtNextInt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtNextInt.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtNextInt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtNextInt.AllowHelp = False
        Me.TxtNextInt.AllowsNegative = False
        Me.TxtNextInt.AllowsSpaces = True
        Me.TxtNextInt.AllowType = False
        Me.TxtNextInt.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.ApplicationDefault
        Me.TxtNextInt.BackColor = System.Drawing.Color.White
        Me.TxtNextInt.CharCase = True
        Me.TxtNextInt.conStr = Nothing
        Me.TxtNextInt.DecimalsPlaces = CType(0, Short)
        Me.TxtNextInt.Enabled = False
        Me.TxtNextInt.EnableHelpButton = False
        Me.TxtNextInt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNextInt.ForeColor = System.Drawing.Color.Black
        Me.TxtNextInt.HasParentCntrl = True
        Me.TxtNextInt.HelpFieldName = ""
        Me.TxtNextInt.HelpImage = Nothing
        Me.TxtNextInt.HelpKeyField = ""
        Me.TxtNextInt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtNextInt.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtNextInt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtNextInt.Location = New System.Drawing.Point(382, 334)
        Me.TxtNextInt.MaxLength = 20
        Me.TxtNextInt.MaxValue = 999999999999999.0R
        Me.TxtNextInt.MinValue = 0.0R
        Me.TxtNextInt.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.TextBox
        Me.TxtNextInt.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.ISD
        Me.TxtNextInt.Name = "TxtNextInt"
        Me.TxtNextInt.OpenHelpUp = False
        Me.TxtNextInt.PinCode = False
        Me.TxtNextInt.Size = New System.Drawing.Size(27, 20)
        Me.TxtNextInt.TabIndex = 18
        Me.TxtNextInt.TableName = ""
        '
        'Label241
        '
        Me.Label241.AutoSize = True
        Me.Label241.BackColor = System.Drawing.Color.Transparent
        Me.Label241.Location = New System.Drawing.Point(124, 63)
        Me.Label241.Name = "Label241"
        Me.Label241.Size = New System.Drawing.Size(91, 15)
        Me.Label241.TabIndex = 11
        Me.Label241.Text = "Place of Return"
        '
        'TxtNextChl
        '
        Me.TxtNextChl.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtNextChl.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtNextChl.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtNextChl.AllowHelp = False
        Me.TxtNextChl.AllowsNegative = False
        Me.TxtNextChl.AllowsSpaces = True
        Me.TxtNextChl.AllowType = False
        Me.TxtNextChl.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.ApplicationDefault
        Me.TxtNextChl.BackColor = System.Drawing.Color.White
        Me.TxtNextChl.CharCase = True
        Me.TxtNextChl.conStr = Nothing
        Me.TxtNextChl.DecimalsPlaces = CType(0, Short)
        Me.TxtNextChl.Enabled = False
        Me.TxtNextChl.EnableHelpButton = False
        Me.TxtNextChl.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNextChl.ForeColor = System.Drawing.Color.Black
        Me.TxtNextChl.HasParentCntrl = True
        Me.TxtNextChl.HelpFieldName = ""
        Me.TxtNextChl.HelpImage = Nothing
        Me.TxtNextChl.HelpKeyField = ""
        Me.TxtNextChl.InActiveBackColor = System.Drawing.Color.White
        Me.TxtNextChl.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtNextChl.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtNextChl.Location = New System.Drawing.Point(382, 311)
        Me.TxtNextChl.MaxLength = 20
        Me.TxtNextChl.MaxValue = 999999999999999.0R
        Me.TxtNextChl.MinValue = 0.0R
        Me.TxtNextChl.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.TextBox
        Me.TxtNextChl.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.ISD
        Me.TxtNextChl.Name = "TxtNextChl"
        Me.TxtNextChl.OpenHelpUp = False
        Me.TxtNextChl.PinCode = False
        Me.TxtNextChl.Size = New System.Drawing.Size(27, 20)
        Me.TxtNextChl.TabIndex = 16
        Me.TxtNextChl.TableName = ""
        '
        'Label291
        '
        Me.Label291.AutoSize = True
        Me.Label291.BackColor = System.Drawing.Color.Transparent
        Me.Label291.Location = New System.Drawing.Point(124, 12)
        Me.Label291.Name = "Label291"
        Me.Label291.Size = New System.Drawing.Size(65, 15)
        Me.Label291.TabIndex = 13
        Me.Label291.Text = "Return For"
        '
        'TxtNextStax
        '
        Me.TxtNextStax.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtNextStax.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtNextStax.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtNextStax.AllowHelp = False
        Me.TxtNextStax.AllowsNegative = False
        Me.TxtNextStax.AllowsSpaces = True
        Me.TxtNextStax.AllowType = False
        Me.TxtNextStax.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.ApplicationDefault
        Me.TxtNextStax.BackColor = System.Drawing.Color.White
        Me.TxtNextStax.CharCase = True
        Me.TxtNextStax.conStr = Nothing
        Me.TxtNextStax.DecimalsPlaces = CType(0, Short)
        Me.TxtNextStax.Enabled = False
        Me.TxtNextStax.EnableHelpButton = False
        Me.TxtNextStax.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNextStax.ForeColor = System.Drawing.Color.Black
        Me.TxtNextStax.HasParentCntrl = True
        Me.TxtNextStax.HelpFieldName = ""
        Me.TxtNextStax.HelpImage = Nothing
        Me.TxtNextStax.HelpKeyField = ""
        Me.TxtNextStax.InActiveBackColor = System.Drawing.Color.White
        Me.TxtNextStax.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtNextStax.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtNextStax.Location = New System.Drawing.Point(382, 288)
        Me.TxtNextStax.MaxLength = 20
        Me.TxtNextStax.MaxValue = 999999999999999.0R
        Me.TxtNextStax.MinValue = 0.0R
        Me.TxtNextStax.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.TextBox
        Me.TxtNextStax.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.ISD
        Me.TxtNextStax.Name = "TxtNextStax"
        Me.TxtNextStax.OpenHelpUp = False
        Me.TxtNextStax.PinCode = False
        Me.TxtNextStax.Size = New System.Drawing.Size(27, 20)
        Me.TxtNextStax.TabIndex = 14
        Me.TxtNextStax.TableName = ""
        '
        'CmbHalf
        '
        Me.CmbHalf.BackColor = System.Drawing.Color.White
        Me.CmbHalf.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbHalf.FormattingEnabled = True
        Me.CmbHalf.Items.AddRange(New Object() {"1st HALF", "2nd HALF"})
        Me.CmbHalf.Location = New System.Drawing.Point(252, 8)
        Me.CmbHalf.Name = "CmbHalf"
        Me.CmbHalf.Size = New System.Drawing.Size(133, 23)
        Me.CmbHalf.TabIndex = 0
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(368, 270)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(73, 14)
        Me.Label7.TabIndex = 35
        Me.Label7.Text = "On Next Page"
        '
        'TxtPlace
        '
        Me.TxtPlace.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtPlace.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPlace.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtPlace.AllowHelp = False
        Me.TxtPlace.AllowsNegative = False
        Me.TxtPlace.AllowsSpaces = True
        Me.TxtPlace.AllowType = False
        Me.TxtPlace.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.ApplicationDefault
        Me.TxtPlace.BackColor = System.Drawing.Color.White
        Me.TxtPlace.CharCase = True
        Me.TxtPlace.conStr = Nothing
        Me.TxtPlace.DecimalsPlaces = CType(0, Short)
        Me.TxtPlace.EnableHelpButton = False
        Me.TxtPlace.ForeColor = System.Drawing.Color.Black
        Me.TxtPlace.HasParentCntrl = True
        Me.TxtPlace.HelpFieldName = ""
        Me.TxtPlace.HelpImage = Nothing
        Me.TxtPlace.HelpKeyField = ""
        Me.TxtPlace.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPlace.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPlace.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtPlace.Location = New System.Drawing.Point(252, 60)
        Me.TxtPlace.MaxLength = 20
        Me.TxtPlace.MaxValue = 999999999999999.0R
        Me.TxtPlace.MinValue = 0.0R
        Me.TxtPlace.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.TextBox
        Me.TxtPlace.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.ISD
        Me.TxtPlace.Name = "TxtPlace"
        Me.TxtPlace.OpenHelpUp = False
        Me.TxtPlace.PinCode = False
        Me.TxtPlace.Size = New System.Drawing.Size(140, 21)
        Me.TxtPlace.TabIndex = 3
        Me.TxtPlace.TableName = ""
        '
        'TxtStrpNo
        '
        Me.TxtStrpNo.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtStrpNo.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtStrpNo.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtStrpNo.AllowHelp = False
        Me.TxtStrpNo.AllowsNegative = False
        Me.TxtStrpNo.AllowsSpaces = True
        Me.TxtStrpNo.AllowType = False
        Me.TxtStrpNo.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.ApplicationDefault
        Me.TxtStrpNo.BackColor = System.Drawing.Color.White
        Me.TxtStrpNo.CharCase = True
        Me.TxtStrpNo.conStr = Nothing
        Me.TxtStrpNo.DecimalsPlaces = CType(0, Short)
        Me.TxtStrpNo.EnableHelpButton = False
        Me.TxtStrpNo.ForeColor = System.Drawing.Color.Black
        Me.TxtStrpNo.HasParentCntrl = True
        Me.TxtStrpNo.HelpFieldName = ""
        Me.TxtStrpNo.HelpImage = Nothing
        Me.TxtStrpNo.HelpKeyField = ""
        Me.TxtStrpNo.InActiveBackColor = System.Drawing.Color.White
        Me.TxtStrpNo.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtStrpNo.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtStrpNo.Location = New System.Drawing.Point(168, 224)
        Me.TxtStrpNo.MaxLength = 20
        Me.TxtStrpNo.MaxValue = 999999999999999.0R
        Me.TxtStrpNo.MinValue = 0.0R
        Me.TxtStrpNo.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.TextBox
        Me.TxtStrpNo.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.ISD
        Me.TxtStrpNo.Name = "TxtStrpNo"
        Me.TxtStrpNo.OpenHelpUp = False
        Me.TxtStrpNo.PinCode = False
        Me.TxtStrpNo.Size = New System.Drawing.Size(154, 21)
        Me.TxtStrpNo.TabIndex = 11
        Me.TxtStrpNo.TableName = ""
        '
        'TxtRetDate
        '
        Me.TxtRetDate.ActiveBackColor = System.Drawing.Color.Yellow
        Me.TxtRetDate.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.TxtRetDate.ActiveForeColor = System.Drawing.Color.Red
        Me.TxtRetDate.AllowBlank = True
        Me.TxtRetDate.BackColor = System.Drawing.Color.White
        Me.TxtRetDate.CalOnUp = False
        Me.TxtRetDate.calVisible = False
        Me.TxtRetDate.ForeColor = System.Drawing.Color.Black
        Me.TxtRetDate.InActiveBackColor = System.Drawing.Color.White
        Me.TxtRetDate.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.TxtRetDate.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtRetDate.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.TxtRetDate.Location = New System.Drawing.Point(252, 35)
        Me.TxtRetDate.Mask = "00/00/0000"
        Me.TxtRetDate.MaxDate = New Date(CType(0, Long))
        Me.TxtRetDate.MinDate = New Date(CType(0, Long))
        Me.TxtRetDate.Name = "TxtRetDate"
        Me.TxtRetDate.ShowCalButton = False
        Me.TxtRetDate.Size = New System.Drawing.Size(78, 21)
        Me.TxtRetDate.TabIndex = 2
        Me.TxtRetDate.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.TxtRetDate.ToolTipText = "Invalid Date !!"
        Me.TxtRetDate.ValidatingType = GetType(Date)
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(119, 227)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(43, 15)
        Me.Label4.TabIndex = 32
        Me.Label4.Text = "ID NO."
        '
        'ChkPayExmServ
        '
        Me.ChkPayExmServ.AutoSize = True
        Me.ChkPayExmServ.BackColor = System.Drawing.Color.Transparent
        Me.ChkPayExmServ.Location = New System.Drawing.Point(128, 89)
        Me.ChkPayExmServ.Name = "ChkPayExmServ"
        Me.ChkPayExmServ.Size = New System.Drawing.Size(293, 19)
        Me.ChkPayExmServ.TabIndex = 5
        Me.ChkPayExmServ.Text = "Pay 10 % & 8 % of Exempted Goods / Service Tax"
        Me.ChkPayExmServ.UseMnemonic = False
        Me.ChkPayExmServ.UseVisualStyleBackColor = False
        '
        'TxtStrpName
        '
        Me.TxtStrpName.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtStrpName.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtStrpName.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtStrpName.AllowHelp = False
        Me.TxtStrpName.AllowsNegative = False
        Me.TxtStrpName.AllowsSpaces = True
        Me.TxtStrpName.AllowType = False
        Me.TxtStrpName.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.ApplicationDefault
        Me.TxtStrpName.BackColor = System.Drawing.Color.White
        Me.TxtStrpName.CharCase = True
        Me.TxtStrpName.conStr = Nothing
        Me.TxtStrpName.DecimalsPlaces = CType(0, Short)
        Me.TxtStrpName.EnableHelpButton = False
        Me.TxtStrpName.ForeColor = System.Drawing.Color.Black
        Me.TxtStrpName.HasParentCntrl = True
        Me.TxtStrpName.HelpFieldName = ""
        Me.TxtStrpName.HelpImage = Nothing
        Me.TxtStrpName.HelpKeyField = ""
        Me.TxtStrpName.InActiveBackColor = System.Drawing.Color.White
        Me.TxtStrpName.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtStrpName.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtStrpName.Location = New System.Drawing.Point(418, 224)
        Me.TxtStrpName.MaxLength = 20
        Me.TxtStrpName.MaxValue = 999999999999999.0R
        Me.TxtStrpName.MinValue = 0.0R
        Me.TxtStrpName.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.TextBox
        Me.TxtStrpName.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.ISD
        Me.TxtStrpName.Name = "TxtStrpName"
        Me.TxtStrpName.OpenHelpUp = False
        Me.TxtStrpName.PinCode = False
        Me.TxtStrpName.Size = New System.Drawing.Size(282, 21)
        Me.TxtStrpName.TabIndex = 12
        Me.TxtStrpName.TableName = ""
        '
        'ChkPayCenvat
        '
        Me.ChkPayCenvat.AutoSize = True
        Me.ChkPayCenvat.BackColor = System.Drawing.Color.Transparent
        Me.ChkPayCenvat.Location = New System.Drawing.Point(128, 110)
        Me.ChkPayCenvat.Name = "ChkPayCenvat"
        Me.ChkPayCenvat.Size = New System.Drawing.Size(458, 19)
        Me.ChkPayCenvat.TabIndex = 6
        Me.ChkPayCenvat.Text = "Pay Amount equivalent to CENVAT Credit related to exemted goods / Service Tax"
        Me.ChkPayCenvat.UseMnemonic = False
        Me.ChkPayCenvat.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(352, 227)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(41, 15)
        Me.Label3.TabIndex = 30
        Me.Label3.Text = "Name"
        '
        'ChkRevsRet
        '
        Me.ChkRevsRet.AutoSize = True
        Me.ChkRevsRet.BackColor = System.Drawing.Color.Transparent
        Me.ChkRevsRet.Location = New System.Drawing.Point(414, 10)
        Me.ChkRevsRet.Name = "ChkRevsRet"
        Me.ChkRevsRet.Size = New System.Drawing.Size(157, 19)
        Me.ChkRevsRet.TabIndex = 1
        Me.ChkRevsRet.Text = "Is this Revised Return ?"
        Me.ChkRevsRet.UseMnemonic = False
        Me.ChkRevsRet.UseVisualStyleBackColor = False
        '
        'ChkPDistr
        '
        Me.ChkPDistr.AutoSize = True
        Me.ChkPDistr.BackColor = System.Drawing.Color.Transparent
        Me.ChkPDistr.Location = New System.Drawing.Point(128, 427)
        Me.ChkPDistr.Name = "ChkPDistr"
        Me.ChkPDistr.Size = New System.Drawing.Size(244, 19)
        Me.ChkPDistr.TabIndex = 25
        Me.ChkPDistr.Text = "Details of Service Tax Credit Distribution"
        Me.ChkPDistr.UseMnemonic = False
        Me.ChkPDistr.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(408, 63)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(118, 15)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "Service Tax Not Paid"
        '
        'ChkPOServ
        '
        Me.ChkPOServ.AutoSize = True
        Me.ChkPOServ.BackColor = System.Drawing.Color.Transparent
        Me.ChkPOServ.Location = New System.Drawing.Point(128, 404)
        Me.ChkPOServ.Name = "ChkPOServ"
        Me.ChkPOServ.Size = New System.Drawing.Size(210, 19)
        Me.ChkPOServ.TabIndex = 23
        Me.ChkPOServ.Text = "Output Service Detail (Abatement)"
        Me.ChkPOServ.UseMnemonic = False
        Me.ChkPOServ.UseVisualStyleBackColor = False
        '
        'TxtSTaxNotPaid
        '
        Me.TxtSTaxNotPaid.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtSTaxNotPaid.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSTaxNotPaid.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtSTaxNotPaid.AllowHelp = False
        Me.TxtSTaxNotPaid.AllowsNegative = False
        Me.TxtSTaxNotPaid.AllowsSpaces = True
        Me.TxtSTaxNotPaid.AllowType = False
        Me.TxtSTaxNotPaid.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.ApplicationDefault
        Me.TxtSTaxNotPaid.BackColor = System.Drawing.Color.Snow
        Me.TxtSTaxNotPaid.CharCase = True
        Me.TxtSTaxNotPaid.conStr = Nothing
        Me.TxtSTaxNotPaid.DecimalsPlaces = CType(2, Short)
        Me.TxtSTaxNotPaid.EnableHelpButton = False
        Me.TxtSTaxNotPaid.ForeColor = System.Drawing.Color.Black
        Me.TxtSTaxNotPaid.HasParentCntrl = True
        Me.TxtSTaxNotPaid.HelpFieldName = ""
        Me.TxtSTaxNotPaid.HelpImage = Nothing
        Me.TxtSTaxNotPaid.HelpKeyField = ""
        Me.TxtSTaxNotPaid.InActiveBackColor = System.Drawing.Color.White
        Me.TxtSTaxNotPaid.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSTaxNotPaid.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtSTaxNotPaid.Location = New System.Drawing.Point(535, 60)
        Me.TxtSTaxNotPaid.MaxLength = 20
        Me.TxtSTaxNotPaid.MaxValue = 999999999999999.0R
        Me.TxtSTaxNotPaid.MinValue = 0.0R
        Me.TxtSTaxNotPaid.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.Amount
        Me.TxtSTaxNotPaid.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.ISD
        Me.TxtSTaxNotPaid.Name = "TxtSTaxNotPaid"
        Me.TxtSTaxNotPaid.OpenHelpUp = False
        Me.TxtSTaxNotPaid.PinCode = False
        Me.TxtSTaxNotPaid.Size = New System.Drawing.Size(100, 21)
        Me.TxtSTaxNotPaid.TabIndex = 4
        Me.TxtSTaxNotPaid.TableName = ""
        Me.TxtSTaxNotPaid.Text = "0"
        Me.TxtSTaxNotPaid.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChkPSTaxCrdt
        '
        Me.ChkPSTaxCrdt.AutoSize = True
        Me.ChkPSTaxCrdt.BackColor = System.Drawing.Color.Transparent
        Me.ChkPSTaxCrdt.Location = New System.Drawing.Point(128, 381)
        Me.ChkPSTaxCrdt.Name = "ChkPSTaxCrdt"
        Me.ChkPSTaxCrdt.Size = New System.Drawing.Size(166, 19)
        Me.ChkPSTaxCrdt.TabIndex = 21
        Me.ChkPSTaxCrdt.Text = "FORM : Service Tax Credit"
        Me.ChkPSTaxCrdt.UseMnemonic = False
        Me.ChkPSTaxCrdt.UseVisualStyleBackColor = False
        '
        'ChkPSTax
        '
        Me.ChkPSTax.AutoSize = True
        Me.ChkPSTax.BackColor = System.Drawing.Color.Transparent
        Me.ChkPSTax.Location = New System.Drawing.Point(128, 289)
        Me.ChkPSTax.Name = "ChkPSTax"
        Me.ChkPSTax.Size = New System.Drawing.Size(170, 19)
        Me.ChkPSTax.TabIndex = 13
        Me.ChkPSTax.Text = "Service Tax Return (ST - 3)"
        Me.ChkPSTax.UseMnemonic = False
        Me.ChkPSTax.UseVisualStyleBackColor = False
        '
        'ChkPAddInfo
        '
        Me.ChkPAddInfo.AutoSize = True
        Me.ChkPAddInfo.BackColor = System.Drawing.Color.Transparent
        Me.ChkPAddInfo.Location = New System.Drawing.Point(128, 358)
        Me.ChkPAddInfo.Name = "ChkPAddInfo"
        Me.ChkPAddInfo.Size = New System.Drawing.Size(210, 19)
        Me.ChkPAddInfo.TabIndex = 19
        Me.ChkPAddInfo.Text = "Additional Information with Return"
        Me.ChkPAddInfo.UseMnemonic = False
        Me.ChkPAddInfo.UseVisualStyleBackColor = False
        '
        'ChkPChlDet
        '
        Me.ChkPChlDet.AutoSize = True
        Me.ChkPChlDet.BackColor = System.Drawing.Color.Transparent
        Me.ChkPChlDet.Location = New System.Drawing.Point(128, 312)
        Me.ChkPChlDet.Name = "ChkPChlDet"
        Me.ChkPChlDet.Size = New System.Drawing.Size(178, 19)
        Me.ChkPChlDet.TabIndex = 15
        Me.ChkPChlDet.Text = "Annexure of Challan Details"
        Me.ChkPChlDet.UseMnemonic = False
        Me.ChkPChlDet.UseVisualStyleBackColor = False
        '
        'ChkPInt
        '
        Me.ChkPInt.AutoSize = True
        Me.ChkPInt.BackColor = System.Drawing.Color.Transparent
        Me.ChkPInt.Location = New System.Drawing.Point(128, 335)
        Me.ChkPInt.Name = "ChkPInt"
        Me.ChkPInt.Size = New System.Drawing.Size(194, 19)
        Me.ChkPInt.TabIndex = 17
        Me.ChkPInt.Text = "Interest Calculation Worksheet"
        Me.ChkPInt.UseMnemonic = False
        Me.ChkPInt.UseVisualStyleBackColor = False
        '
        'BtnPrevValid
        '
        Me.BtnPrevValid.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BtnPrevValid.Location = New System.Drawing.Point(535, 421)
        Me.BtnPrevValid.Name = "BtnPrevValid"
        Me.BtnPrevValid.Size = New System.Drawing.Size(82, 65)
        Me.BtnPrevValid.TabIndex = 54
        Me.BtnPrevValid.Text = "F11" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Pre-" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Validation"
        Me.BtnPrevValid.UseVisualStyleBackColor = False
        '
        'BtnXMLFile
        '
        Me.BtnXMLFile.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnXMLFile.Location = New System.Drawing.Point(624, 352)
        Me.BtnXMLFile.Name = "BtnXMLFile"
        Me.BtnXMLFile.Size = New System.Drawing.Size(82, 65)
        Me.BtnXMLFile.TabIndex = 53
        Me.BtnXMLFile.Text = "F5    " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Generate XML e-FILE"
        Me.BtnXMLFile.UseVisualStyleBackColor = False
        Me.BtnXMLFile.Visible = False
        '
        'PnlDGrd
        '
        Me.PnlDGrd.Controls.Add(Me.TxtSearch)
        Me.PnlDGrd.Controls.Add(Me.DGrdLst)
        Me.PnlDGrd.Controls.Add(Me.Label238)
        Me.PnlDGrd.Controls.Add(Me.BtnNew)
        Me.PnlDGrd.Controls.Add(Me.BtnMod)
        Me.PnlDGrd.Controls.Add(Me.BtnRem)
        Me.PnlDGrd.Controls.Add(Me.BtnExit)
        Me.PnlDGrd.Location = New System.Drawing.Point(31, 29)
        Me.PnlDGrd.Name = "PnlDGrd"
        Me.PnlDGrd.Size = New System.Drawing.Size(726, 497)
        Me.PnlDGrd.TabIndex = 0
        '
        'TxtSearch
        '
        Me.TxtSearch.Location = New System.Drawing.Point(136, 342)
        Me.TxtSearch.Name = "TxtSearch"
        Me.TxtSearch.Size = New System.Drawing.Size(100, 21)
        Me.TxtSearch.TabIndex = 2
        '
        'DGrdLst
        '
        Me.DGrdLst.AllowUserToAddRows = False
        Me.DGrdLst.AllowUserToResizeRows = False
        Me.DGrdLst.BackgroundColor = System.Drawing.Color.Ivory
        Me.DGrdLst.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.RETHALF, Me.RETDATE, Me.PLACE, Me.TABID})
        Me.DGrdLst.Location = New System.Drawing.Point(136, 167)
        Me.DGrdLst.MultiSelect = False
        Me.DGrdLst.Name = "DGrdLst"
        Me.DGrdLst.ReadOnly = True
        Me.DGrdLst.RowHeadersWidth = 10
        Me.DGrdLst.Size = New System.Drawing.Size(481, 152)
        Me.DGrdLst.TabIndex = 0
        '
        'RETHALF
        '
        Me.RETHALF.HeaderText = "Return For"
        Me.RETHALF.Name = "RETHALF"
        Me.RETHALF.ReadOnly = True
        Me.RETHALF.Width = 190
        '
        'RETDATE
        '
        Me.RETDATE.DataPropertyName = "DOCNO"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.RETDATE.DefaultCellStyle = DataGridViewCellStyle1
        Me.RETDATE.HeaderText = "Return Date"
        Me.RETDATE.Name = "RETDATE"
        Me.RETDATE.ReadOnly = True
        Me.RETDATE.Width = 150
        '
        'PLACE
        '
        Me.PLACE.DataPropertyName = "DOCDATE"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.PLACE.DefaultCellStyle = DataGridViewCellStyle2
        Me.PLACE.HeaderText = "Place"
        Me.PLACE.Name = "PLACE"
        Me.PLACE.ReadOnly = True
        Me.PLACE.Width = 120
        '
        'TABID
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.TABID.DefaultCellStyle = DataGridViewCellStyle3
        Me.TABID.HeaderText = "TabId"
        Me.TABID.Name = "TABID"
        Me.TABID.ReadOnly = True
        Me.TABID.Visible = False
        '
        'Label238
        '
        Me.Label238.AutoSize = True
        Me.Label238.Location = New System.Drawing.Point(136, 325)
        Me.Label238.Name = "Label238"
        Me.Label238.Size = New System.Drawing.Size(46, 15)
        Me.Label238.TabIndex = 1
        Me.Label238.Text = "Search"
        '
        'BtnNew
        '
        Me.BtnNew.Location = New System.Drawing.Point(360, 325)
        Me.BtnNew.Name = "BtnNew"
        Me.BtnNew.Size = New System.Drawing.Size(56, 40)
        Me.BtnNew.TabIndex = 3
        Me.BtnNew.Text = "F2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&New"
        '
        'BtnMod
        '
        Me.BtnMod.Location = New System.Drawing.Point(425, 325)
        Me.BtnMod.Name = "BtnMod"
        Me.BtnMod.Size = New System.Drawing.Size(56, 40)
        Me.BtnMod.TabIndex = 4
        Me.BtnMod.Text = "F3" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Modify"
        '
        'BtnRem
        '
        Me.BtnRem.Location = New System.Drawing.Point(490, 325)
        Me.BtnRem.Name = "BtnRem"
        Me.BtnRem.Size = New System.Drawing.Size(62, 40)
        Me.BtnRem.TabIndex = 5
        Me.BtnRem.Text = "F4" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Remove"
        '
        'BtnExit
        '
        Me.BtnExit.Location = New System.Drawing.Point(561, 325)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Size = New System.Drawing.Size(56, 40)
        Me.BtnExit.TabIndex = 8
        Me.BtnExit.Text = "F10" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "E&xit"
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
        Me.LblTitle.TabIndex = 105
        Me.LblTitle.Text = "R E T U R N   F O R M   S T  -  3"
        Me.LblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlNote
        '
        Me.PnlNote.Controls.Add(Me.LblNoteTitle)
        Me.PnlNote.Controls.Add(Me.BtnNoteBack)
        Me.PnlNote.Controls.Add(Me.TxtCmnNote)
        Me.PnlNote.Location = New System.Drawing.Point(31, 29)
        Me.PnlNote.Name = "PnlNote"
        Me.PnlNote.Size = New System.Drawing.Size(726, 497)
        Me.PnlNote.TabIndex = 51
        Me.PnlNote.Visible = False
        '
        'LblNoteTitle
        '
        Me.LblNoteTitle.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblNoteTitle.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblNoteTitle.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNoteTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblNoteTitle.Location = New System.Drawing.Point(22, 27)
        Me.LblNoteTitle.Name = "LblNoteTitle"
        Me.LblNoteTitle.Size = New System.Drawing.Size(683, 23)
        Me.LblNoteTitle.TabIndex = 35
        Me.LblNoteTitle.Text = "Note Title"
        Me.LblNoteTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtnNoteBack
        '
        Me.BtnNoteBack.Location = New System.Drawing.Point(22, 441)
        Me.BtnNoteBack.Name = "BtnNoteBack"
        Me.BtnNoteBack.Size = New System.Drawing.Size(56, 40)
        Me.BtnNoteBack.TabIndex = 25
        Me.BtnNoteBack.Text = "F6" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Back"
        '
        'TxtCmnNote
        '
        Me.TxtCmnNote.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCmnNote.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCmnNote.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCmnNote.AllowHelp = False
        Me.TxtCmnNote.AllowsNegative = False
        Me.TxtCmnNote.AllowsSpaces = True
        Me.TxtCmnNote.AllowType = False
        Me.TxtCmnNote.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.ApplicationDefault
        Me.TxtCmnNote.BackColor = System.Drawing.Color.White
        Me.TxtCmnNote.CharCase = True
        Me.TxtCmnNote.conStr = Nothing
        Me.TxtCmnNote.DecimalsPlaces = CType(0, Short)
        Me.TxtCmnNote.EnableHelpButton = False
        Me.TxtCmnNote.ForeColor = System.Drawing.Color.Black
        Me.TxtCmnNote.HasParentCntrl = True
        Me.TxtCmnNote.HelpFieldName = ""
        Me.TxtCmnNote.HelpImage = Nothing
        Me.TxtCmnNote.HelpKeyField = ""
        Me.TxtCmnNote.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCmnNote.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCmnNote.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCmnNote.Location = New System.Drawing.Point(22, 59)
        Me.TxtCmnNote.MaxLength = 15000
        Me.TxtCmnNote.MaxValue = 999999999999999.0R
        Me.TxtCmnNote.MinValue = 0.0R
        Me.TxtCmnNote.Multiline = True
        Me.TxtCmnNote.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.TextBox
        Me.TxtCmnNote.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.ISD
        Me.TxtCmnNote.Name = "TxtCmnNote"
        Me.TxtCmnNote.OpenHelpUp = False
        Me.TxtCmnNote.PinCode = False
        Me.TxtCmnNote.Size = New System.Drawing.Size(683, 376)
        Me.TxtCmnNote.TabIndex = 8
        Me.TxtCmnNote.TableName = ""
        '
        'FrmPrntDet
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(796, 526)
        Me.ControlBox = False
        Me.Controls.Add(Me.LblTitle)
        Me.Controls.Add(Me.PnlEntr)
        Me.Controls.Add(Me.PnlDGrd)
        Me.Controls.Add(Me.PnlNote)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "FrmPrntDet"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.PnlEntr.ResumeLayout(False)
        Me.PnlEntr.PerformLayout()
        Me.PnlDGrd.ResumeLayout(False)
        Me.PnlDGrd.PerformLayout()
        CType(Me.DGrdLst, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlNote.ResumeLayout(False)
        Me.PnlNote.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PnlEntr As System.Windows.Forms.Panel
    Friend WithEvents TxtPlace As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents BtnBack As System.Windows.Forms.Button
    Friend WithEvents CmbHalf As System.Windows.Forms.ComboBox
    Friend WithEvents Label291 As System.Windows.Forms.Label
    Friend WithEvents Label241 As System.Windows.Forms.Label
    Friend WithEvents Label239 As System.Windows.Forms.Label
    Friend WithEvents PnlDGrd As System.Windows.Forms.Panel
    Friend WithEvents TxtSearch As System.Windows.Forms.TextBox
    Friend WithEvents DGrdLst As System.Windows.Forms.DataGridView
    Friend WithEvents Label238 As System.Windows.Forms.Label
    Friend WithEvents BtnNew As System.Windows.Forms.Button
    Friend WithEvents BtnMod As System.Windows.Forms.Button
    Friend WithEvents BtnRem As System.Windows.Forms.Button
    Friend WithEvents BtnExit As System.Windows.Forms.Button
    Friend WithEvents TxtRetDate As myNTOOL.imsTools.Mydate1.MyDate
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents RETHALF As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RETDATE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PLACE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TABID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TxtSTaxNotPaid As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ChkRevsRet As System.Windows.Forms.CheckBox
    Friend WithEvents ChkPayCenvat As System.Windows.Forms.CheckBox
    Friend WithEvents ChkPayExmServ As System.Windows.Forms.CheckBox
    Friend WithEvents ChkPSTax As System.Windows.Forms.CheckBox
    Friend WithEvents ChkPDistr As System.Windows.Forms.CheckBox
    Friend WithEvents ChkPOServ As System.Windows.Forms.CheckBox
    Friend WithEvents ChkPSTaxCrdt As System.Windows.Forms.CheckBox
    Friend WithEvents ChkPAddInfo As System.Windows.Forms.CheckBox
    Friend WithEvents ChkPInt As System.Windows.Forms.CheckBox
    Friend WithEvents ChkPChlDet As System.Windows.Forms.CheckBox
    Friend WithEvents TxtStrpNo As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TxtStrpName As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TxtNextStax As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TxtNextDistr As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents TxtNextOServ As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents TxtNextStxCrdt As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents TxtNextAddInfo As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents TxtNextInt As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents TxtNextChl As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents BtnNoteDistr As System.Windows.Forms.Button
    Friend WithEvents BtnNoteOServ As System.Windows.Forms.Button
    Friend WithEvents BtnNoteStxCrdt As System.Windows.Forms.Button
    Friend WithEvents BtnNoteAddInf As System.Windows.Forms.Button
    Friend WithEvents BtnNoteInt As System.Windows.Forms.Button
    Friend WithEvents BtnNoteChl As System.Windows.Forms.Button
    Friend WithEvents BtnNoteStax As System.Windows.Forms.Button
    Friend WithEvents PnlNote As System.Windows.Forms.Panel
    Friend WithEvents BtnNoteBack As System.Windows.Forms.Button
    Friend WithEvents TxtCmnNote As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents LblNoteTitle As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TxtIntUptoDt As myNTOOL.imsTools.Mydate1.MyDate
    Friend WithEvents BtnXMLFile As System.Windows.Forms.Button
    Friend WithEvents BtnPrevValid As System.Windows.Forms.Button
    Friend WithEvents ChkDepIntr As System.Windows.Forms.CheckBox
    Friend WithEvents ChkAuth As System.Windows.Forms.CheckBox
    Friend WithEvents ChkLateFile As System.Windows.Forms.CheckBox
    Friend WithEvents BtnNoteRule As System.Windows.Forms.Button
    Friend WithEvents TxtNextRule As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents ChkRule6 As System.Windows.Forms.CheckBox
    Friend WithEvents BtnNoteOput As System.Windows.Forms.Button
    Friend WithEvents TxtNextOPut As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents ChkOPut As System.Windows.Forms.CheckBox
    Friend WithEvents RdMonChl As System.Windows.Forms.CheckBox
End Class
