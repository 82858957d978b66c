Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        Me.Label21 = New System.Windows.Forms.Label()
        Me.BtnOpnFld = New System.Windows.Forms.Button()
        Me.PnlGrid = New System.Windows.Forms.Panel()
        Me.BtnDgBack = New System.Windows.Forms.Button()
        Me.btnproceed = New System.Windows.Forms.Button()
        Me.Label126 = New System.Windows.Forms.Label()
        Me.txtsearch = New myNTOOL.imsTools.myTextbox1.MyTextbox()
        Me.dg = New System.Windows.Forms.DataGridView()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.CmbFinYr = New System.Windows.Forms.ComboBox()
        Me.LblContact = New System.Windows.Forms.Label()
        Me.BtnChngYear = New System.Windows.Forms.Button()
        Me.LblChlType = New System.Windows.Forms.Label()
        Me.LblStaxNo = New System.Windows.Forms.Label()
        Me.LblDispStat = New System.Windows.Forms.Label()
        Me.lblFinYear = New System.Windows.Forms.Label()
        Me.pnlChYear = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PnlMain = New System.Windows.Forms.Panel()
        Me.rdLogin = New System.Windows.Forms.RadioButton()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.lblFYMain = New System.Windows.Forms.Label()
        Me.rdCircular = New System.Windows.Forms.RadioButton()
        Me.rdNotification = New System.Windows.Forms.RadioButton()
        Me.RdMerge = New System.Windows.Forms.RadioButton()
        Me.rdState = New System.Windows.Forms.RadioButton()
        Me.rdSTaxGlobal = New System.Windows.Forms.RadioButton()
        Me.rdPreValidate = New System.Windows.Forms.RadioButton()
        Me.rdXlsImp = New System.Windows.Forms.RadioButton()
        Me.rdXmlImp = New System.Windows.Forms.RadioButton()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.RdRetReg = New System.Windows.Forms.RadioButton()
        Me.RdeRetST3 = New System.Windows.Forms.RadioButton()
        Me.BtnChngAss = New System.Windows.Forms.Button()
        Me.RdFormST1 = New System.Windows.Forms.RadioButton()
        Me.RdFormST3 = New System.Windows.Forms.RadioButton()
        Me.RdDocDet = New System.Windows.Forms.RadioButton()
        Me.RdChallan = New System.Windows.Forms.RadioButton()
        Me.RdCenVat = New System.Windows.Forms.RadioButton()
        Me.RdOpnCrdDet = New System.Windows.Forms.RadioButton()
        Me.RdServDistr = New System.Windows.Forms.RadioButton()
        Me.RdServRecvd = New System.Windows.Forms.RadioButton()
        Me.RdOPut = New System.Windows.Forms.RadioButton()
        Me.RdIntRate = New System.Windows.Forms.RadioButton()
        Me.RdServRate = New System.Windows.Forms.RadioButton()
        Me.RdServCatg = New System.Windows.Forms.RadioButton()
        Me.RdAssessee = New System.Windows.Forms.RadioButton()
        Me.RdBanks = New System.Windows.Forms.RadioButton()
        Me.RdDivision = New System.Windows.Forms.RadioButton()
        Me.RdRange = New System.Windows.Forms.RadioButton()
        Me.RdCollectorate = New System.Windows.Forms.RadioButton()
        Me.BtnMinMz = New System.Windows.Forms.Button()
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblAssName = New System.Windows.Forms.Label()
        Me.rdDtSetup = New System.Windows.Forms.RadioButton()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FORMSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ASTR1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ASTR2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ST4ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ST5ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ST6ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ST7ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.rdSTaxSummary = New System.Windows.Forms.RadioButton()
        Me.PnlGrid.SuspendLayout()
        CType(Me.dg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlChYear.SuspendLayout()
        Me.PnlMain.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label21.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label21.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Teal
        Me.Label21.Location = New System.Drawing.Point(0, 575)
        Me.Label21.Margin = New System.Windows.Forms.Padding(0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(800, 25)
        Me.Label21.TabIndex = 59
        Me.Label21.Text = "E L E C T R O C O M"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtnOpnFld
        '
        Me.BtnOpnFld.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.BtnOpnFld.FlatAppearance.BorderSize = 0
        Me.BtnOpnFld.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnOpnFld.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOpnFld.Location = New System.Drawing.Point(764, 578)
        Me.BtnOpnFld.Name = "BtnOpnFld"
        Me.BtnOpnFld.Size = New System.Drawing.Size(33, 20)
        Me.BtnOpnFld.TabIndex = 383
        Me.BtnOpnFld.TabStop = False
        Me.BtnOpnFld.Text = "1"
        Me.BtnOpnFld.UseVisualStyleBackColor = False
        '
        'PnlGrid
        '
        Me.PnlGrid.BackColor = System.Drawing.Color.White
        Me.PnlGrid.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlGrid.Controls.Add(Me.BtnDgBack)
        Me.PnlGrid.Controls.Add(Me.btnproceed)
        Me.PnlGrid.Controls.Add(Me.Label126)
        Me.PnlGrid.Controls.Add(Me.txtsearch)
        Me.PnlGrid.Controls.Add(Me.dg)
        Me.PnlGrid.Location = New System.Drawing.Point(0, 46)
        Me.PnlGrid.Name = "PnlGrid"
        Me.PnlGrid.Size = New System.Drawing.Size(800, 506)
        Me.PnlGrid.TabIndex = 336
        Me.PnlGrid.Visible = False
        '
        'BtnDgBack
        '
        Me.BtnDgBack.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnDgBack.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDgBack.Location = New System.Drawing.Point(85, 399)
        Me.BtnDgBack.Name = "BtnDgBack"
        Me.BtnDgBack.Size = New System.Drawing.Size(78, 30)
        Me.BtnDgBack.TabIndex = 165
        Me.BtnDgBack.TabStop = False
        Me.BtnDgBack.Text = "(Esc.) &Back"
        Me.BtnDgBack.UseVisualStyleBackColor = False
        '
        'btnproceed
        '
        Me.btnproceed.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnproceed.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnproceed.Location = New System.Drawing.Point(543, 399)
        Me.btnproceed.Name = "btnproceed"
        Me.btnproceed.Size = New System.Drawing.Size(168, 30)
        Me.btnproceed.TabIndex = 164
        Me.btnproceed.TabStop = False
        Me.btnproceed.Text = "Select Assessee (ENTER)"
        Me.btnproceed.UseVisualStyleBackColor = False
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Label126.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label126.Location = New System.Drawing.Point(251, 407)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(46, 15)
        Me.Label126.TabIndex = 163
        Me.Label126.Text = "Search"
        '
        'txtsearch
        '
        Me.txtsearch.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtsearch.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtsearch.ActiveForeColor = System.Drawing.Color.Black
        Me.txtsearch.AllowHelp = False
        Me.txtsearch.AllowsNegative = False
        Me.txtsearch.AllowsSpaces = True
        Me.txtsearch.AllowType = False
        Me.txtsearch.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.txtsearch.CharCase = True
        Me.txtsearch.conStr = Nothing
        Me.txtsearch.DecimalsPlaces = CType(0, Short)
        Me.txtsearch.EnableHelpButton = False
        Me.txtsearch.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtsearch.ForeColor = System.Drawing.Color.Black
        Me.txtsearch.HasParentCntrl = True
        Me.txtsearch.HelpFieldName = ""
        Me.txtsearch.HelpImage = Nothing
        Me.txtsearch.HelpKeyField = ""
        Me.txtsearch.InActiveBackColor = System.Drawing.Color.White
        Me.txtsearch.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtsearch.InActiveForeColor = System.Drawing.Color.Black
        Me.txtsearch.Location = New System.Drawing.Point(303, 404)
        Me.txtsearch.MaxValue = 999999999999999.0R
        Me.txtsearch.MinValue = 0.0R
        Me.txtsearch.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.freeText
        Me.txtsearch.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.none
        Me.txtsearch.Name = "txtsearch"
        Me.txtsearch.OpenHelpUp = False
        Me.txtsearch.PinCode = False
        Me.txtsearch.Size = New System.Drawing.Size(201, 21)
        Me.txtsearch.TabIndex = 162
        Me.txtsearch.TableName = ""
        Me.txtsearch.TabStop = False
        '
        'dg
        '
        Me.dg.AllowUserToAddRows = False
        Me.dg.AllowUserToDeleteRows = False
        Me.dg.AllowUserToOrderColumns = True
        Me.dg.AllowUserToResizeRows = False
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dg.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle15
        Me.dg.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCells
        Me.dg.BackgroundColor = System.Drawing.Color.Snow
        Me.dg.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.LightYellow
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle16.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dg.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle16
        Me.dg.ColumnHeadersHeight = 35
        Me.dg.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dg.DefaultCellStyle = DataGridViewCellStyle17
        Me.dg.EnableHeadersVisualStyles = False
        Me.dg.Location = New System.Drawing.Point(85, 69)
        Me.dg.MultiSelect = False
        Me.dg.Name = "dg"
        Me.dg.ReadOnly = True
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle18.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dg.RowHeadersDefaultCellStyle = DataGridViewCellStyle18
        Me.dg.RowHeadersWidth = 30
        Me.dg.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dg.Size = New System.Drawing.Size(626, 320)
        Me.dg.TabIndex = 1
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'CmbFinYr
        '
        Me.CmbFinYr.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbFinYr.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbFinYr.FormattingEnabled = True
        Me.CmbFinYr.Items.AddRange(New Object() {"2009 - 2010", "2010 - 2011", "2011 - 2012", "2012 - 2013", "2013 - 2014", "2014 - 2015", "2015 - 2016", "2016 - 2017", "2017 - 2018"})
        Me.CmbFinYr.Location = New System.Drawing.Point(35, 2)
        Me.CmbFinYr.Name = "CmbFinYr"
        Me.CmbFinYr.Size = New System.Drawing.Size(77, 22)
        Me.CmbFinYr.TabIndex = 417
        Me.CmbFinYr.TabStop = False
        '
        'LblContact
        '
        Me.LblContact.BackColor = System.Drawing.Color.Azure
        Me.LblContact.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblContact.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblContact.Location = New System.Drawing.Point(434, 549)
        Me.LblContact.Name = "LblContact"
        Me.LblContact.Size = New System.Drawing.Size(215, 27)
        Me.LblContact.TabIndex = 413
        Me.LblContact.Text = "55501234"
        Me.LblContact.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtnChngYear
        '
        Me.BtnChngYear.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnChngYear.FlatAppearance.BorderSize = 0
        Me.BtnChngYear.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnChngYear.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnChngYear.Location = New System.Drawing.Point(768, 553)
        Me.BtnChngYear.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnChngYear.Name = "BtnChngYear"
        Me.BtnChngYear.Size = New System.Drawing.Size(28, 21)
        Me.BtnChngYear.TabIndex = 406
        Me.BtnChngYear.Text = "F7"
        Me.BtnChngYear.UseVisualStyleBackColor = False
        '
        'LblChlType
        '
        Me.LblChlType.BackColor = System.Drawing.Color.Azure
        Me.LblChlType.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblChlType.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblChlType.Location = New System.Drawing.Point(155, 549)
        Me.LblChlType.Name = "LblChlType"
        Me.LblChlType.Size = New System.Drawing.Size(106, 27)
        Me.LblChlType.TabIndex = 404
        Me.LblChlType.Text = "QUARTERLY"
        Me.LblChlType.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblStaxNo
        '
        Me.LblStaxNo.BackColor = System.Drawing.Color.Azure
        Me.LblStaxNo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblStaxNo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblStaxNo.Location = New System.Drawing.Point(-1, 549)
        Me.LblStaxNo.Name = "LblStaxNo"
        Me.LblStaxNo.Size = New System.Drawing.Size(156, 27)
        Me.LblStaxNo.TabIndex = 403
        Me.LblStaxNo.Text = "ABCDE1234F ST 01"
        Me.LblStaxNo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblDispStat
        '
        Me.LblDispStat.BackColor = System.Drawing.Color.Azure
        Me.LblDispStat.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblDispStat.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDispStat.Location = New System.Drawing.Point(261, 549)
        Me.LblDispStat.Name = "LblDispStat"
        Me.LblDispStat.Size = New System.Drawing.Size(173, 27)
        Me.LblDispStat.TabIndex = 125
        Me.LblDispStat.Text = "COMPANY (PRIVATE)"
        Me.LblDispStat.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblFinYear
        '
        Me.lblFinYear.BackColor = System.Drawing.Color.Azure
        Me.lblFinYear.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblFinYear.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFinYear.ForeColor = System.Drawing.Color.Maroon
        Me.lblFinYear.Location = New System.Drawing.Point(649, 549)
        Me.lblFinYear.Name = "lblFinYear"
        Me.lblFinYear.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblFinYear.Size = New System.Drawing.Size(150, 27)
        Me.lblFinYear.TabIndex = 372
        Me.lblFinYear.Text = "FY  2007-2008"
        Me.lblFinYear.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlChYear
        '
        Me.pnlChYear.BackColor = System.Drawing.Color.White
        Me.pnlChYear.Controls.Add(Me.Label3)
        Me.pnlChYear.Controls.Add(Me.CmbFinYr)
        Me.pnlChYear.Location = New System.Drawing.Point(650, 551)
        Me.pnlChYear.Name = "pnlChYear"
        Me.pnlChYear.Size = New System.Drawing.Size(114, 26)
        Me.pnlChYear.TabIndex = 419
        Me.pnlChYear.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Azure
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Maroon
        Me.Label3.Location = New System.Drawing.Point(4, 4)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(26, 18)
        Me.Label3.TabIndex = 418
        Me.Label3.Text = "FY"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlMain
        '
        Me.PnlMain.BackColor = System.Drawing.Color.White
        Me.PnlMain.BackgroundImage = Global.FenraVo.My.Resources.Resources.bluewave_white_1280x1024
        Me.PnlMain.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PnlMain.Controls.Add(Me.rdLogin)
        Me.PnlMain.Controls.Add(Me.PictureBox2)
        Me.PnlMain.Controls.Add(Me.lblFYMain)
        Me.PnlMain.Controls.Add(Me.rdCircular)
        Me.PnlMain.Controls.Add(Me.rdNotification)
        Me.PnlMain.Controls.Add(Me.RdMerge)
        Me.PnlMain.Controls.Add(Me.rdState)
        Me.PnlMain.Controls.Add(Me.rdSTaxGlobal)
        Me.PnlMain.Controls.Add(Me.rdPreValidate)
        Me.PnlMain.Controls.Add(Me.rdXlsImp)
        Me.PnlMain.Controls.Add(Me.rdXmlImp)
        Me.PnlMain.Controls.Add(Me.Label5)
        Me.PnlMain.Controls.Add(Me.PictureBox1)
        Me.PnlMain.Controls.Add(Me.Label2)
        Me.PnlMain.Controls.Add(Me.Label1)
        Me.PnlMain.Controls.Add(Me.RdRetReg)
        Me.PnlMain.Controls.Add(Me.RdeRetST3)
        Me.PnlMain.Controls.Add(Me.BtnChngAss)
        Me.PnlMain.Controls.Add(Me.RdFormST1)
        Me.PnlMain.Controls.Add(Me.RdFormST3)
        Me.PnlMain.Controls.Add(Me.RdDocDet)
        Me.PnlMain.Controls.Add(Me.RdChallan)
        Me.PnlMain.Controls.Add(Me.RdCenVat)
        Me.PnlMain.Controls.Add(Me.RdOpnCrdDet)
        Me.PnlMain.Controls.Add(Me.RdServDistr)
        Me.PnlMain.Controls.Add(Me.RdServRecvd)
        Me.PnlMain.Controls.Add(Me.RdOPut)
        Me.PnlMain.Controls.Add(Me.RdIntRate)
        Me.PnlMain.Controls.Add(Me.RdServRate)
        Me.PnlMain.Controls.Add(Me.RdServCatg)
        Me.PnlMain.Controls.Add(Me.RdAssessee)
        Me.PnlMain.Controls.Add(Me.RdBanks)
        Me.PnlMain.Controls.Add(Me.RdDivision)
        Me.PnlMain.Controls.Add(Me.RdRange)
        Me.PnlMain.Controls.Add(Me.RdCollectorate)
        Me.PnlMain.Controls.Add(Me.BtnMinMz)
        Me.PnlMain.Controls.Add(Me.BtnClose)
        Me.PnlMain.Controls.Add(Me.Label4)
        Me.PnlMain.Controls.Add(Me.lblAssName)
        Me.PnlMain.Controls.Add(Me.rdDtSetup)
        Me.PnlMain.Controls.Add(Me.MenuStrip1)
        Me.PnlMain.Controls.Add(Me.rdSTaxSummary)
        Me.PnlMain.Location = New System.Drawing.Point(0, 0)
        Me.PnlMain.Name = "PnlMain"
        Me.PnlMain.Size = New System.Drawing.Size(800, 552)
        Me.PnlMain.TabIndex = 0
        '
        'rdLogin
        '
        Me.rdLogin.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdLogin.BackColor = System.Drawing.Color.White
        Me.rdLogin.FlatAppearance.BorderColor = System.Drawing.Color.SeaGreen
        Me.rdLogin.FlatAppearance.CheckedBackColor = System.Drawing.Color.Yellow
        Me.rdLogin.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rdLogin.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.rdLogin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rdLogin.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdLogin.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.rdLogin.Location = New System.Drawing.Point(287, 466)
        Me.rdLogin.Margin = New System.Windows.Forms.Padding(0)
        Me.rdLogin.Name = "rdLogin"
        Me.rdLogin.Size = New System.Drawing.Size(93, 26)
        Me.rdLogin.TabIndex = 432
        Me.rdLogin.Text = "LOGIN"
        Me.rdLogin.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdLogin.UseVisualStyleBackColor = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.BackgroundImage = CType(resources.GetObject("PictureBox2.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox2.Location = New System.Drawing.Point(440, 76)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(22, 23)
        Me.PictureBox2.TabIndex = 430
        Me.PictureBox2.TabStop = False
        Me.PictureBox2.Visible = False
        '
        'lblFYMain
        '
        Me.lblFYMain.BackColor = System.Drawing.Color.Azure
        Me.lblFYMain.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFYMain.ForeColor = System.Drawing.Color.Maroon
        Me.lblFYMain.Location = New System.Drawing.Point(287, 76)
        Me.lblFYMain.Name = "lblFYMain"
        Me.lblFYMain.Size = New System.Drawing.Size(147, 31)
        Me.lblFYMain.TabIndex = 428
        Me.lblFYMain.Text = "FY"
        Me.lblFYMain.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rdCircular
        '
        Me.rdCircular.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdCircular.BackColor = System.Drawing.Color.White
        Me.rdCircular.FlatAppearance.BorderColor = System.Drawing.Color.SeaGreen
        Me.rdCircular.FlatAppearance.CheckedBackColor = System.Drawing.Color.Yellow
        Me.rdCircular.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rdCircular.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.rdCircular.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rdCircular.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdCircular.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.rdCircular.Location = New System.Drawing.Point(168, 377)
        Me.rdCircular.Margin = New System.Windows.Forms.Padding(0)
        Me.rdCircular.Name = "rdCircular"
        Me.rdCircular.Size = New System.Drawing.Size(93, 26)
        Me.rdCircular.TabIndex = 427
        Me.rdCircular.Text = "CIRCULAR"
        Me.rdCircular.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdCircular.UseVisualStyleBackColor = False
        '
        'rdNotification
        '
        Me.rdNotification.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdNotification.BackColor = System.Drawing.Color.White
        Me.rdNotification.FlatAppearance.BorderColor = System.Drawing.Color.SeaGreen
        Me.rdNotification.FlatAppearance.CheckedBackColor = System.Drawing.Color.Yellow
        Me.rdNotification.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rdNotification.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.rdNotification.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rdNotification.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdNotification.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.rdNotification.Location = New System.Drawing.Point(168, 347)
        Me.rdNotification.Margin = New System.Windows.Forms.Padding(0)
        Me.rdNotification.Name = "rdNotification"
        Me.rdNotification.Size = New System.Drawing.Size(93, 26)
        Me.rdNotification.TabIndex = 426
        Me.rdNotification.Text = "NOTIFICATION"
        Me.rdNotification.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdNotification.UseVisualStyleBackColor = False
        '
        'RdMerge
        '
        Me.RdMerge.Appearance = System.Windows.Forms.Appearance.Button
        Me.RdMerge.BackColor = System.Drawing.Color.White
        Me.RdMerge.FlatAppearance.BorderColor = System.Drawing.Color.SeaGreen
        Me.RdMerge.FlatAppearance.CheckedBackColor = System.Drawing.Color.Yellow
        Me.RdMerge.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RdMerge.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RdMerge.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RdMerge.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdMerge.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.RdMerge.Location = New System.Drawing.Point(168, 407)
        Me.RdMerge.Margin = New System.Windows.Forms.Padding(0)
        Me.RdMerge.Name = "RdMerge"
        Me.RdMerge.Size = New System.Drawing.Size(93, 56)
        Me.RdMerge.TabIndex = 425
        Me.RdMerge.Text = "MERGE" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "SERVICE" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "CATEGORY"
        Me.RdMerge.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RdMerge.UseVisualStyleBackColor = False
        '
        'rdState
        '
        Me.rdState.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdState.BackColor = System.Drawing.Color.WhiteSmoke
        Me.rdState.FlatAppearance.BorderColor = System.Drawing.Color.SeaGreen
        Me.rdState.FlatAppearance.CheckedBackColor = System.Drawing.Color.Yellow
        Me.rdState.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rdState.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.rdState.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rdState.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.rdState.Location = New System.Drawing.Point(532, 499)
        Me.rdState.Margin = New System.Windows.Forms.Padding(0)
        Me.rdState.Name = "rdState"
        Me.rdState.Size = New System.Drawing.Size(226, 38)
        Me.rdState.TabIndex = 424
        Me.rdState.Text = "STATEMENT OF SERVICE TAX"
        Me.rdState.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdState.UseVisualStyleBackColor = False
        Me.rdState.Visible = False
        '
        'rdSTaxGlobal
        '
        Me.rdSTaxGlobal.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdSTaxGlobal.BackColor = System.Drawing.Color.White
        Me.rdSTaxGlobal.FlatAppearance.BorderColor = System.Drawing.Color.SeaGreen
        Me.rdSTaxGlobal.FlatAppearance.CheckedBackColor = System.Drawing.Color.Yellow
        Me.rdSTaxGlobal.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rdSTaxGlobal.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.rdSTaxGlobal.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rdSTaxGlobal.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdSTaxGlobal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.rdSTaxGlobal.Location = New System.Drawing.Point(403, 278)
        Me.rdSTaxGlobal.Margin = New System.Windows.Forms.Padding(0)
        Me.rdSTaxGlobal.Name = "rdSTaxGlobal"
        Me.rdSTaxGlobal.Size = New System.Drawing.Size(111, 48)
        Me.rdSTaxGlobal.TabIndex = 423
        Me.rdSTaxGlobal.Text = "GLOBAL SERVICE" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "TAX REPORT"
        Me.rdSTaxGlobal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdSTaxGlobal.UseVisualStyleBackColor = False
        Me.rdSTaxGlobal.Visible = False
        '
        'rdPreValidate
        '
        Me.rdPreValidate.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdPreValidate.BackColor = System.Drawing.Color.White
        Me.rdPreValidate.FlatAppearance.BorderColor = System.Drawing.Color.SeaGreen
        Me.rdPreValidate.FlatAppearance.CheckedBackColor = System.Drawing.Color.Yellow
        Me.rdPreValidate.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rdPreValidate.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.rdPreValidate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rdPreValidate.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdPreValidate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.rdPreValidate.Location = New System.Drawing.Point(403, 444)
        Me.rdPreValidate.Margin = New System.Windows.Forms.Padding(0)
        Me.rdPreValidate.Name = "rdPreValidate"
        Me.rdPreValidate.Size = New System.Drawing.Size(111, 48)
        Me.rdPreValidate.TabIndex = 422
        Me.rdPreValidate.Text = "RETURN" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "PRE-VALIDATION"
        Me.rdPreValidate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdPreValidate.UseVisualStyleBackColor = False
        '
        'rdXlsImp
        '
        Me.rdXlsImp.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdXlsImp.BackColor = System.Drawing.Color.White
        Me.rdXlsImp.FlatAppearance.BorderColor = System.Drawing.Color.SeaGreen
        Me.rdXlsImp.FlatAppearance.CheckedBackColor = System.Drawing.Color.Yellow
        Me.rdXlsImp.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rdXlsImp.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.rdXlsImp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rdXlsImp.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdXlsImp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.rdXlsImp.Location = New System.Drawing.Point(403, 389)
        Me.rdXlsImp.Margin = New System.Windows.Forms.Padding(0)
        Me.rdXlsImp.Name = "rdXlsImp"
        Me.rdXlsImp.Size = New System.Drawing.Size(111, 48)
        Me.rdXlsImp.TabIndex = 421
        Me.rdXlsImp.Text = "TAX CREDIT" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "IMPORT (.xls)"
        Me.rdXlsImp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdXlsImp.UseVisualStyleBackColor = False
        '
        'rdXmlImp
        '
        Me.rdXmlImp.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdXmlImp.BackColor = System.Drawing.Color.White
        Me.rdXmlImp.FlatAppearance.BorderColor = System.Drawing.Color.SeaGreen
        Me.rdXmlImp.FlatAppearance.CheckedBackColor = System.Drawing.Color.Yellow
        Me.rdXmlImp.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rdXmlImp.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.rdXmlImp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rdXmlImp.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdXmlImp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.rdXmlImp.Location = New System.Drawing.Point(168, 466)
        Me.rdXmlImp.Margin = New System.Windows.Forms.Padding(0)
        Me.rdXmlImp.Name = "rdXmlImp"
        Me.rdXmlImp.Size = New System.Drawing.Size(93, 26)
        Me.rdXmlImp.TabIndex = 420
        Me.rdXmlImp.Text = "XML IMPORT"
        Me.rdXmlImp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdXmlImp.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.White
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Fuchsia
        Me.Label5.Location = New System.Drawing.Point(750, 132)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(33, 16)
        Me.Label5.TabIndex = 419
        Me.Label5.Text = "17.1"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = Global.FenraVo.My.Resources.Resources.service1
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox1.Location = New System.Drawing.Point(287, 116)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(147, 125)
        Me.PictureBox1.TabIndex = 418
        Me.PictureBox1.TabStop = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(34, 76)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(130, 31)
        Me.Label2.TabIndex = 416
        Me.Label2.Text = "MELLAVEL"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font("Times New Roman", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(504, 76)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(283, 72)
        Me.Label1.TabIndex = 415
        Me.Label1.Text = "FenraVo"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RdRetReg
        '
        Me.RdRetReg.Appearance = System.Windows.Forms.Appearance.Button
        Me.RdRetReg.BackColor = System.Drawing.Color.White
        Me.RdRetReg.FlatAppearance.BorderColor = System.Drawing.Color.SeaGreen
        Me.RdRetReg.FlatAppearance.CheckedBackColor = System.Drawing.Color.Yellow
        Me.RdRetReg.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RdRetReg.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RdRetReg.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RdRetReg.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdRetReg.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.RdRetReg.Location = New System.Drawing.Point(34, 437)
        Me.RdRetReg.Margin = New System.Windows.Forms.Padding(0)
        Me.RdRetReg.Name = "RdRetReg"
        Me.RdRetReg.Size = New System.Drawing.Size(130, 26)
        Me.RdRetReg.TabIndex = 19
        Me.RdRetReg.Text = "RETURN RE&GISTER"
        Me.RdRetReg.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RdRetReg.UseVisualStyleBackColor = False
        '
        'RdeRetST3
        '
        Me.RdeRetST3.Appearance = System.Windows.Forms.Appearance.Button
        Me.RdeRetST3.BackColor = System.Drawing.Color.White
        Me.RdeRetST3.FlatAppearance.BorderColor = System.Drawing.Color.MediumSeaGreen
        Me.RdeRetST3.FlatAppearance.CheckedBackColor = System.Drawing.Color.Yellow
        Me.RdeRetST3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RdeRetST3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RdeRetST3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RdeRetST3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdeRetST3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.RdeRetST3.Location = New System.Drawing.Point(650, 444)
        Me.RdeRetST3.Margin = New System.Windows.Forms.Padding(0)
        Me.RdeRetST3.Name = "RdeRetST3"
        Me.RdeRetST3.Size = New System.Drawing.Size(108, 48)
        Me.RdeRetST3.TabIndex = 11
        Me.RdeRetST3.Text = "e-RETUR&N" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(ST-3)"
        Me.RdeRetST3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RdeRetST3.UseVisualStyleBackColor = False
        '
        'BtnChngAss
        '
        Me.BtnChngAss.BackColor = System.Drawing.Color.White
        Me.BtnChngAss.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnChngAss.FlatAppearance.BorderSize = 0
        Me.BtnChngAss.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnChngAss.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnChngAss.Location = New System.Drawing.Point(722, 10)
        Me.BtnChngAss.Name = "BtnChngAss"
        Me.BtnChngAss.Size = New System.Drawing.Size(29, 26)
        Me.BtnChngAss.TabIndex = 22
        Me.BtnChngAss.TabStop = False
        Me.BtnChngAss.Text = "F5"
        Me.BtnChngAss.UseVisualStyleBackColor = False
        '
        'RdFormST1
        '
        Me.RdFormST1.Appearance = System.Windows.Forms.Appearance.Button
        Me.RdFormST1.BackColor = System.Drawing.Color.White
        Me.RdFormST1.FlatAppearance.BorderColor = System.Drawing.Color.MediumSeaGreen
        Me.RdFormST1.FlatAppearance.CheckedBackColor = System.Drawing.Color.Yellow
        Me.RdFormST1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RdFormST1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RdFormST1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RdFormST1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdFormST1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.RdFormST1.Location = New System.Drawing.Point(650, 334)
        Me.RdFormST1.Margin = New System.Windows.Forms.Padding(0)
        Me.RdFormST1.Name = "RdFormST1"
        Me.RdFormST1.Size = New System.Drawing.Size(108, 48)
        Me.RdFormST1.TabIndex = 9
        Me.RdFormST1.Text = "APPLICATION" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(ST-&1)"
        Me.RdFormST1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RdFormST1.UseVisualStyleBackColor = False
        '
        'RdFormST3
        '
        Me.RdFormST3.Appearance = System.Windows.Forms.Appearance.Button
        Me.RdFormST3.BackColor = System.Drawing.Color.White
        Me.RdFormST3.FlatAppearance.BorderColor = System.Drawing.Color.MediumSeaGreen
        Me.RdFormST3.FlatAppearance.CheckedBackColor = System.Drawing.Color.Yellow
        Me.RdFormST3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RdFormST3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RdFormST3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RdFormST3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdFormST3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.RdFormST3.Location = New System.Drawing.Point(650, 389)
        Me.RdFormST3.Margin = New System.Windows.Forms.Padding(0)
        Me.RdFormST3.Name = "RdFormST3"
        Me.RdFormST3.Size = New System.Drawing.Size(108, 48)
        Me.RdFormST3.TabIndex = 10
        Me.RdFormST3.Text = "PAPER RETURN" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(ST-&3)"
        Me.RdFormST3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RdFormST3.UseVisualStyleBackColor = False
        '
        'RdDocDet
        '
        Me.RdDocDet.Appearance = System.Windows.Forms.Appearance.Button
        Me.RdDocDet.BackColor = System.Drawing.Color.White
        Me.RdDocDet.FlatAppearance.BorderColor = System.Drawing.Color.ForestGreen
        Me.RdDocDet.FlatAppearance.CheckedBackColor = System.Drawing.Color.Yellow
        Me.RdDocDet.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RdDocDet.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RdDocDet.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RdDocDet.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdDocDet.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.RdDocDet.Location = New System.Drawing.Point(532, 444)
        Me.RdDocDet.Margin = New System.Windows.Forms.Padding(0)
        Me.RdDocDet.Name = "RdDocDet"
        Me.RdDocDet.Size = New System.Drawing.Size(101, 48)
        Me.RdDocDet.TabIndex = 6
        Me.RdDocDet.Text = "DOCU&MENT" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "DETAILS"
        Me.RdDocDet.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RdDocDet.UseVisualStyleBackColor = False
        '
        'RdChallan
        '
        Me.RdChallan.Appearance = System.Windows.Forms.Appearance.Button
        Me.RdChallan.BackColor = System.Drawing.Color.White
        Me.RdChallan.FlatAppearance.BorderColor = System.Drawing.Color.ForestGreen
        Me.RdChallan.FlatAppearance.CheckedBackColor = System.Drawing.Color.Yellow
        Me.RdChallan.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RdChallan.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RdChallan.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RdChallan.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdChallan.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.RdChallan.Location = New System.Drawing.Point(532, 334)
        Me.RdChallan.Margin = New System.Windows.Forms.Padding(0)
        Me.RdChallan.Name = "RdChallan"
        Me.RdChallan.Size = New System.Drawing.Size(101, 48)
        Me.RdChallan.TabIndex = 4
        Me.RdChallan.Text = "CHA&LLAN" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "DETAILS"
        Me.RdChallan.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RdChallan.UseVisualStyleBackColor = False
        '
        'RdCenVat
        '
        Me.RdCenVat.Appearance = System.Windows.Forms.Appearance.Button
        Me.RdCenVat.BackColor = System.Drawing.Color.White
        Me.RdCenVat.FlatAppearance.BorderColor = System.Drawing.Color.ForestGreen
        Me.RdCenVat.FlatAppearance.CheckedBackColor = System.Drawing.Color.Yellow
        Me.RdCenVat.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RdCenVat.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RdCenVat.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RdCenVat.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdCenVat.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.RdCenVat.Location = New System.Drawing.Point(532, 278)
        Me.RdCenVat.Margin = New System.Windows.Forms.Padding(0)
        Me.RdCenVat.Name = "RdCenVat"
        Me.RdCenVat.Size = New System.Drawing.Size(101, 48)
        Me.RdCenVat.TabIndex = 3
        Me.RdCenVat.Text = "CEN&VAT" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "CREDIT"
        Me.RdCenVat.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RdCenVat.UseVisualStyleBackColor = False
        '
        'RdOpnCrdDet
        '
        Me.RdOpnCrdDet.Appearance = System.Windows.Forms.Appearance.Button
        Me.RdOpnCrdDet.BackColor = System.Drawing.Color.White
        Me.RdOpnCrdDet.FlatAppearance.BorderColor = System.Drawing.Color.ForestGreen
        Me.RdOpnCrdDet.FlatAppearance.CheckedBackColor = System.Drawing.Color.Yellow
        Me.RdOpnCrdDet.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RdOpnCrdDet.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RdOpnCrdDet.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RdOpnCrdDet.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdOpnCrdDet.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.RdOpnCrdDet.Location = New System.Drawing.Point(532, 389)
        Me.RdOpnCrdDet.Margin = New System.Windows.Forms.Padding(0)
        Me.RdOpnCrdDet.Name = "RdOpnCrdDet"
        Me.RdOpnCrdDet.Size = New System.Drawing.Size(101, 48)
        Me.RdOpnCrdDet.TabIndex = 5
        Me.RdOpnCrdDet.Text = "&OPENING" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "CREDIT"
        Me.RdOpnCrdDet.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RdOpnCrdDet.UseVisualStyleBackColor = False
        '
        'RdServDistr
        '
        Me.RdServDistr.Appearance = System.Windows.Forms.Appearance.Button
        Me.RdServDistr.BackColor = System.Drawing.Color.White
        Me.RdServDistr.FlatAppearance.BorderColor = System.Drawing.Color.MediumSeaGreen
        Me.RdServDistr.FlatAppearance.CheckedBackColor = System.Drawing.Color.Yellow
        Me.RdServDistr.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RdServDistr.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RdServDistr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RdServDistr.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdServDistr.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.RdServDistr.Location = New System.Drawing.Point(650, 278)
        Me.RdServDistr.Margin = New System.Windows.Forms.Padding(0)
        Me.RdServDistr.Name = "RdServDistr"
        Me.RdServDistr.Size = New System.Drawing.Size(108, 48)
        Me.RdServDistr.TabIndex = 8
        Me.RdServDistr.Text = "CREDIT" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&DISTRIBUTED"
        Me.RdServDistr.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RdServDistr.UseVisualStyleBackColor = False
        '
        'RdServRecvd
        '
        Me.RdServRecvd.Appearance = System.Windows.Forms.Appearance.Button
        Me.RdServRecvd.BackColor = System.Drawing.Color.White
        Me.RdServRecvd.FlatAppearance.BorderColor = System.Drawing.Color.MediumSeaGreen
        Me.RdServRecvd.FlatAppearance.CheckedBackColor = System.Drawing.Color.Yellow
        Me.RdServRecvd.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RdServRecvd.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RdServRecvd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RdServRecvd.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdServRecvd.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.RdServRecvd.Location = New System.Drawing.Point(650, 222)
        Me.RdServRecvd.Margin = New System.Windows.Forms.Padding(0)
        Me.RdServRecvd.Name = "RdServRecvd"
        Me.RdServRecvd.Size = New System.Drawing.Size(108, 48)
        Me.RdServRecvd.TabIndex = 7
        Me.RdServRecvd.Text = "CR&EDIT" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "RECEIVED"
        Me.RdServRecvd.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RdServRecvd.UseVisualStyleBackColor = False
        '
        'RdOPut
        '
        Me.RdOPut.Appearance = System.Windows.Forms.Appearance.Button
        Me.RdOPut.BackColor = System.Drawing.Color.White
        Me.RdOPut.FlatAppearance.BorderColor = System.Drawing.Color.ForestGreen
        Me.RdOPut.FlatAppearance.CheckedBackColor = System.Drawing.Color.Yellow
        Me.RdOPut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RdOPut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RdOPut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RdOPut.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdOPut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.RdOPut.Location = New System.Drawing.Point(532, 222)
        Me.RdOPut.Margin = New System.Windows.Forms.Padding(0)
        Me.RdOPut.Name = "RdOPut"
        Me.RdOPut.Size = New System.Drawing.Size(101, 48)
        Me.RdOPut.TabIndex = 2
        Me.RdOPut.Text = "O&UTPUT" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "SERVICES"
        Me.RdOPut.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RdOPut.UseVisualStyleBackColor = False
        '
        'RdIntRate
        '
        Me.RdIntRate.Appearance = System.Windows.Forms.Appearance.Button
        Me.RdIntRate.BackColor = System.Drawing.Color.White
        Me.RdIntRate.FlatAppearance.BorderColor = System.Drawing.Color.SeaGreen
        Me.RdIntRate.FlatAppearance.CheckedBackColor = System.Drawing.Color.Yellow
        Me.RdIntRate.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RdIntRate.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RdIntRate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RdIntRate.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdIntRate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.RdIntRate.Location = New System.Drawing.Point(34, 287)
        Me.RdIntRate.Margin = New System.Windows.Forms.Padding(0)
        Me.RdIntRate.Name = "RdIntRate"
        Me.RdIntRate.Size = New System.Drawing.Size(130, 26)
        Me.RdIntRate.TabIndex = 14
        Me.RdIntRate.Text = "&INTEREST RATE"
        Me.RdIntRate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RdIntRate.UseVisualStyleBackColor = False
        '
        'RdServRate
        '
        Me.RdServRate.Appearance = System.Windows.Forms.Appearance.Button
        Me.RdServRate.BackColor = System.Drawing.Color.White
        Me.RdServRate.FlatAppearance.BorderColor = System.Drawing.Color.SeaGreen
        Me.RdServRate.FlatAppearance.CheckedBackColor = System.Drawing.Color.Yellow
        Me.RdServRate.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RdServRate.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RdServRate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RdServRate.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdServRate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.RdServRate.Location = New System.Drawing.Point(34, 257)
        Me.RdServRate.Margin = New System.Windows.Forms.Padding(0)
        Me.RdServRate.Name = "RdServRate"
        Me.RdServRate.Size = New System.Drawing.Size(130, 26)
        Me.RdServRate.TabIndex = 13
        Me.RdServRate.Text = "&TAX RATE"
        Me.RdServRate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RdServRate.UseVisualStyleBackColor = False
        '
        'RdServCatg
        '
        Me.RdServCatg.Appearance = System.Windows.Forms.Appearance.Button
        Me.RdServCatg.BackColor = System.Drawing.Color.White
        Me.RdServCatg.FlatAppearance.BorderColor = System.Drawing.Color.SeaGreen
        Me.RdServCatg.FlatAppearance.CheckedBackColor = System.Drawing.Color.Yellow
        Me.RdServCatg.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RdServCatg.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RdServCatg.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RdServCatg.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdServCatg.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.RdServCatg.Location = New System.Drawing.Point(34, 199)
        Me.RdServCatg.Margin = New System.Windows.Forms.Padding(0)
        Me.RdServCatg.Name = "RdServCatg"
        Me.RdServCatg.Size = New System.Drawing.Size(130, 54)
        Me.RdServCatg.TabIndex = 12
        Me.RdServCatg.Text = "&SERVICE" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "CATEGORY"
        Me.RdServCatg.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RdServCatg.UseVisualStyleBackColor = False
        '
        'RdAssessee
        '
        Me.RdAssessee.Appearance = System.Windows.Forms.Appearance.Button
        Me.RdAssessee.BackColor = System.Drawing.Color.White
        Me.RdAssessee.FlatAppearance.BorderColor = System.Drawing.Color.ForestGreen
        Me.RdAssessee.FlatAppearance.CheckedBackColor = System.Drawing.Color.Yellow
        Me.RdAssessee.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RdAssessee.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RdAssessee.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RdAssessee.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdAssessee.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.RdAssessee.Location = New System.Drawing.Point(532, 171)
        Me.RdAssessee.Margin = New System.Windows.Forms.Padding(0)
        Me.RdAssessee.Name = "RdAssessee"
        Me.RdAssessee.Size = New System.Drawing.Size(101, 45)
        Me.RdAssessee.TabIndex = 1
        Me.RdAssessee.Text = "&ASSESSEE" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "DETAIL"
        Me.RdAssessee.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RdAssessee.UseVisualStyleBackColor = False
        '
        'RdBanks
        '
        Me.RdBanks.Appearance = System.Windows.Forms.Appearance.Button
        Me.RdBanks.BackColor = System.Drawing.Color.White
        Me.RdBanks.FlatAppearance.BorderColor = System.Drawing.Color.SeaGreen
        Me.RdBanks.FlatAppearance.CheckedBackColor = System.Drawing.Color.Yellow
        Me.RdBanks.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RdBanks.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RdBanks.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RdBanks.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdBanks.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.RdBanks.Location = New System.Drawing.Point(34, 407)
        Me.RdBanks.Margin = New System.Windows.Forms.Padding(0)
        Me.RdBanks.Name = "RdBanks"
        Me.RdBanks.Size = New System.Drawing.Size(130, 26)
        Me.RdBanks.TabIndex = 18
        Me.RdBanks.Text = "&BANKS"
        Me.RdBanks.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RdBanks.UseVisualStyleBackColor = False
        '
        'RdDivision
        '
        Me.RdDivision.Appearance = System.Windows.Forms.Appearance.Button
        Me.RdDivision.BackColor = System.Drawing.Color.White
        Me.RdDivision.FlatAppearance.BorderColor = System.Drawing.Color.SeaGreen
        Me.RdDivision.FlatAppearance.CheckedBackColor = System.Drawing.Color.Yellow
        Me.RdDivision.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RdDivision.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RdDivision.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RdDivision.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdDivision.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.RdDivision.Location = New System.Drawing.Point(34, 347)
        Me.RdDivision.Margin = New System.Windows.Forms.Padding(0)
        Me.RdDivision.Name = "RdDivision"
        Me.RdDivision.Size = New System.Drawing.Size(130, 26)
        Me.RdDivision.TabIndex = 16
        Me.RdDivision.Text = "DI&VISION"
        Me.RdDivision.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RdDivision.UseVisualStyleBackColor = False
        '
        'RdRange
        '
        Me.RdRange.Appearance = System.Windows.Forms.Appearance.Button
        Me.RdRange.BackColor = System.Drawing.Color.White
        Me.RdRange.FlatAppearance.BorderColor = System.Drawing.Color.SeaGreen
        Me.RdRange.FlatAppearance.CheckedBackColor = System.Drawing.Color.Yellow
        Me.RdRange.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RdRange.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RdRange.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RdRange.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdRange.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.RdRange.Location = New System.Drawing.Point(34, 377)
        Me.RdRange.Margin = New System.Windows.Forms.Padding(0)
        Me.RdRange.Name = "RdRange"
        Me.RdRange.Size = New System.Drawing.Size(130, 26)
        Me.RdRange.TabIndex = 17
        Me.RdRange.Text = "&RANGE"
        Me.RdRange.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RdRange.UseVisualStyleBackColor = False
        '
        'RdCollectorate
        '
        Me.RdCollectorate.Appearance = System.Windows.Forms.Appearance.Button
        Me.RdCollectorate.BackColor = System.Drawing.Color.White
        Me.RdCollectorate.FlatAppearance.BorderColor = System.Drawing.Color.SeaGreen
        Me.RdCollectorate.FlatAppearance.CheckedBackColor = System.Drawing.Color.Yellow
        Me.RdCollectorate.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RdCollectorate.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RdCollectorate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RdCollectorate.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdCollectorate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.RdCollectorate.Location = New System.Drawing.Point(34, 317)
        Me.RdCollectorate.Margin = New System.Windows.Forms.Padding(0)
        Me.RdCollectorate.Name = "RdCollectorate"
        Me.RdCollectorate.Size = New System.Drawing.Size(130, 26)
        Me.RdCollectorate.TabIndex = 15
        Me.RdCollectorate.Text = "&COLLECTORATE"
        Me.RdCollectorate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RdCollectorate.UseVisualStyleBackColor = False
        '
        'BtnMinMz
        '
        Me.BtnMinMz.BackColor = System.Drawing.Color.White
        Me.BtnMinMz.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnMinMz.FlatAppearance.BorderSize = 0
        Me.BtnMinMz.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnMinMz.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnMinMz.ForeColor = System.Drawing.Color.Black
        Me.BtnMinMz.Location = New System.Drawing.Point(11, 10)
        Me.BtnMinMz.Name = "BtnMinMz"
        Me.BtnMinMz.Size = New System.Drawing.Size(29, 26)
        Me.BtnMinMz.TabIndex = 24
        Me.BtnMinMz.TabStop = False
        Me.BtnMinMz.Text = "--"
        Me.BtnMinMz.UseVisualStyleBackColor = False
        '
        'BtnClose
        '
        Me.BtnClose.BackColor = System.Drawing.Color.White
        Me.BtnClose.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnClose.FlatAppearance.BorderSize = 0
        Me.BtnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnClose.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnClose.ForeColor = System.Drawing.Color.Red
        Me.BtnClose.Location = New System.Drawing.Point(758, 10)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(29, 26)
        Me.BtnClose.TabIndex = 23
        Me.BtnClose.TabStop = False
        Me.BtnClose.Text = "X"
        Me.BtnClose.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(645, 171)
        Me.Label4.Name = "Label4"
        Me.Label4.Padding = New System.Windows.Forms.Padding(0, 10, 0, 0)
        Me.Label4.Size = New System.Drawing.Size(118, 159)
        Me.Label4.TabIndex = 405
        Me.Label4.Text = "INPUT SERVICE" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "DISTRIBUTOR"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblAssName
        '
        Me.lblAssName.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblAssName.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblAssName.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAssName.ForeColor = System.Drawing.Color.Teal
        Me.lblAssName.Location = New System.Drawing.Point(0, 0)
        Me.lblAssName.Name = "lblAssName"
        Me.lblAssName.Size = New System.Drawing.Size(800, 46)
        Me.lblAssName.TabIndex = 123
        Me.lblAssName.Text = "1234567890123456789012345678901234567890"
        Me.lblAssName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rdDtSetup
        '
        Me.rdDtSetup.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdDtSetup.BackColor = System.Drawing.Color.White
        Me.rdDtSetup.FlatAppearance.BorderColor = System.Drawing.Color.SeaGreen
        Me.rdDtSetup.FlatAppearance.CheckedBackColor = System.Drawing.Color.Yellow
        Me.rdDtSetup.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rdDtSetup.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.rdDtSetup.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rdDtSetup.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdDtSetup.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.rdDtSetup.Location = New System.Drawing.Point(34, 466)
        Me.rdDtSetup.Margin = New System.Windows.Forms.Padding(0)
        Me.rdDtSetup.Name = "rdDtSetup"
        Me.rdDtSetup.Size = New System.Drawing.Size(130, 26)
        Me.rdDtSetup.TabIndex = 20
        Me.rdDtSetup.Text = "SOFTWARE SETUP"
        Me.rdDtSetup.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdDtSetup.UseVisualStyleBackColor = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FORMSToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(448, 246)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(66, 24)
        Me.MenuStrip1.TabIndex = 429
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FORMSToolStripMenuItem
        '
        Me.FORMSToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.FORMSToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.FORMSToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ASTR1ToolStripMenuItem, Me.ASTR2ToolStripMenuItem, Me.ST4ToolStripMenuItem, Me.ST5ToolStripMenuItem, Me.ST6ToolStripMenuItem, Me.ST7ToolStripMenuItem})
        Me.FORMSToolStripMenuItem.Name = "FORMSToolStripMenuItem"
        Me.FORMSToolStripMenuItem.Size = New System.Drawing.Size(58, 20)
        Me.FORMSToolStripMenuItem.Text = "FORMS"
        '
        'ASTR1ToolStripMenuItem
        '
        Me.ASTR1ToolStripMenuItem.Name = "ASTR1ToolStripMenuItem"
        Me.ASTR1ToolStripMenuItem.Size = New System.Drawing.Size(113, 22)
        Me.ASTR1ToolStripMenuItem.Text = "ASTR-1"
        '
        'ASTR2ToolStripMenuItem
        '
        Me.ASTR2ToolStripMenuItem.Name = "ASTR2ToolStripMenuItem"
        Me.ASTR2ToolStripMenuItem.Size = New System.Drawing.Size(113, 22)
        Me.ASTR2ToolStripMenuItem.Text = "ASTR-2"
        '
        'ST4ToolStripMenuItem
        '
        Me.ST4ToolStripMenuItem.Name = "ST4ToolStripMenuItem"
        Me.ST4ToolStripMenuItem.Size = New System.Drawing.Size(113, 22)
        Me.ST4ToolStripMenuItem.Text = "ST-4"
        '
        'ST5ToolStripMenuItem
        '
        Me.ST5ToolStripMenuItem.Name = "ST5ToolStripMenuItem"
        Me.ST5ToolStripMenuItem.Size = New System.Drawing.Size(113, 22)
        Me.ST5ToolStripMenuItem.Text = "ST-5"
        '
        'ST6ToolStripMenuItem
        '
        Me.ST6ToolStripMenuItem.Name = "ST6ToolStripMenuItem"
        Me.ST6ToolStripMenuItem.Size = New System.Drawing.Size(113, 22)
        Me.ST6ToolStripMenuItem.Text = "ST-6"
        '
        'ST7ToolStripMenuItem
        '
        Me.ST7ToolStripMenuItem.Name = "ST7ToolStripMenuItem"
        Me.ST7ToolStripMenuItem.Size = New System.Drawing.Size(113, 22)
        Me.ST7ToolStripMenuItem.Text = "ST-7"
        '
        'rdSTaxSummary
        '
        Me.rdSTaxSummary.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdSTaxSummary.BackColor = System.Drawing.Color.White
        Me.rdSTaxSummary.FlatAppearance.BorderColor = System.Drawing.Color.SeaGreen
        Me.rdSTaxSummary.FlatAppearance.CheckedBackColor = System.Drawing.Color.Yellow
        Me.rdSTaxSummary.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rdSTaxSummary.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.rdSTaxSummary.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rdSTaxSummary.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdSTaxSummary.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.rdSTaxSummary.Location = New System.Drawing.Point(403, 334)
        Me.rdSTaxSummary.Margin = New System.Windows.Forms.Padding(0)
        Me.rdSTaxSummary.Name = "rdSTaxSummary"
        Me.rdSTaxSummary.Size = New System.Drawing.Size(111, 48)
        Me.rdSTaxSummary.TabIndex = 431
        Me.rdSTaxSummary.Text = "SERVICE TAX" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "SUMMARY"
        Me.rdSTaxSummary.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdSTaxSummary.UseVisualStyleBackColor = False
        '
        'FrmMain
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(800, 600)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnlChYear)
        Me.Controls.Add(Me.PnlMain)
        Me.Controls.Add(Me.LblContact)
        Me.Controls.Add(Me.BtnChngYear)
        Me.Controls.Add(Me.PnlGrid)
        Me.Controls.Add(Me.LblChlType)
        Me.Controls.Add(Me.lblFinYear)
        Me.Controls.Add(Me.LblStaxNo)
        Me.Controls.Add(Me.LblDispStat)
        Me.Controls.Add(Me.BtnOpnFld)
        Me.Controls.Add(Me.Label21)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "FrmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "FENRAVO"
        Me.PnlGrid.ResumeLayout(False)
        Me.PnlGrid.PerformLayout()
        CType(Me.dg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlChYear.ResumeLayout(False)
        Me.pnlChYear.PerformLayout()
        Me.PnlMain.ResumeLayout(False)
        Me.PnlMain.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
