<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class eOption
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
        Me.PnlData = New System.Windows.Forms.Panel()
        Me.BtnLogin = New myNTOOL.imsTools.MyButton.StylishButton()
        Me.ChkRemember = New System.Windows.Forms.CheckBox()
        Me.BtnXMLBrowse = New myNTOOL.imsTools.MyButton.StylishButton()
        Me.TxtUserNm = New myNTOOL.imsTools.myTextbox1.MyTextbox()
        Me.TxtPassword = New myNTOOL.imsTools.myTextbox1.MyTextbox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TxtXMLLoc = New myNTOOL.imsTools.myTextbox1.MyTextbox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.BtnMChgPwd = New myNTOOL.imsTools.MyButton.StylishButton()
        Me.btnMReg = New myNTOOL.imsTools.MyButton.StylishButton()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.pnlWeb = New System.Windows.Forms.Panel()
        Me.btnCollAssData = New myNTOOL.imsTools.MyButton.StylishButton()
        Me.PnlData.SuspendLayout()
        Me.pnlWeb.SuspendLayout()
        Me.SuspendLayout()
        '
        'PnlData
        '
        Me.PnlData.BackColor = System.Drawing.Color.White
        Me.PnlData.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PnlData.Controls.Add(Me.BtnLogin)
        Me.PnlData.Controls.Add(Me.ChkRemember)
        Me.PnlData.Controls.Add(Me.BtnXMLBrowse)
        Me.PnlData.Controls.Add(Me.TxtUserNm)
        Me.PnlData.Controls.Add(Me.TxtPassword)
        Me.PnlData.Controls.Add(Me.Label4)
        Me.PnlData.Controls.Add(Me.Label5)
        Me.PnlData.Controls.Add(Me.TxtXMLLoc)
        Me.PnlData.Controls.Add(Me.Label2)
        Me.PnlData.Controls.Add(Me.BtnMChgPwd)
        Me.PnlData.Controls.Add(Me.btnMReg)
        Me.PnlData.ForeColor = System.Drawing.Color.White
        Me.PnlData.Location = New System.Drawing.Point(24, 28)
        Me.PnlData.Name = "PnlData"
        Me.PnlData.Size = New System.Drawing.Size(741, 464)
        Me.PnlData.TabIndex = 1
        '
        'BtnLogin
        '
        Me.BtnLogin.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnLogin.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnLogin.FlatAppearance.BorderSize = 3
        Me.BtnLogin.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnLogin.ForeColor = System.Drawing.Color.White
        Me.BtnLogin.Location = New System.Drawing.Point(418, 166)
        Me.BtnLogin.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnLogin.Name = "BtnLogin"
        Me.BtnLogin.Size = New System.Drawing.Size(155, 60)
        Me.BtnLogin.Style = myNTOOL.imsTools.MyButton.StylishButton.myStyle.[Default]
        Me.BtnLogin.TabIndex = 8
        Me.BtnLogin.Text = "F5. &LOGIN"
        Me.BtnLogin.UseCompatibleTextRendering = True
        Me.BtnLogin.UseVisualStyleBackColor = False
        '
        'ChkRemember
        '
        Me.ChkRemember.AutoSize = True
        Me.ChkRemember.BackColor = System.Drawing.Color.Transparent
        Me.ChkRemember.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkRemember.ForeColor = System.Drawing.Color.Black
        Me.ChkRemember.Location = New System.Drawing.Point(151, 160)
        Me.ChkRemember.Name = "ChkRemember"
        Me.ChkRemember.Size = New System.Drawing.Size(165, 19)
        Me.ChkRemember.TabIndex = 7
        Me.ChkRemember.Text = "REMEMBER PASSWORD"
        Me.ChkRemember.UseVisualStyleBackColor = False
        '
        'BtnXMLBrowse
        '
        Me.BtnXMLBrowse.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BtnXMLBrowse.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnXMLBrowse.FlatAppearance.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.BtnXMLBrowse.FlatAppearance.BorderSize = 0
        Me.BtnXMLBrowse.FlatAppearance.CheckedBackColor = System.Drawing.Color.Yellow
        Me.BtnXMLBrowse.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnXMLBrowse.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnXMLBrowse.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BtnXMLBrowse.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnXMLBrowse.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnXMLBrowse.Location = New System.Drawing.Point(577, 41)
        Me.BtnXMLBrowse.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnXMLBrowse.Name = "BtnXMLBrowse"
        Me.BtnXMLBrowse.Size = New System.Drawing.Size(29, 21)
        Me.BtnXMLBrowse.Style = myNTOOL.imsTools.MyButton.StylishButton.myStyle.[Default]
        Me.BtnXMLBrowse.TabIndex = 5
        Me.BtnXMLBrowse.TabStop = False
        Me.BtnXMLBrowse.Text = "..."
        Me.BtnXMLBrowse.UseVisualStyleBackColor = False
        '
        'TxtUserNm
        '
        Me.TxtUserNm.ActiveBackColor = System.Drawing.Color.Cornsilk
        Me.TxtUserNm.ActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtUserNm.ActiveForeColor = System.Drawing.Color.Red
        Me.TxtUserNm.AllowHelp = False
        Me.TxtUserNm.AllowsNegative = False
        Me.TxtUserNm.AllowsSpaces = True
        Me.TxtUserNm.AllowType = True
        Me.TxtUserNm.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtUserNm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtUserNm.CharCase = True
        Me.TxtUserNm.conStr = Nothing
        Me.TxtUserNm.DecimalsPlaces = CType(0, Short)
        Me.TxtUserNm.EnableHelpButton = False
        Me.TxtUserNm.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtUserNm.ForeColor = System.Drawing.Color.Black
        Me.TxtUserNm.HasParentCntrl = True
        Me.TxtUserNm.HelpFieldName = ""
        Me.TxtUserNm.HelpImage = Nothing
        Me.TxtUserNm.HelpKeyField = ""
        Me.TxtUserNm.InActiveBackColor = System.Drawing.Color.White
        Me.TxtUserNm.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.TxtUserNm.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtUserNm.Location = New System.Drawing.Point(151, 86)
        Me.TxtUserNm.MaxLength = 25
        Me.TxtUserNm.MaxValue = 999999999999999.0R
        Me.TxtUserNm.MinValue = 0.0R
        Me.TxtUserNm.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.Letter
        Me.TxtUserNm.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.Default_Renamed
        Me.TxtUserNm.Name = "TxtUserNm"
        Me.TxtUserNm.OpenHelpUp = False
        Me.TxtUserNm.PinCode = False
        Me.TxtUserNm.Size = New System.Drawing.Size(174, 22)
        Me.TxtUserNm.TabIndex = 5
        Me.TxtUserNm.TableName = ""
        '
        'TxtPassword
        '
        Me.TxtPassword.ActiveBackColor = System.Drawing.Color.Cornsilk
        Me.TxtPassword.ActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPassword.ActiveForeColor = System.Drawing.Color.Red
        Me.TxtPassword.AllowHelp = False
        Me.TxtPassword.AllowsNegative = False
        Me.TxtPassword.AllowsSpaces = True
        Me.TxtPassword.AllowType = True
        Me.TxtPassword.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtPassword.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtPassword.CharCase = True
        Me.TxtPassword.conStr = Nothing
        Me.TxtPassword.DecimalsPlaces = CType(0, Short)
        Me.TxtPassword.EnableHelpButton = False
        Me.TxtPassword.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPassword.ForeColor = System.Drawing.Color.Black
        Me.TxtPassword.HasParentCntrl = True
        Me.TxtPassword.HelpFieldName = ""
        Me.TxtPassword.HelpImage = Nothing
        Me.TxtPassword.HelpKeyField = ""
        Me.TxtPassword.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPassword.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.TxtPassword.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtPassword.Location = New System.Drawing.Point(151, 123)
        Me.TxtPassword.MaxLength = 25
        Me.TxtPassword.MaxValue = 999999999999999.0R
        Me.TxtPassword.MinValue = 0.0R
        Me.TxtPassword.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.Letter
        Me.TxtPassword.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.Default_Renamed
        Me.TxtPassword.Name = "TxtPassword"
        Me.TxtPassword.OpenHelpUp = False
        Me.TxtPassword.PinCode = False
        Me.TxtPassword.Size = New System.Drawing.Size(174, 22)
        Me.TxtPassword.TabIndex = 6
        Me.TxtPassword.TableName = ""
        Me.TxtPassword.UseSystemPasswordChar = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(35, 91)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(84, 16)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "USER NAME"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(35, 128)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(84, 16)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "PASSWORD"
        '
        'TxtXMLLoc
        '
        Me.TxtXMLLoc.ActiveBackColor = System.Drawing.Color.Cornsilk
        Me.TxtXMLLoc.ActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtXMLLoc.ActiveForeColor = System.Drawing.Color.Red
        Me.TxtXMLLoc.AllowHelp = False
        Me.TxtXMLLoc.AllowsNegative = False
        Me.TxtXMLLoc.AllowsSpaces = True
        Me.TxtXMLLoc.AllowType = True
        Me.TxtXMLLoc.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtXMLLoc.BackColor = System.Drawing.Color.White
        Me.TxtXMLLoc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtXMLLoc.CharCase = True
        Me.TxtXMLLoc.conStr = Nothing
        Me.TxtXMLLoc.DecimalsPlaces = CType(0, Short)
        Me.TxtXMLLoc.EnableHelpButton = False
        Me.TxtXMLLoc.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtXMLLoc.ForeColor = System.Drawing.Color.Black
        Me.TxtXMLLoc.HasParentCntrl = True
        Me.TxtXMLLoc.HelpFieldName = ""
        Me.TxtXMLLoc.HelpImage = Nothing
        Me.TxtXMLLoc.HelpKeyField = ""
        Me.TxtXMLLoc.InActiveBackColor = System.Drawing.Color.White
        Me.TxtXMLLoc.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.TxtXMLLoc.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtXMLLoc.Location = New System.Drawing.Point(149, 40)
        Me.TxtXMLLoc.MaxLength = 150
        Me.TxtXMLLoc.MaxValue = 25.0R
        Me.TxtXMLLoc.MinValue = 0.0R
        Me.TxtXMLLoc.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.Letter
        Me.TxtXMLLoc.myPhone = myNTOOL.imsTools.myTextbox1.MyTextbox.myPhone1.Default_Renamed
        Me.TxtXMLLoc.Name = "TxtXMLLoc"
        Me.TxtXMLLoc.OpenHelpUp = False
        Me.TxtXMLLoc.PinCode = False
        Me.TxtXMLLoc.ReadOnly = True
        Me.TxtXMLLoc.Size = New System.Drawing.Size(422, 22)
        Me.TxtXMLLoc.TabIndex = 2
        Me.TxtXMLLoc.TableName = ""
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(35, 44)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(109, 16)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "XML FILE NAME"
        '
        'BtnMChgPwd
        '
        Me.BtnMChgPwd.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnMChgPwd.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnMChgPwd.FlatAppearance.BorderSize = 3
        Me.BtnMChgPwd.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnMChgPwd.ForeColor = System.Drawing.Color.Black
        Me.BtnMChgPwd.Location = New System.Drawing.Point(353, 117)
        Me.BtnMChgPwd.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnMChgPwd.Name = "BtnMChgPwd"
        Me.BtnMChgPwd.Size = New System.Drawing.Size(222, 32)
        Me.BtnMChgPwd.Style = myNTOOL.imsTools.MyButton.StylishButton.myStyle.[Default]
        Me.BtnMChgPwd.TabIndex = 10
        Me.BtnMChgPwd.TabStop = False
        Me.BtnMChgPwd.Text = "F3. CHANGE PASSWORD"
        Me.BtnMChgPwd.UseCompatibleTextRendering = True
        Me.BtnMChgPwd.UseVisualStyleBackColor = False
        Me.BtnMChgPwd.Visible = False
        '
        'btnMReg
        '
        Me.btnMReg.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnMReg.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnMReg.FlatAppearance.BorderSize = 3
        Me.btnMReg.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMReg.ForeColor = System.Drawing.Color.Black
        Me.btnMReg.Location = New System.Drawing.Point(353, 81)
        Me.btnMReg.Margin = New System.Windows.Forms.Padding(0)
        Me.btnMReg.Name = "btnMReg"
        Me.btnMReg.Size = New System.Drawing.Size(220, 31)
        Me.btnMReg.Style = myNTOOL.imsTools.MyButton.StylishButton.myStyle.[Default]
        Me.btnMReg.TabIndex = 8
        Me.btnMReg.TabStop = False
        Me.btnMReg.Text = "F2. NEW REGISTRATION"
        Me.btnMReg.UseCompatibleTextRendering = True
        Me.btnMReg.UseVisualStyleBackColor = False
        Me.btnMReg.Visible = False
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Location = New System.Drawing.Point(14, 13)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(557, 225)
        Me.WebBrowser1.TabIndex = 2
        '
        'pnlWeb
        '
        Me.pnlWeb.BackColor = System.Drawing.Color.LightGray
        Me.pnlWeb.Controls.Add(Me.btnCollAssData)
        Me.pnlWeb.Controls.Add(Me.WebBrowser1)
        Me.pnlWeb.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlWeb.Location = New System.Drawing.Point(0, 0)
        Me.pnlWeb.Name = "pnlWeb"
        Me.pnlWeb.Size = New System.Drawing.Size(584, 562)
        Me.pnlWeb.TabIndex = 2
        '
        'btnCollAssData
        '
        Me.btnCollAssData.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnCollAssData.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnCollAssData.FlatAppearance.BorderSize = 3
        Me.btnCollAssData.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCollAssData.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnCollAssData.Location = New System.Drawing.Point(404, 526)
        Me.btnCollAssData.Name = "btnCollAssData"
        Me.btnCollAssData.Size = New System.Drawing.Size(167, 24)
        Me.btnCollAssData.Style = myNTOOL.imsTools.MyButton.StylishButton.myStyle.[Default]
        Me.btnCollAssData.TabIndex = 3
        Me.btnCollAssData.Text = "&Collect Assessee Data"
        Me.btnCollAssData.UseVisualStyleBackColor = True
        '
        'eOption
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(584, 562)
        Me.Controls.Add(Me.pnlWeb)
        Me.Controls.Add(Me.PnlData)
        Me.Name = "eOption"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FenraVo : e-OPTION"
        Me.PnlData.ResumeLayout(False)
        Me.PnlData.PerformLayout()
        Me.pnlWeb.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PnlData As System.Windows.Forms.Panel
    Friend WithEvents BtnLogin As myNTOOL.imsTools.MyButton.StylishButton
    Friend WithEvents ChkRemember As System.Windows.Forms.CheckBox
    Friend WithEvents BtnXMLBrowse As myNTOOL.imsTools.MyButton.StylishButton
    Friend WithEvents TxtUserNm As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents TxtPassword As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TxtXMLLoc As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents BtnMChgPwd As myNTOOL.imsTools.MyButton.StylishButton
    Friend WithEvents btnMReg As myNTOOL.imsTools.MyButton.StylishButton
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents pnlWeb As System.Windows.Forms.Panel
    Friend WithEvents btnCollAssData As myNTOOL.imsTools.MyButton.StylishButton
End Class
