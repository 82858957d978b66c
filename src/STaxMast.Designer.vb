<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class STaxMast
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
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.LblTitle = New System.Windows.Forms.Label
        Me.PnlEntr = New System.Windows.Forms.Panel
        Me.btnbankhelp = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtJurisd = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label2 = New System.Windows.Forms.Label
        Me.TxtAddress = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label6 = New System.Windows.Forms.Label
        Me.TxtCode = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.Label4 = New System.Windows.Forms.Label
        Me.TxtName = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.BtnSave = New System.Windows.Forms.Button
        Me.BtnBack = New System.Windows.Forms.Button
        Me.PnlDGrdLst = New myNTOOL.imsTools.MyPnlDGrdLst
        Me.BtnPrnt = New System.Windows.Forms.Button
        Me.BtnQry = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.BtnTree = New System.Windows.Forms.Button
        Me.TxtSearch = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.BtnNew = New System.Windows.Forms.Button
        Me.BtnMod = New System.Windows.Forms.Button
        Me.BtnRem = New System.Windows.Forms.Button
        Me.DGrdLst = New System.Windows.Forms.DataGridView
        Me.CNAME = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CODE = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TYPE = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TABID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.RdDivision = New System.Windows.Forms.RadioButton
        Me.RdRange = New System.Windows.Forms.RadioButton
        Me.RdCollectorate = New System.Windows.Forms.RadioButton
        Me.PnlTreeView = New System.Windows.Forms.Panel
        Me.LblJurisd = New System.Windows.Forms.Label
        Me.LblAddress = New System.Windows.Forms.Label
        Me.TreeView1 = New System.Windows.Forms.TreeView
        Me.BtnTreeBack = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.PnlBank = New System.Windows.Forms.Panel
        Me.txtBSearch = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.BtnBackBank = New System.Windows.Forms.Button
        Me.BtnBankOK = New System.Windows.Forms.Button
        Me.DgBank = New System.Windows.Forms.DataGridView
        Me.PnlEntr.SuspendLayout()
        Me.PnlDGrdLst.SuspendLayout()
        CType(Me.DGrdLst, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlTreeView.SuspendLayout()
        Me.PnlBank.SuspendLayout()
        CType(Me.DgBank, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.LblTitle.TabIndex = 103
        Me.LblTitle.Text = "HELP MASTER"
        Me.LblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlEntr
        '
        Me.PnlEntr.BackColor = System.Drawing.Color.White
        Me.PnlEntr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlEntr.Controls.Add(Me.btnbankhelp)
        Me.PnlEntr.Controls.Add(Me.Label3)
        Me.PnlEntr.Controls.Add(Me.txtJurisd)
        Me.PnlEntr.Controls.Add(Me.Label2)
        Me.PnlEntr.Controls.Add(Me.TxtAddress)
        Me.PnlEntr.Controls.Add(Me.Label6)
        Me.PnlEntr.Controls.Add(Me.TxtCode)
        Me.PnlEntr.Controls.Add(Me.Label4)
        Me.PnlEntr.Controls.Add(Me.TxtName)
        Me.PnlEntr.Controls.Add(Me.BtnSave)
        Me.PnlEntr.Controls.Add(Me.BtnBack)
        Me.PnlEntr.Location = New System.Drawing.Point(4, 311)
        Me.PnlEntr.Name = "PnlEntr"
        Me.PnlEntr.Size = New System.Drawing.Size(788, 215)
        Me.PnlEntr.TabIndex = 105
        Me.PnlEntr.Visible = False
        '
        'btnbankhelp
        '
        Me.btnbankhelp.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnbankhelp.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnbankhelp.ForeColor = System.Drawing.Color.Black
        Me.btnbankhelp.Location = New System.Drawing.Point(419, 15)
        Me.btnbankhelp.Name = "btnbankhelp"
        Me.btnbankhelp.Size = New System.Drawing.Size(36, 22)
        Me.btnbankhelp.TabIndex = 24
        Me.btnbankhelp.Text = "Help"
        Me.btnbankhelp.UseVisualStyleBackColor = False
        Me.btnbankhelp.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(548, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(91, 15)
        Me.Label3.TabIndex = 23
        Me.Label3.Text = "JURISDICTION"
        '
        'txtJurisd
        '
        Me.txtJurisd.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtJurisd.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtJurisd.ActiveForeColor = System.Drawing.Color.Black
        Me.txtJurisd.AllowHelp = False
        Me.txtJurisd.AllowsNegative = False
        Me.txtJurisd.AllowsSpaces = True
        Me.txtJurisd.AllowType = False
        Me.txtJurisd.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.txtJurisd.CharCase = True
        Me.txtJurisd.conStr = Nothing
        Me.txtJurisd.DecimalsPlaces = CType(0, Short)
        Me.txtJurisd.EnableHelpButton = False
        Me.txtJurisd.ForeColor = System.Drawing.Color.Black
        Me.txtJurisd.HasParentCntrl = True
        Me.txtJurisd.HelpFieldName = ""
        Me.txtJurisd.HelpImage = Nothing
        Me.txtJurisd.HelpKeyField = ""
        Me.txtJurisd.InActiveBackColor = System.Drawing.Color.White
        Me.txtJurisd.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtJurisd.InActiveForeColor = System.Drawing.Color.Black
        Me.txtJurisd.Location = New System.Drawing.Point(436, 42)
        Me.txtJurisd.MaxLength = 100
        Me.txtJurisd.MaxValue = 999999999999999.0R
        Me.txtJurisd.MinValue = 0.0R
        Me.txtJurisd.Multiline = True
        Me.txtJurisd.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.Alphanumeric
        Me.txtJurisd.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.MobileAndPhone
        Me.txtJurisd.Name = "txtJurisd"
        Me.txtJurisd.OpenHelpUp = False
        Me.txtJurisd.PinCode = False
        Me.txtJurisd.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtJurisd.Size = New System.Drawing.Size(324, 117)
        Me.txtJurisd.TabIndex = 21
        Me.txtJurisd.TableName = ""
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(20, 81)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 15)
        Me.Label2.TabIndex = 22
        Me.Label2.Text = "ADDRESS"
        '
        'TxtAddress
        '
        Me.TxtAddress.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtAddress.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAddress.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtAddress.AllowHelp = False
        Me.TxtAddress.AllowsNegative = False
        Me.TxtAddress.AllowsSpaces = True
        Me.TxtAddress.AllowType = False
        Me.TxtAddress.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtAddress.CharCase = True
        Me.TxtAddress.conStr = Nothing
        Me.TxtAddress.DecimalsPlaces = CType(0, Short)
        Me.TxtAddress.EnableHelpButton = False
        Me.TxtAddress.ForeColor = System.Drawing.Color.Black
        Me.TxtAddress.HasParentCntrl = True
        Me.TxtAddress.HelpFieldName = ""
        Me.TxtAddress.HelpImage = Nothing
        Me.TxtAddress.HelpKeyField = ""
        Me.TxtAddress.InActiveBackColor = System.Drawing.Color.White
        Me.TxtAddress.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAddress.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtAddress.Location = New System.Drawing.Point(95, 78)
        Me.TxtAddress.MaxLength = 100
        Me.TxtAddress.MaxValue = 999999999999999.0R
        Me.TxtAddress.MinValue = 0.0R
        Me.TxtAddress.Multiline = True
        Me.TxtAddress.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.Alphanumeric
        Me.TxtAddress.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.MobileAndPhone
        Me.TxtAddress.Name = "TxtAddress"
        Me.TxtAddress.OpenHelpUp = False
        Me.TxtAddress.PinCode = False
        Me.TxtAddress.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtAddress.Size = New System.Drawing.Size(321, 81)
        Me.TxtAddress.TabIndex = 20
        Me.TxtAddress.TableName = ""
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(20, 54)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(42, 15)
        Me.Label6.TabIndex = 15
        Me.Label6.Text = "CODE"
        '
        'TxtCode
        '
        Me.TxtCode.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCode.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCode.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCode.AllowHelp = False
        Me.TxtCode.AllowsNegative = False
        Me.TxtCode.AllowsSpaces = True
        Me.TxtCode.AllowType = False
        Me.TxtCode.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtCode.CharCase = True
        Me.TxtCode.conStr = Nothing
        Me.TxtCode.DecimalsPlaces = CType(0, Short)
        Me.TxtCode.EnableHelpButton = False
        Me.TxtCode.ForeColor = System.Drawing.Color.Black
        Me.TxtCode.HasParentCntrl = True
        Me.TxtCode.HelpFieldName = ""
        Me.TxtCode.HelpImage = Nothing
        Me.TxtCode.HelpKeyField = ""
        Me.TxtCode.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCode.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCode.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCode.Location = New System.Drawing.Point(95, 51)
        Me.TxtCode.MaxLength = 20
        Me.TxtCode.MaxValue = 999999999999999.0R
        Me.TxtCode.MinValue = 0.0R
        Me.TxtCode.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.Alphanumeric
        Me.TxtCode.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.MobileAndPhone
        Me.TxtCode.Name = "TxtCode"
        Me.TxtCode.OpenHelpUp = False
        Me.TxtCode.PinCode = False
        Me.TxtCode.Size = New System.Drawing.Size(100, 21)
        Me.TxtCode.TabIndex = 2
        Me.TxtCode.TableName = ""
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(20, 19)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(40, 15)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "NAME"
        '
        'TxtName
        '
        Me.TxtName.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtName.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtName.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtName.AllowHelp = False
        Me.TxtName.AllowsNegative = False
        Me.TxtName.AllowsSpaces = True
        Me.TxtName.AllowType = False
        Me.TxtName.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtName.CharCase = True
        Me.TxtName.conStr = Nothing
        Me.TxtName.DecimalsPlaces = CType(0, Short)
        Me.TxtName.EnableHelpButton = False
        Me.TxtName.ForeColor = System.Drawing.Color.Black
        Me.TxtName.HasParentCntrl = True
        Me.TxtName.HelpFieldName = ""
        Me.TxtName.HelpImage = Nothing
        Me.TxtName.HelpKeyField = ""
        Me.TxtName.InActiveBackColor = System.Drawing.Color.White
        Me.TxtName.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtName.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtName.Location = New System.Drawing.Point(95, 16)
        Me.TxtName.MaxLength = 100
        Me.TxtName.MaxValue = 999999999999999.0R
        Me.TxtName.MinValue = 0.0R
        Me.TxtName.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.Alphanumeric
        Me.TxtName.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.MobileAndPhone
        Me.TxtName.Name = "TxtName"
        Me.TxtName.OpenHelpUp = False
        Me.TxtName.PinCode = False
        Me.TxtName.Size = New System.Drawing.Size(321, 21)
        Me.TxtName.TabIndex = 1
        Me.TxtName.TableName = ""
        '
        'BtnSave
        '
        Me.BtnSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnSave.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSave.ForeColor = System.Drawing.Color.Black
        Me.BtnSave.Location = New System.Drawing.Point(699, 165)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(61, 38)
        Me.BtnSave.TabIndex = 3
        Me.BtnSave.Text = "F10" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Save"
        Me.BtnSave.UseVisualStyleBackColor = False
        '
        'BtnBack
        '
        Me.BtnBack.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnBack.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBack.ForeColor = System.Drawing.Color.Black
        Me.BtnBack.Location = New System.Drawing.Point(18, 165)
        Me.BtnBack.Name = "BtnBack"
        Me.BtnBack.Size = New System.Drawing.Size(61, 38)
        Me.BtnBack.TabIndex = 4
        Me.BtnBack.Text = "F6" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Back"
        Me.BtnBack.UseVisualStyleBackColor = False
        '
        'PnlDGrdLst
        '
        Me.PnlDGrdLst.BtnPrnt = Me.BtnPrnt
        Me.PnlDGrdLst.BtnQry = Me.BtnQry
        Me.PnlDGrdLst.Controls.Add(Me.Button1)
        Me.PnlDGrdLst.Controls.Add(Me.BtnTree)
        Me.PnlDGrdLst.Controls.Add(Me.TxtSearch)
        Me.PnlDGrdLst.Controls.Add(Me.Label1)
        Me.PnlDGrdLst.Controls.Add(Me.BtnNew)
        Me.PnlDGrdLst.Controls.Add(Me.BtnMod)
        Me.PnlDGrdLst.Controls.Add(Me.BtnRem)
        Me.PnlDGrdLst.Controls.Add(Me.BtnQry)
        Me.PnlDGrdLst.Controls.Add(Me.BtnPrnt)
        Me.PnlDGrdLst.Controls.Add(Me.DGrdLst)
        Me.PnlDGrdLst.DbFieldNames = Nothing
        Me.PnlDGrdLst.DbSourceFile = "D:\FenraVo\FenraVo\bin\Debug\data\STAXMAST.mdb"
        Me.PnlDGrdLst.DbSourceType = myNTOOL.imsTools.DbSrcTy.MDBFile
        Me.PnlDGrdLst.DbTableName = "CMAST"
        Me.PnlDGrdLst.DesignChngOn = False
        Me.PnlDGrdLst.DGrdLst = Me.DGrdLst
        Me.PnlDGrdLst.Location = New System.Drawing.Point(3, 28)
        Me.PnlDGrdLst.Name = "PnlDGrdLst"
        Me.PnlDGrdLst.SetDbFldToQry = False
        Me.PnlDGrdLst.Size = New System.Drawing.Size(788, 497)
        Me.PnlDGrdLst.TabIndex = 106
        Me.PnlDGrdLst.TxtSearch = Me.TxtSearch
        '
        'BtnPrnt
        '
        Me.BtnPrnt.Location = New System.Drawing.Point(617, 416)
        Me.BtnPrnt.Name = "BtnPrnt"
        Me.BtnPrnt.Size = New System.Drawing.Size(56, 40)
        Me.BtnPrnt.TabIndex = 7
        Me.BtnPrnt.Text = "F8" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Print"
        '
        'BtnQry
        '
        Me.BtnQry.Location = New System.Drawing.Point(559, 416)
        Me.BtnQry.Name = "BtnQry"
        Me.BtnQry.Size = New System.Drawing.Size(56, 40)
        Me.BtnQry.TabIndex = 6
        Me.BtnQry.Text = "F9" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Query"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Black
        Me.Button1.Location = New System.Drawing.Point(9, 446)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(63, 40)
        Me.Button1.TabIndex = 107
        Me.Button1.Text = "F10" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Import"
        Me.Button1.UseVisualStyleBackColor = False
        Me.Button1.Visible = False
        '
        'BtnTree
        '
        Me.BtnTree.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnTree.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnTree.ForeColor = System.Drawing.Color.Black
        Me.BtnTree.Location = New System.Drawing.Point(289, 416)
        Me.BtnTree.Name = "BtnTree"
        Me.BtnTree.Size = New System.Drawing.Size(84, 40)
        Me.BtnTree.TabIndex = 106
        Me.BtnTree.Text = "F5. TreeView"
        Me.BtnTree.UseVisualStyleBackColor = False
        '
        'TxtSearch
        '
        Me.TxtSearch.Location = New System.Drawing.Point(104, 433)
        Me.TxtSearch.Name = "TxtSearch"
        Me.TxtSearch.Size = New System.Drawing.Size(100, 21)
        Me.TxtSearch.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(104, 416)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(46, 15)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Search"
        '
        'BtnNew
        '
        Me.BtnNew.Location = New System.Drawing.Point(379, 416)
        Me.BtnNew.Name = "BtnNew"
        Me.BtnNew.Size = New System.Drawing.Size(56, 40)
        Me.BtnNew.TabIndex = 3
        Me.BtnNew.Text = "F2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&New"
        '
        'BtnMod
        '
        Me.BtnMod.Location = New System.Drawing.Point(437, 416)
        Me.BtnMod.Name = "BtnMod"
        Me.BtnMod.Size = New System.Drawing.Size(56, 40)
        Me.BtnMod.TabIndex = 4
        Me.BtnMod.Text = "F3" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Modify"
        '
        'BtnRem
        '
        Me.BtnRem.Location = New System.Drawing.Point(495, 416)
        Me.BtnRem.Name = "BtnRem"
        Me.BtnRem.Size = New System.Drawing.Size(62, 40)
        Me.BtnRem.TabIndex = 5
        Me.BtnRem.Text = "F4" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Remove"
        '
        'DGrdLst
        '
        Me.DGrdLst.AllowUserToAddRows = False
        Me.DGrdLst.AllowUserToResizeRows = False
        Me.DGrdLst.BackgroundColor = System.Drawing.Color.White
        Me.DGrdLst.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CNAME, Me.CODE, Me.TYPE, Me.TABID})
        Me.DGrdLst.Location = New System.Drawing.Point(101, 60)
        Me.DGrdLst.MultiSelect = False
        Me.DGrdLst.Name = "DGrdLst"
        Me.DGrdLst.RowHeadersWidth = 10
        Me.DGrdLst.Size = New System.Drawing.Size(572, 350)
        Me.DGrdLst.TabIndex = 0
        '
        'CNAME
        '
        Me.CNAME.DataPropertyName = "NAME"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.CNAME.DefaultCellStyle = DataGridViewCellStyle1
        Me.CNAME.HeaderText = "NAME"
        Me.CNAME.Name = "CNAME"
        Me.CNAME.ReadOnly = True
        Me.CNAME.Width = 450
        '
        'CODE
        '
        Me.CODE.DataPropertyName = "CODE"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.CODE.DefaultCellStyle = DataGridViewCellStyle2
        Me.CODE.HeaderText = "CODE"
        Me.CODE.Name = "CODE"
        Me.CODE.ReadOnly = True
        '
        'TYPE
        '
        Me.TYPE.DataPropertyName = "TYPE"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.TYPE.DefaultCellStyle = DataGridViewCellStyle3
        Me.TYPE.HeaderText = "TYPE"
        Me.TYPE.Name = "TYPE"
        Me.TYPE.ReadOnly = True
        Me.TYPE.Visible = False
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
        'RdDivision
        '
        Me.RdDivision.Appearance = System.Windows.Forms.Appearance.Button
        Me.RdDivision.BackColor = System.Drawing.Color.White
        Me.RdDivision.FlatAppearance.BorderColor = System.Drawing.Color.SeaGreen
        Me.RdDivision.FlatAppearance.CheckedBackColor = System.Drawing.Color.Yellow
        Me.RdDivision.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RdDivision.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RdDivision.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.RdDivision.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdDivision.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.RdDivision.Location = New System.Drawing.Point(645, 3)
        Me.RdDivision.Margin = New System.Windows.Forms.Padding(0)
        Me.RdDivision.Name = "RdDivision"
        Me.RdDivision.Size = New System.Drawing.Size(85, 21)
        Me.RdDivision.TabIndex = 113
        Me.RdDivision.Text = "DI&VISION"
        Me.RdDivision.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RdDivision.UseVisualStyleBackColor = True
        '
        'RdRange
        '
        Me.RdRange.Appearance = System.Windows.Forms.Appearance.Button
        Me.RdRange.BackColor = System.Drawing.Color.White
        Me.RdRange.FlatAppearance.BorderColor = System.Drawing.Color.SeaGreen
        Me.RdRange.FlatAppearance.CheckedBackColor = System.Drawing.Color.Yellow
        Me.RdRange.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RdRange.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RdRange.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.RdRange.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdRange.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.RdRange.Location = New System.Drawing.Point(732, 3)
        Me.RdRange.Margin = New System.Windows.Forms.Padding(0)
        Me.RdRange.Name = "RdRange"
        Me.RdRange.Size = New System.Drawing.Size(59, 21)
        Me.RdRange.TabIndex = 114
        Me.RdRange.Text = "&RANGE"
        Me.RdRange.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RdRange.UseVisualStyleBackColor = True
        '
        'RdCollectorate
        '
        Me.RdCollectorate.Appearance = System.Windows.Forms.Appearance.Button
        Me.RdCollectorate.BackColor = System.Drawing.Color.White
        Me.RdCollectorate.FlatAppearance.BorderColor = System.Drawing.Color.SeaGreen
        Me.RdCollectorate.FlatAppearance.CheckedBackColor = System.Drawing.Color.Yellow
        Me.RdCollectorate.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RdCollectorate.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RdCollectorate.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.RdCollectorate.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdCollectorate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.RdCollectorate.Location = New System.Drawing.Point(538, 3)
        Me.RdCollectorate.Margin = New System.Windows.Forms.Padding(0)
        Me.RdCollectorate.Name = "RdCollectorate"
        Me.RdCollectorate.Size = New System.Drawing.Size(105, 21)
        Me.RdCollectorate.TabIndex = 112
        Me.RdCollectorate.Text = "&COLLECTORATE"
        Me.RdCollectorate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RdCollectorate.UseVisualStyleBackColor = True
        '
        'PnlTreeView
        '
        Me.PnlTreeView.BackColor = System.Drawing.Color.Gainsboro
        Me.PnlTreeView.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlTreeView.Controls.Add(Me.LblJurisd)
        Me.PnlTreeView.Controls.Add(Me.LblAddress)
        Me.PnlTreeView.Controls.Add(Me.TreeView1)
        Me.PnlTreeView.Controls.Add(Me.BtnTreeBack)
        Me.PnlTreeView.Controls.Add(Me.Label5)
        Me.PnlTreeView.Location = New System.Drawing.Point(4, 1)
        Me.PnlTreeView.Name = "PnlTreeView"
        Me.PnlTreeView.Size = New System.Drawing.Size(788, 524)
        Me.PnlTreeView.TabIndex = 108
        Me.PnlTreeView.Visible = False
        '
        'LblJurisd
        '
        Me.LblJurisd.BackColor = System.Drawing.Color.White
        Me.LblJurisd.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblJurisd.Location = New System.Drawing.Point(390, 276)
        Me.LblJurisd.Name = "LblJurisd"
        Me.LblJurisd.Size = New System.Drawing.Size(382, 232)
        Me.LblJurisd.TabIndex = 107
        Me.LblJurisd.Text = "JURISDICTION"
        '
        'LblAddress
        '
        Me.LblAddress.BackColor = System.Drawing.Color.White
        Me.LblAddress.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblAddress.Location = New System.Drawing.Point(390, 53)
        Me.LblAddress.Name = "LblAddress"
        Me.LblAddress.Size = New System.Drawing.Size(382, 216)
        Me.LblAddress.TabIndex = 106
        Me.LblAddress.Text = "ADDRESS"
        '
        'TreeView1
        '
        Me.TreeView1.Location = New System.Drawing.Point(14, 53)
        Me.TreeView1.Name = "TreeView1"
        Me.TreeView1.Size = New System.Drawing.Size(368, 456)
        Me.TreeView1.TabIndex = 8
        '
        'BtnTreeBack
        '
        Me.BtnTreeBack.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnTreeBack.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnTreeBack.ForeColor = System.Drawing.Color.Black
        Me.BtnTreeBack.Location = New System.Drawing.Point(728, 3)
        Me.BtnTreeBack.Name = "BtnTreeBack"
        Me.BtnTreeBack.Size = New System.Drawing.Size(52, 25)
        Me.BtnTreeBack.TabIndex = 7
        Me.BtnTreeBack.Text = "&Back"
        Me.BtnTreeBack.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.RosyBrown
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(0, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(786, 34)
        Me.Label5.TabIndex = 104
        Me.Label5.Text = "TREE VIEW"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlBank
        '
        Me.PnlBank.Controls.Add(Me.txtBSearch)
        Me.PnlBank.Controls.Add(Me.Label7)
        Me.PnlBank.Controls.Add(Me.BtnBackBank)
        Me.PnlBank.Controls.Add(Me.BtnBankOK)
        Me.PnlBank.Controls.Add(Me.DgBank)
        Me.PnlBank.Location = New System.Drawing.Point(-1, 28)
        Me.PnlBank.Name = "PnlBank"
        Me.PnlBank.Size = New System.Drawing.Size(796, 496)
        Me.PnlBank.TabIndex = 109
        Me.PnlBank.Visible = False
        '
        'txtBSearch
        '
        Me.txtBSearch.Location = New System.Drawing.Point(207, 439)
        Me.txtBSearch.Name = "txtBSearch"
        Me.txtBSearch.Size = New System.Drawing.Size(194, 21)
        Me.txtBSearch.TabIndex = 13
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(155, 442)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(46, 15)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Search"
        '
        'BtnBackBank
        '
        Me.BtnBackBank.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnBackBank.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBackBank.ForeColor = System.Drawing.Color.Black
        Me.BtnBackBank.Location = New System.Drawing.Point(32, 429)
        Me.BtnBackBank.Name = "BtnBackBank"
        Me.BtnBackBank.Size = New System.Drawing.Size(84, 40)
        Me.BtnBackBank.TabIndex = 11
        Me.BtnBackBank.Text = "Esc." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Back"
        Me.BtnBackBank.UseVisualStyleBackColor = False
        '
        'BtnBankOK
        '
        Me.BtnBankOK.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnBankOK.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBankOK.ForeColor = System.Drawing.Color.Black
        Me.BtnBankOK.Location = New System.Drawing.Point(681, 429)
        Me.BtnBankOK.Name = "BtnBankOK"
        Me.BtnBankOK.Size = New System.Drawing.Size(84, 40)
        Me.BtnBankOK.TabIndex = 10
        Me.BtnBankOK.Text = "F10." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "SELECT"
        Me.BtnBankOK.UseVisualStyleBackColor = False
        '
        'DgBank
        '
        Me.DgBank.AllowUserToAddRows = False
        Me.DgBank.AllowUserToResizeRows = False
        Me.DgBank.BackgroundColor = System.Drawing.Color.White
        Me.DgBank.Location = New System.Drawing.Point(32, 29)
        Me.DgBank.MultiSelect = False
        Me.DgBank.Name = "DgBank"
        Me.DgBank.ReadOnly = True
        Me.DgBank.RowHeadersWidth = 10
        Me.DgBank.Size = New System.Drawing.Size(733, 390)
        Me.DgBank.TabIndex = 1
        '
        'STaxMast
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(796, 526)
        Me.ControlBox = False
        Me.Controls.Add(Me.PnlBank)
        Me.Controls.Add(Me.RdDivision)
        Me.Controls.Add(Me.RdRange)
        Me.Controls.Add(Me.RdCollectorate)
        Me.Controls.Add(Me.LblTitle)
        Me.Controls.Add(Me.PnlEntr)
        Me.Controls.Add(Me.PnlTreeView)
        Me.Controls.Add(Me.PnlDGrdLst)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "STaxMast"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.TransparencyKey = System.Drawing.Color.WhiteSmoke
        Me.PnlEntr.ResumeLayout(False)
        Me.PnlEntr.PerformLayout()
        Me.PnlDGrdLst.ResumeLayout(False)
        Me.PnlDGrdLst.PerformLayout()
        CType(Me.DGrdLst, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlTreeView.ResumeLayout(False)
        Me.PnlBank.ResumeLayout(False)
        Me.PnlBank.PerformLayout()
        CType(Me.DgBank, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents PnlEntr As System.Windows.Forms.Panel
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents BtnBack As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TxtName As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TxtCode As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents PnlDGrdLst As myNTOOL.imsTools.MyPnlDGrdLst
    Friend WithEvents BtnPrnt As System.Windows.Forms.Button
    Friend WithEvents BtnQry As System.Windows.Forms.Button
    Friend WithEvents TxtSearch As System.Windows.Forms.TextBox
    Friend WithEvents DGrdLst As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BtnNew As System.Windows.Forms.Button
    Friend WithEvents BtnMod As System.Windows.Forms.Button
    Friend WithEvents BtnRem As System.Windows.Forms.Button
    Friend WithEvents PnlTreeView As System.Windows.Forms.Panel
    Friend WithEvents LblJurisd As System.Windows.Forms.Label
    Friend WithEvents LblAddress As System.Windows.Forms.Label
    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
    Friend WithEvents BtnTreeBack As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents BtnTree As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtJurisd As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TxtAddress As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents PnlBank As System.Windows.Forms.Panel
    Friend WithEvents BtnBackBank As System.Windows.Forms.Button
    Friend WithEvents BtnBankOK As System.Windows.Forms.Button
    Friend WithEvents DgBank As System.Windows.Forms.DataGridView
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents RdDivision As System.Windows.Forms.RadioButton
    Friend WithEvents RdRange As System.Windows.Forms.RadioButton
    Friend WithEvents RdCollectorate As System.Windows.Forms.RadioButton
    Friend WithEvents CNAME As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CODE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TYPE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TABID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnbankhelp As System.Windows.Forms.Button
    Friend WithEvents txtBSearch As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
End Class
