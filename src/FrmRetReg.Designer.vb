<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmRetReg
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
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle21b As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle22b As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle23b As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle24b As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle25b As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle26b As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle27b As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle28b As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle29b As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle30b As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle31b As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle32b As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.Label1 = New System.Windows.Forms.Label
        Me.PnlEntr = New System.Windows.Forms.Panel
        Me.TxtChlType = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label11 = New System.Windows.Forms.Label
        Me.TxtFlNo = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label10 = New System.Windows.Forms.Label
        Me.TxtAssName = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label9 = New System.Windows.Forms.Label
        Me.BtnSave = New System.Windows.Forms.Button
        Me.BtnBack = New System.Windows.Forms.Button
        Me.PnlChlDet = New System.Windows.Forms.Panel
        Me.TxtMarDt = New myNTOOL.imsTools.Mydate1.MyDate
        Me.LblMar = New System.Windows.Forms.Label
        Me.TxtFebDt = New myNTOOL.imsTools.Mydate1.MyDate
        Me.LblFeb = New System.Windows.Forms.Label
        Me.TxtJanDt = New myNTOOL.imsTools.Mydate1.MyDate
        Me.LblJan = New System.Windows.Forms.Label
        Me.TxtDecDt = New myNTOOL.imsTools.Mydate1.MyDate
        Me.LblDec = New System.Windows.Forms.Label
        Me.TxtNovDt = New myNTOOL.imsTools.Mydate1.MyDate
        Me.LblNov = New System.Windows.Forms.Label
        Me.TxtOctDt = New myNTOOL.imsTools.Mydate1.MyDate
        Me.LblOct = New System.Windows.Forms.Label
        Me.TxtSepDt = New myNTOOL.imsTools.Mydate1.MyDate
        Me.LblSep = New System.Windows.Forms.Label
        Me.TxtAugDt = New myNTOOL.imsTools.Mydate1.MyDate
        Me.LblAug = New System.Windows.Forms.Label
        Me.TxtJulDt = New myNTOOL.imsTools.Mydate1.MyDate
        Me.LblJul = New System.Windows.Forms.Label
        Me.TxtJunDt = New myNTOOL.imsTools.Mydate1.MyDate
        Me.LblJun = New System.Windows.Forms.Label
        Me.TxtMayDt = New myNTOOL.imsTools.Mydate1.MyDate
        Me.LblMay = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.TxtAprDt = New myNTOOL.imsTools.Mydate1.MyDate
        Me.LblApr = New System.Windows.Forms.Label
        Me.PnlRetDet = New System.Windows.Forms.Panel
        Me.Label7 = New System.Windows.Forms.Label
        Me.TxtRetRem2 = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtRetRecNo2 = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtRetSubDt2 = New myNTOOL.imsTools.Mydate1.MyDate
        Me.TxtRetRem1 = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label6 = New System.Windows.Forms.Label
        Me.CmbRetSt2 = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.TxtRetRecNo1 = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label288 = New System.Windows.Forms.Label
        Me.TxtRetSubDt1 = New myNTOOL.imsTools.Mydate1.MyDate
        Me.Label259 = New System.Windows.Forms.Label
        Me.Label261 = New System.Windows.Forms.Label
        Me.CmbRetSt1 = New System.Windows.Forms.ComboBox
        Me.PnlDGrd = New myNTOOL.imsTools.MyPnlDGrdLst
        Me.BtnPrnt = New System.Windows.Forms.Button
        Me.BtnQry = New System.Windows.Forms.Button
        Me.BtnRefDet = New System.Windows.Forms.Button
        Me.TxtSearch = New System.Windows.Forms.TextBox
        Me.DGrdLst = New System.Windows.Forms.DataGridView
        Me.FILENO = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ASSNAME = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CHLTYPE = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ASSSTATUS = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.R1STATUSDESC = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DR1DATE = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.R1NO = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.R2STATUSDESC = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DR2DATE = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.R2NO = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DC1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DC2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DC3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DC4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DC5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DC6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DC7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DC8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DC9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DC10 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DC11 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DC12 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.R1REASON = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.R2REASON = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TABID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.R1STATUS = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.R2STATUS = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Label2 = New System.Windows.Forms.Label
        Me.BtnRetDet = New System.Windows.Forms.Button
        Me.PnlEntr.SuspendLayout()
        Me.PnlChlDet.SuspendLayout()
        Me.PnlRetDet.SuspendLayout()
        Me.PnlDGrd.SuspendLayout()
        CType(Me.DGrdLst, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.Label1.TabIndex = 104
        Me.Label1.Text = "R E T U R N    R E G I S T E R"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlEntr
        '
        Me.PnlEntr.BackColor = System.Drawing.Color.White
        Me.PnlEntr.Controls.Add(Me.TxtChlType)
        Me.PnlEntr.Controls.Add(Me.Label11)
        Me.PnlEntr.Controls.Add(Me.TxtFlNo)
        Me.PnlEntr.Controls.Add(Me.Label10)
        Me.PnlEntr.Controls.Add(Me.TxtAssName)
        Me.PnlEntr.Controls.Add(Me.Label9)
        Me.PnlEntr.Controls.Add(Me.BtnSave)
        Me.PnlEntr.Controls.Add(Me.BtnBack)
        Me.PnlEntr.Controls.Add(Me.PnlChlDet)
        Me.PnlEntr.Controls.Add(Me.PnlRetDet)
        Me.PnlEntr.Location = New System.Drawing.Point(12, 30)
        Me.PnlEntr.Name = "PnlEntr"
        Me.PnlEntr.Size = New System.Drawing.Size(772, 489)
        Me.PnlEntr.TabIndex = 106
        Me.PnlEntr.Visible = False
        '
        'TxtChlType
        '
        Me.TxtChlType.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtChlType.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlType.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlType.AllowHelp = False
        Me.TxtChlType.AllowsNegative = False
        Me.TxtChlType.AllowsSpaces = True
        Me.TxtChlType.AllowType = False
        Me.TxtChlType.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtChlType.BackColor = System.Drawing.Color.White
        Me.TxtChlType.CharCase = True
        Me.TxtChlType.conStr = Nothing
        Me.TxtChlType.DecimalsPlaces = CType(0, Short)
        Me.TxtChlType.EnableHelpButton = False
        Me.TxtChlType.ForeColor = System.Drawing.Color.Black
        Me.TxtChlType.HasParentCntrl = True
        Me.TxtChlType.HelpFieldName = ""
        Me.TxtChlType.HelpImage = Nothing
        Me.TxtChlType.HelpKeyField = ""
        Me.TxtChlType.InActiveBackColor = System.Drawing.Color.White
        Me.TxtChlType.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChlType.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlType.Location = New System.Drawing.Point(475, 36)
        Me.TxtChlType.MaxLength = 30
        Me.TxtChlType.MaxValue = 999999999999999.0R
        Me.TxtChlType.MinValue = 0.0R
        Me.TxtChlType.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.All
        Me.TxtChlType.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.All
        Me.TxtChlType.Name = "TxtChlType"
        Me.TxtChlType.OpenHelpUp = False
        Me.TxtChlType.PinCode = False
        Me.TxtChlType.ReadOnly = True
        Me.TxtChlType.Size = New System.Drawing.Size(114, 21)
        Me.TxtChlType.TabIndex = 227
        Me.TxtChlType.TableName = ""
        Me.TxtChlType.TabStop = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(382, 39)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(79, 15)
        Me.Label11.TabIndex = 228
        Me.Label11.Text = "Challan Type"
        '
        'TxtFlNo
        '
        Me.TxtFlNo.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtFlNo.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtFlNo.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtFlNo.AllowHelp = False
        Me.TxtFlNo.AllowsNegative = False
        Me.TxtFlNo.AllowsSpaces = True
        Me.TxtFlNo.AllowType = False
        Me.TxtFlNo.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtFlNo.BackColor = System.Drawing.Color.White
        Me.TxtFlNo.CharCase = True
        Me.TxtFlNo.conStr = Nothing
        Me.TxtFlNo.DecimalsPlaces = CType(0, Short)
        Me.TxtFlNo.EnableHelpButton = False
        Me.TxtFlNo.ForeColor = System.Drawing.Color.Black
        Me.TxtFlNo.HasParentCntrl = True
        Me.TxtFlNo.HelpFieldName = ""
        Me.TxtFlNo.HelpImage = Nothing
        Me.TxtFlNo.HelpKeyField = ""
        Me.TxtFlNo.InActiveBackColor = System.Drawing.Color.White
        Me.TxtFlNo.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtFlNo.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtFlNo.Location = New System.Drawing.Point(204, 36)
        Me.TxtFlNo.MaxLength = 30
        Me.TxtFlNo.MaxValue = 999999999999999.0R
        Me.TxtFlNo.MinValue = 0.0R
        Me.TxtFlNo.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.All
        Me.TxtFlNo.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.All
        Me.TxtFlNo.Name = "TxtFlNo"
        Me.TxtFlNo.OpenHelpUp = False
        Me.TxtFlNo.PinCode = False
        Me.TxtFlNo.ReadOnly = True
        Me.TxtFlNo.Size = New System.Drawing.Size(121, 21)
        Me.TxtFlNo.TabIndex = 225
        Me.TxtFlNo.TableName = ""
        Me.TxtFlNo.TabStop = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(72, 39)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(49, 15)
        Me.Label10.TabIndex = 226
        Me.Label10.Text = "File No."
        '
        'TxtAssName
        '
        Me.TxtAssName.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtAssName.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAssName.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtAssName.AllowHelp = False
        Me.TxtAssName.AllowsNegative = False
        Me.TxtAssName.AllowsSpaces = True
        Me.TxtAssName.AllowType = False
        Me.TxtAssName.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtAssName.BackColor = System.Drawing.Color.Snow
        Me.TxtAssName.CharCase = True
        Me.TxtAssName.conStr = Nothing
        Me.TxtAssName.DecimalsPlaces = CType(0, Short)
        Me.TxtAssName.EnableHelpButton = False
        Me.TxtAssName.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAssName.ForeColor = System.Drawing.Color.Black
        Me.TxtAssName.HasParentCntrl = True
        Me.TxtAssName.HelpFieldName = ""
        Me.TxtAssName.HelpImage = Nothing
        Me.TxtAssName.HelpKeyField = ""
        Me.TxtAssName.InActiveBackColor = System.Drawing.Color.White
        Me.TxtAssName.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAssName.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtAssName.Location = New System.Drawing.Point(204, 9)
        Me.TxtAssName.MaxLength = 30
        Me.TxtAssName.MaxValue = 999999999999999.0R
        Me.TxtAssName.MinValue = 0.0R
        Me.TxtAssName.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.All
        Me.TxtAssName.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.All
        Me.TxtAssName.Name = "TxtAssName"
        Me.TxtAssName.OpenHelpUp = False
        Me.TxtAssName.PinCode = False
        Me.TxtAssName.ReadOnly = True
        Me.TxtAssName.Size = New System.Drawing.Size(385, 21)
        Me.TxtAssName.TabIndex = 223
        Me.TxtAssName.TableName = ""
        Me.TxtAssName.TabStop = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(72, 12)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(100, 15)
        Me.Label9.TabIndex = 224
        Me.Label9.Text = "Assessee Name"
        '
        'BtnSave
        '
        Me.BtnSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnSave.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSave.ForeColor = System.Drawing.Color.Black
        Me.BtnSave.Location = New System.Drawing.Point(707, 443)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(61, 40)
        Me.BtnSave.TabIndex = 2
        Me.BtnSave.Text = "F10" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Save"
        Me.BtnSave.UseVisualStyleBackColor = False
        '
        'BtnBack
        '
        Me.BtnBack.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnBack.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBack.ForeColor = System.Drawing.Color.Black
        Me.BtnBack.Location = New System.Drawing.Point(4, 441)
        Me.BtnBack.Name = "BtnBack"
        Me.BtnBack.Size = New System.Drawing.Size(55, 38)
        Me.BtnBack.TabIndex = 3
        Me.BtnBack.Text = "F6" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Back"
        Me.BtnBack.UseVisualStyleBackColor = False
        '
        'PnlChlDet
        '
        Me.PnlChlDet.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PnlChlDet.Controls.Add(Me.TxtMarDt)
        Me.PnlChlDet.Controls.Add(Me.LblMar)
        Me.PnlChlDet.Controls.Add(Me.TxtFebDt)
        Me.PnlChlDet.Controls.Add(Me.LblFeb)
        Me.PnlChlDet.Controls.Add(Me.TxtJanDt)
        Me.PnlChlDet.Controls.Add(Me.LblJan)
        Me.PnlChlDet.Controls.Add(Me.TxtDecDt)
        Me.PnlChlDet.Controls.Add(Me.LblDec)
        Me.PnlChlDet.Controls.Add(Me.TxtNovDt)
        Me.PnlChlDet.Controls.Add(Me.LblNov)
        Me.PnlChlDet.Controls.Add(Me.TxtOctDt)
        Me.PnlChlDet.Controls.Add(Me.LblOct)
        Me.PnlChlDet.Controls.Add(Me.TxtSepDt)
        Me.PnlChlDet.Controls.Add(Me.LblSep)
        Me.PnlChlDet.Controls.Add(Me.TxtAugDt)
        Me.PnlChlDet.Controls.Add(Me.LblAug)
        Me.PnlChlDet.Controls.Add(Me.TxtJulDt)
        Me.PnlChlDet.Controls.Add(Me.LblJul)
        Me.PnlChlDet.Controls.Add(Me.TxtJunDt)
        Me.PnlChlDet.Controls.Add(Me.LblJun)
        Me.PnlChlDet.Controls.Add(Me.TxtMayDt)
        Me.PnlChlDet.Controls.Add(Me.LblMay)
        Me.PnlChlDet.Controls.Add(Me.Label8)
        Me.PnlChlDet.Controls.Add(Me.TxtAprDt)
        Me.PnlChlDet.Controls.Add(Me.LblApr)
        Me.PnlChlDet.Location = New System.Drawing.Point(63, 282)
        Me.PnlChlDet.Name = "PnlChlDet"
        Me.PnlChlDet.Size = New System.Drawing.Size(640, 196)
        Me.PnlChlDet.TabIndex = 1
        '
        'TxtMarDt
        '
        Me.TxtMarDt.ActiveBackColor = System.Drawing.Color.Yellow
        Me.TxtMarDt.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.TxtMarDt.ActiveForeColor = System.Drawing.Color.Red
        Me.TxtMarDt.AllowBlank = True
        Me.TxtMarDt.CalOnUp = False
        Me.TxtMarDt.calVisible = False
        Me.TxtMarDt.ForeColor = System.Drawing.Color.Black
        Me.TxtMarDt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtMarDt.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.TxtMarDt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtMarDt.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.TxtMarDt.Location = New System.Drawing.Point(396, 167)
        Me.TxtMarDt.Mask = "00/00/0000"
        Me.TxtMarDt.MaxDate = New Date(CType(0, Long))
        Me.TxtMarDt.MinDate = New Date(CType(0, Long))
        Me.TxtMarDt.Name = "TxtMarDt"
        Me.TxtMarDt.ShowCalButton = False
        Me.TxtMarDt.Size = New System.Drawing.Size(78, 21)
        Me.TxtMarDt.TabIndex = 11
        Me.TxtMarDt.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.TxtMarDt.ToolTipText = "Invalid Date !!"
        Me.TxtMarDt.ValidatingType = GetType(Date)
        '
        'LblMar
        '
        Me.LblMar.AutoSize = True
        Me.LblMar.BackColor = System.Drawing.Color.Transparent
        Me.LblMar.Location = New System.Drawing.Point(301, 170)
        Me.LblMar.Name = "LblMar"
        Me.LblMar.Size = New System.Drawing.Size(40, 15)
        Me.LblMar.TabIndex = 218
        Me.LblMar.Text = "March"
        '
        'TxtFebDt
        '
        Me.TxtFebDt.ActiveBackColor = System.Drawing.Color.Yellow
        Me.TxtFebDt.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.TxtFebDt.ActiveForeColor = System.Drawing.Color.Red
        Me.TxtFebDt.AllowBlank = True
        Me.TxtFebDt.CalOnUp = False
        Me.TxtFebDt.calVisible = False
        Me.TxtFebDt.ForeColor = System.Drawing.Color.Black
        Me.TxtFebDt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtFebDt.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.TxtFebDt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtFebDt.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.TxtFebDt.Location = New System.Drawing.Point(396, 140)
        Me.TxtFebDt.Mask = "00/00/0000"
        Me.TxtFebDt.MaxDate = New Date(CType(0, Long))
        Me.TxtFebDt.MinDate = New Date(CType(0, Long))
        Me.TxtFebDt.Name = "TxtFebDt"
        Me.TxtFebDt.ShowCalButton = False
        Me.TxtFebDt.Size = New System.Drawing.Size(78, 21)
        Me.TxtFebDt.TabIndex = 10
        Me.TxtFebDt.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.TxtFebDt.ToolTipText = "Invalid Date !!"
        Me.TxtFebDt.ValidatingType = GetType(Date)
        '
        'LblFeb
        '
        Me.LblFeb.AutoSize = True
        Me.LblFeb.BackColor = System.Drawing.Color.Transparent
        Me.LblFeb.Location = New System.Drawing.Point(301, 143)
        Me.LblFeb.Name = "LblFeb"
        Me.LblFeb.Size = New System.Drawing.Size(55, 15)
        Me.LblFeb.TabIndex = 216
        Me.LblFeb.Text = "February"
        '
        'TxtJanDt
        '
        Me.TxtJanDt.ActiveBackColor = System.Drawing.Color.Yellow
        Me.TxtJanDt.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.TxtJanDt.ActiveForeColor = System.Drawing.Color.Red
        Me.TxtJanDt.AllowBlank = True
        Me.TxtJanDt.CalOnUp = False
        Me.TxtJanDt.calVisible = False
        Me.TxtJanDt.ForeColor = System.Drawing.Color.Black
        Me.TxtJanDt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtJanDt.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.TxtJanDt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtJanDt.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.TxtJanDt.Location = New System.Drawing.Point(396, 113)
        Me.TxtJanDt.Mask = "00/00/0000"
        Me.TxtJanDt.MaxDate = New Date(CType(0, Long))
        Me.TxtJanDt.MinDate = New Date(CType(0, Long))
        Me.TxtJanDt.Name = "TxtJanDt"
        Me.TxtJanDt.ShowCalButton = False
        Me.TxtJanDt.Size = New System.Drawing.Size(78, 21)
        Me.TxtJanDt.TabIndex = 9
        Me.TxtJanDt.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.TxtJanDt.ToolTipText = "Invalid Date !!"
        Me.TxtJanDt.ValidatingType = GetType(Date)
        '
        'LblJan
        '
        Me.LblJan.AutoSize = True
        Me.LblJan.BackColor = System.Drawing.Color.Transparent
        Me.LblJan.Location = New System.Drawing.Point(301, 116)
        Me.LblJan.Name = "LblJan"
        Me.LblJan.Size = New System.Drawing.Size(50, 15)
        Me.LblJan.TabIndex = 214
        Me.LblJan.Text = "January"
        '
        'TxtDecDt
        '
        Me.TxtDecDt.ActiveBackColor = System.Drawing.Color.Yellow
        Me.TxtDecDt.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.TxtDecDt.ActiveForeColor = System.Drawing.Color.Red
        Me.TxtDecDt.AllowBlank = True
        Me.TxtDecDt.CalOnUp = False
        Me.TxtDecDt.calVisible = False
        Me.TxtDecDt.ForeColor = System.Drawing.Color.Black
        Me.TxtDecDt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtDecDt.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.TxtDecDt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtDecDt.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.TxtDecDt.Location = New System.Drawing.Point(396, 86)
        Me.TxtDecDt.Mask = "00/00/0000"
        Me.TxtDecDt.MaxDate = New Date(CType(0, Long))
        Me.TxtDecDt.MinDate = New Date(CType(0, Long))
        Me.TxtDecDt.Name = "TxtDecDt"
        Me.TxtDecDt.ShowCalButton = False
        Me.TxtDecDt.Size = New System.Drawing.Size(78, 21)
        Me.TxtDecDt.TabIndex = 8
        Me.TxtDecDt.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.TxtDecDt.ToolTipText = "Invalid Date !!"
        Me.TxtDecDt.ValidatingType = GetType(Date)
        '
        'LblDec
        '
        Me.LblDec.AutoSize = True
        Me.LblDec.BackColor = System.Drawing.Color.Transparent
        Me.LblDec.Location = New System.Drawing.Point(301, 89)
        Me.LblDec.Name = "LblDec"
        Me.LblDec.Size = New System.Drawing.Size(65, 15)
        Me.LblDec.TabIndex = 212
        Me.LblDec.Text = "December"
        '
        'TxtNovDt
        '
        Me.TxtNovDt.ActiveBackColor = System.Drawing.Color.Yellow
        Me.TxtNovDt.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.TxtNovDt.ActiveForeColor = System.Drawing.Color.Red
        Me.TxtNovDt.AllowBlank = True
        Me.TxtNovDt.CalOnUp = False
        Me.TxtNovDt.calVisible = False
        Me.TxtNovDt.ForeColor = System.Drawing.Color.Black
        Me.TxtNovDt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtNovDt.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.TxtNovDt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtNovDt.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.TxtNovDt.Location = New System.Drawing.Point(396, 59)
        Me.TxtNovDt.Mask = "00/00/0000"
        Me.TxtNovDt.MaxDate = New Date(CType(0, Long))
        Me.TxtNovDt.MinDate = New Date(CType(0, Long))
        Me.TxtNovDt.Name = "TxtNovDt"
        Me.TxtNovDt.ShowCalButton = False
        Me.TxtNovDt.Size = New System.Drawing.Size(78, 21)
        Me.TxtNovDt.TabIndex = 7
        Me.TxtNovDt.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.TxtNovDt.ToolTipText = "Invalid Date !!"
        Me.TxtNovDt.ValidatingType = GetType(Date)
        '
        'LblNov
        '
        Me.LblNov.AutoSize = True
        Me.LblNov.BackColor = System.Drawing.Color.Transparent
        Me.LblNov.Location = New System.Drawing.Point(301, 62)
        Me.LblNov.Name = "LblNov"
        Me.LblNov.Size = New System.Drawing.Size(64, 15)
        Me.LblNov.TabIndex = 210
        Me.LblNov.Text = "November"
        '
        'TxtOctDt
        '
        Me.TxtOctDt.ActiveBackColor = System.Drawing.Color.Yellow
        Me.TxtOctDt.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.TxtOctDt.ActiveForeColor = System.Drawing.Color.Red
        Me.TxtOctDt.AllowBlank = True
        Me.TxtOctDt.CalOnUp = False
        Me.TxtOctDt.calVisible = False
        Me.TxtOctDt.ForeColor = System.Drawing.Color.Black
        Me.TxtOctDt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtOctDt.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.TxtOctDt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtOctDt.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.TxtOctDt.Location = New System.Drawing.Point(396, 32)
        Me.TxtOctDt.Mask = "00/00/0000"
        Me.TxtOctDt.MaxDate = New Date(CType(0, Long))
        Me.TxtOctDt.MinDate = New Date(CType(0, Long))
        Me.TxtOctDt.Name = "TxtOctDt"
        Me.TxtOctDt.ShowCalButton = False
        Me.TxtOctDt.Size = New System.Drawing.Size(78, 21)
        Me.TxtOctDt.TabIndex = 6
        Me.TxtOctDt.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.TxtOctDt.ToolTipText = "Invalid Date !!"
        Me.TxtOctDt.ValidatingType = GetType(Date)
        '
        'LblOct
        '
        Me.LblOct.AutoSize = True
        Me.LblOct.BackColor = System.Drawing.Color.Transparent
        Me.LblOct.Location = New System.Drawing.Point(301, 35)
        Me.LblOct.Name = "LblOct"
        Me.LblOct.Size = New System.Drawing.Size(50, 15)
        Me.LblOct.TabIndex = 208
        Me.LblOct.Text = "October"
        '
        'TxtSepDt
        '
        Me.TxtSepDt.ActiveBackColor = System.Drawing.Color.Yellow
        Me.TxtSepDt.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.TxtSepDt.ActiveForeColor = System.Drawing.Color.Red
        Me.TxtSepDt.AllowBlank = True
        Me.TxtSepDt.CalOnUp = False
        Me.TxtSepDt.calVisible = False
        Me.TxtSepDt.ForeColor = System.Drawing.Color.Black
        Me.TxtSepDt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtSepDt.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.TxtSepDt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtSepDt.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.TxtSepDt.Location = New System.Drawing.Point(138, 167)
        Me.TxtSepDt.Mask = "00/00/0000"
        Me.TxtSepDt.MaxDate = New Date(CType(0, Long))
        Me.TxtSepDt.MinDate = New Date(CType(0, Long))
        Me.TxtSepDt.Name = "TxtSepDt"
        Me.TxtSepDt.ShowCalButton = False
        Me.TxtSepDt.Size = New System.Drawing.Size(78, 21)
        Me.TxtSepDt.TabIndex = 5
        Me.TxtSepDt.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.TxtSepDt.ToolTipText = "Invalid Date !!"
        Me.TxtSepDt.ValidatingType = GetType(Date)
        '
        'LblSep
        '
        Me.LblSep.AutoSize = True
        Me.LblSep.BackColor = System.Drawing.Color.Transparent
        Me.LblSep.Location = New System.Drawing.Point(22, 170)
        Me.LblSep.Name = "LblSep"
        Me.LblSep.Size = New System.Drawing.Size(68, 15)
        Me.LblSep.TabIndex = 206
        Me.LblSep.Text = "September"
        '
        'TxtAugDt
        '
        Me.TxtAugDt.ActiveBackColor = System.Drawing.Color.Yellow
        Me.TxtAugDt.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.TxtAugDt.ActiveForeColor = System.Drawing.Color.Red
        Me.TxtAugDt.AllowBlank = True
        Me.TxtAugDt.CalOnUp = False
        Me.TxtAugDt.calVisible = False
        Me.TxtAugDt.ForeColor = System.Drawing.Color.Black
        Me.TxtAugDt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtAugDt.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.TxtAugDt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtAugDt.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.TxtAugDt.Location = New System.Drawing.Point(138, 140)
        Me.TxtAugDt.Mask = "00/00/0000"
        Me.TxtAugDt.MaxDate = New Date(CType(0, Long))
        Me.TxtAugDt.MinDate = New Date(CType(0, Long))
        Me.TxtAugDt.Name = "TxtAugDt"
        Me.TxtAugDt.ShowCalButton = False
        Me.TxtAugDt.Size = New System.Drawing.Size(78, 21)
        Me.TxtAugDt.TabIndex = 4
        Me.TxtAugDt.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.TxtAugDt.ToolTipText = "Invalid Date !!"
        Me.TxtAugDt.ValidatingType = GetType(Date)
        '
        'LblAug
        '
        Me.LblAug.AutoSize = True
        Me.LblAug.BackColor = System.Drawing.Color.Transparent
        Me.LblAug.Location = New System.Drawing.Point(22, 143)
        Me.LblAug.Name = "LblAug"
        Me.LblAug.Size = New System.Drawing.Size(45, 15)
        Me.LblAug.TabIndex = 204
        Me.LblAug.Text = "August"
        '
        'TxtJulDt
        '
        Me.TxtJulDt.ActiveBackColor = System.Drawing.Color.Yellow
        Me.TxtJulDt.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.TxtJulDt.ActiveForeColor = System.Drawing.Color.Red
        Me.TxtJulDt.AllowBlank = True
        Me.TxtJulDt.CalOnUp = False
        Me.TxtJulDt.calVisible = False
        Me.TxtJulDt.ForeColor = System.Drawing.Color.Black
        Me.TxtJulDt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtJulDt.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.TxtJulDt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtJulDt.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.TxtJulDt.Location = New System.Drawing.Point(138, 113)
        Me.TxtJulDt.Mask = "00/00/0000"
        Me.TxtJulDt.MaxDate = New Date(CType(0, Long))
        Me.TxtJulDt.MinDate = New Date(CType(0, Long))
        Me.TxtJulDt.Name = "TxtJulDt"
        Me.TxtJulDt.ShowCalButton = False
        Me.TxtJulDt.Size = New System.Drawing.Size(78, 21)
        Me.TxtJulDt.TabIndex = 3
        Me.TxtJulDt.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.TxtJulDt.ToolTipText = "Invalid Date !!"
        Me.TxtJulDt.ValidatingType = GetType(Date)
        '
        'LblJul
        '
        Me.LblJul.AutoSize = True
        Me.LblJul.BackColor = System.Drawing.Color.Transparent
        Me.LblJul.Location = New System.Drawing.Point(22, 116)
        Me.LblJul.Name = "LblJul"
        Me.LblJul.Size = New System.Drawing.Size(28, 15)
        Me.LblJul.TabIndex = 202
        Me.LblJul.Text = "July"
        '
        'TxtJunDt
        '
        Me.TxtJunDt.ActiveBackColor = System.Drawing.Color.Yellow
        Me.TxtJunDt.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.TxtJunDt.ActiveForeColor = System.Drawing.Color.Red
        Me.TxtJunDt.AllowBlank = True
        Me.TxtJunDt.CalOnUp = False
        Me.TxtJunDt.calVisible = False
        Me.TxtJunDt.ForeColor = System.Drawing.Color.Black
        Me.TxtJunDt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtJunDt.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.TxtJunDt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtJunDt.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.TxtJunDt.Location = New System.Drawing.Point(138, 86)
        Me.TxtJunDt.Mask = "00/00/0000"
        Me.TxtJunDt.MaxDate = New Date(CType(0, Long))
        Me.TxtJunDt.MinDate = New Date(CType(0, Long))
        Me.TxtJunDt.Name = "TxtJunDt"
        Me.TxtJunDt.ShowCalButton = False
        Me.TxtJunDt.Size = New System.Drawing.Size(78, 21)
        Me.TxtJunDt.TabIndex = 2
        Me.TxtJunDt.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.TxtJunDt.ToolTipText = "Invalid Date !!"
        Me.TxtJunDt.ValidatingType = GetType(Date)
        '
        'LblJun
        '
        Me.LblJun.AutoSize = True
        Me.LblJun.BackColor = System.Drawing.Color.Transparent
        Me.LblJun.Location = New System.Drawing.Point(22, 89)
        Me.LblJun.Name = "LblJun"
        Me.LblJun.Size = New System.Drawing.Size(34, 15)
        Me.LblJun.TabIndex = 200
        Me.LblJun.Text = "June"
        '
        'TxtMayDt
        '
        Me.TxtMayDt.ActiveBackColor = System.Drawing.Color.Yellow
        Me.TxtMayDt.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.TxtMayDt.ActiveForeColor = System.Drawing.Color.Red
        Me.TxtMayDt.AllowBlank = True
        Me.TxtMayDt.CalOnUp = False
        Me.TxtMayDt.calVisible = False
        Me.TxtMayDt.ForeColor = System.Drawing.Color.Black
        Me.TxtMayDt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtMayDt.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.TxtMayDt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtMayDt.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.TxtMayDt.Location = New System.Drawing.Point(138, 59)
        Me.TxtMayDt.Mask = "00/00/0000"
        Me.TxtMayDt.MaxDate = New Date(CType(0, Long))
        Me.TxtMayDt.MinDate = New Date(CType(0, Long))
        Me.TxtMayDt.Name = "TxtMayDt"
        Me.TxtMayDt.ShowCalButton = False
        Me.TxtMayDt.Size = New System.Drawing.Size(78, 21)
        Me.TxtMayDt.TabIndex = 1
        Me.TxtMayDt.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.TxtMayDt.ToolTipText = "Invalid Date !!"
        Me.TxtMayDt.ValidatingType = GetType(Date)
        '
        'LblMay
        '
        Me.LblMay.AutoSize = True
        Me.LblMay.BackColor = System.Drawing.Color.Transparent
        Me.LblMay.Location = New System.Drawing.Point(22, 62)
        Me.LblMay.Name = "LblMay"
        Me.LblMay.Size = New System.Drawing.Size(28, 15)
        Me.LblMay.TabIndex = 198
        Me.LblMay.Text = "May"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label8.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(0, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(636, 24)
        Me.Label8.TabIndex = 196
        Me.Label8.Text = "Challan Submission Date"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtAprDt
        '
        Me.TxtAprDt.ActiveBackColor = System.Drawing.Color.Yellow
        Me.TxtAprDt.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.TxtAprDt.ActiveForeColor = System.Drawing.Color.Red
        Me.TxtAprDt.AllowBlank = True
        Me.TxtAprDt.CalOnUp = False
        Me.TxtAprDt.calVisible = False
        Me.TxtAprDt.ForeColor = System.Drawing.Color.Black
        Me.TxtAprDt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtAprDt.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.TxtAprDt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtAprDt.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.TxtAprDt.Location = New System.Drawing.Point(138, 32)
        Me.TxtAprDt.Mask = "00/00/0000"
        Me.TxtAprDt.MaxDate = New Date(CType(0, Long))
        Me.TxtAprDt.MinDate = New Date(CType(0, Long))
        Me.TxtAprDt.Name = "TxtAprDt"
        Me.TxtAprDt.ShowCalButton = False
        Me.TxtAprDt.Size = New System.Drawing.Size(78, 21)
        Me.TxtAprDt.TabIndex = 0
        Me.TxtAprDt.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.TxtAprDt.ToolTipText = "Invalid Date !!"
        Me.TxtAprDt.ValidatingType = GetType(Date)
        '
        'LblApr
        '
        Me.LblApr.AutoSize = True
        Me.LblApr.BackColor = System.Drawing.Color.Transparent
        Me.LblApr.Location = New System.Drawing.Point(22, 35)
        Me.LblApr.Name = "LblApr"
        Me.LblApr.Size = New System.Drawing.Size(31, 15)
        Me.LblApr.TabIndex = 195
        Me.LblApr.Text = "April"
        '
        'PnlRetDet
        '
        Me.PnlRetDet.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.PnlRetDet.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PnlRetDet.Controls.Add(Me.Label7)
        Me.PnlRetDet.Controls.Add(Me.TxtRetRem2)
        Me.PnlRetDet.Controls.Add(Me.TxtRetRecNo2)
        Me.PnlRetDet.Controls.Add(Me.TxtRetSubDt2)
        Me.PnlRetDet.Controls.Add(Me.TxtRetRem1)
        Me.PnlRetDet.Controls.Add(Me.Label6)
        Me.PnlRetDet.Controls.Add(Me.CmbRetSt2)
        Me.PnlRetDet.Controls.Add(Me.Label5)
        Me.PnlRetDet.Controls.Add(Me.Label4)
        Me.PnlRetDet.Controls.Add(Me.Label3)
        Me.PnlRetDet.Controls.Add(Me.TxtRetRecNo1)
        Me.PnlRetDet.Controls.Add(Me.Label288)
        Me.PnlRetDet.Controls.Add(Me.TxtRetSubDt1)
        Me.PnlRetDet.Controls.Add(Me.Label259)
        Me.PnlRetDet.Controls.Add(Me.Label261)
        Me.PnlRetDet.Controls.Add(Me.CmbRetSt1)
        Me.PnlRetDet.Location = New System.Drawing.Point(63, 70)
        Me.PnlRetDet.Name = "PnlRetDet"
        Me.PnlRetDet.Size = New System.Drawing.Size(640, 204)
        Me.PnlRetDet.TabIndex = 0
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.White
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label7.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(0, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(636, 24)
        Me.Label7.TabIndex = 197
        Me.Label7.Text = "Return Submission Details"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtRetRem2
        '
        Me.TxtRetRem2.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtRetRem2.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtRetRem2.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtRetRem2.AllowHelp = False
        Me.TxtRetRem2.AllowsNegative = False
        Me.TxtRetRem2.AllowsSpaces = True
        Me.TxtRetRem2.AllowType = False
        Me.TxtRetRem2.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtRetRem2.CharCase = True
        Me.TxtRetRem2.conStr = Nothing
        Me.TxtRetRem2.DecimalsPlaces = CType(0, Short)
        Me.TxtRetRem2.EnableHelpButton = False
        Me.TxtRetRem2.ForeColor = System.Drawing.Color.Black
        Me.TxtRetRem2.HasParentCntrl = True
        Me.TxtRetRem2.HelpFieldName = ""
        Me.TxtRetRem2.HelpImage = Nothing
        Me.TxtRetRem2.HelpKeyField = ""
        Me.TxtRetRem2.InActiveBackColor = System.Drawing.Color.White
        Me.TxtRetRem2.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtRetRem2.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtRetRem2.Location = New System.Drawing.Point(396, 143)
        Me.TxtRetRem2.MaxLength = 10000
        Me.TxtRetRem2.MaxValue = 999999999999999.0R
        Me.TxtRetRem2.MinValue = 0.0R
        Me.TxtRetRem2.Multiline = True
        Me.TxtRetRem2.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.All
        Me.TxtRetRem2.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.All
        Me.TxtRetRem2.Name = "TxtRetRem2"
        Me.TxtRetRem2.OpenHelpUp = False
        Me.TxtRetRem2.PinCode = False
        Me.TxtRetRem2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtRetRem2.Size = New System.Drawing.Size(232, 52)
        Me.TxtRetRem2.TabIndex = 7
        Me.TxtRetRem2.TableName = ""
        '
        'TxtRetRecNo2
        '
        Me.TxtRetRecNo2.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtRetRecNo2.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtRetRecNo2.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtRetRecNo2.AllowHelp = False
        Me.TxtRetRecNo2.AllowsNegative = False
        Me.TxtRetRecNo2.AllowsSpaces = True
        Me.TxtRetRecNo2.AllowType = False
        Me.TxtRetRecNo2.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtRetRecNo2.CharCase = True
        Me.TxtRetRecNo2.conStr = Nothing
        Me.TxtRetRecNo2.DecimalsPlaces = CType(0, Short)
        Me.TxtRetRecNo2.EnableHelpButton = False
        Me.TxtRetRecNo2.ForeColor = System.Drawing.Color.Black
        Me.TxtRetRecNo2.HasParentCntrl = True
        Me.TxtRetRecNo2.HelpFieldName = ""
        Me.TxtRetRecNo2.HelpImage = Nothing
        Me.TxtRetRecNo2.HelpKeyField = ""
        Me.TxtRetRecNo2.InActiveBackColor = System.Drawing.Color.White
        Me.TxtRetRecNo2.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtRetRecNo2.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtRetRecNo2.Location = New System.Drawing.Point(396, 116)
        Me.TxtRetRecNo2.MaxLength = 30
        Me.TxtRetRecNo2.MaxValue = 999999999999999.0R
        Me.TxtRetRecNo2.MinValue = 0.0R
        Me.TxtRetRecNo2.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.All
        Me.TxtRetRecNo2.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.All
        Me.TxtRetRecNo2.Name = "TxtRetRecNo2"
        Me.TxtRetRecNo2.OpenHelpUp = False
        Me.TxtRetRecNo2.PinCode = False
        Me.TxtRetRecNo2.Size = New System.Drawing.Size(158, 21)
        Me.TxtRetRecNo2.TabIndex = 6
        Me.TxtRetRecNo2.TableName = ""
        '
        'TxtRetSubDt2
        '
        Me.TxtRetSubDt2.ActiveBackColor = System.Drawing.Color.Yellow
        Me.TxtRetSubDt2.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.TxtRetSubDt2.ActiveForeColor = System.Drawing.Color.Red
        Me.TxtRetSubDt2.AllowBlank = True
        Me.TxtRetSubDt2.CalOnUp = False
        Me.TxtRetSubDt2.calVisible = False
        Me.TxtRetSubDt2.ForeColor = System.Drawing.Color.Black
        Me.TxtRetSubDt2.InActiveBackColor = System.Drawing.Color.White
        Me.TxtRetSubDt2.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.TxtRetSubDt2.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtRetSubDt2.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.TxtRetSubDt2.Location = New System.Drawing.Point(396, 89)
        Me.TxtRetSubDt2.Mask = "00/00/0000"
        Me.TxtRetSubDt2.MaxDate = New Date(CType(0, Long))
        Me.TxtRetSubDt2.MinDate = New Date(CType(0, Long))
        Me.TxtRetSubDt2.Name = "TxtRetSubDt2"
        Me.TxtRetSubDt2.ShowCalButton = False
        Me.TxtRetSubDt2.Size = New System.Drawing.Size(78, 21)
        Me.TxtRetSubDt2.TabIndex = 5
        Me.TxtRetSubDt2.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.TxtRetSubDt2.ToolTipText = "Invalid Date !!"
        Me.TxtRetSubDt2.ValidatingType = GetType(Date)
        '
        'TxtRetRem1
        '
        Me.TxtRetRem1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtRetRem1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtRetRem1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtRetRem1.AllowHelp = False
        Me.TxtRetRem1.AllowsNegative = False
        Me.TxtRetRem1.AllowsSpaces = True
        Me.TxtRetRem1.AllowType = False
        Me.TxtRetRem1.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtRetRem1.CharCase = True
        Me.TxtRetRem1.conStr = Nothing
        Me.TxtRetRem1.DecimalsPlaces = CType(0, Short)
        Me.TxtRetRem1.EnableHelpButton = False
        Me.TxtRetRem1.ForeColor = System.Drawing.Color.Black
        Me.TxtRetRem1.HasParentCntrl = True
        Me.TxtRetRem1.HelpFieldName = ""
        Me.TxtRetRem1.HelpImage = Nothing
        Me.TxtRetRem1.HelpKeyField = ""
        Me.TxtRetRem1.InActiveBackColor = System.Drawing.Color.White
        Me.TxtRetRem1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtRetRem1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtRetRem1.Location = New System.Drawing.Point(138, 143)
        Me.TxtRetRem1.MaxLength = 10000
        Me.TxtRetRem1.MaxValue = 999999999999999.0R
        Me.TxtRetRem1.MinValue = 0.0R
        Me.TxtRetRem1.Multiline = True
        Me.TxtRetRem1.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.All
        Me.TxtRetRem1.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.All
        Me.TxtRetRem1.Name = "TxtRetRem1"
        Me.TxtRetRem1.OpenHelpUp = False
        Me.TxtRetRem1.PinCode = False
        Me.TxtRetRem1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtRetRem1.Size = New System.Drawing.Size(232, 52)
        Me.TxtRetRem1.TabIndex = 3
        Me.TxtRetRem1.TableName = ""
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(22, 141)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(51, 15)
        Me.Label6.TabIndex = 190
        Me.Label6.Text = "Remark"
        '
        'CmbRetSt2
        '
        Me.CmbRetSt2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbRetSt2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbRetSt2.FormattingEnabled = True
        Me.CmbRetSt2.Items.AddRange(New Object() {"Pending", "In Process", "Complete", "Submit"})
        Me.CmbRetSt2.Location = New System.Drawing.Point(396, 60)
        Me.CmbRetSt2.Name = "CmbRetSt2"
        Me.CmbRetSt2.Size = New System.Drawing.Size(121, 22)
        Me.CmbRetSt2.TabIndex = 4
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Snow
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Purple
        Me.Label5.Location = New System.Drawing.Point(424, 33)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 15)
        Me.Label5.TabIndex = 187
        Me.Label5.Text = "2nd Half"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Snow
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Purple
        Me.Label4.Location = New System.Drawing.Point(169, 33)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(50, 15)
        Me.Label4.TabIndex = 186
        Me.Label4.Text = "1st Half"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Snow
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Purple
        Me.Label3.Location = New System.Drawing.Point(6, 29)
        Me.Label3.Name = "Label3"
        Me.Label3.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label3.Size = New System.Drawing.Size(669, 23)
        Me.Label3.TabIndex = 185
        Me.Label3.Text = "Position of "
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtRetRecNo1
        '
        Me.TxtRetRecNo1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtRetRecNo1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtRetRecNo1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtRetRecNo1.AllowHelp = False
        Me.TxtRetRecNo1.AllowsNegative = False
        Me.TxtRetRecNo1.AllowsSpaces = True
        Me.TxtRetRecNo1.AllowType = False
        Me.TxtRetRecNo1.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtRetRecNo1.CharCase = True
        Me.TxtRetRecNo1.conStr = Nothing
        Me.TxtRetRecNo1.DecimalsPlaces = CType(0, Short)
        Me.TxtRetRecNo1.EnableHelpButton = False
        Me.TxtRetRecNo1.ForeColor = System.Drawing.Color.Black
        Me.TxtRetRecNo1.HasParentCntrl = True
        Me.TxtRetRecNo1.HelpFieldName = ""
        Me.TxtRetRecNo1.HelpImage = Nothing
        Me.TxtRetRecNo1.HelpKeyField = ""
        Me.TxtRetRecNo1.InActiveBackColor = System.Drawing.Color.White
        Me.TxtRetRecNo1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtRetRecNo1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtRetRecNo1.Location = New System.Drawing.Point(138, 116)
        Me.TxtRetRecNo1.MaxLength = 30
        Me.TxtRetRecNo1.MaxValue = 999999999999999.0R
        Me.TxtRetRecNo1.MinValue = 0.0R
        Me.TxtRetRecNo1.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.All
        Me.TxtRetRecNo1.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.All
        Me.TxtRetRecNo1.Name = "TxtRetRecNo1"
        Me.TxtRetRecNo1.OpenHelpUp = False
        Me.TxtRetRecNo1.PinCode = False
        Me.TxtRetRecNo1.Size = New System.Drawing.Size(158, 21)
        Me.TxtRetRecNo1.TabIndex = 2
        Me.TxtRetRecNo1.TableName = ""
        '
        'Label288
        '
        Me.Label288.AutoSize = True
        Me.Label288.Location = New System.Drawing.Point(22, 119)
        Me.Label288.Name = "Label288"
        Me.Label288.Size = New System.Drawing.Size(97, 15)
        Me.Label288.TabIndex = 184
        Me.Label288.Text = "Receipt Number"
        '
        'TxtRetSubDt1
        '
        Me.TxtRetSubDt1.ActiveBackColor = System.Drawing.Color.Yellow
        Me.TxtRetSubDt1.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.TxtRetSubDt1.ActiveForeColor = System.Drawing.Color.Red
        Me.TxtRetSubDt1.AllowBlank = True
        Me.TxtRetSubDt1.CalOnUp = False
        Me.TxtRetSubDt1.calVisible = False
        Me.TxtRetSubDt1.ForeColor = System.Drawing.Color.Black
        Me.TxtRetSubDt1.InActiveBackColor = System.Drawing.Color.White
        Me.TxtRetSubDt1.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.TxtRetSubDt1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtRetSubDt1.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.TxtRetSubDt1.Location = New System.Drawing.Point(138, 89)
        Me.TxtRetSubDt1.Mask = "00/00/0000"
        Me.TxtRetSubDt1.MaxDate = New Date(CType(0, Long))
        Me.TxtRetSubDt1.MinDate = New Date(CType(0, Long))
        Me.TxtRetSubDt1.Name = "TxtRetSubDt1"
        Me.TxtRetSubDt1.ShowCalButton = False
        Me.TxtRetSubDt1.Size = New System.Drawing.Size(78, 21)
        Me.TxtRetSubDt1.TabIndex = 1
        Me.TxtRetSubDt1.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.TxtRetSubDt1.ToolTipText = "Invalid Date !!"
        Me.TxtRetSubDt1.ValidatingType = GetType(Date)
        '
        'Label259
        '
        Me.Label259.AutoSize = True
        Me.Label259.BackColor = System.Drawing.Color.Transparent
        Me.Label259.Location = New System.Drawing.Point(22, 92)
        Me.Label259.Name = "Label259"
        Me.Label259.Size = New System.Drawing.Size(103, 15)
        Me.Label259.TabIndex = 182
        Me.Label259.Text = "Submission Date"
        '
        'Label261
        '
        Me.Label261.AutoSize = True
        Me.Label261.BackColor = System.Drawing.Color.Transparent
        Me.Label261.Location = New System.Drawing.Point(21, 64)
        Me.Label261.Name = "Label261"
        Me.Label261.Size = New System.Drawing.Size(82, 15)
        Me.Label261.TabIndex = 183
        Me.Label261.Text = "Report Status"
        '
        'CmbRetSt1
        '
        Me.CmbRetSt1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbRetSt1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbRetSt1.FormattingEnabled = True
        Me.CmbRetSt1.Items.AddRange(New Object() {"Pending", "In Process", "Complete", "Submit"})
        Me.CmbRetSt1.Location = New System.Drawing.Point(138, 60)
        Me.CmbRetSt1.Name = "CmbRetSt1"
        Me.CmbRetSt1.Size = New System.Drawing.Size(121, 22)
        Me.CmbRetSt1.TabIndex = 0
        '
        'PnlDGrd
        '
        Me.PnlDGrd.BtnPrnt = Me.BtnPrnt
        Me.PnlDGrd.BtnQry = Me.BtnQry
        Me.PnlDGrd.Controls.Add(Me.BtnRefDet)
        Me.PnlDGrd.Controls.Add(Me.TxtSearch)
        Me.PnlDGrd.Controls.Add(Me.DGrdLst)
        Me.PnlDGrd.Controls.Add(Me.Label2)
        Me.PnlDGrd.Controls.Add(Me.BtnRetDet)
        Me.PnlDGrd.Controls.Add(Me.BtnQry)
        Me.PnlDGrd.Controls.Add(Me.BtnPrnt)
        Me.PnlDGrd.DbFieldNames = Nothing
        Me.PnlDGrd.DbSourceFile = "D:\FenraVo\FenraVo\bin\Debug\DATA\2009\staxyear.mdb"
        Me.PnlDGrd.DbSourceType = myNTOOL.imsTools.DbSrcTy.AccessDB
        Me.PnlDGrd.DbTableName = "pset"
        Me.PnlDGrd.DesignChngOn = False
        Me.PnlDGrd.DGrdLst = Me.DGrdLst
        Me.PnlDGrd.Location = New System.Drawing.Point(12, 30)
        Me.PnlDGrd.Name = "PnlDGrd"
        Me.PnlDGrd.SetDbFldToQry = False
        Me.PnlDGrd.Size = New System.Drawing.Size(772, 489)
        Me.PnlDGrd.TabIndex = 105
        Me.PnlDGrd.TxtSearch = Me.TxtSearch
        '
        'BtnPrnt
        '
        Me.BtnPrnt.Location = New System.Drawing.Point(713, 446)
        Me.BtnPrnt.Name = "BtnPrnt"
        Me.BtnPrnt.Size = New System.Drawing.Size(56, 40)
        Me.BtnPrnt.TabIndex = 7
        Me.BtnPrnt.Text = "F8" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Print"
        '
        'BtnQry
        '
        Me.BtnQry.Location = New System.Drawing.Point(655, 446)
        Me.BtnQry.Name = "BtnQry"
        Me.BtnQry.Size = New System.Drawing.Size(56, 40)
        Me.BtnQry.TabIndex = 6
        Me.BtnQry.Text = "F9" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Query"
        '
        'BtnRefDet
        '
        Me.BtnRefDet.Location = New System.Drawing.Point(331, 446)
        Me.BtnRefDet.Name = "BtnRefDet"
        Me.BtnRefDet.Size = New System.Drawing.Size(114, 40)
        Me.BtnRefDet.TabIndex = 8
        Me.BtnRefDet.Text = "F7" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Refresh Details"
        '
        'TxtSearch
        '
        Me.TxtSearch.Location = New System.Drawing.Point(5, 463)
        Me.TxtSearch.Name = "TxtSearch"
        Me.TxtSearch.Size = New System.Drawing.Size(100, 21)
        Me.TxtSearch.TabIndex = 2
        '
        'DGrdLst
        '
        Me.DGrdLst.AllowUserToAddRows = False
        Me.DGrdLst.AllowUserToResizeRows = False
        Me.DGrdLst.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DGrdLst.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.FILENO, Me.ASSNAME, Me.CHLTYPE, Me.ASSSTATUS, Me.R1STATUSDESC, Me.DR1DATE, Me.R1NO, Me.R2STATUSDESC, Me.DR2DATE, Me.R2NO, Me.DC1, Me.DC2, Me.DC3, Me.DC4, Me.DC5, Me.DC6, Me.DC7, Me.DC8, Me.DC9, Me.DC10, Me.DC11, Me.DC12, Me.R1REASON, Me.R2REASON, Me.TABID, Me.R1STATUS, Me.R2STATUS})
        Me.DGrdLst.Location = New System.Drawing.Point(3, 3)
        Me.DGrdLst.MultiSelect = False
        Me.DGrdLst.Name = "DGrdLst"
        Me.DGrdLst.RowHeadersWidth = 10
        Me.DGrdLst.Size = New System.Drawing.Size(767, 440)
        Me.DGrdLst.TabIndex = 0
        '
        'FILENO
        '
        Me.FILENO.DataPropertyName = "FILENO"
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.FILENO.DefaultCellStyle = DataGridViewCellStyle21
        Me.FILENO.HeaderText = "File No."
        Me.FILENO.Name = "FILENO"
        Me.FILENO.ReadOnly = True
        Me.FILENO.Width = 80
        '
        'ASSNAME
        '
        Me.ASSNAME.DataPropertyName = "ASSNAME"
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.ASSNAME.DefaultCellStyle = DataGridViewCellStyle23
        Me.ASSNAME.HeaderText = "Asseee Name"
        Me.ASSNAME.Name = "ASSNAME"
        Me.ASSNAME.ReadOnly = True
        Me.ASSNAME.Width = 200
        '
        'CHLTYPE
        '
        Me.CHLTYPE.DataPropertyName = "CHLTYPE"
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.CHLTYPE.DefaultCellStyle = DataGridViewCellStyle26
        Me.CHLTYPE.HeaderText = "Challan Type"
        Me.CHLTYPE.Name = "CHLTYPE"
        Me.CHLTYPE.ReadOnly = True
        Me.CHLTYPE.Width = 40
        '
        'ASSSTATUS
        '
        Me.ASSSTATUS.DataPropertyName = "ASSSTATUS"
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.ASSSTATUS.DefaultCellStyle = DataGridViewCellStyle29
        Me.ASSSTATUS.HeaderText = "Status"
        Me.ASSSTATUS.Name = "ASSSTATUS"
        Me.ASSSTATUS.ReadOnly = True
        Me.ASSSTATUS.Width = 60
        '
        'R1STATUSDESC
        '
        Me.R1STATUSDESC.DataPropertyName = "R1STATUSDESC"
        Me.R1STATUSDESC.HeaderText = "1st Half Status"
        Me.R1STATUSDESC.Name = "R1STATUSDESC"
        '
        'DR1DATE
        '
        Me.DR1DATE.DataPropertyName = "DR1DATE"
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle30.Format = "dd/MM/yyyy"
        Me.DR1DATE.DefaultCellStyle = DataGridViewCellStyle30
        Me.DR1DATE.HeaderText = "1st Half Date"
        Me.DR1DATE.Name = "DR1DATE"
        Me.DR1DATE.ReadOnly = True
        Me.DR1DATE.Width = 80
        '
        'R1NO
        '
        Me.R1NO.DataPropertyName = "R1NO"
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.R1NO.DefaultCellStyle = DataGridViewCellStyle28
        Me.R1NO.HeaderText = "1st Half Receipt No."
        Me.R1NO.Name = "R1NO"
        Me.R1NO.ReadOnly = True
        '
        'R2STATUSDESC
        '
        Me.R2STATUSDESC.DataPropertyName = "R2STATUSDESC"
        Me.R2STATUSDESC.HeaderText = "2nd Half Status"
        Me.R2STATUSDESC.Name = "R2STATUSDESC"
        '
        'DR2DATE
        '
        Me.DR2DATE.DataPropertyName = "DR2DATE"
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle27.Format = "dd/MM/yyyy"
        Me.DR2DATE.DefaultCellStyle = DataGridViewCellStyle27
        Me.DR2DATE.HeaderText = "2nd Half Date"
        Me.DR2DATE.Name = "DR2DATE"
        Me.DR2DATE.ReadOnly = True
        Me.DR2DATE.Width = 80
        '
        'R2NO
        '
        Me.R2NO.DataPropertyName = "R2NO"
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.R2NO.DefaultCellStyle = DataGridViewCellStyle24
        Me.R2NO.HeaderText = "2nd Half Receipt No."
        Me.R2NO.Name = "R2NO"
        Me.R2NO.ReadOnly = True
        '
        'DC1
        '
        Me.DC1.DataPropertyName = "DC1"
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle25.Format = "dd/MM/yyyy"
        Me.DC1.DefaultCellStyle = DataGridViewCellStyle25
        Me.DC1.HeaderText = "April"
        Me.DC1.Name = "DC1"
        Me.DC1.ReadOnly = True
        '
        'DC2
        '
        Me.DC2.DataPropertyName = "DC2"
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle22.Format = "dd/MM/yyyy"
        Me.DC2.DefaultCellStyle = DataGridViewCellStyle22
        Me.DC2.HeaderText = "May"
        Me.DC2.Name = "DC2"
        Me.DC2.ReadOnly = True
        '
        'DC3
        '
        Me.DC3.DataPropertyName = "DC3"
        DataGridViewCellStyle23b.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle23b.Format = "dd/MM/yyyy"
        Me.DC3.DefaultCellStyle = DataGridViewCellStyle23b
        Me.DC3.HeaderText = "June"
        Me.DC3.Name = "DC3"
        Me.DC3.ReadOnly = True
        '
        'DC4
        '
        Me.DC4.DataPropertyName = "DC4"
        DataGridViewCellStyle24b.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle24b.Format = "dd/MM/yyyy"
        Me.DC4.DefaultCellStyle = DataGridViewCellStyle24b
        Me.DC4.HeaderText = "July"
        Me.DC4.Name = "DC4"
        Me.DC4.ReadOnly = True
        '
        'DC5
        '
        Me.DC5.DataPropertyName = "DC5"
        DataGridViewCellStyle25b.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle25b.Format = "dd/MM/yyyy"
        Me.DC5.DefaultCellStyle = DataGridViewCellStyle25b
        Me.DC5.HeaderText = "August"
        Me.DC5.Name = "DC5"
        Me.DC5.ReadOnly = True
        '
        'DC6
        '
        Me.DC6.DataPropertyName = "DC6"
        DataGridViewCellStyle26b.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle26b.Format = "dd/MM/yyyy"
        Me.DC6.DefaultCellStyle = DataGridViewCellStyle26b
        Me.DC6.HeaderText = "September"
        Me.DC6.Name = "DC6"
        Me.DC6.ReadOnly = True
        '
        'DC7
        '
        Me.DC7.DataPropertyName = "DC7"
        DataGridViewCellStyle27b.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle27b.Format = "dd/MM/yyyy"
        Me.DC7.DefaultCellStyle = DataGridViewCellStyle27b
        Me.DC7.HeaderText = "October"
        Me.DC7.Name = "DC7"
        Me.DC7.ReadOnly = True
        '
        'DC8
        '
        Me.DC8.DataPropertyName = "DC8"
        DataGridViewCellStyle28b.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle28b.Format = "dd/MM/yyyy"
        Me.DC8.DefaultCellStyle = DataGridViewCellStyle28b
        Me.DC8.HeaderText = "November"
        Me.DC8.Name = "DC8"
        Me.DC8.ReadOnly = True
        '
        'DC9
        '
        Me.DC9.DataPropertyName = "DC9"
        DataGridViewCellStyle29b.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle29b.Format = "dd/MM/yyyy"
        Me.DC9.DefaultCellStyle = DataGridViewCellStyle29b
        Me.DC9.HeaderText = "December"
        Me.DC9.Name = "DC9"
        Me.DC9.ReadOnly = True
        '
        'DC10
        '
        Me.DC10.DataPropertyName = "DC10"
        DataGridViewCellStyle30b.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle30b.Format = "dd/MM/yyyy"
        Me.DC10.DefaultCellStyle = DataGridViewCellStyle30b
        Me.DC10.HeaderText = "January"
        Me.DC10.Name = "DC10"
        Me.DC10.ReadOnly = True
        '
        'DC11
        '
        Me.DC11.DataPropertyName = "DC11"
        DataGridViewCellStyle31b.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle31b.Format = "dd/MM/yyyy"
        Me.DC11.DefaultCellStyle = DataGridViewCellStyle31b
        Me.DC11.HeaderText = "February"
        Me.DC11.Name = "DC11"
        Me.DC11.ReadOnly = True
        '
        'DC12
        '
        Me.DC12.DataPropertyName = "DC12"
        DataGridViewCellStyle32b.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle32b.Format = "dd/MM/yyyy"
        Me.DC12.DefaultCellStyle = DataGridViewCellStyle32b
        Me.DC12.HeaderText = "March"
        Me.DC12.Name = "DC12"
        Me.DC12.ReadOnly = True
        '
        'R1REASON
        '
        Me.R1REASON.DataPropertyName = "R1REASON"
        DataGridViewCellStyle21b.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.R1REASON.DefaultCellStyle = DataGridViewCellStyle21b
        Me.R1REASON.HeaderText = "R1REASON"
        Me.R1REASON.Name = "R1REASON"
        Me.R1REASON.ReadOnly = True
        '
        'R2REASON
        '
        Me.R2REASON.DataPropertyName = "R2REASON"
        DataGridViewCellStyle22b.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.R2REASON.DefaultCellStyle = DataGridViewCellStyle22b
        Me.R2REASON.HeaderText = "R2REASON"
        Me.R2REASON.Name = "R2REASON"
        Me.R2REASON.ReadOnly = True
        '
        'TABID
        '
        Me.TABID.DataPropertyName = "TABID"
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.TABID.DefaultCellStyle = DataGridViewCellStyle33
        Me.TABID.HeaderText = "TABID"
        Me.TABID.Name = "TABID"
        Me.TABID.ReadOnly = True
        Me.TABID.Visible = False
        '
        'R1STATUS
        '
        Me.R1STATUS.DataPropertyName = "R1STATUS"
        Me.R1STATUS.HeaderText = "1st Half Status"
        Me.R1STATUS.Name = "R1STATUS"
        Me.R1STATUS.Visible = False
        '
        'R2STATUS
        '
        Me.R2STATUS.DataPropertyName = "R2STATUS"
        Me.R2STATUS.HeaderText = "2nd Half Status"
        Me.R2STATUS.Name = "R2STATUS"
        Me.R2STATUS.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(5, 446)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(46, 15)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Search"
        '
        'BtnRetDet
        '
        Me.BtnRetDet.Location = New System.Drawing.Point(537, 446)
        Me.BtnRetDet.Name = "BtnRetDet"
        Me.BtnRetDet.Size = New System.Drawing.Size(114, 40)
        Me.BtnRetDet.TabIndex = 4
        Me.BtnRetDet.Text = "F5" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Return Details"
        '
        'FrmRetReg
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(796, 526)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PnlDGrd)
        Me.Controls.Add(Me.PnlEntr)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "FrmRetReg"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "FrmRetReg"
        Me.PnlEntr.ResumeLayout(False)
        Me.PnlEntr.PerformLayout()
        Me.PnlChlDet.ResumeLayout(False)
        Me.PnlChlDet.PerformLayout()
        Me.PnlRetDet.ResumeLayout(False)
        Me.PnlRetDet.PerformLayout()
        Me.PnlDGrd.ResumeLayout(False)
        Me.PnlDGrd.PerformLayout()
        CType(Me.DGrdLst, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PnlDGrd As myNTOOL.imsTools.MyPnlDGrdLst
    Friend WithEvents BtnPrnt As System.Windows.Forms.Button
    Friend WithEvents BtnQry As System.Windows.Forms.Button
    Friend WithEvents TxtSearch As System.Windows.Forms.TextBox
    Friend WithEvents DGrdLst As System.Windows.Forms.DataGridView
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents BtnRetDet As System.Windows.Forms.Button
    Friend WithEvents PnlEntr As System.Windows.Forms.Panel
    Friend WithEvents TxtRetRecNo1 As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents Label288 As System.Windows.Forms.Label
    Friend WithEvents TxtRetSubDt1 As myNTOOL.imsTools.Mydate1.MyDate
    Friend WithEvents Label259 As System.Windows.Forms.Label
    Friend WithEvents Label261 As System.Windows.Forms.Label
    Friend WithEvents CmbRetSt1 As System.Windows.Forms.ComboBox
    Friend WithEvents TxtRetRecNo2 As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents TxtRetSubDt2 As myNTOOL.imsTools.Mydate1.MyDate
    Friend WithEvents TxtRetRem1 As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents CmbRetSt2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TxtRetRem2 As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents TxtSepDt As myNTOOL.imsTools.Mydate1.MyDate
    Friend WithEvents LblSep As System.Windows.Forms.Label
    Friend WithEvents TxtAugDt As myNTOOL.imsTools.Mydate1.MyDate
    Friend WithEvents LblAug As System.Windows.Forms.Label
    Friend WithEvents TxtJulDt As myNTOOL.imsTools.Mydate1.MyDate
    Friend WithEvents LblJul As System.Windows.Forms.Label
    Friend WithEvents TxtJunDt As myNTOOL.imsTools.Mydate1.MyDate
    Friend WithEvents LblJun As System.Windows.Forms.Label
    Friend WithEvents TxtMayDt As myNTOOL.imsTools.Mydate1.MyDate
    Friend WithEvents LblMay As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TxtAprDt As myNTOOL.imsTools.Mydate1.MyDate
    Friend WithEvents LblApr As System.Windows.Forms.Label
    Friend WithEvents TxtMarDt As myNTOOL.imsTools.Mydate1.MyDate
    Friend WithEvents LblMar As System.Windows.Forms.Label
    Friend WithEvents TxtFebDt As myNTOOL.imsTools.Mydate1.MyDate
    Friend WithEvents LblFeb As System.Windows.Forms.Label
    Friend WithEvents TxtJanDt As myNTOOL.imsTools.Mydate1.MyDate
    Friend WithEvents LblJan As System.Windows.Forms.Label
    Friend WithEvents TxtDecDt As myNTOOL.imsTools.Mydate1.MyDate
    Friend WithEvents LblDec As System.Windows.Forms.Label
    Friend WithEvents TxtNovDt As myNTOOL.imsTools.Mydate1.MyDate
    Friend WithEvents LblNov As System.Windows.Forms.Label
    Friend WithEvents TxtOctDt As myNTOOL.imsTools.Mydate1.MyDate
    Friend WithEvents LblOct As System.Windows.Forms.Label
    Friend WithEvents PnlChlDet As System.Windows.Forms.Panel
    Friend WithEvents PnlRetDet As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents BtnBack As System.Windows.Forms.Button
    Friend WithEvents TxtChlType As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TxtFlNo As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TxtAssName As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents BtnRefDet As System.Windows.Forms.Button
    Friend WithEvents FILENO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ASSNAME As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CHLTYPE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ASSSTATUS As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents R1STATUSDESC As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DR1DATE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents R1NO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents R2STATUSDESC As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DR2DATE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents R2NO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DC1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DC2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DC3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DC4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DC5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DC6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DC7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DC8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DC9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DC10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DC11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DC12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents R1REASON As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents R2REASON As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TABID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents R1STATUS As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents R2STATUS As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
