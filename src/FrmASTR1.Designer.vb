<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmASTR1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmASTR1))
        Me.PnlEntr = New System.Windows.Forms.Panel()
        Me.BtnSTOthDet = New System.Windows.Forms.Button()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.BtnBack = New System.Windows.Forms.Button()
        Me.PnlFSTEnt = New System.Windows.Forms.Panel()
        Me.TxtOBJCTYR = New myNTOOL.imsTools.myTextbox1.MyTextbox()
        Me.LblOBJCTYR = New System.Windows.Forms.Label()
        Me.TxtOBJCTNO = New myNTOOL.imsTools.myTextbox1.MyTextbox()
        Me.LblOBJCTNO = New System.Windows.Forms.Label()
        Me.TxtRSPADDR = New myNTOOL.imsTools.myTextbox1.MyTextbox()
        Me.LblRSPADDR = New System.Windows.Forms.Label()
        Me.LblDESGADRAUT = New System.Windows.Forms.Label()
        Me.TxtDESGADRAUT = New myNTOOL.imsTools.myTextbox1.MyTextbox()
        Me.LblCOMMSTATE = New System.Windows.Forms.Label()
        Me.TxtCOMMSTATE = New myNTOOL.imsTools.myTextbox1.MyTextbox()
        Me.ChkISDECORD = New System.Windows.Forms.CheckBox()
        Me.LblNODTORD = New System.Windows.Forms.Label()
        Me.TxtNODTORD = New myNTOOL.imsTools.myTextbox1.MyTextbox()
        Me.TxtRelfClm = New myNTOOL.imsTools.myTextbox1.MyTextbox()
        Me.LblRelfClm = New System.Windows.Forms.Label()
        Me.ChkHpersn = New System.Windows.Forms.CheckBox()
        Me.ChkSTxAmtDep = New System.Windows.Forms.CheckBox()
        Me.TxtVlTxSrvAmt = New myNTOOL.imsTools.myTextbox1.MyTextbox()
        Me.LblVlTxSrvAmt = New System.Windows.Forms.Label()
        Me.TxtPnltAmt = New myNTOOL.imsTools.myTextbox1.MyTextbox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TxtDispTo = New myNTOOL.imsTools.myTextbox1.MyTextbox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TxtDispFrom = New myNTOOL.imsTools.myTextbox1.MyTextbox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TxtAplYr = New myNTOOL.imsTools.myTextbox1.MyTextbox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TxtIntAmt = New myNTOOL.imsTools.myTextbox1.MyTextbox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TxtPlace1 = New myNTOOL.imsTools.myTextbox1.MyTextbox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TxtGrndApl = New myNTOOL.imsTools.myTextbox1.MyTextbox()
        Me.LblGrndApl = New System.Windows.Forms.Label()
        Me.TxtAplNo = New myNTOOL.imsTools.myTextbox1.MyTextbox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TxtNotcAddr = New myNTOOL.imsTools.myTextbox1.MyTextbox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TxtDesgAdr = New myNTOOL.imsTools.myTextbox1.MyTextbox()
        Me.LblDesgAdr = New System.Windows.Forms.Label()
        Me.TxtRfndAmt = New myNTOOL.imsTools.myTextbox1.MyTextbox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TxtSTaxAmt1 = New myNTOOL.imsTools.myTextbox1.MyTextbox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.DtComm = New myNTOOL.imsTools.Mydate1.MyDate()
        Me.LblDtComm = New System.Windows.Forms.Label()
        Me.PnlASTR12Ent = New System.Windows.Forms.Panel()
        Me.PnlASTR2 = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TxtWRKNNO = New myNTOOL.imsTools.myTextbox1.MyTextbox()
        Me.TxtPERMCNO = New myNTOOL.imsTools.myTextbox1.MyTextbox()
        Me.DtWork = New myNTOOL.imsTools.Mydate1.MyDate()
        Me.DtPerm = New myNTOOL.imsTools.Mydate1.MyDate()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TxtDUTYAMT = New myNTOOL.imsTools.myTextbox1.MyTextbox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TxtPlace = New myNTOOL.imsTools.myTextbox1.MyTextbox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TxtRECPTDET = New myNTOOL.imsTools.myTextbox1.MyTextbox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TxtSERVCNTR = New myNTOOL.imsTools.myTextbox1.MyTextbox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TxtSERVCNM = New myNTOOL.imsTools.myTextbox1.MyTextbox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TxtADDRCOMS = New myNTOOL.imsTools.myTextbox1.MyTextbox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxtECESAMT = New myNTOOL.imsTools.myTextbox1.MyTextbox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtSTaxAmt = New myNTOOL.imsTools.myTextbox1.MyTextbox()
        Me.Label271 = New System.Windows.Forms.Label()
        Me.DtClaim = New myNTOOL.imsTools.Mydate1.MyDate()
        Me.TxtDocEncl = New myNTOOL.imsTools.myTextbox1.MyTextbox()
        Me.Label241 = New System.Windows.Forms.Label()
        Me.Label239 = New System.Windows.Forms.Label()
        Me.PnlDGrd = New System.Windows.Forms.Panel()
        Me.BtnPrnt = New System.Windows.Forms.Button()
        Me.TxtSearch = New System.Windows.Forms.TextBox()
        Me.DGrdLst = New System.Windows.Forms.DataGridView()
        Me.Label238 = New System.Windows.Forms.Label()
        Me.BtnNew = New System.Windows.Forms.Button()
        Me.BtnMod = New System.Windows.Forms.Button()
        Me.BtnRem = New System.Windows.Forms.Button()
        Me.BtnExit = New System.Windows.Forms.Button()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.PnlST5OthDet = New System.Windows.Forms.Panel()
        Me.TxtNoOrdinOrg = New myNTOOL.imsTools.myTextbox1.MyTextbox()
        Me.ChkOrdApl = New System.Windows.Forms.CheckBox()
        Me.TxtRespDet = New myNTOOL.imsTools.myTextbox1.MyTextbox()
        Me.ChkRespnd = New System.Windows.Forms.CheckBox()
        Me.TxtImpExpDet = New myNTOOL.imsTools.myTextbox1.MyTextbox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.TxtExciseCd = New myNTOOL.imsTools.myTextbox1.MyTextbox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.CboPrior2 = New System.Windows.Forms.ComboBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.CboPrior1 = New System.Windows.Forms.ComboBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.ChkCDutyPnlt = New System.Windows.Forms.CheckBox()
        Me.ChkExcsPnlt = New System.Windows.Forms.CheckBox()
        Me.ChkStaxDep = New System.Windows.Forms.CheckBox()
        Me.ChkDispns = New System.Windows.Forms.CheckBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.TxtPenltyDep = New myNTOOL.imsTools.myTextbox1.MyTextbox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.TxtIntrDep = New myNTOOL.imsTools.myTextbox1.MyTextbox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.TxtSTaxDep = New myNTOOL.imsTools.myTextbox1.MyTextbox()
        Me.TxtNegSrvNm = New myNTOOL.imsTools.myTextbox1.MyTextbox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TxtMoreComNm = New myNTOOL.imsTools.myTextbox1.MyTextbox()
        Me.LblMoreComNm = New System.Windows.Forms.Label()
        Me.TxtRespnd = New myNTOOL.imsTools.myTextbox1.MyTextbox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TxtApplant = New myNTOOL.imsTools.myTextbox1.MyTextbox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.PnlEntr.SuspendLayout()
        Me.PnlFSTEnt.SuspendLayout()
        Me.PnlASTR12Ent.SuspendLayout()
        Me.PnlASTR2.SuspendLayout()
        Me.PnlDGrd.SuspendLayout()
        CType(Me.DGrdLst, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlST5OthDet.SuspendLayout()
        Me.SuspendLayout()
        '
        'PnlEntr
        '
        Me.PnlEntr.BackColor = System.Drawing.Color.White
        Me.PnlEntr.Controls.Add(Me.BtnSTOthDet)
        Me.PnlEntr.Controls.Add(Me.BtnSave)
        Me.PnlEntr.Controls.Add(Me.BtnBack)
        Me.PnlEntr.Controls.Add(Me.PnlFSTEnt)
        Me.PnlEntr.Controls.Add(Me.PnlASTR12Ent)
        Me.PnlEntr.Location = New System.Drawing.Point(0, 29)
        Me.PnlEntr.Name = "PnlEntr"
        Me.PnlEntr.Size = New System.Drawing.Size(796, 497)
        Me.PnlEntr.TabIndex = 1
        Me.PnlEntr.Visible = False
        '
        'BtnSTOthDet
        '
        Me.BtnSTOthDet.Location = New System.Drawing.Point(346, 452)
        Me.BtnSTOthDet.Name = "BtnSTOthDet"
        Me.BtnSTOthDet.Size = New System.Drawing.Size(99, 40)
        Me.BtnSTOthDet.TabIndex = 15
        Me.BtnSTOthDet.Text = "Other Detail"
        '
        'BtnSave
        '
        Me.BtnSave.Location = New System.Drawing.Point(679, 452)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(56, 40)
        Me.BtnSave.TabIndex = 16
        Me.BtnSave.Text = "F10" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Save"
        '
        'BtnBack
        '
        Me.BtnBack.Location = New System.Drawing.Point(56, 452)
        Me.BtnBack.Name = "BtnBack"
        Me.BtnBack.Size = New System.Drawing.Size(56, 40)
        Me.BtnBack.TabIndex = 17
        Me.BtnBack.Text = "F6" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Back"
        '
        'PnlFSTEnt
        '
        Me.PnlFSTEnt.Controls.Add(Me.TxtOBJCTYR)
        Me.PnlFSTEnt.Controls.Add(Me.LblOBJCTYR)
        Me.PnlFSTEnt.Controls.Add(Me.TxtOBJCTNO)
        Me.PnlFSTEnt.Controls.Add(Me.LblOBJCTNO)
        Me.PnlFSTEnt.Controls.Add(Me.TxtRSPADDR)
        Me.PnlFSTEnt.Controls.Add(Me.LblRSPADDR)
        Me.PnlFSTEnt.Controls.Add(Me.LblDESGADRAUT)
        Me.PnlFSTEnt.Controls.Add(Me.TxtDESGADRAUT)
        Me.PnlFSTEnt.Controls.Add(Me.LblCOMMSTATE)
        Me.PnlFSTEnt.Controls.Add(Me.TxtCOMMSTATE)
        Me.PnlFSTEnt.Controls.Add(Me.ChkISDECORD)
        Me.PnlFSTEnt.Controls.Add(Me.LblNODTORD)
        Me.PnlFSTEnt.Controls.Add(Me.TxtNODTORD)
        Me.PnlFSTEnt.Controls.Add(Me.TxtRelfClm)
        Me.PnlFSTEnt.Controls.Add(Me.LblRelfClm)
        Me.PnlFSTEnt.Controls.Add(Me.ChkHpersn)
        Me.PnlFSTEnt.Controls.Add(Me.ChkSTxAmtDep)
        Me.PnlFSTEnt.Controls.Add(Me.TxtVlTxSrvAmt)
        Me.PnlFSTEnt.Controls.Add(Me.LblVlTxSrvAmt)
        Me.PnlFSTEnt.Controls.Add(Me.TxtPnltAmt)
        Me.PnlFSTEnt.Controls.Add(Me.Label15)
        Me.PnlFSTEnt.Controls.Add(Me.Label14)
        Me.PnlFSTEnt.Controls.Add(Me.TxtDispTo)
        Me.PnlFSTEnt.Controls.Add(Me.Label12)
        Me.PnlFSTEnt.Controls.Add(Me.TxtDispFrom)
        Me.PnlFSTEnt.Controls.Add(Me.Label13)
        Me.PnlFSTEnt.Controls.Add(Me.TxtAplYr)
        Me.PnlFSTEnt.Controls.Add(Me.Label26)
        Me.PnlFSTEnt.Controls.Add(Me.TxtIntAmt)
        Me.PnlFSTEnt.Controls.Add(Me.Label16)
        Me.PnlFSTEnt.Controls.Add(Me.TxtPlace1)
        Me.PnlFSTEnt.Controls.Add(Me.Label17)
        Me.PnlFSTEnt.Controls.Add(Me.TxtGrndApl)
        Me.PnlFSTEnt.Controls.Add(Me.LblGrndApl)
        Me.PnlFSTEnt.Controls.Add(Me.TxtAplNo)
        Me.PnlFSTEnt.Controls.Add(Me.Label19)
        Me.PnlFSTEnt.Controls.Add(Me.TxtNotcAddr)
        Me.PnlFSTEnt.Controls.Add(Me.Label20)
        Me.PnlFSTEnt.Controls.Add(Me.TxtDesgAdr)
        Me.PnlFSTEnt.Controls.Add(Me.LblDesgAdr)
        Me.PnlFSTEnt.Controls.Add(Me.TxtRfndAmt)
        Me.PnlFSTEnt.Controls.Add(Me.Label22)
        Me.PnlFSTEnt.Controls.Add(Me.TxtSTaxAmt1)
        Me.PnlFSTEnt.Controls.Add(Me.Label23)
        Me.PnlFSTEnt.Controls.Add(Me.DtComm)
        Me.PnlFSTEnt.Controls.Add(Me.LblDtComm)
        Me.PnlFSTEnt.Location = New System.Drawing.Point(6, -1)
        Me.PnlFSTEnt.Name = "PnlFSTEnt"
        Me.PnlFSTEnt.Size = New System.Drawing.Size(788, 451)
        Me.PnlFSTEnt.TabIndex = 1
        Me.PnlFSTEnt.Visible = False
        '
        'TxtOBJCTYR
        '
        Me.TxtOBJCTYR.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtOBJCTYR.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtOBJCTYR.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtOBJCTYR.AllowHelp = False
        Me.TxtOBJCTYR.AllowsNegative = False
        Me.TxtOBJCTYR.AllowsSpaces = True
        Me.TxtOBJCTYR.AllowType = False
        Me.TxtOBJCTYR.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtOBJCTYR.BackColor = System.Drawing.Color.White
        Me.TxtOBJCTYR.CharCase = True
        Me.TxtOBJCTYR.conStr = Nothing
        Me.TxtOBJCTYR.DecimalsPlaces = CType(0, Short)
        Me.TxtOBJCTYR.EnableHelpButton = False
        Me.TxtOBJCTYR.ForeColor = System.Drawing.Color.Black
        Me.TxtOBJCTYR.HasParentCntrl = True
        Me.TxtOBJCTYR.HelpFieldName = ""
        Me.TxtOBJCTYR.HelpImage = Nothing
        Me.TxtOBJCTYR.HelpKeyField = ""
        Me.TxtOBJCTYR.InActiveBackColor = System.Drawing.Color.White
        Me.TxtOBJCTYR.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtOBJCTYR.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtOBJCTYR.Location = New System.Drawing.Point(458, 1)
        Me.TxtOBJCTYR.MaxLength = 100
        Me.TxtOBJCTYR.MaxValue = 999999999999999.0R
        Me.TxtOBJCTYR.MinValue = 0.0R
        Me.TxtOBJCTYR.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.AllwaysUp
        Me.TxtOBJCTYR.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.EnableTrims
        Me.TxtOBJCTYR.Name = "TxtOBJCTYR"
        Me.TxtOBJCTYR.OpenHelpUp = False
        Me.TxtOBJCTYR.PinCode = False
        Me.TxtOBJCTYR.Size = New System.Drawing.Size(101, 21)
        Me.TxtOBJCTYR.TabIndex = 2
        Me.TxtOBJCTYR.TableName = ""
        Me.TxtOBJCTYR.Visible = False
        '
        'LblOBJCTYR
        '
        Me.LblOBJCTYR.AutoSize = True
        Me.LblOBJCTYR.Location = New System.Drawing.Point(428, 4)
        Me.LblOBJCTYR.Name = "LblOBJCTYR"
        Me.LblOBJCTYR.Size = New System.Drawing.Size(19, 15)
        Me.LblOBJCTYR.TabIndex = 189
        Me.LblOBJCTYR.Text = "Of"
        Me.LblOBJCTYR.Visible = False
        '
        'TxtOBJCTNO
        '
        Me.TxtOBJCTNO.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtOBJCTNO.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtOBJCTNO.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtOBJCTNO.AllowHelp = False
        Me.TxtOBJCTNO.AllowsNegative = False
        Me.TxtOBJCTNO.AllowsSpaces = True
        Me.TxtOBJCTNO.AllowType = False
        Me.TxtOBJCTNO.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtOBJCTNO.BackColor = System.Drawing.Color.White
        Me.TxtOBJCTNO.CharCase = True
        Me.TxtOBJCTNO.conStr = Nothing
        Me.TxtOBJCTNO.DecimalsPlaces = CType(0, Short)
        Me.TxtOBJCTNO.EnableHelpButton = False
        Me.TxtOBJCTNO.ForeColor = System.Drawing.Color.Black
        Me.TxtOBJCTNO.HasParentCntrl = True
        Me.TxtOBJCTNO.HelpFieldName = ""
        Me.TxtOBJCTNO.HelpImage = Nothing
        Me.TxtOBJCTNO.HelpKeyField = ""
        Me.TxtOBJCTNO.InActiveBackColor = System.Drawing.Color.White
        Me.TxtOBJCTNO.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtOBJCTNO.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtOBJCTNO.Location = New System.Drawing.Point(318, 1)
        Me.TxtOBJCTNO.MaxLength = 100
        Me.TxtOBJCTNO.MaxValue = 999999999999999.0R
        Me.TxtOBJCTNO.MinValue = 0.0R
        Me.TxtOBJCTNO.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.AllwaysUp
        Me.TxtOBJCTNO.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.EnableTrims
        Me.TxtOBJCTNO.Name = "TxtOBJCTNO"
        Me.TxtOBJCTNO.OpenHelpUp = False
        Me.TxtOBJCTNO.PinCode = False
        Me.TxtOBJCTNO.Size = New System.Drawing.Size(101, 21)
        Me.TxtOBJCTNO.TabIndex = 1
        Me.TxtOBJCTNO.TableName = ""
        Me.TxtOBJCTNO.Visible = False
        '
        'LblOBJCTNO
        '
        Me.LblOBJCTNO.AutoSize = True
        Me.LblOBJCTNO.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblOBJCTNO.Location = New System.Drawing.Point(15, 4)
        Me.LblOBJCTNO.Name = "LblOBJCTNO"
        Me.LblOBJCTNO.Size = New System.Drawing.Size(103, 14)
        Me.LblOBJCTNO.TabIndex = 188
        Me.LblOBJCTNO.Text = "Cross Objection No."
        Me.LblOBJCTNO.Visible = False
        '
        'TxtRSPADDR
        '
        Me.TxtRSPADDR.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtRSPADDR.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtRSPADDR.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtRSPADDR.AllowHelp = False
        Me.TxtRSPADDR.AllowsNegative = False
        Me.TxtRSPADDR.AllowsSpaces = True
        Me.TxtRSPADDR.AllowType = False
        Me.TxtRSPADDR.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtRSPADDR.BackColor = System.Drawing.Color.White
        Me.TxtRSPADDR.CharCase = True
        Me.TxtRSPADDR.conStr = Nothing
        Me.TxtRSPADDR.DecimalsPlaces = CType(0, Short)
        Me.TxtRSPADDR.EnableHelpButton = False
        Me.TxtRSPADDR.ForeColor = System.Drawing.Color.Black
        Me.TxtRSPADDR.HasParentCntrl = True
        Me.TxtRSPADDR.HelpFieldName = ""
        Me.TxtRSPADDR.HelpImage = Nothing
        Me.TxtRSPADDR.HelpKeyField = ""
        Me.TxtRSPADDR.InActiveBackColor = System.Drawing.Color.White
        Me.TxtRSPADDR.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtRSPADDR.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtRSPADDR.Location = New System.Drawing.Point(318, 184)
        Me.TxtRSPADDR.MaxLength = 255
        Me.TxtRSPADDR.MaxValue = 999999999999999.0R
        Me.TxtRSPADDR.MinValue = 0.0R
        Me.TxtRSPADDR.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.AllwaysUp
        Me.TxtRSPADDR.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.EnableTrims
        Me.TxtRSPADDR.Name = "TxtRSPADDR"
        Me.TxtRSPADDR.OpenHelpUp = False
        Me.TxtRSPADDR.PinCode = False
        Me.TxtRSPADDR.Size = New System.Drawing.Size(464, 21)
        Me.TxtRSPADDR.TabIndex = 11
        Me.TxtRSPADDR.TableName = ""
        Me.TxtRSPADDR.Visible = False
        '
        'LblRSPADDR
        '
        Me.LblRSPADDR.AutoSize = True
        Me.LblRSPADDR.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRSPADDR.Location = New System.Drawing.Point(15, 187)
        Me.LblRSPADDR.Name = "LblRSPADDR"
        Me.LblRSPADDR.Size = New System.Drawing.Size(300, 14)
        Me.LblRSPADDR.TabIndex = 185
        Me.LblRSPADDR.Text = "Address to which the notices may be sent to the respondent"
        Me.LblRSPADDR.Visible = False
        '
        'LblDESGADRAUT
        '
        Me.LblDESGADRAUT.AllowDrop = True
        Me.LblDESGADRAUT.AutoSize = True
        Me.LblDESGADRAUT.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDESGADRAUT.Location = New System.Drawing.Point(15, 139)
        Me.LblDESGADRAUT.Name = "LblDESGADRAUT"
        Me.LblDESGADRAUT.Size = New System.Drawing.Size(263, 14)
        Me.LblDESGADRAUT.TabIndex = 183
        Me.LblDESGADRAUT.Text = "Designation and address of the adjudicating authority"
        Me.LblDESGADRAUT.Visible = False
        '
        'TxtDESGADRAUT
        '
        Me.TxtDESGADRAUT.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtDESGADRAUT.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtDESGADRAUT.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtDESGADRAUT.AllowHelp = False
        Me.TxtDESGADRAUT.AllowsNegative = False
        Me.TxtDESGADRAUT.AllowsSpaces = True
        Me.TxtDESGADRAUT.AllowType = False
        Me.TxtDESGADRAUT.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtDESGADRAUT.BackColor = System.Drawing.Color.White
        Me.TxtDESGADRAUT.CharCase = True
        Me.TxtDESGADRAUT.conStr = Nothing
        Me.TxtDESGADRAUT.DecimalsPlaces = CType(0, Short)
        Me.TxtDESGADRAUT.EnableHelpButton = False
        Me.TxtDESGADRAUT.ForeColor = System.Drawing.Color.Black
        Me.TxtDESGADRAUT.HasParentCntrl = True
        Me.TxtDESGADRAUT.HelpFieldName = ""
        Me.TxtDESGADRAUT.HelpImage = Nothing
        Me.TxtDESGADRAUT.HelpKeyField = ""
        Me.TxtDESGADRAUT.InActiveBackColor = System.Drawing.Color.White
        Me.TxtDESGADRAUT.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtDESGADRAUT.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtDESGADRAUT.Location = New System.Drawing.Point(318, 136)
        Me.TxtDESGADRAUT.MaxLength = 100
        Me.TxtDESGADRAUT.MaxValue = 999999999999999.0R
        Me.TxtDESGADRAUT.MinValue = 0.0R
        Me.TxtDESGADRAUT.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.AllwaysUp
        Me.TxtDESGADRAUT.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.EnableTrims
        Me.TxtDESGADRAUT.Name = "TxtDESGADRAUT"
        Me.TxtDESGADRAUT.OpenHelpUp = False
        Me.TxtDESGADRAUT.PinCode = False
        Me.TxtDESGADRAUT.Size = New System.Drawing.Size(464, 21)
        Me.TxtDESGADRAUT.TabIndex = 9
        Me.TxtDESGADRAUT.TableName = ""
        Me.TxtDESGADRAUT.Visible = False
        '
        'LblCOMMSTATE
        '
        Me.LblCOMMSTATE.AllowDrop = True
        Me.LblCOMMSTATE.AutoSize = True
        Me.LblCOMMSTATE.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCOMMSTATE.Location = New System.Drawing.Point(15, 115)
        Me.LblCOMMSTATE.Name = "LblCOMMSTATE"
        Me.LblCOMMSTATE.Size = New System.Drawing.Size(287, 14)
        Me.LblCOMMSTATE.TabIndex = 181
        Me.LblCOMMSTATE.Text = "State / Union territory and the Commissionerate was made"
        Me.LblCOMMSTATE.Visible = False
        '
        'TxtCOMMSTATE
        '
        Me.TxtCOMMSTATE.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCOMMSTATE.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCOMMSTATE.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCOMMSTATE.AllowHelp = False
        Me.TxtCOMMSTATE.AllowsNegative = False
        Me.TxtCOMMSTATE.AllowsSpaces = True
        Me.TxtCOMMSTATE.AllowType = False
        Me.TxtCOMMSTATE.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtCOMMSTATE.BackColor = System.Drawing.Color.White
        Me.TxtCOMMSTATE.CharCase = True
        Me.TxtCOMMSTATE.conStr = Nothing
        Me.TxtCOMMSTATE.DecimalsPlaces = CType(0, Short)
        Me.TxtCOMMSTATE.EnableHelpButton = False
        Me.TxtCOMMSTATE.ForeColor = System.Drawing.Color.Black
        Me.TxtCOMMSTATE.HasParentCntrl = True
        Me.TxtCOMMSTATE.HelpFieldName = ""
        Me.TxtCOMMSTATE.HelpImage = Nothing
        Me.TxtCOMMSTATE.HelpKeyField = ""
        Me.TxtCOMMSTATE.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCOMMSTATE.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCOMMSTATE.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCOMMSTATE.Location = New System.Drawing.Point(318, 112)
        Me.TxtCOMMSTATE.MaxLength = 100
        Me.TxtCOMMSTATE.MaxValue = 999999999999999.0R
        Me.TxtCOMMSTATE.MinValue = 0.0R
        Me.TxtCOMMSTATE.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.AllwaysUp
        Me.TxtCOMMSTATE.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.EnableTrims
        Me.TxtCOMMSTATE.Name = "TxtCOMMSTATE"
        Me.TxtCOMMSTATE.OpenHelpUp = False
        Me.TxtCOMMSTATE.PinCode = False
        Me.TxtCOMMSTATE.Size = New System.Drawing.Size(464, 21)
        Me.TxtCOMMSTATE.TabIndex = 8
        Me.TxtCOMMSTATE.TableName = ""
        Me.TxtCOMMSTATE.Visible = False
        '
        'ChkISDECORD
        '
        Me.ChkISDECORD.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkISDECORD.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkISDECORD.Location = New System.Drawing.Point(15, 208)
        Me.ChkISDECORD.Name = "ChkISDECORD"
        Me.ChkISDECORD.Size = New System.Drawing.Size(733, 32)
        Me.ChkISDECORD.TabIndex = 12
        Me.ChkISDECORD.Text = resources.GetString("ChkISDECORD.Text")
        Me.ChkISDECORD.UseVisualStyleBackColor = True
        Me.ChkISDECORD.Visible = False
        '
        'LblNODTORD
        '
        Me.LblNODTORD.AllowDrop = True
        Me.LblNODTORD.AutoSize = True
        Me.LblNODTORD.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNODTORD.Location = New System.Drawing.Point(411, 91)
        Me.LblNODTORD.Name = "LblNODTORD"
        Me.LblNODTORD.Size = New System.Drawing.Size(234, 14)
        Me.LblNODTORD.TabIndex = 178
        Me.LblNODTORD.Text = "Number and date of the order appealed against"
        Me.LblNODTORD.Visible = False
        '
        'TxtNODTORD
        '
        Me.TxtNODTORD.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtNODTORD.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtNODTORD.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtNODTORD.AllowHelp = False
        Me.TxtNODTORD.AllowsNegative = False
        Me.TxtNODTORD.AllowsSpaces = True
        Me.TxtNODTORD.AllowType = False
        Me.TxtNODTORD.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtNODTORD.BackColor = System.Drawing.Color.White
        Me.TxtNODTORD.CharCase = True
        Me.TxtNODTORD.conStr = Nothing
        Me.TxtNODTORD.DecimalsPlaces = CType(0, Short)
        Me.TxtNODTORD.EnableHelpButton = False
        Me.TxtNODTORD.ForeColor = System.Drawing.Color.Black
        Me.TxtNODTORD.HasParentCntrl = True
        Me.TxtNODTORD.HelpFieldName = ""
        Me.TxtNODTORD.HelpImage = Nothing
        Me.TxtNODTORD.HelpKeyField = ""
        Me.TxtNODTORD.InActiveBackColor = System.Drawing.Color.White
        Me.TxtNODTORD.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtNODTORD.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtNODTORD.Location = New System.Drawing.Point(651, 88)
        Me.TxtNODTORD.MaxLength = 100
        Me.TxtNODTORD.MaxValue = 999999999999999.0R
        Me.TxtNODTORD.MinValue = 0.0R
        Me.TxtNODTORD.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.AllwaysUp
        Me.TxtNODTORD.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.EnableTrims
        Me.TxtNODTORD.Name = "TxtNODTORD"
        Me.TxtNODTORD.OpenHelpUp = False
        Me.TxtNODTORD.PinCode = False
        Me.TxtNODTORD.Size = New System.Drawing.Size(131, 21)
        Me.TxtNODTORD.TabIndex = 7
        Me.TxtNODTORD.TableName = ""
        Me.TxtNODTORD.Visible = False
        '
        'TxtRelfClm
        '
        Me.TxtRelfClm.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtRelfClm.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtRelfClm.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtRelfClm.AllowHelp = False
        Me.TxtRelfClm.AllowsNegative = False
        Me.TxtRelfClm.AllowsSpaces = True
        Me.TxtRelfClm.AllowType = False
        Me.TxtRelfClm.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Normal
        Me.TxtRelfClm.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtRelfClm.CharCase = False
        Me.TxtRelfClm.conStr = Nothing
        Me.TxtRelfClm.DecimalsPlaces = CType(2, Short)
        Me.TxtRelfClm.EnableHelpButton = False
        Me.TxtRelfClm.ForeColor = System.Drawing.Color.Black
        Me.TxtRelfClm.HasParentCntrl = True
        Me.TxtRelfClm.HelpFieldName = ""
        Me.TxtRelfClm.HelpImage = Nothing
        Me.TxtRelfClm.HelpKeyField = ""
        Me.TxtRelfClm.InActiveBackColor = System.Drawing.Color.White
        Me.TxtRelfClm.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtRelfClm.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtRelfClm.Location = New System.Drawing.Point(318, 358)
        Me.TxtRelfClm.MaxLength = 20
        Me.TxtRelfClm.MaxValue = 999999999999999.0R
        Me.TxtRelfClm.MinValue = 0.0R
        Me.TxtRelfClm.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.AllwaysNumeric
        Me.TxtRelfClm.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.EnableTrims
        Me.TxtRelfClm.Name = "TxtRelfClm"
        Me.TxtRelfClm.OpenHelpUp = False
        Me.TxtRelfClm.PinCode = False
        Me.TxtRelfClm.Size = New System.Drawing.Size(102, 21)
        Me.TxtRelfClm.TabIndex = 22
        Me.TxtRelfClm.TableName = ""
        Me.TxtRelfClm.Text = "0"
        Me.TxtRelfClm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtRelfClm.Visible = False
        '
        'LblRelfClm
        '
        Me.LblRelfClm.AutoSize = True
        Me.LblRelfClm.BackColor = System.Drawing.Color.Transparent
        Me.LblRelfClm.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRelfClm.Location = New System.Drawing.Point(15, 361)
        Me.LblRelfClm.Name = "LblRelfClm"
        Me.LblRelfClm.Size = New System.Drawing.Size(119, 14)
        Me.LblRelfClm.TabIndex = 176
        Me.LblRelfClm.Text = "Relief cliamed in appeal"
        Me.LblRelfClm.Visible = False
        '
        'ChkHpersn
        '
        Me.ChkHpersn.AutoSize = True
        Me.ChkHpersn.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkHpersn.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkHpersn.Location = New System.Drawing.Point(445, 337)
        Me.ChkHpersn.Name = "ChkHpersn"
        Me.ChkHpersn.Size = New System.Drawing.Size(285, 18)
        Me.ChkHpersn.TabIndex = 21
        Me.ChkHpersn.Text = "Whether the appellant wishes to be heard in person ?"
        Me.ChkHpersn.UseVisualStyleBackColor = True
        '
        'ChkSTxAmtDep
        '
        Me.ChkSTxAmtDep.AutoSize = True
        Me.ChkSTxAmtDep.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkSTxAmtDep.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkSTxAmtDep.Location = New System.Drawing.Point(15, 337)
        Me.ChkSTxAmtDep.Name = "ChkSTxAmtDep"
        Me.ChkSTxAmtDep.Size = New System.Drawing.Size(412, 18)
        Me.ChkSTxAmtDep.TabIndex = 20
        Me.ChkSTxAmtDep.Text = "Whether service tax or penalty or interest or all the three have been deposited ?"
        Me.ChkSTxAmtDep.UseVisualStyleBackColor = True
        '
        'TxtVlTxSrvAmt
        '
        Me.TxtVlTxSrvAmt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtVlTxSrvAmt.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtVlTxSrvAmt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtVlTxSrvAmt.AllowHelp = False
        Me.TxtVlTxSrvAmt.AllowsNegative = False
        Me.TxtVlTxSrvAmt.AllowsSpaces = True
        Me.TxtVlTxSrvAmt.AllowType = False
        Me.TxtVlTxSrvAmt.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Normal
        Me.TxtVlTxSrvAmt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtVlTxSrvAmt.CharCase = False
        Me.TxtVlTxSrvAmt.conStr = Nothing
        Me.TxtVlTxSrvAmt.DecimalsPlaces = CType(2, Short)
        Me.TxtVlTxSrvAmt.EnableHelpButton = False
        Me.TxtVlTxSrvAmt.ForeColor = System.Drawing.Color.Black
        Me.TxtVlTxSrvAmt.HasParentCntrl = True
        Me.TxtVlTxSrvAmt.HelpFieldName = ""
        Me.TxtVlTxSrvAmt.HelpImage = Nothing
        Me.TxtVlTxSrvAmt.HelpKeyField = ""
        Me.TxtVlTxSrvAmt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtVlTxSrvAmt.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtVlTxSrvAmt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtVlTxSrvAmt.Location = New System.Drawing.Point(318, 313)
        Me.TxtVlTxSrvAmt.MaxLength = 20
        Me.TxtVlTxSrvAmt.MaxValue = 999999999999999.0R
        Me.TxtVlTxSrvAmt.MinValue = 0.0R
        Me.TxtVlTxSrvAmt.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.AllwaysNumeric
        Me.TxtVlTxSrvAmt.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.EnableTrims
        Me.TxtVlTxSrvAmt.Name = "TxtVlTxSrvAmt"
        Me.TxtVlTxSrvAmt.OpenHelpUp = False
        Me.TxtVlTxSrvAmt.PinCode = False
        Me.TxtVlTxSrvAmt.Size = New System.Drawing.Size(102, 21)
        Me.TxtVlTxSrvAmt.TabIndex = 19
        Me.TxtVlTxSrvAmt.TableName = ""
        Me.TxtVlTxSrvAmt.Text = "0"
        Me.TxtVlTxSrvAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblVlTxSrvAmt
        '
        Me.LblVlTxSrvAmt.AutoSize = True
        Me.LblVlTxSrvAmt.BackColor = System.Drawing.Color.Transparent
        Me.LblVlTxSrvAmt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblVlTxSrvAmt.Location = New System.Drawing.Point(15, 316)
        Me.LblVlTxSrvAmt.Name = "LblVlTxSrvAmt"
        Me.LblVlTxSrvAmt.Size = New System.Drawing.Size(211, 14)
        Me.LblVlTxSrvAmt.TabIndex = 172
        Me.LblVlTxSrvAmt.Text = "Value of the taxable service for the period"
        '
        'TxtPnltAmt
        '
        Me.TxtPnltAmt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtPnltAmt.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPnltAmt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtPnltAmt.AllowHelp = False
        Me.TxtPnltAmt.AllowsNegative = False
        Me.TxtPnltAmt.AllowsSpaces = True
        Me.TxtPnltAmt.AllowType = False
        Me.TxtPnltAmt.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Normal
        Me.TxtPnltAmt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtPnltAmt.CharCase = False
        Me.TxtPnltAmt.conStr = Nothing
        Me.TxtPnltAmt.DecimalsPlaces = CType(2, Short)
        Me.TxtPnltAmt.EnableHelpButton = False
        Me.TxtPnltAmt.ForeColor = System.Drawing.Color.Black
        Me.TxtPnltAmt.HasParentCntrl = True
        Me.TxtPnltAmt.HelpFieldName = ""
        Me.TxtPnltAmt.HelpImage = Nothing
        Me.TxtPnltAmt.HelpKeyField = ""
        Me.TxtPnltAmt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPnltAmt.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPnltAmt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtPnltAmt.Location = New System.Drawing.Point(580, 289)
        Me.TxtPnltAmt.MaxLength = 20
        Me.TxtPnltAmt.MaxValue = 999999999999999.0R
        Me.TxtPnltAmt.MinValue = 0.0R
        Me.TxtPnltAmt.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.AllwaysNumeric
        Me.TxtPnltAmt.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.EnableTrims
        Me.TxtPnltAmt.Name = "TxtPnltAmt"
        Me.TxtPnltAmt.OpenHelpUp = False
        Me.TxtPnltAmt.PinCode = False
        Me.TxtPnltAmt.Size = New System.Drawing.Size(102, 21)
        Me.TxtPnltAmt.TabIndex = 18
        Me.TxtPnltAmt.TableName = ""
        Me.TxtPnltAmt.Text = "0"
        Me.TxtPnltAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(457, 292)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(95, 14)
        Me.Label15.TabIndex = 170
        Me.Label15.Text = "Amount of penalty"
        '
        'Label14
        '
        Me.Label14.AllowDrop = True
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(273, 244)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(31, 14)
        Me.Label14.TabIndex = 168
        Me.Label14.Text = "From"
        '
        'TxtDispTo
        '
        Me.TxtDispTo.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtDispTo.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtDispTo.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtDispTo.AllowHelp = False
        Me.TxtDispTo.AllowsNegative = False
        Me.TxtDispTo.AllowsSpaces = True
        Me.TxtDispTo.AllowType = False
        Me.TxtDispTo.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtDispTo.BackColor = System.Drawing.Color.White
        Me.TxtDispTo.CharCase = True
        Me.TxtDispTo.conStr = Nothing
        Me.TxtDispTo.DecimalsPlaces = CType(0, Short)
        Me.TxtDispTo.EnableHelpButton = False
        Me.TxtDispTo.ForeColor = System.Drawing.Color.Black
        Me.TxtDispTo.HasParentCntrl = True
        Me.TxtDispTo.HelpFieldName = ""
        Me.TxtDispTo.HelpImage = Nothing
        Me.TxtDispTo.HelpKeyField = ""
        Me.TxtDispTo.InActiveBackColor = System.Drawing.Color.White
        Me.TxtDispTo.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtDispTo.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtDispTo.Location = New System.Drawing.Point(458, 241)
        Me.TxtDispTo.MaxLength = 100
        Me.TxtDispTo.MaxValue = 999999999999999.0R
        Me.TxtDispTo.MinValue = 0.0R
        Me.TxtDispTo.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.AllwaysUp
        Me.TxtDispTo.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.EnableTrims
        Me.TxtDispTo.Name = "TxtDispTo"
        Me.TxtDispTo.OpenHelpUp = False
        Me.TxtDispTo.PinCode = False
        Me.TxtDispTo.Size = New System.Drawing.Size(102, 21)
        Me.TxtDispTo.TabIndex = 14
        Me.TxtDispTo.TableName = ""
        '
        'Label12
        '
        Me.Label12.AllowDrop = True
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(430, 244)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(16, 14)
        Me.Label12.TabIndex = 167
        Me.Label12.Text = "to"
        '
        'TxtDispFrom
        '
        Me.TxtDispFrom.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtDispFrom.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtDispFrom.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtDispFrom.AllowHelp = False
        Me.TxtDispFrom.AllowsNegative = False
        Me.TxtDispFrom.AllowsSpaces = True
        Me.TxtDispFrom.AllowType = False
        Me.TxtDispFrom.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtDispFrom.BackColor = System.Drawing.Color.White
        Me.TxtDispFrom.CharCase = True
        Me.TxtDispFrom.conStr = Nothing
        Me.TxtDispFrom.DecimalsPlaces = CType(0, Short)
        Me.TxtDispFrom.EnableHelpButton = False
        Me.TxtDispFrom.ForeColor = System.Drawing.Color.Black
        Me.TxtDispFrom.HasParentCntrl = True
        Me.TxtDispFrom.HelpFieldName = ""
        Me.TxtDispFrom.HelpImage = Nothing
        Me.TxtDispFrom.HelpKeyField = ""
        Me.TxtDispFrom.InActiveBackColor = System.Drawing.Color.White
        Me.TxtDispFrom.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtDispFrom.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtDispFrom.Location = New System.Drawing.Point(318, 241)
        Me.TxtDispFrom.MaxLength = 100
        Me.TxtDispFrom.MaxValue = 999999999999999.0R
        Me.TxtDispFrom.MinValue = 0.0R
        Me.TxtDispFrom.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.AllwaysUp
        Me.TxtDispFrom.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.EnableTrims
        Me.TxtDispFrom.Name = "TxtDispFrom"
        Me.TxtDispFrom.OpenHelpUp = False
        Me.TxtDispFrom.PinCode = False
        Me.TxtDispFrom.Size = New System.Drawing.Size(102, 21)
        Me.TxtDispFrom.TabIndex = 13
        Me.TxtDispFrom.TableName = ""
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(15, 244)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(88, 14)
        Me.Label13.TabIndex = 165
        Me.Label13.Text = "Period of dispute"
        '
        'TxtAplYr
        '
        Me.TxtAplYr.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtAplYr.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAplYr.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtAplYr.AllowHelp = False
        Me.TxtAplYr.AllowsNegative = False
        Me.TxtAplYr.AllowsSpaces = True
        Me.TxtAplYr.AllowType = False
        Me.TxtAplYr.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtAplYr.BackColor = System.Drawing.Color.White
        Me.TxtAplYr.CharCase = True
        Me.TxtAplYr.conStr = Nothing
        Me.TxtAplYr.DecimalsPlaces = CType(0, Short)
        Me.TxtAplYr.EnableHelpButton = False
        Me.TxtAplYr.ForeColor = System.Drawing.Color.Black
        Me.TxtAplYr.HasParentCntrl = True
        Me.TxtAplYr.HelpFieldName = ""
        Me.TxtAplYr.HelpImage = Nothing
        Me.TxtAplYr.HelpKeyField = ""
        Me.TxtAplYr.InActiveBackColor = System.Drawing.Color.White
        Me.TxtAplYr.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAplYr.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtAplYr.Location = New System.Drawing.Point(458, 24)
        Me.TxtAplYr.MaxLength = 100
        Me.TxtAplYr.MaxValue = 999999999999999.0R
        Me.TxtAplYr.MinValue = 0.0R
        Me.TxtAplYr.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.AllwaysUp
        Me.TxtAplYr.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.EnableTrims
        Me.TxtAplYr.Name = "TxtAplYr"
        Me.TxtAplYr.OpenHelpUp = False
        Me.TxtAplYr.PinCode = False
        Me.TxtAplYr.Size = New System.Drawing.Size(101, 21)
        Me.TxtAplYr.TabIndex = 4
        Me.TxtAplYr.TableName = ""
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(428, 27)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(19, 15)
        Me.Label26.TabIndex = 163
        Me.Label26.Text = "Of"
        '
        'TxtIntAmt
        '
        Me.TxtIntAmt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtIntAmt.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIntAmt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtIntAmt.AllowHelp = False
        Me.TxtIntAmt.AllowsNegative = False
        Me.TxtIntAmt.AllowsSpaces = True
        Me.TxtIntAmt.AllowType = False
        Me.TxtIntAmt.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Normal
        Me.TxtIntAmt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtIntAmt.CharCase = False
        Me.TxtIntAmt.conStr = Nothing
        Me.TxtIntAmt.DecimalsPlaces = CType(2, Short)
        Me.TxtIntAmt.EnableHelpButton = False
        Me.TxtIntAmt.ForeColor = System.Drawing.Color.Black
        Me.TxtIntAmt.HasParentCntrl = True
        Me.TxtIntAmt.HelpFieldName = ""
        Me.TxtIntAmt.HelpImage = Nothing
        Me.TxtIntAmt.HelpKeyField = ""
        Me.TxtIntAmt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtIntAmt.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIntAmt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtIntAmt.Location = New System.Drawing.Point(580, 265)
        Me.TxtIntAmt.MaxLength = 20
        Me.TxtIntAmt.MaxValue = 999999999999999.0R
        Me.TxtIntAmt.MinValue = 0.0R
        Me.TxtIntAmt.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.AllwaysNumeric
        Me.TxtIntAmt.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.EnableTrims
        Me.TxtIntAmt.Name = "TxtIntAmt"
        Me.TxtIntAmt.OpenHelpUp = False
        Me.TxtIntAmt.PinCode = False
        Me.TxtIntAmt.Size = New System.Drawing.Size(102, 21)
        Me.TxtIntAmt.TabIndex = 17
        Me.TxtIntAmt.TableName = ""
        Me.TxtIntAmt.Text = "0"
        Me.TxtIntAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(457, 268)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(96, 14)
        Me.Label16.TabIndex = 161
        Me.Label16.Text = "Amount of interest"
        '
        'TxtPlace1
        '
        Me.TxtPlace1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtPlace1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPlace1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtPlace1.AllowHelp = False
        Me.TxtPlace1.AllowsNegative = False
        Me.TxtPlace1.AllowsSpaces = True
        Me.TxtPlace1.AllowType = False
        Me.TxtPlace1.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtPlace1.BackColor = System.Drawing.Color.White
        Me.TxtPlace1.CharCase = True
        Me.TxtPlace1.conStr = Nothing
        Me.TxtPlace1.DecimalsPlaces = CType(0, Short)
        Me.TxtPlace1.EnableHelpButton = False
        Me.TxtPlace1.ForeColor = System.Drawing.Color.Black
        Me.TxtPlace1.HasParentCntrl = True
        Me.TxtPlace1.HelpFieldName = ""
        Me.TxtPlace1.HelpImage = Nothing
        Me.TxtPlace1.HelpKeyField = ""
        Me.TxtPlace1.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPlace1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPlace1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtPlace1.Location = New System.Drawing.Point(318, 428)
        Me.TxtPlace1.MaxLength = 100
        Me.TxtPlace1.MaxValue = 999999999999999.0R
        Me.TxtPlace1.MinValue = 0.0R
        Me.TxtPlace1.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.AllwaysUp
        Me.TxtPlace1.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.EnableTrims
        Me.TxtPlace1.Name = "TxtPlace1"
        Me.TxtPlace1.OpenHelpUp = False
        Me.TxtPlace1.PinCode = False
        Me.TxtPlace1.Size = New System.Drawing.Size(157, 21)
        Me.TxtPlace1.TabIndex = 24
        Me.TxtPlace1.TableName = ""
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(15, 428)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(33, 14)
        Me.Label17.TabIndex = 159
        Me.Label17.Text = "Place"
        '
        'TxtGrndApl
        '
        Me.TxtGrndApl.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGrndApl.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGrndApl.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGrndApl.AllowHelp = False
        Me.TxtGrndApl.AllowsNegative = False
        Me.TxtGrndApl.AllowsSpaces = True
        Me.TxtGrndApl.AllowType = False
        Me.TxtGrndApl.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtGrndApl.BackColor = System.Drawing.Color.White
        Me.TxtGrndApl.CharCase = True
        Me.TxtGrndApl.conStr = Nothing
        Me.TxtGrndApl.DecimalsPlaces = CType(0, Short)
        Me.TxtGrndApl.EnableHelpButton = False
        Me.TxtGrndApl.ForeColor = System.Drawing.Color.Black
        Me.TxtGrndApl.HasParentCntrl = True
        Me.TxtGrndApl.HelpFieldName = ""
        Me.TxtGrndApl.HelpImage = Nothing
        Me.TxtGrndApl.HelpKeyField = ""
        Me.TxtGrndApl.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGrndApl.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGrndApl.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGrndApl.Location = New System.Drawing.Point(318, 381)
        Me.TxtGrndApl.MaxLength = 255
        Me.TxtGrndApl.MaxValue = 999999999999999.0R
        Me.TxtGrndApl.MinValue = 0.0R
        Me.TxtGrndApl.Multiline = True
        Me.TxtGrndApl.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.AllwaysUp
        Me.TxtGrndApl.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.EnableTrims
        Me.TxtGrndApl.Name = "TxtGrndApl"
        Me.TxtGrndApl.OpenHelpUp = False
        Me.TxtGrndApl.PinCode = False
        Me.TxtGrndApl.Size = New System.Drawing.Size(464, 45)
        Me.TxtGrndApl.TabIndex = 23
        Me.TxtGrndApl.TableName = ""
        '
        'LblGrndApl
        '
        Me.LblGrndApl.AutoSize = True
        Me.LblGrndApl.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGrndApl.Location = New System.Drawing.Point(15, 396)
        Me.LblGrndApl.Name = "LblGrndApl"
        Me.LblGrndApl.Size = New System.Drawing.Size(149, 14)
        Me.LblGrndApl.TabIndex = 157
        Me.LblGrndApl.Text = "Grounds of appeal / objection"
        '
        'TxtAplNo
        '
        Me.TxtAplNo.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtAplNo.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAplNo.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtAplNo.AllowHelp = False
        Me.TxtAplNo.AllowsNegative = False
        Me.TxtAplNo.AllowsSpaces = True
        Me.TxtAplNo.AllowType = False
        Me.TxtAplNo.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtAplNo.BackColor = System.Drawing.Color.White
        Me.TxtAplNo.CharCase = True
        Me.TxtAplNo.conStr = Nothing
        Me.TxtAplNo.DecimalsPlaces = CType(0, Short)
        Me.TxtAplNo.EnableHelpButton = False
        Me.TxtAplNo.ForeColor = System.Drawing.Color.Black
        Me.TxtAplNo.HasParentCntrl = True
        Me.TxtAplNo.HelpFieldName = ""
        Me.TxtAplNo.HelpImage = Nothing
        Me.TxtAplNo.HelpKeyField = ""
        Me.TxtAplNo.InActiveBackColor = System.Drawing.Color.White
        Me.TxtAplNo.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAplNo.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtAplNo.Location = New System.Drawing.Point(318, 24)
        Me.TxtAplNo.MaxLength = 100
        Me.TxtAplNo.MaxValue = 999999999999999.0R
        Me.TxtAplNo.MinValue = 0.0R
        Me.TxtAplNo.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.AllwaysUp
        Me.TxtAplNo.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.EnableTrims
        Me.TxtAplNo.Name = "TxtAplNo"
        Me.TxtAplNo.OpenHelpUp = False
        Me.TxtAplNo.PinCode = False
        Me.TxtAplNo.Size = New System.Drawing.Size(101, 21)
        Me.TxtAplNo.TabIndex = 3
        Me.TxtAplNo.TableName = ""
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(15, 27)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(60, 14)
        Me.Label19.TabIndex = 155
        Me.Label19.Text = "Appeal No."
        '
        'TxtNotcAddr
        '
        Me.TxtNotcAddr.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtNotcAddr.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtNotcAddr.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtNotcAddr.AllowHelp = False
        Me.TxtNotcAddr.AllowsNegative = False
        Me.TxtNotcAddr.AllowsSpaces = True
        Me.TxtNotcAddr.AllowType = False
        Me.TxtNotcAddr.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtNotcAddr.BackColor = System.Drawing.Color.White
        Me.TxtNotcAddr.CharCase = True
        Me.TxtNotcAddr.conStr = Nothing
        Me.TxtNotcAddr.DecimalsPlaces = CType(0, Short)
        Me.TxtNotcAddr.EnableHelpButton = False
        Me.TxtNotcAddr.ForeColor = System.Drawing.Color.Black
        Me.TxtNotcAddr.HasParentCntrl = True
        Me.TxtNotcAddr.HelpFieldName = ""
        Me.TxtNotcAddr.HelpImage = Nothing
        Me.TxtNotcAddr.HelpKeyField = ""
        Me.TxtNotcAddr.InActiveBackColor = System.Drawing.Color.White
        Me.TxtNotcAddr.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtNotcAddr.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtNotcAddr.Location = New System.Drawing.Point(318, 160)
        Me.TxtNotcAddr.MaxLength = 255
        Me.TxtNotcAddr.MaxValue = 999999999999999.0R
        Me.TxtNotcAddr.MinValue = 0.0R
        Me.TxtNotcAddr.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.AllwaysUp
        Me.TxtNotcAddr.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.EnableTrims
        Me.TxtNotcAddr.Name = "TxtNotcAddr"
        Me.TxtNotcAddr.OpenHelpUp = False
        Me.TxtNotcAddr.PinCode = False
        Me.TxtNotcAddr.Size = New System.Drawing.Size(464, 21)
        Me.TxtNotcAddr.TabIndex = 10
        Me.TxtNotcAddr.TableName = ""
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(15, 163)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(252, 14)
        Me.Label20.TabIndex = 153
        Me.Label20.Text = "Address to which notices may be sent to appellant"
        '
        'TxtDesgAdr
        '
        Me.TxtDesgAdr.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtDesgAdr.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtDesgAdr.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtDesgAdr.AllowHelp = False
        Me.TxtDesgAdr.AllowsNegative = False
        Me.TxtDesgAdr.AllowsSpaces = True
        Me.TxtDesgAdr.AllowType = False
        Me.TxtDesgAdr.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtDesgAdr.BackColor = System.Drawing.Color.White
        Me.TxtDesgAdr.CharCase = True
        Me.TxtDesgAdr.conStr = Nothing
        Me.TxtDesgAdr.DecimalsPlaces = CType(0, Short)
        Me.TxtDesgAdr.EnableHelpButton = False
        Me.TxtDesgAdr.ForeColor = System.Drawing.Color.Black
        Me.TxtDesgAdr.HasParentCntrl = True
        Me.TxtDesgAdr.HelpFieldName = ""
        Me.TxtDesgAdr.HelpImage = Nothing
        Me.TxtDesgAdr.HelpKeyField = ""
        Me.TxtDesgAdr.InActiveBackColor = System.Drawing.Color.White
        Me.TxtDesgAdr.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtDesgAdr.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtDesgAdr.Location = New System.Drawing.Point(318, 47)
        Me.TxtDesgAdr.MaxLength = 255
        Me.TxtDesgAdr.MaxValue = 999999999999999.0R
        Me.TxtDesgAdr.MinValue = 0.0R
        Me.TxtDesgAdr.Multiline = True
        Me.TxtDesgAdr.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.AllwaysUp
        Me.TxtDesgAdr.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.EnableTrims
        Me.TxtDesgAdr.Name = "TxtDesgAdr"
        Me.TxtDesgAdr.OpenHelpUp = False
        Me.TxtDesgAdr.PinCode = False
        Me.TxtDesgAdr.Size = New System.Drawing.Size(464, 38)
        Me.TxtDesgAdr.TabIndex = 5
        Me.TxtDesgAdr.TableName = ""
        '
        'LblDesgAdr
        '
        Me.LblDesgAdr.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDesgAdr.Location = New System.Drawing.Point(15, 51)
        Me.LblDesgAdr.Name = "LblDesgAdr"
        Me.LblDesgAdr.Size = New System.Drawing.Size(299, 31)
        Me.LblDesgAdr.TabIndex = 151
        Me.LblDesgAdr.Text = "Designation and address of the officer passing the decision or order appealed aga" & _
            "inst and the date of decision or order"
        '
        'TxtRfndAmt
        '
        Me.TxtRfndAmt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtRfndAmt.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtRfndAmt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtRfndAmt.AllowHelp = False
        Me.TxtRfndAmt.AllowsNegative = False
        Me.TxtRfndAmt.AllowsSpaces = True
        Me.TxtRfndAmt.AllowType = False
        Me.TxtRfndAmt.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Normal
        Me.TxtRfndAmt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtRfndAmt.CharCase = False
        Me.TxtRfndAmt.conStr = Nothing
        Me.TxtRfndAmt.DecimalsPlaces = CType(2, Short)
        Me.TxtRfndAmt.EnableHelpButton = False
        Me.TxtRfndAmt.ForeColor = System.Drawing.Color.Black
        Me.TxtRfndAmt.HasParentCntrl = True
        Me.TxtRfndAmt.HelpFieldName = ""
        Me.TxtRfndAmt.HelpImage = Nothing
        Me.TxtRfndAmt.HelpKeyField = ""
        Me.TxtRfndAmt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtRfndAmt.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtRfndAmt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtRfndAmt.Location = New System.Drawing.Point(318, 289)
        Me.TxtRfndAmt.MaxLength = 20
        Me.TxtRfndAmt.MaxValue = 999999999999999.0R
        Me.TxtRfndAmt.MinValue = 0.0R
        Me.TxtRfndAmt.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.AllwaysNumeric
        Me.TxtRfndAmt.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.EnableTrims
        Me.TxtRfndAmt.Name = "TxtRfndAmt"
        Me.TxtRfndAmt.OpenHelpUp = False
        Me.TxtRfndAmt.PinCode = False
        Me.TxtRfndAmt.Size = New System.Drawing.Size(102, 21)
        Me.TxtRfndAmt.TabIndex = 16
        Me.TxtRfndAmt.TableName = ""
        Me.TxtRfndAmt.Text = "0"
        Me.TxtRfndAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(15, 292)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(235, 14)
        Me.Label22.TabIndex = 149
        Me.Label22.Text = "Amount of refund, if any, claimed for the period"
        '
        'TxtSTaxAmt1
        '
        Me.TxtSTaxAmt1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtSTaxAmt1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSTaxAmt1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtSTaxAmt1.AllowHelp = False
        Me.TxtSTaxAmt1.AllowsNegative = False
        Me.TxtSTaxAmt1.AllowsSpaces = True
        Me.TxtSTaxAmt1.AllowType = False
        Me.TxtSTaxAmt1.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Normal
        Me.TxtSTaxAmt1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtSTaxAmt1.CharCase = False
        Me.TxtSTaxAmt1.conStr = Nothing
        Me.TxtSTaxAmt1.DecimalsPlaces = CType(2, Short)
        Me.TxtSTaxAmt1.EnableHelpButton = False
        Me.TxtSTaxAmt1.ForeColor = System.Drawing.Color.Black
        Me.TxtSTaxAmt1.HasParentCntrl = True
        Me.TxtSTaxAmt1.HelpFieldName = ""
        Me.TxtSTaxAmt1.HelpImage = Nothing
        Me.TxtSTaxAmt1.HelpKeyField = ""
        Me.TxtSTaxAmt1.InActiveBackColor = System.Drawing.Color.White
        Me.TxtSTaxAmt1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSTaxAmt1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtSTaxAmt1.Location = New System.Drawing.Point(318, 265)
        Me.TxtSTaxAmt1.MaxLength = 20
        Me.TxtSTaxAmt1.MaxValue = 999999999999999.0R
        Me.TxtSTaxAmt1.MinValue = 0.0R
        Me.TxtSTaxAmt1.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.AllwaysNumeric
        Me.TxtSTaxAmt1.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.EnableTrims
        Me.TxtSTaxAmt1.Name = "TxtSTaxAmt1"
        Me.TxtSTaxAmt1.OpenHelpUp = False
        Me.TxtSTaxAmt1.PinCode = False
        Me.TxtSTaxAmt1.Size = New System.Drawing.Size(102, 21)
        Me.TxtSTaxAmt1.TabIndex = 15
        Me.TxtSTaxAmt1.TableName = ""
        Me.TxtSTaxAmt1.Text = "0"
        Me.TxtSTaxAmt1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(15, 268)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(271, 14)
        Me.Label23.TabIndex = 147
        Me.Label23.Text = "Amount of service tax, if any, demanded for the period"
        '
        'DtComm
        '
        Me.DtComm.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtComm.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtComm.ActiveForeColor = System.Drawing.Color.Red
        Me.DtComm.AllowBlank = True
        Me.DtComm.BackColor = System.Drawing.Color.White
        Me.DtComm.CalOnUp = False
        Me.DtComm.calVisible = False
        Me.DtComm.ForeColor = System.Drawing.Color.Black
        Me.DtComm.InActiveBackColor = System.Drawing.Color.White
        Me.DtComm.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtComm.InActiveForeColor = System.Drawing.Color.Black
        Me.DtComm.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtComm.Location = New System.Drawing.Point(318, 88)
        Me.DtComm.Mask = "00/00/0000"
        Me.DtComm.MaxDate = New Date(CType(0, Long))
        Me.DtComm.MinDate = New Date(CType(0, Long))
        Me.DtComm.Name = "DtComm"
        Me.DtComm.ShowCalButton = False
        Me.DtComm.Size = New System.Drawing.Size(68, 21)
        Me.DtComm.TabIndex = 6
        Me.DtComm.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtComm.ToolTipText = "Invalid Date !!"
        Me.DtComm.ValidatingType = GetType(Date)
        '
        'LblDtComm
        '
        Me.LblDtComm.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDtComm.Location = New System.Drawing.Point(15, 84)
        Me.LblDtComm.Name = "LblDtComm"
        Me.LblDtComm.Size = New System.Drawing.Size(299, 29)
        Me.LblDtComm.TabIndex = 9
        Me.LblDtComm.Text = "Date of communication of the decision or order appealed against to the appellant"
        '
        'PnlASTR12Ent
        '
        Me.PnlASTR12Ent.Controls.Add(Me.PnlASTR2)
        Me.PnlASTR12Ent.Controls.Add(Me.TxtDUTYAMT)
        Me.PnlASTR12Ent.Controls.Add(Me.Label7)
        Me.PnlASTR12Ent.Controls.Add(Me.TxtPlace)
        Me.PnlASTR12Ent.Controls.Add(Me.Label6)
        Me.PnlASTR12Ent.Controls.Add(Me.TxtRECPTDET)
        Me.PnlASTR12Ent.Controls.Add(Me.Label5)
        Me.PnlASTR12Ent.Controls.Add(Me.TxtSERVCNTR)
        Me.PnlASTR12Ent.Controls.Add(Me.Label4)
        Me.PnlASTR12Ent.Controls.Add(Me.TxtSERVCNM)
        Me.PnlASTR12Ent.Controls.Add(Me.Label3)
        Me.PnlASTR12Ent.Controls.Add(Me.TxtADDRCOMS)
        Me.PnlASTR12Ent.Controls.Add(Me.Label2)
        Me.PnlASTR12Ent.Controls.Add(Me.TxtECESAMT)
        Me.PnlASTR12Ent.Controls.Add(Me.Label1)
        Me.PnlASTR12Ent.Controls.Add(Me.TxtSTaxAmt)
        Me.PnlASTR12Ent.Controls.Add(Me.Label271)
        Me.PnlASTR12Ent.Controls.Add(Me.DtClaim)
        Me.PnlASTR12Ent.Controls.Add(Me.TxtDocEncl)
        Me.PnlASTR12Ent.Controls.Add(Me.Label241)
        Me.PnlASTR12Ent.Controls.Add(Me.Label239)
        Me.PnlASTR12Ent.Location = New System.Drawing.Point(5, 4)
        Me.PnlASTR12Ent.Name = "PnlASTR12Ent"
        Me.PnlASTR12Ent.Size = New System.Drawing.Size(778, 439)
        Me.PnlASTR12Ent.TabIndex = 1
        Me.PnlASTR12Ent.Visible = False
        '
        'PnlASTR2
        '
        Me.PnlASTR2.Controls.Add(Me.Label11)
        Me.PnlASTR2.Controls.Add(Me.Label10)
        Me.PnlASTR2.Controls.Add(Me.Label9)
        Me.PnlASTR2.Controls.Add(Me.TxtWRKNNO)
        Me.PnlASTR2.Controls.Add(Me.TxtPERMCNO)
        Me.PnlASTR2.Controls.Add(Me.DtWork)
        Me.PnlASTR2.Controls.Add(Me.DtPerm)
        Me.PnlASTR2.Controls.Add(Me.Label8)
        Me.PnlASTR2.Location = New System.Drawing.Point(14, 380)
        Me.PnlASTR2.Name = "PnlASTR2"
        Me.PnlASTR2.Size = New System.Drawing.Size(756, 54)
        Me.PnlASTR2.TabIndex = 11
        Me.PnlASTR2.Visible = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(396, 33)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(33, 15)
        Me.Label11.TabIndex = 169
        Me.Label11.Text = "Date"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(396, 6)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(33, 15)
        Me.Label10.TabIndex = 168
        Me.Label10.Text = "Date"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(17, 33)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(173, 15)
        Me.Label9.TabIndex = 167
        Me.Label9.Text = "Working under Notification No."
        '
        'TxtWRKNNO
        '
        Me.TxtWRKNNO.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtWRKNNO.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtWRKNNO.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtWRKNNO.AllowHelp = False
        Me.TxtWRKNNO.AllowsNegative = False
        Me.TxtWRKNNO.AllowsSpaces = True
        Me.TxtWRKNNO.AllowType = False
        Me.TxtWRKNNO.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtWRKNNO.BackColor = System.Drawing.Color.White
        Me.TxtWRKNNO.CharCase = True
        Me.TxtWRKNNO.conStr = Nothing
        Me.TxtWRKNNO.DecimalsPlaces = CType(0, Short)
        Me.TxtWRKNNO.EnableHelpButton = False
        Me.TxtWRKNNO.ForeColor = System.Drawing.Color.Black
        Me.TxtWRKNNO.HasParentCntrl = True
        Me.TxtWRKNNO.HelpFieldName = ""
        Me.TxtWRKNNO.HelpImage = Nothing
        Me.TxtWRKNNO.HelpKeyField = ""
        Me.TxtWRKNNO.InActiveBackColor = System.Drawing.Color.White
        Me.TxtWRKNNO.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtWRKNNO.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtWRKNNO.Location = New System.Drawing.Point(233, 30)
        Me.TxtWRKNNO.MaxLength = 100
        Me.TxtWRKNNO.MaxValue = 999999999999999.0R
        Me.TxtWRKNNO.MinValue = 0.0R
        Me.TxtWRKNNO.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.AllwaysUp
        Me.TxtWRKNNO.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.EnableTrims
        Me.TxtWRKNNO.Name = "TxtWRKNNO"
        Me.TxtWRKNNO.OpenHelpUp = False
        Me.TxtWRKNNO.PinCode = False
        Me.TxtWRKNNO.Size = New System.Drawing.Size(157, 21)
        Me.TxtWRKNNO.TabIndex = 3
        Me.TxtWRKNNO.TableName = ""
        '
        'TxtPERMCNO
        '
        Me.TxtPERMCNO.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtPERMCNO.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPERMCNO.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtPERMCNO.AllowHelp = False
        Me.TxtPERMCNO.AllowsNegative = False
        Me.TxtPERMCNO.AllowsSpaces = True
        Me.TxtPERMCNO.AllowType = False
        Me.TxtPERMCNO.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtPERMCNO.BackColor = System.Drawing.Color.White
        Me.TxtPERMCNO.CharCase = True
        Me.TxtPERMCNO.conStr = Nothing
        Me.TxtPERMCNO.DecimalsPlaces = CType(0, Short)
        Me.TxtPERMCNO.EnableHelpButton = False
        Me.TxtPERMCNO.ForeColor = System.Drawing.Color.Black
        Me.TxtPERMCNO.HasParentCntrl = True
        Me.TxtPERMCNO.HelpFieldName = ""
        Me.TxtPERMCNO.HelpImage = Nothing
        Me.TxtPERMCNO.HelpKeyField = ""
        Me.TxtPERMCNO.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPERMCNO.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPERMCNO.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtPERMCNO.Location = New System.Drawing.Point(233, 3)
        Me.TxtPERMCNO.MaxLength = 100
        Me.TxtPERMCNO.MaxValue = 999999999999999.0R
        Me.TxtPERMCNO.MinValue = 0.0R
        Me.TxtPERMCNO.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.AllwaysUp
        Me.TxtPERMCNO.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.EnableTrims
        Me.TxtPERMCNO.Name = "TxtPERMCNO"
        Me.TxtPERMCNO.OpenHelpUp = False
        Me.TxtPERMCNO.PinCode = False
        Me.TxtPERMCNO.Size = New System.Drawing.Size(157, 21)
        Me.TxtPERMCNO.TabIndex = 1
        Me.TxtPERMCNO.TableName = ""
        '
        'DtWork
        '
        Me.DtWork.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtWork.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtWork.ActiveForeColor = System.Drawing.Color.Red
        Me.DtWork.AllowBlank = True
        Me.DtWork.BackColor = System.Drawing.Color.White
        Me.DtWork.CalOnUp = False
        Me.DtWork.calVisible = False
        Me.DtWork.ForeColor = System.Drawing.Color.Black
        Me.DtWork.InActiveBackColor = System.Drawing.Color.White
        Me.DtWork.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtWork.InActiveForeColor = System.Drawing.Color.Black
        Me.DtWork.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtWork.Location = New System.Drawing.Point(439, 30)
        Me.DtWork.Mask = "00/00/0000"
        Me.DtWork.MaxDate = New Date(CType(0, Long))
        Me.DtWork.MinDate = New Date(CType(0, Long))
        Me.DtWork.Name = "DtWork"
        Me.DtWork.ShowCalButton = False
        Me.DtWork.Size = New System.Drawing.Size(68, 21)
        Me.DtWork.TabIndex = 4
        Me.DtWork.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtWork.ToolTipText = "Invalid Date !!"
        Me.DtWork.ValidatingType = GetType(Date)
        '
        'DtPerm
        '
        Me.DtPerm.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtPerm.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtPerm.ActiveForeColor = System.Drawing.Color.Red
        Me.DtPerm.AllowBlank = True
        Me.DtPerm.BackColor = System.Drawing.Color.White
        Me.DtPerm.CalOnUp = False
        Me.DtPerm.calVisible = False
        Me.DtPerm.ForeColor = System.Drawing.Color.Black
        Me.DtPerm.InActiveBackColor = System.Drawing.Color.White
        Me.DtPerm.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtPerm.InActiveForeColor = System.Drawing.Color.Black
        Me.DtPerm.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtPerm.Location = New System.Drawing.Point(439, 3)
        Me.DtPerm.Mask = "00/00/0000"
        Me.DtPerm.MaxDate = New Date(CType(0, Long))
        Me.DtPerm.MinDate = New Date(CType(0, Long))
        Me.DtPerm.Name = "DtPerm"
        Me.DtPerm.ShowCalButton = False
        Me.DtPerm.Size = New System.Drawing.Size(68, 21)
        Me.DtPerm.TabIndex = 2
        Me.DtPerm.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtPerm.ToolTipText = "Invalid Date !!"
        Me.DtPerm.ValidatingType = GetType(Date)
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(17, 6)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(175, 15)
        Me.Label8.TabIndex = 163
        Me.Label8.Text = "Permission granted vide C.No."
        '
        'TxtDUTYAMT
        '
        Me.TxtDUTYAMT.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtDUTYAMT.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtDUTYAMT.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtDUTYAMT.AllowHelp = False
        Me.TxtDUTYAMT.AllowsNegative = False
        Me.TxtDUTYAMT.AllowsSpaces = True
        Me.TxtDUTYAMT.AllowType = False
        Me.TxtDUTYAMT.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Normal
        Me.TxtDUTYAMT.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtDUTYAMT.CharCase = False
        Me.TxtDUTYAMT.conStr = Nothing
        Me.TxtDUTYAMT.DecimalsPlaces = CType(2, Short)
        Me.TxtDUTYAMT.EnableHelpButton = False
        Me.TxtDUTYAMT.ForeColor = System.Drawing.Color.Black
        Me.TxtDUTYAMT.HasParentCntrl = True
        Me.TxtDUTYAMT.HelpFieldName = ""
        Me.TxtDUTYAMT.HelpImage = Nothing
        Me.TxtDUTYAMT.HelpKeyField = ""
        Me.TxtDUTYAMT.InActiveBackColor = System.Drawing.Color.White
        Me.TxtDUTYAMT.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtDUTYAMT.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtDUTYAMT.Location = New System.Drawing.Point(448, 171)
        Me.TxtDUTYAMT.MaxLength = 20
        Me.TxtDUTYAMT.MaxValue = 999999999999999.0R
        Me.TxtDUTYAMT.MinValue = 0.0R
        Me.TxtDUTYAMT.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.AllwaysNumeric
        Me.TxtDUTYAMT.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.EnableTrims
        Me.TxtDUTYAMT.Name = "TxtDUTYAMT"
        Me.TxtDUTYAMT.OpenHelpUp = False
        Me.TxtDUTYAMT.PinCode = False
        Me.TxtDUTYAMT.Size = New System.Drawing.Size(102, 21)
        Me.TxtDUTYAMT.TabIndex = 6
        Me.TxtDUTYAMT.TableName = ""
        Me.TxtDUTYAMT.Text = "0"
        Me.TxtDUTYAMT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtDUTYAMT.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(362, 174)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(76, 15)
        Me.Label7.TabIndex = 161
        Me.Label7.Text = "Duty amount"
        Me.Label7.Visible = False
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
        Me.TxtPlace.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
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
        Me.TxtPlace.Location = New System.Drawing.Point(247, 355)
        Me.TxtPlace.MaxLength = 100
        Me.TxtPlace.MaxValue = 999999999999999.0R
        Me.TxtPlace.MinValue = 0.0R
        Me.TxtPlace.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.AllwaysUp
        Me.TxtPlace.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.EnableTrims
        Me.TxtPlace.Name = "TxtPlace"
        Me.TxtPlace.OpenHelpUp = False
        Me.TxtPlace.PinCode = False
        Me.TxtPlace.Size = New System.Drawing.Size(157, 21)
        Me.TxtPlace.TabIndex = 10
        Me.TxtPlace.TableName = ""
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(31, 355)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(38, 15)
        Me.Label6.TabIndex = 159
        Me.Label6.Text = "Place"
        '
        'TxtRECPTDET
        '
        Me.TxtRECPTDET.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtRECPTDET.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtRECPTDET.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtRECPTDET.AllowHelp = False
        Me.TxtRECPTDET.AllowsNegative = False
        Me.TxtRECPTDET.AllowsSpaces = True
        Me.TxtRECPTDET.AllowType = False
        Me.TxtRECPTDET.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtRECPTDET.BackColor = System.Drawing.Color.White
        Me.TxtRECPTDET.CharCase = True
        Me.TxtRECPTDET.conStr = Nothing
        Me.TxtRECPTDET.DecimalsPlaces = CType(0, Short)
        Me.TxtRECPTDET.EnableHelpButton = False
        Me.TxtRECPTDET.ForeColor = System.Drawing.Color.Black
        Me.TxtRECPTDET.HasParentCntrl = True
        Me.TxtRECPTDET.HelpFieldName = ""
        Me.TxtRECPTDET.HelpImage = Nothing
        Me.TxtRECPTDET.HelpKeyField = ""
        Me.TxtRECPTDET.InActiveBackColor = System.Drawing.Color.White
        Me.TxtRECPTDET.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtRECPTDET.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtRECPTDET.Location = New System.Drawing.Point(247, 199)
        Me.TxtRECPTDET.MaxLength = 255
        Me.TxtRECPTDET.MaxValue = 999999999999999.0R
        Me.TxtRECPTDET.MinValue = 0.0R
        Me.TxtRECPTDET.Multiline = True
        Me.TxtRECPTDET.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.AllwaysUp
        Me.TxtRECPTDET.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.EnableTrims
        Me.TxtRECPTDET.Name = "TxtRECPTDET"
        Me.TxtRECPTDET.OpenHelpUp = False
        Me.TxtRECPTDET.PinCode = False
        Me.TxtRECPTDET.Size = New System.Drawing.Size(513, 57)
        Me.TxtRECPTDET.TabIndex = 7
        Me.TxtRECPTDET.TableName = ""
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(31, 199)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(162, 15)
        Me.Label5.TabIndex = 157
        Me.Label5.Text = "Details of receipt of payment"
        '
        'TxtSERVCNTR
        '
        Me.TxtSERVCNTR.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtSERVCNTR.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSERVCNTR.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtSERVCNTR.AllowHelp = False
        Me.TxtSERVCNTR.AllowsNegative = False
        Me.TxtSERVCNTR.AllowsSpaces = True
        Me.TxtSERVCNTR.AllowType = False
        Me.TxtSERVCNTR.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtSERVCNTR.BackColor = System.Drawing.Color.White
        Me.TxtSERVCNTR.CharCase = True
        Me.TxtSERVCNTR.conStr = Nothing
        Me.TxtSERVCNTR.DecimalsPlaces = CType(0, Short)
        Me.TxtSERVCNTR.EnableHelpButton = False
        Me.TxtSERVCNTR.ForeColor = System.Drawing.Color.Black
        Me.TxtSERVCNTR.HasParentCntrl = True
        Me.TxtSERVCNTR.HelpFieldName = ""
        Me.TxtSERVCNTR.HelpImage = Nothing
        Me.TxtSERVCNTR.HelpKeyField = ""
        Me.TxtSERVCNTR.InActiveBackColor = System.Drawing.Color.White
        Me.TxtSERVCNTR.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSERVCNTR.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtSERVCNTR.Location = New System.Drawing.Point(247, 115)
        Me.TxtSERVCNTR.MaxLength = 100
        Me.TxtSERVCNTR.MaxValue = 999999999999999.0R
        Me.TxtSERVCNTR.MinValue = 0.0R
        Me.TxtSERVCNTR.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.AllwaysUp
        Me.TxtSERVCNTR.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.EnableTrims
        Me.TxtSERVCNTR.Name = "TxtSERVCNTR"
        Me.TxtSERVCNTR.OpenHelpUp = False
        Me.TxtSERVCNTR.PinCode = False
        Me.TxtSERVCNTR.Size = New System.Drawing.Size(513, 21)
        Me.TxtSERVCNTR.TabIndex = 3
        Me.TxtSERVCNTR.TableName = ""
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(31, 118)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(196, 15)
        Me.Label4.TabIndex = 155
        Me.Label4.Text = "Country to which services exported"
        '
        'TxtSERVCNM
        '
        Me.TxtSERVCNM.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtSERVCNM.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSERVCNM.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtSERVCNM.AllowHelp = False
        Me.TxtSERVCNM.AllowsNegative = False
        Me.TxtSERVCNM.AllowsSpaces = True
        Me.TxtSERVCNM.AllowType = False
        Me.TxtSERVCNM.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtSERVCNM.BackColor = System.Drawing.Color.White
        Me.TxtSERVCNM.CharCase = True
        Me.TxtSERVCNM.conStr = Nothing
        Me.TxtSERVCNM.DecimalsPlaces = CType(0, Short)
        Me.TxtSERVCNM.EnableHelpButton = False
        Me.TxtSERVCNM.ForeColor = System.Drawing.Color.Black
        Me.TxtSERVCNM.HasParentCntrl = True
        Me.TxtSERVCNM.HelpFieldName = ""
        Me.TxtSERVCNM.HelpImage = Nothing
        Me.TxtSERVCNM.HelpKeyField = ""
        Me.TxtSERVCNM.InActiveBackColor = System.Drawing.Color.White
        Me.TxtSERVCNM.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSERVCNM.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtSERVCNM.Location = New System.Drawing.Point(247, 51)
        Me.TxtSERVCNM.MaxLength = 255
        Me.TxtSERVCNM.MaxValue = 999999999999999.0R
        Me.TxtSERVCNM.MinValue = 0.0R
        Me.TxtSERVCNM.Multiline = True
        Me.TxtSERVCNM.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.AllwaysUp
        Me.TxtSERVCNM.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.EnableTrims
        Me.TxtSERVCNM.Name = "TxtSERVCNM"
        Me.TxtSERVCNM.OpenHelpUp = False
        Me.TxtSERVCNM.PinCode = False
        Me.TxtSERVCNM.Size = New System.Drawing.Size(513, 57)
        Me.TxtSERVCNM.TabIndex = 2
        Me.TxtSERVCNM.TableName = ""
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(31, 51)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(153, 15)
        Me.Label3.TabIndex = 153
        Me.Label3.Text = "Name of services exported"
        '
        'TxtADDRCOMS
        '
        Me.TxtADDRCOMS.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtADDRCOMS.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtADDRCOMS.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtADDRCOMS.AllowHelp = False
        Me.TxtADDRCOMS.AllowsNegative = False
        Me.TxtADDRCOMS.AllowsSpaces = True
        Me.TxtADDRCOMS.AllowType = False
        Me.TxtADDRCOMS.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtADDRCOMS.BackColor = System.Drawing.Color.White
        Me.TxtADDRCOMS.CharCase = True
        Me.TxtADDRCOMS.conStr = Nothing
        Me.TxtADDRCOMS.DecimalsPlaces = CType(0, Short)
        Me.TxtADDRCOMS.EnableHelpButton = False
        Me.TxtADDRCOMS.ForeColor = System.Drawing.Color.Black
        Me.TxtADDRCOMS.HasParentCntrl = True
        Me.TxtADDRCOMS.HelpFieldName = ""
        Me.TxtADDRCOMS.HelpImage = Nothing
        Me.TxtADDRCOMS.HelpKeyField = ""
        Me.TxtADDRCOMS.InActiveBackColor = System.Drawing.Color.White
        Me.TxtADDRCOMS.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtADDRCOMS.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtADDRCOMS.Location = New System.Drawing.Point(247, 6)
        Me.TxtADDRCOMS.MaxLength = 255
        Me.TxtADDRCOMS.MaxValue = 999999999999999.0R
        Me.TxtADDRCOMS.MinValue = 0.0R
        Me.TxtADDRCOMS.Multiline = True
        Me.TxtADDRCOMS.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.AllwaysUp
        Me.TxtADDRCOMS.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.EnableTrims
        Me.TxtADDRCOMS.Name = "TxtADDRCOMS"
        Me.TxtADDRCOMS.OpenHelpUp = False
        Me.TxtADDRCOMS.PinCode = False
        Me.TxtADDRCOMS.Size = New System.Drawing.Size(513, 38)
        Me.TxtADDRCOMS.TabIndex = 1
        Me.TxtADDRCOMS.TableName = ""
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(31, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(203, 15)
        Me.Label2.TabIndex = 151
        Me.Label2.Text = "Address of assistant commissioner"
        '
        'TxtECESAMT
        '
        Me.TxtECESAMT.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtECESAMT.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtECESAMT.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtECESAMT.AllowHelp = False
        Me.TxtECESAMT.AllowsNegative = False
        Me.TxtECESAMT.AllowsSpaces = True
        Me.TxtECESAMT.AllowType = False
        Me.TxtECESAMT.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Normal
        Me.TxtECESAMT.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtECESAMT.CharCase = False
        Me.TxtECESAMT.conStr = Nothing
        Me.TxtECESAMT.DecimalsPlaces = CType(2, Short)
        Me.TxtECESAMT.EnableHelpButton = False
        Me.TxtECESAMT.ForeColor = System.Drawing.Color.Black
        Me.TxtECESAMT.HasParentCntrl = True
        Me.TxtECESAMT.HelpFieldName = ""
        Me.TxtECESAMT.HelpImage = Nothing
        Me.TxtECESAMT.HelpKeyField = ""
        Me.TxtECESAMT.InActiveBackColor = System.Drawing.Color.White
        Me.TxtECESAMT.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtECESAMT.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtECESAMT.Location = New System.Drawing.Point(247, 171)
        Me.TxtECESAMT.MaxLength = 20
        Me.TxtECESAMT.MaxValue = 999999999999999.0R
        Me.TxtECESAMT.MinValue = 0.0R
        Me.TxtECESAMT.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.AllwaysNumeric
        Me.TxtECESAMT.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.EnableTrims
        Me.TxtECESAMT.Name = "TxtECESAMT"
        Me.TxtECESAMT.OpenHelpUp = False
        Me.TxtECESAMT.PinCode = False
        Me.TxtECESAMT.Size = New System.Drawing.Size(102, 21)
        Me.TxtECESAMT.TabIndex = 5
        Me.TxtECESAMT.TableName = ""
        Me.TxtECESAMT.Text = "0"
        Me.TxtECESAMT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(31, 174)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(129, 15)
        Me.Label1.TabIndex = 149
        Me.Label1.Text = "Education Tax amount"
        '
        'TxtSTaxAmt
        '
        Me.TxtSTaxAmt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtSTaxAmt.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSTaxAmt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtSTaxAmt.AllowHelp = False
        Me.TxtSTaxAmt.AllowsNegative = False
        Me.TxtSTaxAmt.AllowsSpaces = True
        Me.TxtSTaxAmt.AllowType = False
        Me.TxtSTaxAmt.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Normal
        Me.TxtSTaxAmt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtSTaxAmt.CharCase = False
        Me.TxtSTaxAmt.conStr = Nothing
        Me.TxtSTaxAmt.DecimalsPlaces = CType(2, Short)
        Me.TxtSTaxAmt.EnableHelpButton = False
        Me.TxtSTaxAmt.ForeColor = System.Drawing.Color.Black
        Me.TxtSTaxAmt.HasParentCntrl = True
        Me.TxtSTaxAmt.HelpFieldName = ""
        Me.TxtSTaxAmt.HelpImage = Nothing
        Me.TxtSTaxAmt.HelpKeyField = ""
        Me.TxtSTaxAmt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtSTaxAmt.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSTaxAmt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtSTaxAmt.Location = New System.Drawing.Point(247, 143)
        Me.TxtSTaxAmt.MaxLength = 20
        Me.TxtSTaxAmt.MaxValue = 999999999999999.0R
        Me.TxtSTaxAmt.MinValue = 0.0R
        Me.TxtSTaxAmt.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.AllwaysNumeric
        Me.TxtSTaxAmt.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.EnableTrims
        Me.TxtSTaxAmt.Name = "TxtSTaxAmt"
        Me.TxtSTaxAmt.OpenHelpUp = False
        Me.TxtSTaxAmt.PinCode = False
        Me.TxtSTaxAmt.Size = New System.Drawing.Size(102, 21)
        Me.TxtSTaxAmt.TabIndex = 4
        Me.TxtSTaxAmt.TableName = ""
        Me.TxtSTaxAmt.Text = "0"
        Me.TxtSTaxAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label271
        '
        Me.Label271.AutoSize = True
        Me.Label271.BackColor = System.Drawing.Color.Transparent
        Me.Label271.Location = New System.Drawing.Point(31, 146)
        Me.Label271.Name = "Label271"
        Me.Label271.Size = New System.Drawing.Size(114, 15)
        Me.Label271.TabIndex = 147
        Me.Label271.Text = "Service Tax amount"
        '
        'DtClaim
        '
        Me.DtClaim.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtClaim.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtClaim.ActiveForeColor = System.Drawing.Color.Red
        Me.DtClaim.AllowBlank = True
        Me.DtClaim.BackColor = System.Drawing.Color.White
        Me.DtClaim.CalOnUp = False
        Me.DtClaim.calVisible = False
        Me.DtClaim.ForeColor = System.Drawing.Color.Black
        Me.DtClaim.InActiveBackColor = System.Drawing.Color.White
        Me.DtClaim.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtClaim.InActiveForeColor = System.Drawing.Color.Black
        Me.DtClaim.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtClaim.Location = New System.Drawing.Point(247, 327)
        Me.DtClaim.Mask = "00/00/0000"
        Me.DtClaim.MaxDate = New Date(CType(0, Long))
        Me.DtClaim.MinDate = New Date(CType(0, Long))
        Me.DtClaim.Name = "DtClaim"
        Me.DtClaim.ShowCalButton = False
        Me.DtClaim.Size = New System.Drawing.Size(68, 21)
        Me.DtClaim.TabIndex = 9
        Me.DtClaim.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtClaim.ToolTipText = "Invalid Date !!"
        Me.DtClaim.ValidatingType = GetType(Date)
        '
        'TxtDocEncl
        '
        Me.TxtDocEncl.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtDocEncl.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtDocEncl.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtDocEncl.AllowHelp = False
        Me.TxtDocEncl.AllowsNegative = False
        Me.TxtDocEncl.AllowsSpaces = True
        Me.TxtDocEncl.AllowType = False
        Me.TxtDocEncl.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtDocEncl.BackColor = System.Drawing.Color.White
        Me.TxtDocEncl.CharCase = True
        Me.TxtDocEncl.conStr = Nothing
        Me.TxtDocEncl.DecimalsPlaces = CType(0, Short)
        Me.TxtDocEncl.EnableHelpButton = False
        Me.TxtDocEncl.ForeColor = System.Drawing.Color.Black
        Me.TxtDocEncl.HasParentCntrl = True
        Me.TxtDocEncl.HelpFieldName = ""
        Me.TxtDocEncl.HelpImage = Nothing
        Me.TxtDocEncl.HelpKeyField = ""
        Me.TxtDocEncl.InActiveBackColor = System.Drawing.Color.White
        Me.TxtDocEncl.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtDocEncl.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtDocEncl.Location = New System.Drawing.Point(247, 264)
        Me.TxtDocEncl.MaxLength = 255
        Me.TxtDocEncl.MaxValue = 999999999999999.0R
        Me.TxtDocEncl.MinValue = 0.0R
        Me.TxtDocEncl.Multiline = True
        Me.TxtDocEncl.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.AllwaysUp
        Me.TxtDocEncl.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.EnableTrims
        Me.TxtDocEncl.Name = "TxtDocEncl"
        Me.TxtDocEncl.OpenHelpUp = False
        Me.TxtDocEncl.PinCode = False
        Me.TxtDocEncl.Size = New System.Drawing.Size(513, 57)
        Me.TxtDocEncl.TabIndex = 8
        Me.TxtDocEncl.TableName = ""
        '
        'Label241
        '
        Me.Label241.AutoSize = True
        Me.Label241.Location = New System.Drawing.Point(31, 263)
        Me.Label241.Name = "Label241"
        Me.Label241.Size = New System.Drawing.Size(198, 30)
        Me.Label241.TabIndex = 11
        Me.Label241.Text = "Document are Enclosed in support" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "of th" & _
            "is rebate claim"
        '
        'Label239
        '
        Me.Label239.AutoSize = True
        Me.Label239.Location = New System.Drawing.Point(31, 327)
        Me.Label239.Name = "Label239"
        Me.Label239.Size = New System.Drawing.Size(82, 15)
        Me.Label239.TabIndex = 9
        Me.Label239.Text = "Date of Claim"
        '
        'PnlDGrd
        '
        Me.PnlDGrd.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.PnlDGrd.Controls.Add(Me.BtnPrnt)
        Me.PnlDGrd.Controls.Add(Me.TxtSearch)
        Me.PnlDGrd.Controls.Add(Me.DGrdLst)
        Me.PnlDGrd.Controls.Add(Me.Label238)
        Me.PnlDGrd.Controls.Add(Me.BtnNew)
        Me.PnlDGrd.Controls.Add(Me.BtnMod)
        Me.PnlDGrd.Controls.Add(Me.BtnRem)
        Me.PnlDGrd.Controls.Add(Me.BtnExit)
        Me.PnlDGrd.Location = New System.Drawing.Point(4, 27)
        Me.PnlDGrd.Name = "PnlDGrd"
        Me.PnlDGrd.Size = New System.Drawing.Size(792, 499)
        Me.PnlDGrd.TabIndex = 0
        '
        'BtnPrnt
        '
        Me.BtnPrnt.Location = New System.Drawing.Point(665, 446)
        Me.BtnPrnt.Name = "BtnPrnt"
        Me.BtnPrnt.Size = New System.Drawing.Size(62, 40)
        Me.BtnPrnt.TabIndex = 9
        Me.BtnPrnt.Text = "F8" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Print"
        '
        'TxtSearch
        '
        Me.TxtSearch.Location = New System.Drawing.Point(12, 465)
        Me.TxtSearch.Name = "TxtSearch"
        Me.TxtSearch.Size = New System.Drawing.Size(100, 21)
        Me.TxtSearch.TabIndex = 2
        '
        'DGrdLst
        '
        Me.DGrdLst.AllowUserToAddRows = False
        Me.DGrdLst.AllowUserToResizeRows = False
        Me.DGrdLst.BackgroundColor = System.Drawing.Color.Ivory
        Me.DGrdLst.ColumnHeadersHeight = 40
        Me.DGrdLst.Location = New System.Drawing.Point(1, 3)
        Me.DGrdLst.MultiSelect = False
        Me.DGrdLst.Name = "DGrdLst"
        Me.DGrdLst.ReadOnly = True
        Me.DGrdLst.RowHeadersWidth = 10
        Me.DGrdLst.Size = New System.Drawing.Size(790, 430)
        Me.DGrdLst.TabIndex = 0
        '
        'Label238
        '
        Me.Label238.AutoSize = True
        Me.Label238.Location = New System.Drawing.Point(12, 448)
        Me.Label238.Name = "Label238"
        Me.Label238.Size = New System.Drawing.Size(46, 15)
        Me.Label238.TabIndex = 1
        Me.Label238.Text = "Search"
        '
        'BtnNew
        '
        Me.BtnNew.Location = New System.Drawing.Point(488, 446)
        Me.BtnNew.Name = "BtnNew"
        Me.BtnNew.Size = New System.Drawing.Size(56, 40)
        Me.BtnNew.TabIndex = 3
        Me.BtnNew.Text = "F2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&New"
        '
        'BtnMod
        '
        Me.BtnMod.Location = New System.Drawing.Point(545, 446)
        Me.BtnMod.Name = "BtnMod"
        Me.BtnMod.Size = New System.Drawing.Size(56, 40)
        Me.BtnMod.TabIndex = 4
        Me.BtnMod.Text = "F3" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Modify"
        '
        'BtnRem
        '
        Me.BtnRem.Location = New System.Drawing.Point(602, 446)
        Me.BtnRem.Name = "BtnRem"
        Me.BtnRem.Size = New System.Drawing.Size(62, 40)
        Me.BtnRem.TabIndex = 5
        Me.BtnRem.Text = "F4" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Remove"
        '
        'BtnExit
        '
        Me.BtnExit.Location = New System.Drawing.Point(728, 446)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Size = New System.Drawing.Size(56, 40)
        Me.BtnExit.TabIndex = 8
        Me.BtnExit.Text = "F10" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Back"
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
        Me.LblTitle.Text = "FORM ASTR-1"
        Me.LblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlST5OthDet
        '
        Me.PnlST5OthDet.Controls.Add(Me.TxtNoOrdinOrg)
        Me.PnlST5OthDet.Controls.Add(Me.ChkOrdApl)
        Me.PnlST5OthDet.Controls.Add(Me.TxtRespDet)
        Me.PnlST5OthDet.Controls.Add(Me.ChkRespnd)
        Me.PnlST5OthDet.Controls.Add(Me.TxtImpExpDet)
        Me.PnlST5OthDet.Controls.Add(Me.Label34)
        Me.PnlST5OthDet.Controls.Add(Me.TxtExciseCd)
        Me.PnlST5OthDet.Controls.Add(Me.Label33)
        Me.PnlST5OthDet.Controls.Add(Me.Label32)
        Me.PnlST5OthDet.Controls.Add(Me.CboPrior2)
        Me.PnlST5OthDet.Controls.Add(Me.Label31)
        Me.PnlST5OthDet.Controls.Add(Me.CboPrior1)
        Me.PnlST5OthDet.Controls.Add(Me.Label30)
        Me.PnlST5OthDet.Controls.Add(Me.ChkCDutyPnlt)
        Me.PnlST5OthDet.Controls.Add(Me.ChkExcsPnlt)
        Me.PnlST5OthDet.Controls.Add(Me.ChkStaxDep)
        Me.PnlST5OthDet.Controls.Add(Me.ChkDispns)
        Me.PnlST5OthDet.Controls.Add(Me.Label29)
        Me.PnlST5OthDet.Controls.Add(Me.TxtPenltyDep)
        Me.PnlST5OthDet.Controls.Add(Me.Label27)
        Me.PnlST5OthDet.Controls.Add(Me.TxtIntrDep)
        Me.PnlST5OthDet.Controls.Add(Me.Label28)
        Me.PnlST5OthDet.Controls.Add(Me.TxtSTaxDep)
        Me.PnlST5OthDet.Controls.Add(Me.TxtNegSrvNm)
        Me.PnlST5OthDet.Controls.Add(Me.Label25)
        Me.PnlST5OthDet.Controls.Add(Me.TxtMoreComNm)
        Me.PnlST5OthDet.Controls.Add(Me.LblMoreComNm)
        Me.PnlST5OthDet.Controls.Add(Me.TxtRespnd)
        Me.PnlST5OthDet.Controls.Add(Me.Label21)
        Me.PnlST5OthDet.Controls.Add(Me.TxtApplant)
        Me.PnlST5OthDet.Controls.Add(Me.Label18)
        Me.PnlST5OthDet.Location = New System.Drawing.Point(5, 29)
        Me.PnlST5OthDet.Name = "PnlST5OthDet"
        Me.PnlST5OthDet.Size = New System.Drawing.Size(790, 449)
        Me.PnlST5OthDet.TabIndex = 106
        Me.PnlST5OthDet.Visible = False
        '
        'TxtNoOrdinOrg
        '
        Me.TxtNoOrdinOrg.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtNoOrdinOrg.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtNoOrdinOrg.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtNoOrdinOrg.AllowHelp = False
        Me.TxtNoOrdinOrg.AllowsNegative = False
        Me.TxtNoOrdinOrg.AllowsSpaces = True
        Me.TxtNoOrdinOrg.AllowType = False
        Me.TxtNoOrdinOrg.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtNoOrdinOrg.BackColor = System.Drawing.Color.White
        Me.TxtNoOrdinOrg.CharCase = True
        Me.TxtNoOrdinOrg.conStr = Nothing
        Me.TxtNoOrdinOrg.DecimalsPlaces = CType(0, Short)
        Me.TxtNoOrdinOrg.EnableHelpButton = False
        Me.TxtNoOrdinOrg.ForeColor = System.Drawing.Color.Black
        Me.TxtNoOrdinOrg.HasParentCntrl = True
        Me.TxtNoOrdinOrg.HelpFieldName = ""
        Me.TxtNoOrdinOrg.HelpImage = Nothing
        Me.TxtNoOrdinOrg.HelpKeyField = ""
        Me.TxtNoOrdinOrg.InActiveBackColor = System.Drawing.Color.White
        Me.TxtNoOrdinOrg.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtNoOrdinOrg.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtNoOrdinOrg.Location = New System.Drawing.Point(294, 376)
        Me.TxtNoOrdinOrg.MaxLength = 100
        Me.TxtNoOrdinOrg.MaxValue = 999999999999999.0R
        Me.TxtNoOrdinOrg.MinValue = 0.0R
        Me.TxtNoOrdinOrg.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.AllwaysUp
        Me.TxtNoOrdinOrg.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.EnableTrims
        Me.TxtNoOrdinOrg.Name = "TxtNoOrdinOrg"
        Me.TxtNoOrdinOrg.OpenHelpUp = False
        Me.TxtNoOrdinOrg.PinCode = False
        Me.TxtNoOrdinOrg.Size = New System.Drawing.Size(489, 21)
        Me.TxtNoOrdinOrg.TabIndex = 17
        Me.TxtNoOrdinOrg.TableName = ""
        '
        'ChkOrdApl
        '
        Me.ChkOrdApl.AutoSize = True
        Me.ChkOrdApl.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkOrdApl.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkOrdApl.Location = New System.Drawing.Point(16, 359)
        Me.ChkOrdApl.Name = "ChkOrdApl"
        Me.ChkOrdApl.Size = New System.Drawing.Size(709, 18)
        Me.ChkOrdApl.TabIndex = 16
        Me.ChkOrdApl.Text = "If the appeal is against an Order-in-Appeal of Commissioner (Appeals), the number" & _
            " of Orders-in-Original covered by the said Order-in-Appeal."
        Me.ChkOrdApl.UseVisualStyleBackColor = True
        '
        'TxtRespDet
        '
        Me.TxtRespDet.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtRespDet.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtRespDet.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtRespDet.AllowHelp = False
        Me.TxtRespDet.AllowsNegative = False
        Me.TxtRespDet.AllowsSpaces = True
        Me.TxtRespDet.AllowType = False
        Me.TxtRespDet.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtRespDet.BackColor = System.Drawing.Color.White
        Me.TxtRespDet.CharCase = True
        Me.TxtRespDet.conStr = Nothing
        Me.TxtRespDet.DecimalsPlaces = CType(0, Short)
        Me.TxtRespDet.Enabled = False
        Me.TxtRespDet.EnableHelpButton = False
        Me.TxtRespDet.ForeColor = System.Drawing.Color.Black
        Me.TxtRespDet.HasParentCntrl = True
        Me.TxtRespDet.HelpFieldName = ""
        Me.TxtRespDet.HelpImage = Nothing
        Me.TxtRespDet.HelpKeyField = ""
        Me.TxtRespDet.InActiveBackColor = System.Drawing.Color.White
        Me.TxtRespDet.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtRespDet.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtRespDet.Location = New System.Drawing.Point(537, 398)
        Me.TxtRespDet.MaxLength = 255
        Me.TxtRespDet.MaxValue = 999999999999999.0R
        Me.TxtRespDet.MinValue = 0.0R
        Me.TxtRespDet.Multiline = True
        Me.TxtRespDet.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.AllwaysUp
        Me.TxtRespDet.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.EnableTrims
        Me.TxtRespDet.Name = "TxtRespDet"
        Me.TxtRespDet.OpenHelpUp = False
        Me.TxtRespDet.PinCode = False
        Me.TxtRespDet.Size = New System.Drawing.Size(246, 50)
        Me.TxtRespDet.TabIndex = 19
        Me.TxtRespDet.TableName = ""
        '
        'ChkRespnd
        '
        Me.ChkRespnd.AutoSize = True
        Me.ChkRespnd.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkRespnd.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkRespnd.Location = New System.Drawing.Point(16, 401)
        Me.ChkRespnd.Name = "ChkRespnd"
        Me.ChkRespnd.Size = New System.Drawing.Size(505, 18)
        Me.ChkRespnd.TabIndex = 18
        Me.ChkRespnd.Text = "Whether the respondent has also filed appeal against the order against which this " & _
            "appeal is made ?"
        Me.ChkRespnd.UseVisualStyleBackColor = True
        '
        'TxtImpExpDet
        '
        Me.TxtImpExpDet.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtImpExpDet.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtImpExpDet.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtImpExpDet.AllowHelp = False
        Me.TxtImpExpDet.AllowsNegative = False
        Me.TxtImpExpDet.AllowsSpaces = True
        Me.TxtImpExpDet.AllowType = False
        Me.TxtImpExpDet.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtImpExpDet.BackColor = System.Drawing.Color.White
        Me.TxtImpExpDet.CharCase = True
        Me.TxtImpExpDet.conStr = Nothing
        Me.TxtImpExpDet.DecimalsPlaces = CType(0, Short)
        Me.TxtImpExpDet.EnableHelpButton = False
        Me.TxtImpExpDet.ForeColor = System.Drawing.Color.Black
        Me.TxtImpExpDet.HasParentCntrl = True
        Me.TxtImpExpDet.HelpFieldName = ""
        Me.TxtImpExpDet.HelpImage = Nothing
        Me.TxtImpExpDet.HelpKeyField = ""
        Me.TxtImpExpDet.InActiveBackColor = System.Drawing.Color.White
        Me.TxtImpExpDet.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtImpExpDet.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtImpExpDet.Location = New System.Drawing.Point(294, 318)
        Me.TxtImpExpDet.MaxLength = 255
        Me.TxtImpExpDet.MaxValue = 999999999999999.0R
        Me.TxtImpExpDet.MinValue = 0.0R
        Me.TxtImpExpDet.Multiline = True
        Me.TxtImpExpDet.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.AllwaysUp
        Me.TxtImpExpDet.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.EnableTrims
        Me.TxtImpExpDet.Name = "TxtImpExpDet"
        Me.TxtImpExpDet.OpenHelpUp = False
        Me.TxtImpExpDet.PinCode = False
        Me.TxtImpExpDet.Size = New System.Drawing.Size(489, 38)
        Me.TxtImpExpDet.TabIndex = 15
        Me.TxtImpExpDet.TableName = ""
        '
        'Label34
        '
        Me.Label34.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(16, 322)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(271, 31)
        Me.Label34.TabIndex = 193
        Me.Label34.Text = "Give details of Importer Exporter Code (IEC), if registered with Director General" & _
            " of Foreign Trade."
        '
        'TxtExciseCd
        '
        Me.TxtExciseCd.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtExciseCd.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtExciseCd.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtExciseCd.AllowHelp = False
        Me.TxtExciseCd.AllowsNegative = False
        Me.TxtExciseCd.AllowsSpaces = True
        Me.TxtExciseCd.AllowType = False
        Me.TxtExciseCd.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtExciseCd.BackColor = System.Drawing.Color.White
        Me.TxtExciseCd.CharCase = True
        Me.TxtExciseCd.conStr = Nothing
        Me.TxtExciseCd.DecimalsPlaces = CType(0, Short)
        Me.TxtExciseCd.EnableHelpButton = False
        Me.TxtExciseCd.ForeColor = System.Drawing.Color.Black
        Me.TxtExciseCd.HasParentCntrl = True
        Me.TxtExciseCd.HelpFieldName = ""
        Me.TxtExciseCd.HelpImage = Nothing
        Me.TxtExciseCd.HelpKeyField = ""
        Me.TxtExciseCd.InActiveBackColor = System.Drawing.Color.White
        Me.TxtExciseCd.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtExciseCd.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtExciseCd.Location = New System.Drawing.Point(294, 295)
        Me.TxtExciseCd.MaxLength = 100
        Me.TxtExciseCd.MaxValue = 999999999999999.0R
        Me.TxtExciseCd.MinValue = 0.0R
        Me.TxtExciseCd.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.AllwaysUp
        Me.TxtExciseCd.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.EnableTrims
        Me.TxtExciseCd.Name = "TxtExciseCd"
        Me.TxtExciseCd.OpenHelpUp = False
        Me.TxtExciseCd.PinCode = False
        Me.TxtExciseCd.Size = New System.Drawing.Size(379, 21)
        Me.TxtExciseCd.TabIndex = 14
        Me.TxtExciseCd.TableName = ""
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(16, 298)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(224, 14)
        Me.Label33.TabIndex = 191
        Me.Label33.Text = "Central Excise Assessee Code, if registered."
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(240, 274)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(49, 14)
        Me.Label32.TabIndex = 189
        Me.Label32.Text = "Priority 2"
        '
        'CboPrior2
        '
        Me.CboPrior2.FormattingEnabled = True
        Me.CboPrior2.Items.AddRange(New Object() {"Taxability - Sl. No. of Negative List", "Classification of Services", "Applicability of Exemption Notification-Notification No.", "Export of services.", "Import of services.", "Point of Taxation.", "CENVAT.", "Refund.", "Valuation.", "Others."})
        Me.CboPrior2.Location = New System.Drawing.Point(294, 270)
        Me.CboPrior2.Name = "CboPrior2"
        Me.CboPrior2.Size = New System.Drawing.Size(379, 23)
        Me.CboPrior2.TabIndex = 13
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(240, 249)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(49, 14)
        Me.Label31.TabIndex = 187
        Me.Label31.Text = "Priority 1"
        '
        'CboPrior1
        '
        Me.CboPrior1.FormattingEnabled = True
        Me.CboPrior1.Items.AddRange(New Object() {"Taxability - Sl. No. of Negative List", "Classification of Services", "Applicability of Exemption Notification-Notification No.", "Export of services.", "Import of services.", "Point of Taxation.", "CENVAT.", "Refund.", "Valuation.", "Others."})
        Me.CboPrior1.Location = New System.Drawing.Point(294, 245)
        Me.CboPrior1.Name = "CboPrior1"
        Me.CboPrior1.Size = New System.Drawing.Size(379, 23)
        Me.CboPrior1.TabIndex = 12
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(16, 249)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(219, 14)
        Me.Label30.TabIndex = 185
        Me.Label30.Text = "Subject matter of dispute in order of priority."
        '
        'ChkCDutyPnlt
        '
        Me.ChkCDutyPnlt.AutoSize = True
        Me.ChkCDutyPnlt.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkCDutyPnlt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkCDutyPnlt.Location = New System.Drawing.Point(16, 225)
        Me.ChkCDutyPnlt.Name = "ChkCDutyPnlt"
        Me.ChkCDutyPnlt.Size = New System.Drawing.Size(657, 18)
        Me.ChkCDutyPnlt.TabIndex = 11
        Me.ChkCDutyPnlt.Text = "Does the order appealed against also involve any customs duty demand, and related" & _
            " penalty, so far as the appellant is concerned?"
        Me.ChkCDutyPnlt.UseVisualStyleBackColor = True
        '
        'ChkExcsPnlt
        '
        Me.ChkExcsPnlt.AutoSize = True
        Me.ChkExcsPnlt.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkExcsPnlt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkExcsPnlt.Location = New System.Drawing.Point(16, 202)
        Me.ChkExcsPnlt.Name = "ChkExcsPnlt"
        Me.ChkExcsPnlt.Size = New System.Drawing.Size(721, 18)
        Me.ChkExcsPnlt.TabIndex = 10
        Me.ChkExcsPnlt.Text = "Does the order appealed against also involve any central excise duty demand, and " & _
            "related fine or penalty, so far as the appellant is concerned ?"
        Me.ChkExcsPnlt.UseVisualStyleBackColor = True
        '
        'ChkStaxDep
        '
        Me.ChkStaxDep.AutoSize = True
        Me.ChkStaxDep.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkStaxDep.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkStaxDep.Location = New System.Drawing.Point(16, 135)
        Me.ChkStaxDep.Name = "ChkStaxDep"
        Me.ChkStaxDep.Size = New System.Drawing.Size(289, 18)
        Me.ChkStaxDep.TabIndex = 5
        Me.ChkStaxDep.Text = "Amount of service tax or penalty or interest deposited."
        Me.ChkStaxDep.UseVisualStyleBackColor = True
        '
        'ChkDispns
        '
        Me.ChkDispns.AutoSize = True
        Me.ChkDispns.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkDispns.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkDispns.Location = New System.Drawing.Point(16, 178)
        Me.ChkDispns.Name = "ChkDispns"
        Me.ChkDispns.Size = New System.Drawing.Size(469, 18)
        Me.ChkDispns.TabIndex = 9
        Me.ChkDispns.Text = "If not deposited, Whether any application for dispensing with such deposit has be" & _
            "en made ?"
        Me.ChkDispns.UseVisualStyleBackColor = True
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(222, 158)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(65, 14)
        Me.Label29.TabIndex = 179
        Me.Label29.Text = "Service Tax"
        '
        'TxtPenltyDep
        '
        Me.TxtPenltyDep.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtPenltyDep.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPenltyDep.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtPenltyDep.AllowHelp = False
        Me.TxtPenltyDep.AllowsNegative = False
        Me.TxtPenltyDep.AllowsSpaces = True
        Me.TxtPenltyDep.AllowType = False
        Me.TxtPenltyDep.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Normal
        Me.TxtPenltyDep.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtPenltyDep.CharCase = False
        Me.TxtPenltyDep.conStr = Nothing
        Me.TxtPenltyDep.DecimalsPlaces = CType(2, Short)
        Me.TxtPenltyDep.EnableHelpButton = False
        Me.TxtPenltyDep.ForeColor = System.Drawing.Color.Black
        Me.TxtPenltyDep.HasParentCntrl = True
        Me.TxtPenltyDep.HelpFieldName = ""
        Me.TxtPenltyDep.HelpImage = Nothing
        Me.TxtPenltyDep.HelpKeyField = ""
        Me.TxtPenltyDep.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPenltyDep.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPenltyDep.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtPenltyDep.Location = New System.Drawing.Point(670, 155)
        Me.TxtPenltyDep.MaxLength = 20
        Me.TxtPenltyDep.MaxValue = 999999999999999.0R
        Me.TxtPenltyDep.MinValue = 0.0R
        Me.TxtPenltyDep.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.AllwaysNumeric
        Me.TxtPenltyDep.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.EnableTrims
        Me.TxtPenltyDep.Name = "TxtPenltyDep"
        Me.TxtPenltyDep.OpenHelpUp = False
        Me.TxtPenltyDep.PinCode = False
        Me.TxtPenltyDep.Size = New System.Drawing.Size(102, 21)
        Me.TxtPenltyDep.TabIndex = 8
        Me.TxtPenltyDep.TableName = ""
        Me.TxtPenltyDep.Text = "0"
        Me.TxtPenltyDep.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(598, 158)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(42, 14)
        Me.Label27.TabIndex = 178
        Me.Label27.Text = "Penalty"
        '
        'TxtIntrDep
        '
        Me.TxtIntrDep.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtIntrDep.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIntrDep.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtIntrDep.AllowHelp = False
        Me.TxtIntrDep.AllowsNegative = False
        Me.TxtIntrDep.AllowsSpaces = True
        Me.TxtIntrDep.AllowType = False
        Me.TxtIntrDep.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Normal
        Me.TxtIntrDep.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtIntrDep.CharCase = False
        Me.TxtIntrDep.conStr = Nothing
        Me.TxtIntrDep.DecimalsPlaces = CType(2, Short)
        Me.TxtIntrDep.EnableHelpButton = False
        Me.TxtIntrDep.ForeColor = System.Drawing.Color.Black
        Me.TxtIntrDep.HasParentCntrl = True
        Me.TxtIntrDep.HelpFieldName = ""
        Me.TxtIntrDep.HelpImage = Nothing
        Me.TxtIntrDep.HelpKeyField = ""
        Me.TxtIntrDep.InActiveBackColor = System.Drawing.Color.White
        Me.TxtIntrDep.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIntrDep.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtIntrDep.Location = New System.Drawing.Point(477, 155)
        Me.TxtIntrDep.MaxLength = 20
        Me.TxtIntrDep.MaxValue = 999999999999999.0R
        Me.TxtIntrDep.MinValue = 0.0R
        Me.TxtIntrDep.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.AllwaysNumeric
        Me.TxtIntrDep.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.EnableTrims
        Me.TxtIntrDep.Name = "TxtIntrDep"
        Me.TxtIntrDep.OpenHelpUp = False
        Me.TxtIntrDep.PinCode = False
        Me.TxtIntrDep.Size = New System.Drawing.Size(102, 21)
        Me.TxtIntrDep.TabIndex = 7
        Me.TxtIntrDep.TableName = ""
        Me.TxtIntrDep.Text = "0"
        Me.TxtIntrDep.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(405, 158)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(43, 14)
        Me.Label28.TabIndex = 177
        Me.Label28.Text = "Interest"
        '
        'TxtSTaxDep
        '
        Me.TxtSTaxDep.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtSTaxDep.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSTaxDep.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtSTaxDep.AllowHelp = False
        Me.TxtSTaxDep.AllowsNegative = False
        Me.TxtSTaxDep.AllowsSpaces = True
        Me.TxtSTaxDep.AllowType = False
        Me.TxtSTaxDep.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Normal
        Me.TxtSTaxDep.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtSTaxDep.CharCase = False
        Me.TxtSTaxDep.conStr = Nothing
        Me.TxtSTaxDep.DecimalsPlaces = CType(2, Short)
        Me.TxtSTaxDep.EnableHelpButton = False
        Me.TxtSTaxDep.ForeColor = System.Drawing.Color.Black
        Me.TxtSTaxDep.HasParentCntrl = True
        Me.TxtSTaxDep.HelpFieldName = ""
        Me.TxtSTaxDep.HelpImage = Nothing
        Me.TxtSTaxDep.HelpKeyField = ""
        Me.TxtSTaxDep.InActiveBackColor = System.Drawing.Color.White
        Me.TxtSTaxDep.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSTaxDep.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtSTaxDep.Location = New System.Drawing.Point(294, 155)
        Me.TxtSTaxDep.MaxLength = 20
        Me.TxtSTaxDep.MaxValue = 999999999999999.0R
        Me.TxtSTaxDep.MinValue = 0.0R
        Me.TxtSTaxDep.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.AllwaysNumeric
        Me.TxtSTaxDep.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.EnableTrims
        Me.TxtSTaxDep.Name = "TxtSTaxDep"
        Me.TxtSTaxDep.OpenHelpUp = False
        Me.TxtSTaxDep.PinCode = False
        Me.TxtSTaxDep.Size = New System.Drawing.Size(102, 21)
        Me.TxtSTaxDep.TabIndex = 6
        Me.TxtSTaxDep.TableName = ""
        Me.TxtSTaxDep.Text = "0"
        Me.TxtSTaxDep.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtNegSrvNm
        '
        Me.TxtNegSrvNm.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtNegSrvNm.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtNegSrvNm.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtNegSrvNm.AllowHelp = False
        Me.TxtNegSrvNm.AllowsNegative = False
        Me.TxtNegSrvNm.AllowsSpaces = True
        Me.TxtNegSrvNm.AllowType = False
        Me.TxtNegSrvNm.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtNegSrvNm.BackColor = System.Drawing.Color.White
        Me.TxtNegSrvNm.CharCase = True
        Me.TxtNegSrvNm.conStr = Nothing
        Me.TxtNegSrvNm.DecimalsPlaces = CType(0, Short)
        Me.TxtNegSrvNm.EnableHelpButton = False
        Me.TxtNegSrvNm.ForeColor = System.Drawing.Color.Black
        Me.TxtNegSrvNm.HasParentCntrl = True
        Me.TxtNegSrvNm.HelpFieldName = ""
        Me.TxtNegSrvNm.HelpImage = Nothing
        Me.TxtNegSrvNm.HelpKeyField = ""
        Me.TxtNegSrvNm.InActiveBackColor = System.Drawing.Color.White
        Me.TxtNegSrvNm.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtNegSrvNm.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtNegSrvNm.Location = New System.Drawing.Point(294, 93)
        Me.TxtNegSrvNm.MaxLength = 255
        Me.TxtNegSrvNm.MaxValue = 999999999999999.0R
        Me.TxtNegSrvNm.MinValue = 0.0R
        Me.TxtNegSrvNm.Multiline = True
        Me.TxtNegSrvNm.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.AllwaysUp
        Me.TxtNegSrvNm.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.EnableTrims
        Me.TxtNegSrvNm.Name = "TxtNegSrvNm"
        Me.TxtNegSrvNm.OpenHelpUp = False
        Me.TxtNegSrvNm.PinCode = False
        Me.TxtNegSrvNm.Size = New System.Drawing.Size(489, 38)
        Me.TxtNegSrvNm.TabIndex = 4
        Me.TxtNegSrvNm.TableName = ""
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(16, 93)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(256, 14)
        Me.Label25.TabIndex = 163
        Me.Label25.Text = "Description of service and whether in ‘negative list’."
        '
        'TxtMoreComNm
        '
        Me.TxtMoreComNm.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtMoreComNm.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtMoreComNm.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtMoreComNm.AllowHelp = False
        Me.TxtMoreComNm.AllowsNegative = False
        Me.TxtMoreComNm.AllowsSpaces = True
        Me.TxtMoreComNm.AllowType = False
        Me.TxtMoreComNm.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtMoreComNm.BackColor = System.Drawing.Color.White
        Me.TxtMoreComNm.CharCase = True
        Me.TxtMoreComNm.conStr = Nothing
        Me.TxtMoreComNm.DecimalsPlaces = CType(0, Short)
        Me.TxtMoreComNm.EnableHelpButton = False
        Me.TxtMoreComNm.ForeColor = System.Drawing.Color.Black
        Me.TxtMoreComNm.HasParentCntrl = True
        Me.TxtMoreComNm.HelpFieldName = ""
        Me.TxtMoreComNm.HelpImage = Nothing
        Me.TxtMoreComNm.HelpKeyField = ""
        Me.TxtMoreComNm.InActiveBackColor = System.Drawing.Color.White
        Me.TxtMoreComNm.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtMoreComNm.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtMoreComNm.Location = New System.Drawing.Point(294, 52)
        Me.TxtMoreComNm.MaxLength = 255
        Me.TxtMoreComNm.MaxValue = 999999999999999.0R
        Me.TxtMoreComNm.MinValue = 0.0R
        Me.TxtMoreComNm.Multiline = True
        Me.TxtMoreComNm.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.AllwaysUp
        Me.TxtMoreComNm.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.EnableTrims
        Me.TxtMoreComNm.Name = "TxtMoreComNm"
        Me.TxtMoreComNm.OpenHelpUp = False
        Me.TxtMoreComNm.PinCode = False
        Me.TxtMoreComNm.Size = New System.Drawing.Size(489, 38)
        Me.TxtMoreComNm.TabIndex = 3
        Me.TxtMoreComNm.TableName = ""
        '
        'LblMoreComNm
        '
        Me.LblMoreComNm.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMoreComNm.Location = New System.Drawing.Point(16, 56)
        Me.LblMoreComNm.Name = "LblMoreComNm"
        Me.LblMoreComNm.Size = New System.Drawing.Size(271, 31)
        Me.LblMoreComNm.TabIndex = 161
        Me.LblMoreComNm.Text = "If the order appealed against relates to more than one Commissionerate, mention t" & _
            "he names of all the Commissionerates, so far as it relates to the appellant."
        '
        'TxtRespnd
        '
        Me.TxtRespnd.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtRespnd.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtRespnd.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtRespnd.AllowHelp = False
        Me.TxtRespnd.AllowsNegative = False
        Me.TxtRespnd.AllowsSpaces = True
        Me.TxtRespnd.AllowType = False
        Me.TxtRespnd.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtRespnd.BackColor = System.Drawing.Color.White
        Me.TxtRespnd.CharCase = True
        Me.TxtRespnd.conStr = Nothing
        Me.TxtRespnd.DecimalsPlaces = CType(0, Short)
        Me.TxtRespnd.EnableHelpButton = False
        Me.TxtRespnd.ForeColor = System.Drawing.Color.Black
        Me.TxtRespnd.HasParentCntrl = True
        Me.TxtRespnd.HelpFieldName = ""
        Me.TxtRespnd.HelpImage = Nothing
        Me.TxtRespnd.HelpKeyField = ""
        Me.TxtRespnd.InActiveBackColor = System.Drawing.Color.White
        Me.TxtRespnd.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtRespnd.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtRespnd.Location = New System.Drawing.Point(294, 28)
        Me.TxtRespnd.MaxLength = 100
        Me.TxtRespnd.MaxValue = 999999999999999.0R
        Me.TxtRespnd.MinValue = 0.0R
        Me.TxtRespnd.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.AllwaysUp
        Me.TxtRespnd.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.EnableTrims
        Me.TxtRespnd.Name = "TxtRespnd"
        Me.TxtRespnd.OpenHelpUp = False
        Me.TxtRespnd.PinCode = False
        Me.TxtRespnd.Size = New System.Drawing.Size(489, 21)
        Me.TxtRespnd.TabIndex = 2
        Me.TxtRespnd.TableName = ""
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(16, 31)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(65, 14)
        Me.Label21.TabIndex = 159
        Me.Label21.Text = "Respondent"
        '
        'TxtApplant
        '
        Me.TxtApplant.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtApplant.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtApplant.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtApplant.AllowHelp = False
        Me.TxtApplant.AllowsNegative = False
        Me.TxtApplant.AllowsSpaces = True
        Me.TxtApplant.AllowType = False
        Me.TxtApplant.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtApplant.BackColor = System.Drawing.Color.White
        Me.TxtApplant.CharCase = True
        Me.TxtApplant.conStr = Nothing
        Me.TxtApplant.DecimalsPlaces = CType(0, Short)
        Me.TxtApplant.EnableHelpButton = False
        Me.TxtApplant.ForeColor = System.Drawing.Color.Black
        Me.TxtApplant.HasParentCntrl = True
        Me.TxtApplant.HelpFieldName = ""
        Me.TxtApplant.HelpImage = Nothing
        Me.TxtApplant.HelpKeyField = ""
        Me.TxtApplant.InActiveBackColor = System.Drawing.Color.White
        Me.TxtApplant.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtApplant.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtApplant.Location = New System.Drawing.Point(294, 4)
        Me.TxtApplant.MaxLength = 100
        Me.TxtApplant.MaxValue = 999999999999999.0R
        Me.TxtApplant.MinValue = 0.0R
        Me.TxtApplant.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.AllwaysUp
        Me.TxtApplant.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.EnableTrims
        Me.TxtApplant.Name = "TxtApplant"
        Me.TxtApplant.OpenHelpUp = False
        Me.TxtApplant.PinCode = False
        Me.TxtApplant.Size = New System.Drawing.Size(489, 21)
        Me.TxtApplant.TabIndex = 1
        Me.TxtApplant.TableName = ""
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(16, 7)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(52, 14)
        Me.Label18.TabIndex = 157
        Me.Label18.Text = "Appellant"
        '
        'FrmASTR1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(796, 526)
        Me.ControlBox = False
        Me.Controls.Add(Me.LblTitle)
        Me.Controls.Add(Me.PnlEntr)
        Me.Controls.Add(Me.PnlDGrd)
        Me.Controls.Add(Me.PnlST5OthDet)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "FrmASTR1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.PnlEntr.ResumeLayout(False)
        Me.PnlFSTEnt.ResumeLayout(False)
        Me.PnlFSTEnt.PerformLayout()
        Me.PnlASTR12Ent.ResumeLayout(False)
        Me.PnlASTR12Ent.PerformLayout()
        Me.PnlASTR2.ResumeLayout(False)
        Me.PnlASTR2.PerformLayout()
        Me.PnlDGrd.ResumeLayout(False)
        Me.PnlDGrd.PerformLayout()
        CType(Me.DGrdLst, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlST5OthDet.ResumeLayout(False)
        Me.PnlST5OthDet.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents BtnBack As System.Windows.Forms.Button
    Friend WithEvents LblOBJCTYR As System.Windows.Forms.Label
    Friend WithEvents LblOBJCTNO As System.Windows.Forms.Label
    Friend WithEvents LblRSPADDR As System.Windows.Forms.Label
    Friend WithEvents LblDESGADRAUT As System.Windows.Forms.Label
    Friend WithEvents LblCOMMSTATE As System.Windows.Forms.Label
    Friend WithEvents LblNODTORD As System.Windows.Forms.Label
    Friend WithEvents LblRelfClm As System.Windows.Forms.Label
    Friend WithEvents LblVlTxSrvAmt As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents LblGrndApl As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents LblDesgAdr As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents LblDtComm As System.Windows.Forms.Label
    Friend WithEvents PnlASTR12Ent As System.Windows.Forms.Panel
    Friend WithEvents PnlASTR2 As System.Windows.Forms.Panel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label271 As System.Windows.Forms.Label
    Friend WithEvents Label241 As System.Windows.Forms.Label
    Friend WithEvents Label239 As System.Windows.Forms.Label
    Friend WithEvents TxtSearch As System.Windows.Forms.TextBox
    Friend WithEvents Label238 As System.Windows.Forms.Label
    Friend WithEvents BtnNew As System.Windows.Forms.Button
    Friend WithEvents BtnExit As System.Windows.Forms.Button
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents LblMoreComNm As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
End Class
