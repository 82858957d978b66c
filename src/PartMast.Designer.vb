<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PartMast
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LblTitle = New System.Windows.Forms.Label
        Me.PnlDGrdLst = New System.Windows.Forms.Panel
        Me.DGrdLst = New System.Windows.Forms.DataGridView
        Me.BtnNew = New System.Windows.Forms.Button
        Me.BtnMod = New System.Windows.Forms.Button
        Me.BtnRem = New System.Windows.Forms.Button
        Me.PnlEntr = New System.Windows.Forms.Panel
        Me.LblName = New System.Windows.Forms.Label
        Me.TxtName = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.LblAdd1 = New System.Windows.Forms.Label
        Me.TxtAdd1 = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.TxtAdd2 = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.LblArea = New System.Windows.Forms.Label
        Me.TxtArea = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.LblCity = New System.Windows.Forms.Label
        Me.TxtCity = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.LblState = New System.Windows.Forms.Label
        Me.TxtState = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.LblPin = New System.Windows.Forms.Label
        Me.TxtPin = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.LblPhone = New System.Windows.Forms.Label
        Me.TxtPhone = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.LblPhone1 = New System.Windows.Forms.Label
        Me.TxtPhone1 = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.LblFax = New System.Windows.Forms.Label
        Me.TxtFax = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.LblMobile = New System.Windows.Forms.Label
        Me.TxtMobile = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.LblEmail = New System.Windows.Forms.Label
        Me.TxtEmail = New myNTOOL.imsTools.myTextbox1.MyTextbox
        Me.BtnSave = New System.Windows.Forms.Button
        Me.BtnBack = New System.Windows.Forms.Button
        Me.PnlDGrdLst.SuspendLayout()
        CType(Me.DGrdLst, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlEntr.SuspendLayout()
        Me.SuspendLayout()
        '
        'LblTitle
        '
        Me.LblTitle.BackColor = System.Drawing.Color.Thistle
        Me.LblTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblTitle.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LblTitle.ForeColor = System.Drawing.Color.Navy
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(720, 26)
        Me.LblTitle.Text = "PARTNERS / DIRECTORS"
        Me.LblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlDGrdLst
        '
        Me.PnlDGrdLst.Controls.AddRange(New System.Windows.Forms.Control() {Me.DGrdLst, Me.BtnNew, Me.BtnMod, Me.BtnRem})
        Me.PnlDGrdLst.Location = New System.Drawing.Point(3, 28)
        Me.PnlDGrdLst.Name = "PnlDGrdLst"
        Me.PnlDGrdLst.Size = New System.Drawing.Size(714, 380)
        '
        'DGrdLst
        '
        Me.DGrdLst.AllowUserToAddRows = False
        Me.DGrdLst.AllowUserToDeleteRows = False
        Me.DGrdLst.BackgroundColor = System.Drawing.Color.White
        Me.DGrdLst.Location = New System.Drawing.Point(10, 10)
        Me.DGrdLst.MultiSelect = False
        Me.DGrdLst.Name = "DGrdLst"
        Me.DGrdLst.ReadOnly = True
        Me.DGrdLst.RowHeadersWidth = 10
        Me.DGrdLst.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGrdLst.Size = New System.Drawing.Size(694, 310)
        Me.DGrdLst.TabIndex = 0
        '
        'BtnNew
        '
        Me.BtnNew.Location = New System.Drawing.Point(10, 330)
        Me.BtnNew.Name = "BtnNew"
        Me.BtnNew.Size = New System.Drawing.Size(84, 40)
        Me.BtnNew.TabIndex = 1
        Me.BtnNew.Text = "F2." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "NEW"
        '
        'BtnMod
        '
        Me.BtnMod.Location = New System.Drawing.Point(100, 330)
        Me.BtnMod.Name = "BtnMod"
        Me.BtnMod.Size = New System.Drawing.Size(84, 40)
        Me.BtnMod.TabIndex = 2
        Me.BtnMod.Text = "F3." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "MODIFY"
        '
        'BtnRem
        '
        Me.BtnRem.Location = New System.Drawing.Point(190, 330)
        Me.BtnRem.Name = "BtnRem"
        Me.BtnRem.Size = New System.Drawing.Size(84, 40)
        Me.BtnRem.TabIndex = 3
        Me.BtnRem.Text = "F4." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "REMOVE"
        '
        'PnlEntr
        '
        Me.PnlEntr.BackColor = System.Drawing.Color.White
        Me.PnlEntr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlEntr.Controls.AddRange(New System.Windows.Forms.Control() {Me.LblName, Me.TxtName, Me.LblAdd1, Me.TxtAdd1, Me.TxtAdd2, Me.LblArea, Me.TxtArea, Me.LblCity, Me.TxtCity, Me.LblState, Me.TxtState, Me.LblPin, Me.TxtPin, Me.LblPhone, Me.TxtPhone, Me.LblPhone1, Me.TxtPhone1, Me.LblFax, Me.TxtFax, Me.LblMobile, Me.TxtMobile, Me.LblEmail, Me.TxtEmail, Me.BtnSave, Me.BtnBack})
        Me.PnlEntr.Location = New System.Drawing.Point(3, 28)
        Me.PnlEntr.Name = "PnlEntr"
        Me.PnlEntr.Size = New System.Drawing.Size(714, 380)
        Me.PnlEntr.Visible = False
        '
        'Entry labels and boxes
        '
        Me.LblName.Location = New System.Drawing.Point(20, 23)
        Me.LblName.Name = "LblName"
        Me.LblName.Size = New System.Drawing.Size(100, 18)
        Me.LblName.Text = "Name"
        Me.TxtName.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtName.InActiveBackColor = System.Drawing.Color.White
        Me.TxtName.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtName.CharCase = True
        Me.TxtName.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.All
        Me.TxtName.Location = New System.Drawing.Point(130, 20)
        Me.TxtName.MaxLength = 100
        Me.TxtName.Name = "TxtName"
        Me.TxtName.Size = New System.Drawing.Size(400, 21)
        Me.TxtName.TabIndex = 0
        Me.LblAdd1.Location = New System.Drawing.Point(20, 58)
        Me.LblAdd1.Name = "LblAdd1"
        Me.LblAdd1.Size = New System.Drawing.Size(100, 18)
        Me.LblAdd1.Text = "Address"
        Me.TxtAdd1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtAdd1.InActiveBackColor = System.Drawing.Color.White
        Me.TxtAdd1.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtAdd1.CharCase = True
        Me.TxtAdd1.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.All
        Me.TxtAdd1.Location = New System.Drawing.Point(130, 55)
        Me.TxtAdd1.MaxLength = 100
        Me.TxtAdd1.Name = "TxtAdd1"
        Me.TxtAdd1.Size = New System.Drawing.Size(400, 21)
        Me.TxtAdd1.TabIndex = 1
        Me.TxtAdd2.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtAdd2.InActiveBackColor = System.Drawing.Color.White
        Me.TxtAdd2.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtAdd2.CharCase = True
        Me.TxtAdd2.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.All
        Me.TxtAdd2.Location = New System.Drawing.Point(130, 90)
        Me.TxtAdd2.MaxLength = 100
        Me.TxtAdd2.Name = "TxtAdd2"
        Me.TxtAdd2.Size = New System.Drawing.Size(400, 21)
        Me.TxtAdd2.TabIndex = 2
        Me.LblArea.Location = New System.Drawing.Point(20, 128)
        Me.LblArea.Name = "LblArea"
        Me.LblArea.Size = New System.Drawing.Size(100, 18)
        Me.LblArea.Text = "Area"
        Me.TxtArea.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtArea.InActiveBackColor = System.Drawing.Color.White
        Me.TxtArea.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtArea.CharCase = True
        Me.TxtArea.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.All
        Me.TxtArea.Location = New System.Drawing.Point(130, 125)
        Me.TxtArea.MaxLength = 100
        Me.TxtArea.Name = "TxtArea"
        Me.TxtArea.Size = New System.Drawing.Size(400, 21)
        Me.TxtArea.TabIndex = 3
        Me.LblCity.Location = New System.Drawing.Point(20, 163)
        Me.LblCity.Name = "LblCity"
        Me.LblCity.Size = New System.Drawing.Size(100, 18)
        Me.LblCity.Text = "City"
        Me.TxtCity.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCity.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCity.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtCity.CharCase = True
        Me.TxtCity.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.All
        Me.TxtCity.Location = New System.Drawing.Point(130, 160)
        Me.TxtCity.MaxLength = 100
        Me.TxtCity.Name = "TxtCity"
        Me.TxtCity.Size = New System.Drawing.Size(400, 21)
        Me.TxtCity.TabIndex = 4
        Me.LblState.Location = New System.Drawing.Point(20, 198)
        Me.LblState.Name = "LblState"
        Me.LblState.Size = New System.Drawing.Size(100, 18)
        Me.LblState.Text = "State"
        Me.TxtState.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtState.InActiveBackColor = System.Drawing.Color.White
        Me.TxtState.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtState.CharCase = True
        Me.TxtState.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.All
        Me.TxtState.Location = New System.Drawing.Point(130, 195)
        Me.TxtState.MaxLength = 100
        Me.TxtState.Name = "TxtState"
        Me.TxtState.Size = New System.Drawing.Size(400, 21)
        Me.TxtState.TabIndex = 5
        Me.LblPin.Location = New System.Drawing.Point(20, 233)
        Me.LblPin.Name = "LblPin"
        Me.LblPin.Size = New System.Drawing.Size(100, 18)
        Me.LblPin.Text = "PIN"
        Me.TxtPin.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtPin.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPin.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.Number
        Me.TxtPin.PinCode = True
        Me.TxtPin.Location = New System.Drawing.Point(130, 230)
        Me.TxtPin.MaxLength = 6
        Me.TxtPin.Name = "TxtPin"
        Me.TxtPin.Size = New System.Drawing.Size(80, 21)
        Me.TxtPin.TabIndex = 6
        Me.LblPhone.Location = New System.Drawing.Point(290, 233)
        Me.LblPhone.Name = "LblPhone"
        Me.LblPhone.Size = New System.Drawing.Size(100, 18)
        Me.LblPhone.Text = "Phone"
        Me.TxtPhone.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtPhone.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPhone.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtPhone.CharCase = True
        Me.TxtPhone.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.All
        Me.TxtPhone.Location = New System.Drawing.Point(400, 230)
        Me.TxtPhone.MaxLength = 50
        Me.TxtPhone.Name = "TxtPhone"
        Me.TxtPhone.Size = New System.Drawing.Size(200, 21)
        Me.TxtPhone.TabIndex = 7
        Me.LblPhone1.Location = New System.Drawing.Point(20, 268)
        Me.LblPhone1.Name = "LblPhone1"
        Me.LblPhone1.Size = New System.Drawing.Size(100, 18)
        Me.LblPhone1.Text = "Phone 2"
        Me.TxtPhone1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtPhone1.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPhone1.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtPhone1.CharCase = True
        Me.TxtPhone1.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.All
        Me.TxtPhone1.Location = New System.Drawing.Point(130, 265)
        Me.TxtPhone1.MaxLength = 50
        Me.TxtPhone1.Name = "TxtPhone1"
        Me.TxtPhone1.Size = New System.Drawing.Size(150, 21)
        Me.TxtPhone1.TabIndex = 8
        Me.LblFax.Location = New System.Drawing.Point(290, 268)
        Me.LblFax.Name = "LblFax"
        Me.LblFax.Size = New System.Drawing.Size(100, 18)
        Me.LblFax.Text = "Fax"
        Me.TxtFax.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtFax.InActiveBackColor = System.Drawing.Color.White
        Me.TxtFax.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtFax.CharCase = True
        Me.TxtFax.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.All
        Me.TxtFax.Location = New System.Drawing.Point(400, 265)
        Me.TxtFax.MaxLength = 50
        Me.TxtFax.Name = "TxtFax"
        Me.TxtFax.Size = New System.Drawing.Size(200, 21)
        Me.TxtFax.TabIndex = 9
        Me.LblMobile.Location = New System.Drawing.Point(20, 303)
        Me.LblMobile.Name = "LblMobile"
        Me.LblMobile.Size = New System.Drawing.Size(100, 18)
        Me.LblMobile.Text = "Mobile"
        Me.TxtMobile.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtMobile.InActiveBackColor = System.Drawing.Color.White
        Me.TxtMobile.AlphaCase = myNTOOL.imsTools.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtMobile.CharCase = True
        Me.TxtMobile.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.All
        Me.TxtMobile.Location = New System.Drawing.Point(130, 300)
        Me.TxtMobile.MaxLength = 50
        Me.TxtMobile.Name = "TxtMobile"
        Me.TxtMobile.Size = New System.Drawing.Size(150, 21)
        Me.TxtMobile.TabIndex = 10
        Me.LblEmail.Location = New System.Drawing.Point(290, 303)
        Me.LblEmail.Name = "LblEmail"
        Me.LblEmail.Size = New System.Drawing.Size(100, 18)
        Me.LblEmail.Text = "E-mail"
        Me.TxtEmail.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtEmail.InActiveBackColor = System.Drawing.Color.White
        Me.TxtEmail.myFlag = myNTOOL.imsTools.myTextbox1.MyTextbox.myFlag1.Others
        Me.TxtEmail.Location = New System.Drawing.Point(400, 300)
        Me.TxtEmail.MaxLength = 100
        Me.TxtEmail.Name = "TxtEmail"
        Me.TxtEmail.Size = New System.Drawing.Size(300, 21)
        Me.TxtEmail.TabIndex = 11
        '
        'BtnSave
        '
        Me.BtnSave.Location = New System.Drawing.Point(530, 330)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(84, 40)
        Me.BtnSave.TabIndex = 12
        Me.BtnSave.Text = "F10." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "SAVE"
        '
        'BtnBack
        '
        Me.BtnBack.Location = New System.Drawing.Point(620, 330)
        Me.BtnBack.Name = "BtnBack"
        Me.BtnBack.Size = New System.Drawing.Size(84, 40)
        Me.BtnBack.TabIndex = 13
        Me.BtnBack.Text = "Esc." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "BACK"
        '
        'PartMast
        '
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(720, 411)
        Me.ControlBox = False
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.PnlEntr, Me.PnlDGrdLst, Me.LblTitle})
        Me.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "PartMast"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.PnlDGrdLst.ResumeLayout(False)
        CType(Me.DGrdLst, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlEntr.ResumeLayout(False)
        Me.PnlEntr.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents PnlDGrdLst As System.Windows.Forms.Panel
    Friend WithEvents DGrdLst As System.Windows.Forms.DataGridView
    Friend WithEvents BtnNew As System.Windows.Forms.Button
    Friend WithEvents BtnMod As System.Windows.Forms.Button
    Friend WithEvents BtnRem As System.Windows.Forms.Button
    Friend WithEvents PnlEntr As System.Windows.Forms.Panel
    Friend WithEvents LblName As System.Windows.Forms.Label
    Friend WithEvents TxtName As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents LblAdd1 As System.Windows.Forms.Label
    Friend WithEvents TxtAdd1 As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents TxtAdd2 As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents LblArea As System.Windows.Forms.Label
    Friend WithEvents TxtArea As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents LblCity As System.Windows.Forms.Label
    Friend WithEvents TxtCity As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents LblState As System.Windows.Forms.Label
    Friend WithEvents TxtState As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents LblPin As System.Windows.Forms.Label
    Friend WithEvents TxtPin As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents LblPhone As System.Windows.Forms.Label
    Friend WithEvents TxtPhone As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents LblPhone1 As System.Windows.Forms.Label
    Friend WithEvents TxtPhone1 As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents LblFax As System.Windows.Forms.Label
    Friend WithEvents TxtFax As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents LblMobile As System.Windows.Forms.Label
    Friend WithEvents TxtMobile As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents LblEmail As System.Windows.Forms.Label
    Friend WithEvents TxtEmail As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents BtnBack As System.Windows.Forms.Button
End Class
