Partial Public Class FrmChalDet
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle42 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle43 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle44 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle45 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle46 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle47 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle48 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle49 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle50 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        TxtChlEduLTU.HelpKeyField = ""
        TxtChlEduLTU.InActiveBackColor = System.Drawing.Color.White
        TxtChlEduLTU.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtChlEduLTU.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlEduLTU.Location = New System.Drawing.Point(282, 115)
        Me.TxtChlEduLTU.MaxLength = 20
        TxtChlEduLTU.MaxValue = 999999999999999.0#
        TxtChlEduLTU.MinValue = 0.0#
        TxtChlEduLTU.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.myNumber
        TxtChlEduLTU.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.myNo
        Me.TxtChlEduLTU.Name = "TxtChlEduLTU"
        TxtChlEduLTU.OpenHelpUp = False
        TxtChlEduLTU.PinCode = False
        Me.TxtChlEduLTU.Size = New System.Drawing.Size(82, 21)
        Me.TxtChlEduLTU.TabIndex = 9
        TxtChlEduLTU.TableName = ""
        Me.TxtChlEduLTU.Text = "0"
        Me.TxtChlEduLTU.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        TxtChlSHEOthAmt.ActiveBackColor = System.Drawing.Color.LightYellow
        TxtChlSHEOthAmt.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtChlSHEOthAmt.ActiveForeColor = System.Drawing.Color.Black
        TxtChlSHEOthAmt.AllowHelp = False
        TxtChlSHEOthAmt.AllowsNegative = False
        TxtChlSHEOthAmt.AllowsSpaces = True
        TxtChlSHEOthAmt.AllowType = False
        TxtChlSHEOthAmt.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtChlSHEOthAmt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        TxtChlSHEOthAmt.CharCase = False
        TxtChlSHEOthAmt.conStr = Nothing
        TxtChlSHEOthAmt.DecimalsPlaces = CType(2, Short)
        TxtChlSHEOthAmt.EnableHelpButton = False
        Me.TxtChlSHEOthAmt.ForeColor = System.Drawing.Color.Black
        TxtChlSHEOthAmt.HasParentCntrl = True
        TxtChlSHEOthAmt.HelpFieldName = ""
        TxtChlSHEOthAmt.HelpImage = Nothing
        TxtChlSHEOthAmt.HelpKeyField = ""
        TxtChlSHEOthAmt.InActiveBackColor = System.Drawing.Color.White
        TxtChlSHEOthAmt.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtChlSHEOthAmt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlSHEOthAmt.Location = New System.Drawing.Point(371, 138)
        Me.TxtChlSHEOthAmt.MaxLength = 20
        TxtChlSHEOthAmt.MaxValue = 999999999999999.0#
        TxtChlSHEOthAmt.MinValue = 0.0#
        TxtChlSHEOthAmt.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.myNumber
        TxtChlSHEOthAmt.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.myNo
        Me.TxtChlSHEOthAmt.Name = "TxtChlSHEOthAmt"
        TxtChlSHEOthAmt.OpenHelpUp = False
        TxtChlSHEOthAmt.PinCode = False
        Me.TxtChlSHEOthAmt.Size = New System.Drawing.Size(73, 21)
        Me.TxtChlSHEOthAmt.TabIndex = 13
        TxtChlSHEOthAmt.TableName = ""
        Me.TxtChlSHEOthAmt.Text = "0"
        Me.TxtChlSHEOthAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        TxtChlEduOthAmt.ActiveBackColor = System.Drawing.Color.LightYellow
        TxtChlEduOthAmt.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtChlEduOthAmt.ActiveForeColor = System.Drawing.Color.Black
        TxtChlEduOthAmt.AllowHelp = False
        TxtChlEduOthAmt.AllowsNegative = False
        TxtChlEduOthAmt.AllowsSpaces = True
        TxtChlEduOthAmt.AllowType = False
        TxtChlEduOthAmt.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtChlEduOthAmt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        TxtChlEduOthAmt.CharCase = False
        TxtChlEduOthAmt.conStr = Nothing
        TxtChlEduOthAmt.DecimalsPlaces = CType(2, Short)
        TxtChlEduOthAmt.EnableHelpButton = False
        Me.TxtChlEduOthAmt.ForeColor = System.Drawing.Color.Black
        TxtChlEduOthAmt.HasParentCntrl = True
        TxtChlEduOthAmt.HelpFieldName = ""
        TxtChlEduOthAmt.HelpImage = Nothing
        TxtChlEduOthAmt.HelpKeyField = ""
        TxtChlEduOthAmt.InActiveBackColor = System.Drawing.Color.White
        TxtChlEduOthAmt.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtChlEduOthAmt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlEduOthAmt.Location = New System.Drawing.Point(282, 138)
        Me.TxtChlEduOthAmt.MaxLength = 20
        TxtChlEduOthAmt.MaxValue = 999999999999999.0#
        TxtChlEduOthAmt.MinValue = 0.0#
        TxtChlEduOthAmt.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.myNumber
        TxtChlEduOthAmt.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.myNo
        Me.TxtChlEduOthAmt.Name = "TxtChlEduOthAmt"
        TxtChlEduOthAmt.OpenHelpUp = False
        TxtChlEduOthAmt.PinCode = False
        Me.TxtChlEduOthAmt.Size = New System.Drawing.Size(82, 21)
        Me.TxtChlEduOthAmt.TabIndex = 12
        TxtChlEduOthAmt.TableName = ""
        Me.TxtChlEduOthAmt.Text = "0"
        Me.TxtChlEduOthAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        TxtChlEduICgd.ActiveBackColor = System.Drawing.Color.LightYellow
        TxtChlEduICgd.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtChlEduICgd.ActiveForeColor = System.Drawing.Color.Black
        TxtChlEduICgd.AllowHelp = False
        TxtChlEduICgd.AllowsNegative = False
        TxtChlEduICgd.AllowsSpaces = True
        TxtChlEduICgd.AllowType = False
        TxtChlEduICgd.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtChlEduICgd.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        TxtChlEduICgd.CharCase = False
        TxtChlEduICgd.conStr = Nothing
        TxtChlEduICgd.DecimalsPlaces = CType(2, Short)
        TxtChlEduICgd.EnableHelpButton = False
        Me.TxtChlEduICgd.ForeColor = System.Drawing.Color.Black
        TxtChlEduICgd.HasParentCntrl = True
        TxtChlEduICgd.HelpFieldName = ""
        TxtChlEduICgd.HelpImage = Nothing
        TxtChlEduICgd.HelpKeyField = ""
        TxtChlEduICgd.InActiveBackColor = System.Drawing.Color.White
        TxtChlEduICgd.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtChlEduICgd.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlEduICgd.Location = New System.Drawing.Point(282, 92)
        Me.TxtChlEduICgd.MaxLength = 20
        TxtChlEduICgd.MaxValue = 999999999999999.0#
        TxtChlEduICgd.MinValue = 0.0#
        TxtChlEduICgd.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.myNumber
        TxtChlEduICgd.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.myNo
        Me.TxtChlEduICgd.Name = "TxtChlEduICgd"
        TxtChlEduICgd.OpenHelpUp = False
        TxtChlEduICgd.PinCode = False
        Me.TxtChlEduICgd.Size = New System.Drawing.Size(82, 21)
        Me.TxtChlEduICgd.TabIndex = 6
        TxtChlEduICgd.TableName = ""
        Me.TxtChlEduICgd.Text = "0"
        Me.TxtChlEduICgd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        TxtChlSTOthAmt.ActiveBackColor = System.Drawing.Color.LightYellow
        TxtChlSTOthAmt.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtChlSTOthAmt.ActiveForeColor = System.Drawing.Color.Black
        TxtChlSTOthAmt.AllowHelp = False
        TxtChlSTOthAmt.AllowsNegative = False
        TxtChlSTOthAmt.AllowsSpaces = True
        TxtChlSTOthAmt.AllowType = False
        TxtChlSTOthAmt.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtChlSTOthAmt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        TxtChlSTOthAmt.CharCase = False
        TxtChlSTOthAmt.conStr = Nothing
        TxtChlSTOthAmt.DecimalsPlaces = CType(2, Short)
        TxtChlSTOthAmt.EnableHelpButton = False
        Me.TxtChlSTOthAmt.ForeColor = System.Drawing.Color.Black
        TxtChlSTOthAmt.HasParentCntrl = True
        TxtChlSTOthAmt.HelpFieldName = ""
        TxtChlSTOthAmt.HelpImage = Nothing
        TxtChlSTOthAmt.HelpKeyField = ""
        TxtChlSTOthAmt.InActiveBackColor = System.Drawing.Color.White
        TxtChlSTOthAmt.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtChlSTOthAmt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlSTOthAmt.Location = New System.Drawing.Point(194, 138)
        Me.TxtChlSTOthAmt.MaxLength = 20
        TxtChlSTOthAmt.MaxValue = 999999999999999.0#
        TxtChlSTOthAmt.MinValue = 0.0#
        TxtChlSTOthAmt.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.myNumber
        TxtChlSTOthAmt.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.myNo
        Me.TxtChlSTOthAmt.Name = "TxtChlSTOthAmt"
        TxtChlSTOthAmt.OpenHelpUp = False
        TxtChlSTOthAmt.PinCode = False
        Me.TxtChlSTOthAmt.Size = New System.Drawing.Size(82, 21)
        Me.TxtChlSTOthAmt.TabIndex = 11
        TxtChlSTOthAmt.TableName = ""
        Me.TxtChlSTOthAmt.Text = "0"
        Me.TxtChlSTOthAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        TxtChlSheICgd.ActiveBackColor = System.Drawing.Color.LightYellow
        TxtChlSheICgd.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtChlSheICgd.ActiveForeColor = System.Drawing.Color.Black
        TxtChlSheICgd.AllowHelp = False
        TxtChlSheICgd.AllowsNegative = False
        TxtChlSheICgd.AllowsSpaces = True
        TxtChlSheICgd.AllowType = False
        TxtChlSheICgd.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtChlSheICgd.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        TxtChlSheICgd.CharCase = False
        TxtChlSheICgd.conStr = Nothing
        TxtChlSheICgd.DecimalsPlaces = CType(2, Short)
        TxtChlSheICgd.EnableHelpButton = False
        Me.TxtChlSheICgd.ForeColor = System.Drawing.Color.Black
        TxtChlSheICgd.HasParentCntrl = True
        TxtChlSheICgd.HelpFieldName = ""
        TxtChlSheICgd.HelpImage = Nothing
        TxtChlSheICgd.HelpKeyField = ""
        TxtChlSheICgd.InActiveBackColor = System.Drawing.Color.White
        TxtChlSheICgd.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtChlSheICgd.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtChlSheICgd.Location = New System.Drawing.Point(371, 92)
        Me.TxtChlSheICgd.MaxLength = 20
        TxtChlSheICgd.MaxValue = 999999999999999.0#
        TxtChlSheICgd.MinValue = 0.0#
        TxtChlSheICgd.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.myNumber
        TxtChlSheICgd.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.myNo
        Me.TxtChlSheICgd.Name = "TxtChlSheICgd"
        TxtChlSheICgd.OpenHelpUp = False
        TxtChlSheICgd.PinCode = False
        Me.TxtChlSheICgd.Size = New System.Drawing.Size(73, 21)
        Me.TxtChlSheICgd.TabIndex = 7
        TxtChlSheICgd.TableName = ""
        Me.TxtChlSheICgd.Text = "0"
        Me.TxtChlSheICgd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Location = New System.Drawing.Point(9, 141)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(135, 15)
        Me.Label14.TabIndex = 216
        Me.Label14.Text = "For any other payments"
        Me.Label14.UseMnemonic = False
        '
        'PnlViewState
        '
        Me.PnlViewState.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlViewState.Controls.Add(Me.Button2)
        Me.PnlViewState.Controls.Add(Me.Label4)
        Me.PnlViewState.Controls.Add(Me.rdText)
        Me.PnlViewState.Controls.Add(Me.rdSpecial)
        Me.PnlViewState.Controls.Add(Me.BtnSPayDetPrnt)
        Me.PnlViewState.Controls.Add(Me.BtnViewBack)
        Me.PnlViewState.Controls.Add(Me.WebBrowser1)
        Me.PnlViewState.Controls.Add(Me.RtbView)
        Me.PnlViewState.Location = New System.Drawing.Point(0, 41)
        Me.PnlViewState.Name = "PnlViewState"
        Me.PnlViewState.Size = New System.Drawing.Size(787, 478)
        Me.PnlViewState.TabIndex = 2
        Me.PnlViewState.Visible = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button2.Location = New System.Drawing.Point(708, 280)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(69, 85)
        Me.Button2.TabIndex = 12
        Me.Button2.Text = "F8" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Transfer Dues to Challan"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(705, 124)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(61, 15)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "View Type"
        '
        'rdText
        '
        Me.rdText.AutoSize = True
        Me.rdText.Location = New System.Drawing.Point(705, 171)
        Me.rdText.Name = "rdText"
        Me.rdText.Size = New System.Drawing.Size(46, 19)
        Me.rdText.TabIndex = 11
        Me.rdText.TabStop = True
        Me.rdText.Text = "Text"
        Me.rdText.UseVisualStyleBackColor = True
        '
        'rdSpecial
        '
        Me.rdSpecial.AutoSize = True
        Me.rdSpecial.Checked = True
        Me.rdSpecial.Location = New System.Drawing.Point(705, 146)
        Me.rdSpecial.Name = "rdSpecial"
        Me.rdSpecial.Size = New System.Drawing.Size(66, 19)
        Me.rdSpecial.TabIndex = 10
        Me.rdSpecial.TabStop = True
        Me.rdSpecial.Text = "Special"
        Me.rdSpecial.UseVisualStyleBackColor = True
        '
        'BtnSPayDetPrnt
        '
        Me.BtnSPayDetPrnt.Location = New System.Drawing.Point(708, 406)
        Me.BtnSPayDetPrnt.Name = "BtnSPayDetPrnt"
        Me.BtnSPayDetPrnt.Size = New System.Drawing.Size(69, 55)
        Me.BtnSPayDetPrnt.TabIndex = 8
        Me.BtnSPayDetPrnt.Text = "F8" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Print"
        '
        'BtnViewBack
        '
        Me.BtnViewBack.Location = New System.Drawing.Point(708, 20)
        Me.BtnViewBack.Name = "BtnViewBack"
        Me.BtnViewBack.Size = New System.Drawing.Size(69, 55)
        Me.BtnViewBack.TabIndex = 1
        Me.BtnViewBack.Text = "F6" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Back"
        Me.BtnViewBack.UseVisualStyleBackColor = True
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Location = New System.Drawing.Point(17, 19)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(676, 439)
        Me.WebBrowser1.TabIndex = 9
        '
        'RtbView
        '
        Me.RtbView.BackColor = System.Drawing.Color.White
        Me.RtbView.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RtbView.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RtbView.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RtbView.Location = New System.Drawing.Point(16, 20)
        Me.RtbView.Name = "RtbView"
        Me.RtbView.ReadOnly = True
        Me.RtbView.Size = New System.Drawing.Size(677, 438)
        Me.RtbView.TabIndex = 0
        Me.RtbView.Text = ""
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
        Me.PnlMonSel.Location = New System.Drawing.Point(0, 2)
        Me.PnlMonSel.Name = "PnlMonSel"
        Me.PnlMonSel.Size = New System.Drawing.Size(627, 33)
        Me.PnlMonSel.TabIndex = 107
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
        Me.Label2.Location = New System.Drawing.Point(640, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(142, 28)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "CHALLAN DETAILS"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtnChlPrnt
        '
        Me.BtnChlPrnt.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BtnChlPrnt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnChlPrnt.Location = New System.Drawing.Point(371, 394)
        Me.BtnChlPrnt.Name = "BtnChlPrnt"
        Me.BtnChlPrnt.Size = New System.Drawing.Size(102, 40)
        Me.BtnChlPrnt.TabIndex = 9
        Me.BtnChlPrnt.Text = "F5" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Print Challan "
        Me.BtnChlPrnt.UseVisualStyleBackColor = False
        '
        'TxtChlSearch
        '
        Me.TxtChlSearch.Location = New System.Drawing.Point(17, 413)
        Me.TxtChlSearch.Name = "TxtChlSearch"
        Me.TxtChlSearch.Size = New System.Drawing.Size(62, 21)
        Me.TxtChlSearch.TabIndex = 2
        '
        'DGrdLst
        '
        Me.DGrdLst.AllowUserToAddRows = False
        Me.DGrdLst.AllowUserToResizeRows = False
        Me.DGrdLst.BackgroundColor = System.Drawing.Color.Ivory
        Me.DGrdLst.ColumnHeadersHeight = 50
        Me.DGrdLst.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DCHALDATE, Me.CHALNO, Me.ChalAmt, Me.STPAID, Me.TAXPAID, Me.CESSPAID, Me.HSE, Me.SBCPAID, Me.KCCPAID, Me.INTPAID, Me.INTECPAID, Me.INTSHEPAID, Me.INTSBCPAID, Me.INTKCCPAID, Me.PENLAMT, Me.LATEFEE, Me.OTHPAID, Me.TAXCRED, Me.CESSCRED, Me.HSECRED, Me.KCCCRED, Me.SERVNAME, Me.SERV, Me.CHLTYPE, Me.TABID, Me.CHALDATE})
        Me.DGrdLst.Location = New System.Drawing.Point(17, 180)
        Me.DGrdLst.MultiSelect = False
        Me.DGrdLst.Name = "DGrdLst"
        Me.DGrdLst.ReadOnly = True
        Me.DGrdLst.RowHeadersWidth = 10
        Me.DGrdLst.Size = New System.Drawing.Size(752, 205)
        Me.DGrdLst.TabIndex = 0
        '
        'DCHALDATE
        '
        DataGridViewCellStyle31.Format = "dd/MM/yyyy"
        Me.DCHALDATE.DefaultCellStyle = DataGridViewCellStyle31
        Me.DCHALDATE.HeaderText = "Challan Date"
        Me.DCHALDATE.Name = "DCHALDATE"
        Me.DCHALDATE.ReadOnly = True
        Me.DCHALDATE.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'CHALNO
        '
        Me.CHALNO.HeaderText = "Challan No."
        Me.CHALNO.Name = "CHALNO"
        Me.CHALNO.ReadOnly = True
        '
        'ChalAmt
        '
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.ChalAmt.DefaultCellStyle = DataGridViewCellStyle32
        Me.ChalAmt.HeaderText = "Challan Amount"
        Me.ChalAmt.Name = "ChalAmt"
        Me.ChalAmt.ReadOnly = True
        '
        'STPAID
        '
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.STPAID.DefaultCellStyle = DataGridViewCellStyle33
        Me.STPAID.HeaderText = "Total Tax Paid (ST+EC+SHE)"
        Me.STPAID.Name = "STPAID"
        Me.STPAID.ReadOnly = True
        '
        'TAXPAID
        '
        DataGridViewCellStyle34.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.TAXPAID.DefaultCellStyle = DataGridViewCellStyle34
        Me.TAXPAID.HeaderText = "Service Tax Paid"
        Me.TAXPAID.Name = "TAXPAID"
        Me.TAXPAID.ReadOnly = True
        '
        'CESSPAID
        '
        DataGridViewCellStyle35.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.CESSPAID.DefaultCellStyle = DataGridViewCellStyle35
        Me.CESSPAID.HeaderText = "Education Cess Paid"
        Me.CESSPAID.Name = "CESSPAID"
        Me.CESSPAID.ReadOnly = True
        '
        'HSE
        '
        DataGridViewCellStyle36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.HSE.DefaultCellStyle = DataGridViewCellStyle36
        Me.HSE.HeaderText = "SHE Paid"
        Me.HSE.Name = "HSE"
        Me.HSE.ReadOnly = True
        '
        'SBCPAID
        '
        DataGridViewCellStyle37.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.SBCPAID.DefaultCellStyle = DataGridViewCellStyle37
        Me.SBCPAID.HeaderText = "SBC Paid"
        Me.SBCPAID.Name = "SBCPAID"
        Me.SBCPAID.ReadOnly = True
        '
        'KCCPAID
        '
        DataGridViewCellStyle38.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.KCCPAID.DefaultCellStyle = DataGridViewCellStyle38
        Me.KCCPAID.HeaderText = "KKC Paid"
        Me.KCCPAID.Name = "KCCPAID"
        Me.KCCPAID.ReadOnly = True
        '
        'INTPAID
        '
        DataGridViewCellStyle39.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.INTPAID.DefaultCellStyle = DataGridViewCellStyle39
        Me.INTPAID.HeaderText = "Interest Paid on Tax"
        Me.INTPAID.Name = "INTPAID"
        Me.INTPAID.ReadOnly = True
        '
        'INTECPAID
        '
        DataGridViewCellStyle40.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.INTECPAID.DefaultCellStyle = DataGridViewCellStyle40
        Me.INTECPAID.HeaderText = "Interest Paid on E.Cess"
        Me.INTECPAID.Name = "INTECPAID"
        Me.INTECPAID.ReadOnly = True
        '
        'INTSHEPAID
        '
        DataGridViewCellStyle41.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.INTSHEPAID.DefaultCellStyle = DataGridViewCellStyle41
        Me.INTSHEPAID.HeaderText = "Interest Paid on SHE"
        Me.INTSHEPAID.Name = "INTSHEPAID"
        Me.INTSHEPAID.ReadOnly = True
        '
        'INTSBCPAID
        '
        DataGridViewCellStyle42.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.INTSBCPAID.DefaultCellStyle = DataGridViewCellStyle42
        Me.INTSBCPAID.HeaderText = "Interest - SBC"
        Me.INTSBCPAID.Name = "INTSBCPAID"
        Me.INTSBCPAID.ReadOnly = True
        '
        'INTKCCPAID
        '
        DataGridViewCellStyle43.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.INTKCCPAID.DefaultCellStyle = DataGridViewCellStyle43
        Me.INTKCCPAID.HeaderText = "Interest - KKC"
        Me.INTKCCPAID.Name = "INTKCCPAID"
        Me.INTKCCPAID.ReadOnly = True
        '
        'PENLAMT
        '
        DataGridViewCellStyle44.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.PENLAMT.DefaultCellStyle = DataGridViewCellStyle44
        Me.PENLAMT.HeaderText = "Penalty"
        Me.PENLAMT.Name = "PENLAMT"
        Me.PENLAMT.ReadOnly = True
        '
        'LATEFEE
        '
        DataGridViewCellStyle45.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.LATEFEE.DefaultCellStyle = DataGridViewCellStyle45
        Me.LATEFEE.HeaderText = "LateFeePaid"
        Me.LATEFEE.Name = "LATEFEE"
        Me.LATEFEE.ReadOnly = True
        '
        'OTHPAID
        '
        DataGridViewCellStyle46.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.OTHPAID.DefaultCellStyle = DataGridViewCellStyle46
        Me.OTHPAID.HeaderText = "Any Other Paid"
        Me.OTHPAID.Name = "OTHPAID"
        Me.OTHPAID.ReadOnly = True
        '
        'TAXCRED
        '
        DataGridViewCellStyle47.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.TAXCRED.DefaultCellStyle = DataGridViewCellStyle47
        Me.TAXCRED.HeaderText = "Service Tax Credit"
        Me.TAXCRED.Name = "TAXCRED"
        Me.TAXCRED.ReadOnly = True
        '
        'CESSCRED
        '
        DataGridViewCellStyle48.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.CESSCRED.DefaultCellStyle = DataGridViewCellStyle48
        Me.CESSCRED.HeaderText = "Education Cess Credit"
        Me.CESSCRED.Name = "CESSCRED"
        Me.CESSCRED.ReadOnly = True
        '
        'HSECRED
        '
        DataGridViewCellStyle49.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.HSECRED.DefaultCellStyle = DataGridViewCellStyle49
        Me.HSECRED.HeaderText = "SHE Cess Credit"
        Me.HSECRED.Name = "HSECRED"
        Me.HSECRED.ReadOnly = True
        '
        'KCCCRED
        '
        DataGridViewCellStyle50.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.KCCCRED.DefaultCellStyle = DataGridViewCellStyle50
        Me.KCCCRED.HeaderText = "KKC Credit"
        Me.KCCCRED.Name = "KCCCRED"
        Me.KCCCRED.ReadOnly = True
        '
        'SERVNAME
        '
        Me.SERVNAME.HeaderText = "Service Name"
        Me.SERVNAME.Name = "SERVNAME"
        Me.SERVNAME.ReadOnly = True
        Me.SERVNAME.Width = 200
        '
        'SERV
        '
        Me.SERV.HeaderText = "SERV ID"
        Me.SERV.Name = "SERV"
        Me.SERV.ReadOnly = True
        Me.SERV.Visible = False
        '
        'CHLTYPE
        '
        Me.CHLTYPE.HeaderText = "Challan Type"
        Me.CHLTYPE.Name = "CHLTYPE"
        Me.CHLTYPE.ReadOnly = True
        Me.CHLTYPE.Visible = False
        '
        'TABID
        '
        Me.TABID.HeaderText = "TabId"
        Me.TABID.Name = "TABID"
        Me.TABID.ReadOnly = True
        Me.TABID.Visible = False
        '
        'CHALDATE
        '
        Me.CHALDATE.HeaderText = "Challan Date"
        Me.CHALDATE.Name = "CHALDATE"
        Me.CHALDATE.ReadOnly = True
        Me.CHALDATE.Visible = False
        '
        'Label296
        '
        Me.Label296.AutoSize = True
        Me.Label296.Location = New System.Drawing.Point(12, 392)
        Me.Label296.Name = "Label296"
        Me.Label296.Size = New System.Drawing.Size(46, 15)
        Me.Label296.TabIndex = 1
        Me.Label296.Text = "Search"
        '
        'BtnNew
        '
        Me.BtnNew.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNew.Location = New System.Drawing.Point(479, 394)
        Me.BtnNew.Name = "BtnNew"
        Me.BtnNew.Size = New System.Drawing.Size(56, 40)
        Me.BtnNew.TabIndex = 3
        Me.BtnNew.Text = "F2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&New"
        '
        'BtnMod
        '
        Me.BtnMod.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnMod.Location = New System.Drawing.Point(538, 394)
        Me.BtnMod.Name = "BtnMod"
        Me.BtnMod.Size = New System.Drawing.Size(56, 40)
        Me.BtnMod.TabIndex = 4
        Me.BtnMod.Text = "F3" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Modify"
        '
        'BtnRem
        '
        Me.BtnRem.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnRem.Location = New System.Drawing.Point(597, 394)
        Me.BtnRem.Name = "BtnRem"
        Me.BtnRem.Size = New System.Drawing.Size(62, 40)
        Me.BtnRem.TabIndex = 5
        Me.BtnRem.Text = "F4" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Remove"
        '
        'BtnExit
        '
        Me.BtnExit.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnExit.Location = New System.Drawing.Point(721, 394)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Size = New System.Drawing.Size(52, 40)
        Me.BtnExit.TabIndex = 8
        Me.BtnExit.Text = "F10" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Back"
        '
        'PnlDGrd
        '
        Me.PnlDGrd.BtnPrnt = Me.BtnPrnt
        Me.PnlDGrd.Controls.Add(Me.Button3)
        Me.PnlDGrd.Controls.Add(Me.btnChalVerify)
        Me.PnlDGrd.Controls.Add(Me.btnPDF)
        Me.PnlDGrd.Controls.Add(Me.DGrdLst)
        Me.PnlDGrd.Controls.Add(Me.BtnChlPrnt)
        Me.PnlDGrd.Controls.Add(Me.BtnPrnt)
        Me.PnlDGrd.Controls.Add(Me.TxtChlSearch)
        Me.PnlDGrd.Controls.Add(Me.BtnExit)
        Me.PnlDGrd.Controls.Add(Me.BtnRem)
        Me.PnlDGrd.Controls.Add(Me.Label296)
        Me.PnlDGrd.Controls.Add(Me.BtnMod)
        Me.PnlDGrd.Controls.Add(Me.BtnNew)
        Me.PnlDGrd.DbFieldNames = Nothing
        Me.PnlDGrd.DbSourceFile = "D:\FenraVo\FenraVo\bin\Debug\DATA\2009\1\servtax.mdb"
        Me.PnlDGrd.DbSourceType = myNTOOL.imsTools.DbSrcTy.MSAccess
        Me.PnlDGrd.DbTableName = "CHAL"
        Me.PnlDGrd.DesignChngOn = False
        Me.PnlDGrd.Location = New System.Drawing.Point(0, 41)
        Me.PnlDGrd.Name = "PnlDGrd"
        Me.PnlDGrd.SetDbFldToQry = False
        Me.PnlDGrd.Size = New System.Drawing.Size(787, 478)
        Me.PnlDGrd.TabIndex = 109
        Me.PnlDGrd.Visible = False
        '
        'BtnPrnt
        '
        Me.BtnPrnt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPrnt.Location = New System.Drawing.Point(662, 394)
        Me.BtnPrnt.Name = "BtnPrnt"
        Me.BtnPrnt.Size = New System.Drawing.Size(56, 40)
        Me.BtnPrnt.TabIndex = 7
        Me.BtnPrnt.Text = "F8" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Print"
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.Cyan
        Me.Button3.ForeColor = System.Drawing.Color.Maroon
        Me.Button3.Location = New System.Drawing.Point(85, 394)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(70, 40)
        Me.Button3.TabIndex = 12
        Me.Button3.Text = "e-" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Payment"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'btnChalVerify
        '
        Me.btnChalVerify.BackColor = System.Drawing.Color.Yellow
        Me.btnChalVerify.ForeColor = System.Drawing.Color.Maroon
        Me.btnChalVerify.Location = New System.Drawing.Point(161, 394)
        Me.btnChalVerify.Name = "btnChalVerify"
        Me.btnChalVerify.Size = New System.Drawing.Size(100, 40)
        Me.btnChalVerify.TabIndex = 11
        Me.btnChalVerify.Text = "F9." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Challan Verify"
        Me.btnChalVerify.UseVisualStyleBackColor = False
        '
        'btnPDF
        '
        Me.btnPDF.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnPDF.ForeColor = System.Drawing.Color.Purple
        Me.btnPDF.Location = New System.Drawing.Point(266, 394)
        Me.btnPDF.Name = "btnPDF"
        Me.btnPDF.Size = New System.Drawing.Size(100, 40)
        Me.btnPDF.TabIndex = 10
        Me.btnPDF.Text = "F7" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Challan in PDF"
        Me.btnPDF.UseVisualStyleBackColor = False
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.White
        Me.Label25.Font = New System.Drawing.Font("Arial", 48.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label25.Location = New System.Drawing.Point(83, 94)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(624, 332)
        Me.Label25.TabIndex = 157
        Me.Label25.Text = "CHALLAN DETAILS"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FrmChalDet
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(790, 520)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.PnlDGrd)
        Me.Controls.Add(Me.PnlViewState)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.PnlEntr)
        Me.Controls.Add(Me.PnlMonSel)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.KeyPreview = True
        Me.Name = "FrmChalDet"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.PnlEntr.ResumeLayout(False)
        Me.PnlEntr.PerformLayout()
        Me.PnlCrdtOpt.ResumeLayout(False)
        Me.PnlCrdtOpt.PerformLayout()
        Me.PnlChalBifr.ResumeLayout(False)
        Me.PnlChalBifr.PerformLayout()
        Me.pnlOthCenCrd.ResumeLayout(False)
        Me.pnlOthCenCrd.PerformLayout()
        Me.PnlViewState.ResumeLayout(False)
        Me.PnlViewState.PerformLayout()
        Me.PnlMonSel.ResumeLayout(False)
        Me.PnlMonSel.PerformLayout()
        CType(Me.DGrdLst, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlDGrd.ResumeLayout(False)
        Me.PnlDGrd.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
