<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmNotif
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
    Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Me.Label1 = New System.Windows.Forms.Label
    Me.PnlDGrdLst = New myNTOOL.imsTools.MyPnlDGrdLst
    Me.btnPrint = New System.Windows.Forms.Button
    Me.BtnOpen = New System.Windows.Forms.Button
    Me.btnDownload = New System.Windows.Forms.Button
    Me.Label10 = New System.Windows.Forms.Label
    Me.CmbFY = New System.Windows.Forms.ComboBox
    Me.BtnRem = New System.Windows.Forms.Button
    Me.BtnNew = New System.Windows.Forms.Button
    Me.BtnMod = New System.Windows.Forms.Button
    Me.TxtSearch = New System.Windows.Forms.TextBox
    Me.DGrdLst = New System.Windows.Forms.DataGridView
    Me.NOTNO = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.NOTEFDATE = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.NOTSRNO = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.NTYPE = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.NOTDESC = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.SCATNM = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.SCATID = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.FullLoc = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.FileName = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.TABID = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.Label14 = New System.Windows.Forms.Label
    Me.lblprocessing = New System.Windows.Forms.Label
    Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
    Me.PnlEntr = New System.Windows.Forms.Panel
    Me.Label6 = New System.Windows.Forms.Label
    Me.rdOther = New System.Windows.Forms.RadioButton
    Me.rdAbatement = New System.Windows.Forms.RadioButton
    Me.rdExempt = New System.Windows.Forms.RadioButton
    Me.btnBrowse = New myNTOOL.imsTools.MyButton.StylishButton
    Me.TxtFileName = New myNTOOL.imsTools.myTextbox1.MyTextbox
    Me.Label115 = New System.Windows.Forms.Label
    Me.btnServRemove = New System.Windows.Forms.Button
    Me.btnSrvAdd = New System.Windows.Forms.Button
    Me.TxtNotifDesc = New myNTOOL.imsTools.myTextbox1.MyTextbox
    Me.DGrdServCatg = New System.Windows.Forms.DataGridView
    Me.DgSCATNM = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.DgSCATID = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.Label4 = New System.Windows.Forms.Label
    Me.TxtEffDate = New myNTOOL.imsTools.Mydate1.MyDate
    Me.TxtNotifNo = New myNTOOL.imsTools.myTextbox1.MyTextbox
    Me.Label3 = New System.Windows.Forms.Label
    Me.TxtNotifSr = New myNTOOL.imsTools.myTextbox1.MyTextbox
    Me.BtnBack = New System.Windows.Forms.Button
    Me.Label2 = New System.Windows.Forms.Label
    Me.BtnSave = New System.Windows.Forms.Button
    Me.Label17 = New System.Windows.Forms.Label
    Me.Label5 = New System.Windows.Forms.Label
    Me.WebBrowser1 = New System.Windows.Forms.WebBrowser
    Me.PnlServLst = New System.Windows.Forms.Panel
    Me.BtnServBack = New System.Windows.Forms.Button
    Me.Label27 = New System.Windows.Forms.Label
    Me.btnServSave = New System.Windows.Forms.Button
    Me.CmbCatgLst = New System.Windows.Forms.ComboBox
    Me.PnlView = New System.Windows.Forms.Panel
    Me.PnlDGrdLst.SuspendLayout()
    CType(Me.DGrdLst, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.PnlEntr.SuspendLayout()
    CType(Me.DGrdServCatg, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.PnlServLst.SuspendLayout()
    Me.PnlView.SuspendLayout()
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
    Me.Label1.Size = New System.Drawing.Size(796, 28)
    Me.Label1.TabIndex = 104
    Me.Label1.Text = "NOTIFICATIONS"
    Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'PnlDGrdLst
    '
    Me.PnlDGrdLst.BackColor = System.Drawing.Color.Gainsboro
    Me.PnlDGrdLst.Controls.Add(Me.btnPrint)
    Me.PnlDGrdLst.Controls.Add(Me.BtnOpen)
    Me.PnlDGrdLst.Controls.Add(Me.btnDownload)
    Me.PnlDGrdLst.Controls.Add(Me.Label10)
    Me.PnlDGrdLst.Controls.Add(Me.CmbFY)
    Me.PnlDGrdLst.Controls.Add(Me.BtnRem)
    Me.PnlDGrdLst.Controls.Add(Me.BtnNew)
    Me.PnlDGrdLst.Controls.Add(Me.BtnMod)
    Me.PnlDGrdLst.Controls.Add(Me.TxtSearch)
    Me.PnlDGrdLst.Controls.Add(Me.DGrdLst)
    Me.PnlDGrdLst.Controls.Add(Me.Label14)
    Me.PnlDGrdLst.Controls.Add(Me.lblprocessing)
    Me.PnlDGrdLst.Controls.Add(Me.ProgressBar1)
    Me.PnlDGrdLst.DbFieldNames = Nothing
    Me.PnlDGrdLst.DbSourceFile = "D:\FenraVo\FenraVo\bin\Debug\data\STAXMAST.mdb"
    Me.PnlDGrdLst.DbSourceType = myNTOOL.imsTools.DbSrcTy.Access
    Me.PnlDGrdLst.DbTableName = "pay"
    Me.PnlDGrdLst.DesignChngOn = False
    Me.PnlDGrdLst.DGrdLst = Me.DGrdLst
    Me.PnlDGrdLst.Location = New System.Drawing.Point(8, 33)
    Me.PnlDGrdLst.Name = "PnlDGrdLst"
    Me.PnlDGrdLst.SetDbFldToQry = False
    Me.PnlDGrdLst.Size = New System.Drawing.Size(341, 492)
    Me.PnlDGrdLst.TabIndex = 107
    Me.PnlDGrdLst.TxtSearch = Me.TxtSearch
    '
    'btnPrint
    '
    Me.btnPrint.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.btnPrint.Location = New System.Drawing.Point(128, 448)
    Me.btnPrint.Name = "btnPrint"
    Me.btnPrint.Size = New System.Drawing.Size(56, 20)
    Me.btnPrint.TabIndex = 125
    Me.btnPrint.Text = "F8. &Print"
    Me.btnPrint.UseVisualStyleBackColor = True
    '
    'BtnOpen
    '
    Me.BtnOpen.FlatStyle = System.Windows.Forms.FlatStyle.System
    Me.BtnOpen.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.BtnOpen.Location = New System.Drawing.Point(50, 448)
    Me.BtnOpen.Name = "BtnOpen"
    Me.BtnOpen.Size = New System.Drawing.Size(72, 20)
    Me.BtnOpen.TabIndex = 126
    Me.BtnOpen.Text = "F7. &Open"
    Me.BtnOpen.UseVisualStyleBackColor = True
    Me.BtnOpen.Visible = False
    '
    'btnDownload
    '
    Me.btnDownload.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.btnDownload.Location = New System.Drawing.Point(187, 448)
    Me.btnDownload.Name = "btnDownload"
    Me.btnDownload.Size = New System.Drawing.Size(147, 20)
    Me.btnDownload.TabIndex = 125
    Me.btnDownload.Text = "F5. &Download Notification"
    Me.btnDownload.UseVisualStyleBackColor = True
    '
    'Label10
    '
    Me.Label10.AutoSize = True
    Me.Label10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label10.Location = New System.Drawing.Point(7, 8)
    Me.Label10.Name = "Label10"
    Me.Label10.Size = New System.Drawing.Size(88, 15)
    Me.Label10.TabIndex = 124
    Me.Label10.Text = "SELECT YEAR"
    '
    'CmbFY
    '
    Me.CmbFY.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.CmbFY.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.CmbFY.FormattingEnabled = True
    Me.CmbFY.Items.AddRange(New Object() {"2016", "2015", "2014", "2013", "2012", "2011", "2010", "2009", "2008", "2007", "2006", "Others"})
    Me.CmbFY.Location = New System.Drawing.Point(112, 4)
    Me.CmbFY.Name = "CmbFY"
    Me.CmbFY.Size = New System.Drawing.Size(84, 22)
    Me.CmbFY.TabIndex = 123
    Me.CmbFY.TabStop = False
    '
    'BtnRem
    '
    Me.BtnRem.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.BtnRem.Location = New System.Drawing.Point(260, 469)
    Me.BtnRem.Name = "BtnRem"
    Me.BtnRem.Size = New System.Drawing.Size(74, 20)
    Me.BtnRem.TabIndex = 10
    Me.BtnRem.Text = "F4.&Remove"
    Me.BtnRem.UseVisualStyleBackColor = True
    '
    'BtnNew
    '
    Me.BtnNew.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.BtnNew.Location = New System.Drawing.Point(128, 469)
    Me.BtnNew.Name = "BtnNew"
    Me.BtnNew.Size = New System.Drawing.Size(56, 20)
    Me.BtnNew.TabIndex = 8
    Me.BtnNew.Text = "F2.&New"
    Me.BtnNew.UseVisualStyleBackColor = True
    '
    'BtnMod
    '
    Me.BtnMod.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.BtnMod.Location = New System.Drawing.Point(187, 469)
    Me.BtnMod.Name = "BtnMod"
    Me.BtnMod.Size = New System.Drawing.Size(70, 20)
    Me.BtnMod.TabIndex = 9
    Me.BtnMod.Text = "F3.&Modify"
    Me.BtnMod.UseVisualStyleBackColor = True
    '
    'TxtSearch
    '
    Me.TxtSearch.Location = New System.Drawing.Point(46, 469)
    Me.TxtSearch.Name = "TxtSearch"
    Me.TxtSearch.Size = New System.Drawing.Size(76, 20)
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
    Me.DGrdLst.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
    Me.DGrdLst.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.NOTNO, Me.NOTEFDATE, Me.NOTSRNO, Me.NTYPE, Me.NOTDESC, Me.SCATNM, Me.SCATID, Me.FullLoc, Me.FileName, Me.TABID})
    Me.DGrdLst.Location = New System.Drawing.Point(1, 32)
    Me.DGrdLst.MultiSelect = False
    Me.DGrdLst.Name = "DGrdLst"
    Me.DGrdLst.ReadOnly = True
    Me.DGrdLst.RowHeadersWidth = 10
    Me.DGrdLst.Size = New System.Drawing.Size(333, 414)
    Me.DGrdLst.TabIndex = 1
    '
    'NOTNO
    '
    Me.NOTNO.DataPropertyName = "NOTNO"
    Me.NOTNO.HeaderText = "Nofitication No."
    Me.NOTNO.Name = "NOTNO"
    Me.NOTNO.ReadOnly = True
    '
    'NOTEFDATE
    '
    Me.NOTEFDATE.DataPropertyName = "NOTEFDATE"
    Me.NOTEFDATE.HeaderText = "Effective Date"
    Me.NOTEFDATE.Name = "NOTEFDATE"
    Me.NOTEFDATE.ReadOnly = True
    Me.NOTEFDATE.Width = 90
    '
    'NOTSRNO
    '
    Me.NOTSRNO.DataPropertyName = "NOTSRNO"
    Me.NOTSRNO.HeaderText = "Notification Sl.No."
    Me.NOTSRNO.Name = "NOTSRNO"
    Me.NOTSRNO.ReadOnly = True
    '
    'NTYPE
    '
    Me.NTYPE.DataPropertyName = "NTYPE"
    Me.NTYPE.HeaderText = "*"
    Me.NTYPE.Name = "NTYPE"
    Me.NTYPE.ReadOnly = True
    Me.NTYPE.Width = 30
    '
    'NOTDESC
    '
    Me.NOTDESC.DataPropertyName = "NOTDESC"
    Me.NOTDESC.HeaderText = "Description"
    Me.NOTDESC.Name = "NOTDESC"
    Me.NOTDESC.ReadOnly = True
    Me.NOTDESC.Width = 200
    '
    'SCATNM
    '
    Me.SCATNM.DataPropertyName = "SCATNM"
    DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
    Me.SCATNM.DefaultCellStyle = DataGridViewCellStyle2
    Me.SCATNM.HeaderText = "Service Category"
    Me.SCATNM.Name = "SCATNM"
    Me.SCATNM.ReadOnly = True
    Me.SCATNM.Width = 150
    '
    'SCATID
    '
    Me.SCATID.DataPropertyName = "SCATID"
    Me.SCATID.HeaderText = "SCATID"
    Me.SCATID.Name = "SCATID"
    Me.SCATID.ReadOnly = True
    Me.SCATID.Visible = False
    '
    'FullLoc
    '
    Me.FullLoc.HeaderText = "Location"
    Me.FullLoc.Name = "FullLoc"
    Me.FullLoc.ReadOnly = True
    '
    'FileName
    '
    Me.FileName.HeaderText = "File Name"
    Me.FileName.Name = "FileName"
    Me.FileName.ReadOnly = True
    '
    'TABID
    '
    Me.TABID.DataPropertyName = "TABID"
    DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
    Me.TABID.DefaultCellStyle = DataGridViewCellStyle3
    Me.TABID.HeaderText = "Tabid"
    Me.TABID.Name = "TABID"
    Me.TABID.ReadOnly = True
    Me.TABID.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    Me.TABID.Visible = False
    '
    'Label14
    '
    Me.Label14.AutoSize = True
    Me.Label14.Location = New System.Drawing.Point(3, 472)
    Me.Label14.Name = "Label14"
    Me.Label14.Size = New System.Drawing.Size(41, 13)
    Me.Label14.TabIndex = 1
    Me.Label14.Text = "Search"
    '
    'lblprocessing
    '
    Me.lblprocessing.BackColor = System.Drawing.Color.Yellow
    Me.lblprocessing.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.lblprocessing.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblprocessing.ForeColor = System.Drawing.Color.Green
    Me.lblprocessing.Location = New System.Drawing.Point(3, 2)
    Me.lblprocessing.Name = "lblprocessing"
    Me.lblprocessing.Size = New System.Drawing.Size(331, 27)
    Me.lblprocessing.TabIndex = 394
    Me.lblprocessing.Text = "DOWNLOAD PROCESS  IS CONTINUE ..., PLEASE WAIT ..."
    Me.lblprocessing.TextAlign = System.Drawing.ContentAlignment.TopCenter
    Me.lblprocessing.Visible = False
    '
    'ProgressBar1
    '
    Me.ProgressBar1.Location = New System.Drawing.Point(11, 19)
    Me.ProgressBar1.Name = "ProgressBar1"
    Me.ProgressBar1.Size = New System.Drawing.Size(316, 8)
    Me.ProgressBar1.TabIndex = 393
    Me.ProgressBar1.Visible = False
    '
    'PnlEntr
    '
    Me.PnlEntr.BackColor = System.Drawing.Color.White
    Me.PnlEntr.Controls.Add(Me.Label6)
    Me.PnlEntr.Controls.Add(Me.rdOther)
    Me.PnlEntr.Controls.Add(Me.rdAbatement)
    Me.PnlEntr.Controls.Add(Me.rdExempt)
    Me.PnlEntr.Controls.Add(Me.btnBrowse)
    Me.PnlEntr.Controls.Add(Me.TxtFileName)
    Me.PnlEntr.Controls.Add(Me.Label115)
    Me.PnlEntr.Controls.Add(Me.btnServRemove)
    Me.PnlEntr.Controls.Add(Me.btnSrvAdd)
    Me.PnlEntr.Controls.Add(Me.TxtNotifDesc)
    Me.PnlEntr.Controls.Add(Me.DGrdServCatg)
    Me.PnlEntr.Controls.Add(Me.Label4)
    Me.PnlEntr.Controls.Add(Me.TxtEffDate)
    Me.PnlEntr.Controls.Add(Me.TxtNotifNo)
    Me.PnlEntr.Controls.Add(Me.Label3)
    Me.PnlEntr.Controls.Add(Me.TxtNotifSr)
    Me.PnlEntr.Controls.Add(Me.BtnBack)
    Me.PnlEntr.Controls.Add(Me.Label2)
    Me.PnlEntr.Controls.Add(Me.BtnSave)
    Me.PnlEntr.Controls.Add(Me.Label17)
    Me.PnlEntr.Controls.Add(Me.Label5)
    Me.PnlEntr.Enabled = False
    Me.PnlEntr.Location = New System.Drawing.Point(348, 33)
    Me.PnlEntr.Name = "PnlEntr"
    Me.PnlEntr.Size = New System.Drawing.Size(447, 492)
    Me.PnlEntr.TabIndex = 108
    '
    'Label6
    '
    Me.Label6.AutoSize = True
    Me.Label6.Location = New System.Drawing.Point(14, 15)
    Me.Label6.Name = "Label6"
    Me.Label6.Size = New System.Drawing.Size(107, 13)
    Me.Label6.TabIndex = 399
    Me.Label6.Text = "Notification related to"
    '
    'rdOther
    '
    Me.rdOther.AutoSize = True
    Me.rdOther.Location = New System.Drawing.Point(372, 11)
    Me.rdOther.Name = "rdOther"
    Me.rdOther.Size = New System.Drawing.Size(51, 17)
    Me.rdOther.TabIndex = 398
    Me.rdOther.TabStop = True
    Me.rdOther.Text = "Other"
    Me.rdOther.UseVisualStyleBackColor = True
    '
    'rdAbatement
    '
    Me.rdAbatement.AutoSize = True
    Me.rdAbatement.Location = New System.Drawing.Point(285, 11)
    Me.rdAbatement.Name = "rdAbatement"
    Me.rdAbatement.Size = New System.Drawing.Size(76, 17)
    Me.rdAbatement.TabIndex = 397
    Me.rdAbatement.TabStop = True
    Me.rdAbatement.Text = "Abatement"
    Me.rdAbatement.UseVisualStyleBackColor = True
    '
    'rdExempt
    '
    Me.rdExempt.AutoSize = True
    Me.rdExempt.Location = New System.Drawing.Point(200, 11)
    Me.rdExempt.Name = "rdExempt"
    Me.rdExempt.Size = New System.Drawing.Size(74, 17)
    Me.rdExempt.TabIndex = 396
    Me.rdExempt.TabStop = True
    Me.rdExempt.Text = "Exemption"
    Me.rdExempt.UseVisualStyleBackColor = True
    '
    'btnBrowse
    '
    Me.btnBrowse.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
    Me.btnBrowse.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.btnBrowse.FlatAppearance.BorderSize = 3
    Me.btnBrowse.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
    Me.btnBrowse.ForeColor = System.Drawing.Color.Maroon
    Me.btnBrowse.Location = New System.Drawing.Point(382, 221)
    Me.btnBrowse.Name = "btnBrowse"
    Me.btnBrowse.Size = New System.Drawing.Size(54, 21)
    Me.btnBrowse.Style = myNTOOL.imsTools.MyButton.StylishButton.myStyle.iG
    Me.btnBrowse.TabIndex = 7
    Me.btnBrowse.Text = "&Browse"
    Me.btnBrowse.UseVisualStyleBackColor = False
    '
    'TxtFileName
    '
    Me.TxtFileName.ActiveBackColor = System.Drawing.Color.LightYellow
    Me.TxtFileName.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TxtFileName.ActiveForeColor = System.Drawing.Color.Black
    Me.TxtFileName.AllowHelp = False
    Me.TxtFileName.AllowsNegative = False
    Me.TxtFileName.AllowsSpaces = True
    Me.TxtFileName.AllowType = False
    Me.TxtFileName.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.ucase
    Me.TxtFileName.BackColor = System.Drawing.Color.White
    Me.TxtFileName.CharCase = True
    Me.TxtFileName.conStr = Nothing
    Me.TxtFileName.DecimalsPlaces = CType(0, Short)
    Me.TxtFileName.EnableHelpButton = False
    Me.TxtFileName.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TxtFileName.ForeColor = System.Drawing.Color.Black
    Me.TxtFileName.HasParentCntrl = True
    Me.TxtFileName.HelpFieldName = ""
    Me.TxtFileName.HelpImage = Nothing
    Me.TxtFileName.HelpKeyField = ""
    Me.TxtFileName.InActiveBackColor = System.Drawing.Color.White
    Me.TxtFileName.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TxtFileName.InActiveForeColor = System.Drawing.Color.Black
    Me.TxtFileName.Location = New System.Drawing.Point(73, 221)
    Me.TxtFileName.MaxLength = 0
    Me.TxtFileName.MaxValue = 999999999999999.0R
    Me.TxtFileName.MinValue = 0
    Me.TxtFileName.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.Disable
    Me.TxtFileName.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.Nothing_Mobile
    Me.TxtFileName.Name = "TxtFileName"
    Me.TxtFileName.OpenHelpUp = False
    Me.TxtFileName.PinCode = False
    Me.TxtFileName.Size = New System.Drawing.Size(304, 21)
    Me.TxtFileName.TabIndex = 6
    Me.TxtFileName.TableName = ""
    '
    'Label115
    '
    Me.Label115.AutoSize = True
    Me.Label115.BackColor = System.Drawing.Color.White
    Me.Label115.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
    Me.Label115.Location = New System.Drawing.Point(14, 225)
    Me.Label115.Name = "Label115"
    Me.Label115.Size = New System.Drawing.Size(54, 13)
    Me.Label115.TabIndex = 395
    Me.Label115.Text = "File Name"
    '
    'btnServRemove
    '
    Me.btnServRemove.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.btnServRemove.Location = New System.Drawing.Point(85, 387)
    Me.btnServRemove.Name = "btnServRemove"
    Me.btnServRemove.Size = New System.Drawing.Size(64, 23)
    Me.btnServRemove.TabIndex = 11
    Me.btnServRemove.Text = "&Remove"
    Me.btnServRemove.UseVisualStyleBackColor = True
    '
    'btnSrvAdd
    '
    Me.btnSrvAdd.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.btnSrvAdd.Location = New System.Drawing.Point(15, 387)
    Me.btnSrvAdd.Name = "btnSrvAdd"
    Me.btnSrvAdd.Size = New System.Drawing.Size(64, 23)
    Me.btnSrvAdd.TabIndex = 10
    Me.btnSrvAdd.Text = "&Add"
    Me.btnSrvAdd.UseVisualStyleBackColor = True
    '
    'TxtNotifDesc
    '
    Me.TxtNotifDesc.ActiveBackColor = System.Drawing.Color.LightYellow
    Me.TxtNotifDesc.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
    Me.TxtNotifDesc.ActiveForeColor = System.Drawing.Color.Black
    Me.TxtNotifDesc.AllowHelp = False
    Me.TxtNotifDesc.AllowsNegative = False
    Me.TxtNotifDesc.AllowsSpaces = True
    Me.TxtNotifDesc.AllowType = False
    Me.TxtNotifDesc.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.proper
    Me.TxtNotifDesc.CharCase = True
    Me.TxtNotifDesc.conStr = Nothing
    Me.TxtNotifDesc.DecimalsPlaces = CType(0, Short)
    Me.TxtNotifDesc.EnableHelpButton = False
    Me.TxtNotifDesc.ForeColor = System.Drawing.Color.Black
    Me.TxtNotifDesc.HasParentCntrl = True
    Me.TxtNotifDesc.HelpFieldName = ""
    Me.TxtNotifDesc.HelpImage = Nothing
    Me.TxtNotifDesc.HelpKeyField = ""
    Me.TxtNotifDesc.InActiveBackColor = System.Drawing.Color.White
    Me.TxtNotifDesc.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
    Me.TxtNotifDesc.InActiveForeColor = System.Drawing.Color.Black
    Me.TxtNotifDesc.Location = New System.Drawing.Point(14, 163)
    Me.TxtNotifDesc.MaxValue = 999999999999999.0R
    Me.TxtNotifDesc.MinValue = 0
    Me.TxtNotifDesc.Multiline = True
    Me.TxtNotifDesc.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.Disable
    Me.TxtNotifDesc.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.Nothing_Mobile
    Me.TxtNotifDesc.Name = "TxtNotifDesc"
    Me.TxtNotifDesc.OpenHelpUp = False
    Me.TxtNotifDesc.PinCode = False
    Me.TxtNotifDesc.Size = New System.Drawing.Size(422, 53)
    Me.TxtNotifDesc.TabIndex = 4
    Me.TxtNotifDesc.TableName = ""
    '
    'DGrdServCatg
    '
    Me.DGrdServCatg.AllowUserToAddRows = False
    DataGridViewCellStyle4.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.DGrdServCatg.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle4
    Me.DGrdServCatg.BackgroundColor = System.Drawing.Color.White
    Me.DGrdServCatg.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
    Me.DGrdServCatg.ColumnHeadersVisible = False
    Me.DGrdServCatg.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgSCATNM, Me.DgSCATID})
    Me.DGrdServCatg.Location = New System.Drawing.Point(17, 274)
    Me.DGrdServCatg.MultiSelect = False
    Me.DGrdServCatg.Name = "DGrdServCatg"
    Me.DGrdServCatg.ReadOnly = True
    Me.DGrdServCatg.RowHeadersWidth = 10
    DataGridViewCellStyle5.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.DGrdServCatg.RowsDefaultCellStyle = DataGridViewCellStyle5
    Me.DGrdServCatg.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.DGrdServCatg.RowTemplate.Height = 18
    Me.DGrdServCatg.Size = New System.Drawing.Size(419, 107)
    Me.DGrdServCatg.TabIndex = 12
    '
    'DgSCATNM
    '
    Me.DgSCATNM.HeaderText = "Service Category"
    Me.DgSCATNM.Name = "DgSCATNM"
    Me.DgSCATNM.ReadOnly = True
    Me.DgSCATNM.Width = 320
    '
    'DgSCATID
    '
    Me.DgSCATID.HeaderText = "TabId"
    Me.DgSCATID.Name = "DgSCATID"
    Me.DgSCATID.ReadOnly = True
    Me.DgSCATID.Visible = False
    '
    'Label4
    '
    Me.Label4.AutoSize = True
    Me.Label4.Location = New System.Drawing.Point(11, 144)
    Me.Label4.Name = "Label4"
    Me.Label4.Size = New System.Drawing.Size(116, 13)
    Me.Label4.TabIndex = 97
    Me.Label4.Text = "Notification Description"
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
    Me.TxtEffDate.Location = New System.Drawing.Point(197, 62)
    Me.TxtEffDate.Mask = "00/00/0000"
    Me.TxtEffDate.MaxDate = New Date(CType(0, Long))
    Me.TxtEffDate.MinDate = New Date(CType(0, Long))
    Me.TxtEffDate.Name = "TxtEffDate"
    Me.TxtEffDate.ShowCalButton = False
    Me.TxtEffDate.Size = New System.Drawing.Size(66, 20)
    Me.TxtEffDate.TabIndex = 5
    Me.TxtEffDate.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
    Me.TxtEffDate.ToolTipText = "Invalid Date !!"
    Me.TxtEffDate.ValidatingType = GetType(Date)
    '
    'TxtNotifNo
    '
    Me.TxtNotifNo.ActiveBackColor = System.Drawing.Color.LightYellow
    Me.TxtNotifNo.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
    Me.TxtNotifNo.ActiveForeColor = System.Drawing.Color.Black
    Me.TxtNotifNo.AllowHelp = False
    Me.TxtNotifNo.AllowsNegative = False
    Me.TxtNotifNo.AllowsSpaces = True
    Me.TxtNotifNo.AllowType = False
    Me.TxtNotifNo.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.proper
    Me.TxtNotifNo.CharCase = True
    Me.TxtNotifNo.conStr = Nothing
    Me.TxtNotifNo.DecimalsPlaces = CType(0, Short)
    Me.TxtNotifNo.EnableHelpButton = False
    Me.TxtNotifNo.ForeColor = System.Drawing.Color.Black
    Me.TxtNotifNo.HasParentCntrl = True
    Me.TxtNotifNo.HelpFieldName = ""
    Me.TxtNotifNo.HelpImage = Nothing
    Me.TxtNotifNo.HelpKeyField = ""
    Me.TxtNotifNo.InActiveBackColor = System.Drawing.Color.White
    Me.TxtNotifNo.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
    Me.TxtNotifNo.InActiveForeColor = System.Drawing.Color.Black
    Me.TxtNotifNo.Location = New System.Drawing.Point(197, 36)
    Me.TxtNotifNo.MaxValue = 999999999999999.0R
    Me.TxtNotifNo.MinValue = 0
    Me.TxtNotifNo.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.Disable
    Me.TxtNotifNo.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.Nothing_Mobile
    Me.TxtNotifNo.Name = "TxtNotifNo"
    Me.TxtNotifNo.OpenHelpUp = False
    Me.TxtNotifNo.PinCode = False
    Me.TxtNotifNo.Size = New System.Drawing.Size(239, 20)
    Me.TxtNotifNo.TabIndex = 2
    Me.TxtNotifNo.TableName = ""
    '
    'Label3
    '
    Me.Label3.AutoSize = True
    Me.Label3.Location = New System.Drawing.Point(11, 39)
    Me.Label3.Name = "Label3"
    Me.Label3.Size = New System.Drawing.Size(180, 13)
    Me.Label3.TabIndex = 91
    Me.Label3.Text = "Notification No. (e.g: 025/2012-S.T.)"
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
    Me.TxtNotifSr.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.proper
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
    Me.TxtNotifSr.Location = New System.Drawing.Point(197, 90)
    Me.TxtNotifSr.MaxValue = 999999999999999.0R
    Me.TxtNotifSr.MinValue = 0
    Me.TxtNotifSr.Multiline = True
    Me.TxtNotifSr.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.Disable
    Me.TxtNotifSr.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.Nothing_Mobile
    Me.TxtNotifSr.Name = "TxtNotifSr"
    Me.TxtNotifSr.OpenHelpUp = False
    Me.TxtNotifSr.PinCode = False
    Me.TxtNotifSr.Size = New System.Drawing.Size(239, 64)
    Me.TxtNotifSr.TabIndex = 3
    Me.TxtNotifSr.TableName = ""
    '
    'BtnBack
    '
    Me.BtnBack.BackColor = System.Drawing.Color.Snow
    Me.BtnBack.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.BtnBack.ForeColor = System.Drawing.Color.Black
    Me.BtnBack.Location = New System.Drawing.Point(15, 416)
    Me.BtnBack.Name = "BtnBack"
    Me.BtnBack.Size = New System.Drawing.Size(55, 37)
    Me.BtnBack.TabIndex = 21
    Me.BtnBack.Text = "F6" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Back"
    Me.BtnBack.UseVisualStyleBackColor = False
    '
    'Label2
    '
    Me.Label2.AutoSize = True
    Me.Label2.Location = New System.Drawing.Point(11, 65)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(131, 13)
    Me.Label2.TabIndex = 71
    Me.Label2.Text = "Notification Effective Date"
    '
    'BtnSave
    '
    Me.BtnSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.BtnSave.Location = New System.Drawing.Point(362, 392)
    Me.BtnSave.Name = "BtnSave"
    Me.BtnSave.Size = New System.Drawing.Size(75, 60)
    Me.BtnSave.TabIndex = 20
    Me.BtnSave.Text = "F10" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Save"
    Me.BtnSave.UseVisualStyleBackColor = False
    '
    'Label17
    '
    Me.Label17.AutoSize = True
    Me.Label17.Location = New System.Drawing.Point(11, 91)
    Me.Label17.Name = "Label17"
    Me.Label17.Size = New System.Drawing.Size(156, 13)
    Me.Label17.TabIndex = 84
    Me.Label17.Text = "Notification Sr.No. (e.g: 1,2,3,4)"
    '
    'Label5
    '
    Me.Label5.BackColor = System.Drawing.Color.Gainsboro
    Me.Label5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label5.ForeColor = System.Drawing.Color.Navy
    Me.Label5.Location = New System.Drawing.Point(11, 251)
    Me.Label5.Name = "Label5"
    Me.Label5.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
    Me.Label5.Size = New System.Drawing.Size(429, 165)
    Me.Label5.TabIndex = 102
    Me.Label5.Text = "APPLICABLE SERVICE CATEGORY"
    Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopCenter
    '
    'WebBrowser1
    '
    Me.WebBrowser1.Location = New System.Drawing.Point(7, 9)
    Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
    Me.WebBrowser1.Name = "WebBrowser1"
    Me.WebBrowser1.Size = New System.Drawing.Size(432, 475)
    Me.WebBrowser1.TabIndex = 396
    '
    'PnlServLst
    '
    Me.PnlServLst.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.PnlServLst.Controls.Add(Me.BtnServBack)
    Me.PnlServLst.Controls.Add(Me.Label27)
    Me.PnlServLst.Controls.Add(Me.btnServSave)
    Me.PnlServLst.Controls.Add(Me.CmbCatgLst)
    Me.PnlServLst.Location = New System.Drawing.Point(363, 382)
    Me.PnlServLst.Name = "PnlServLst"
    Me.PnlServLst.Size = New System.Drawing.Size(422, 103)
    Me.PnlServLst.TabIndex = 101
    Me.PnlServLst.Visible = False
    '
    'BtnServBack
    '
    Me.BtnServBack.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.BtnServBack.Location = New System.Drawing.Point(7, 66)
    Me.BtnServBack.Name = "BtnServBack"
    Me.BtnServBack.Size = New System.Drawing.Size(47, 23)
    Me.BtnServBack.TabIndex = 73
    Me.BtnServBack.Text = "&Back"
    Me.BtnServBack.UseVisualStyleBackColor = True
    '
    'Label27
    '
    Me.Label27.AutoSize = True
    Me.Label27.Location = New System.Drawing.Point(4, 10)
    Me.Label27.Name = "Label27"
    Me.Label27.Size = New System.Drawing.Size(88, 13)
    Me.Label27.TabIndex = 72
    Me.Label27.Text = "Service Category"
    '
    'btnServSave
    '
    Me.btnServSave.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.btnServSave.Location = New System.Drawing.Point(305, 69)
    Me.btnServSave.Name = "btnServSave"
    Me.btnServSave.Size = New System.Drawing.Size(111, 23)
    Me.btnServSave.TabIndex = 70
    Me.btnServSave.Text = "&Save"
    Me.btnServSave.UseVisualStyleBackColor = True
    '
    'CmbCatgLst
    '
    Me.CmbCatgLst.BackColor = System.Drawing.Color.White
    Me.CmbCatgLst.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.CmbCatgLst.FormattingEnabled = True
    Me.CmbCatgLst.Location = New System.Drawing.Point(7, 34)
    Me.CmbCatgLst.MaxDropDownItems = 15
    Me.CmbCatgLst.Name = "CmbCatgLst"
    Me.CmbCatgLst.Size = New System.Drawing.Size(409, 21)
    Me.CmbCatgLst.TabIndex = 69
    '
    'PnlView
    '
    Me.PnlView.BackColor = System.Drawing.Color.LightGray
    Me.PnlView.Controls.Add(Me.WebBrowser1)
    Me.PnlView.Location = New System.Drawing.Point(348, 33)
    Me.PnlView.Name = "PnlView"
    Me.PnlView.Size = New System.Drawing.Size(447, 492)
    Me.PnlView.TabIndex = 109
    '
    'FrmNotif
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.BackColor = System.Drawing.Color.WhiteSmoke
    Me.ClientSize = New System.Drawing.Size(796, 526)
    Me.Controls.Add(Me.Label1)
    Me.Controls.Add(Me.PnlDGrdLst)
    Me.Controls.Add(Me.PnlEntr)
    Me.Controls.Add(Me.PnlServLst)
    Me.Controls.Add(Me.PnlView)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
    Me.KeyPreview = True
    Me.Name = "FrmNotif"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
    Me.PnlDGrdLst.ResumeLayout(False)
    Me.PnlDGrdLst.PerformLayout()
    CType(Me.DGrdLst, System.ComponentModel.ISupportInitialize).EndInit()
    Me.PnlEntr.ResumeLayout(False)
    Me.PnlEntr.PerformLayout()
    CType(Me.DGrdServCatg, System.ComponentModel.ISupportInitialize).EndInit()
    Me.PnlServLst.ResumeLayout(False)
    Me.PnlServLst.PerformLayout()
    Me.PnlView.ResumeLayout(False)
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents Label1 As System.Windows.Forms.Label
  Friend WithEvents PnlDGrdLst As myNTOOL.imsTools.MyPnlDGrdLst
  Friend WithEvents BtnRem As System.Windows.Forms.Button
  Friend WithEvents BtnNew As System.Windows.Forms.Button
  Friend WithEvents BtnMod As System.Windows.Forms.Button
  Friend WithEvents TxtSearch As System.Windows.Forms.TextBox
  Friend WithEvents DGrdLst As System.Windows.Forms.DataGridView
  Friend WithEvents Label14 As System.Windows.Forms.Label
  Friend WithEvents PnlEntr As System.Windows.Forms.Panel
  Friend WithEvents BtnBack As System.Windows.Forms.Button
  Friend WithEvents Label2 As System.Windows.Forms.Label
  Friend WithEvents BtnSave As System.Windows.Forms.Button
  Friend WithEvents Label17 As System.Windows.Forms.Label
  Friend WithEvents TxtNotifSr As myNTOOL.imsTools.myTextbox1.MyTextbox
  Friend WithEvents TxtNotifNo As myNTOOL.imsTools.myTextbox1.MyTextbox
  Friend WithEvents Label3 As System.Windows.Forms.Label
  Friend WithEvents TxtEffDate As myNTOOL.imsTools.Mydate1.MyDate
  Friend WithEvents TxtNotifDesc As myNTOOL.imsTools.myTextbox1.MyTextbox
  Friend WithEvents Label4 As System.Windows.Forms.Label
  Friend WithEvents PnlServLst As System.Windows.Forms.Panel
  Friend WithEvents BtnServBack As System.Windows.Forms.Button
  Friend WithEvents Label27 As System.Windows.Forms.Label
  Friend WithEvents btnServSave As System.Windows.Forms.Button
  Friend WithEvents CmbCatgLst As System.Windows.Forms.ComboBox
  Friend WithEvents DGrdServCatg As System.Windows.Forms.DataGridView
  Friend WithEvents btnServRemove As System.Windows.Forms.Button
  Friend WithEvents btnSrvAdd As System.Windows.Forms.Button
  Friend WithEvents Label5 As System.Windows.Forms.Label
  Friend WithEvents DgSCATNM As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents DgSCATID As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents btnBrowse As myNTOOL.imsTools.MyButton.StylishButton
  Friend WithEvents TxtFileName As myNTOOL.imsTools.myTextbox1.MyTextbox
  Friend WithEvents Label115 As System.Windows.Forms.Label
  Friend WithEvents Label10 As System.Windows.Forms.Label
  Friend WithEvents CmbFY As System.Windows.Forms.ComboBox
  Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
  Friend WithEvents PnlView As System.Windows.Forms.Panel
  Friend WithEvents rdAbatement As System.Windows.Forms.RadioButton
  Friend WithEvents rdExempt As System.Windows.Forms.RadioButton
  Friend WithEvents rdOther As System.Windows.Forms.RadioButton
  Friend WithEvents Label6 As System.Windows.Forms.Label
  Friend WithEvents btnDownload As System.Windows.Forms.Button
  Friend WithEvents BtnOpen As System.Windows.Forms.Button
  Friend WithEvents btnPrint As System.Windows.Forms.Button
  Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
  Friend WithEvents lblprocessing As System.Windows.Forms.Label
  Friend WithEvents NOTNO As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents NOTEFDATE As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents NOTSRNO As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents NTYPE As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents NOTDESC As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents SCATNM As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents SCATID As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents FullLoc As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents FileName As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents TABID As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
