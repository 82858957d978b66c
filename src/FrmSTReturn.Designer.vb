<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSTReturn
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
        Me.ChkReturnDet = New System.Windows.Forms.CheckBox()
        Me.ChkPayQuoteService = New System.Windows.Forms.CheckBox()
        Me.ChkAdvPayDetail = New System.Windows.Forms.CheckBox()
        Me.ChkPaidServiceDetail = New System.Windows.Forms.CheckBox()
        Me.ChkChallanService = New System.Windows.Forms.CheckBox()
        Me.ChkCENVAT = New System.Windows.Forms.CheckBox()
        Me.ChkDistributors = New System.Windows.Forms.CheckBox()
        Me.PnlValidations = New System.Windows.Forms.Panel()
        Me.BtnGenXML = New System.Windows.Forms.Button()
        Me.BtnBack = New System.Windows.Forms.Button()
        Me.BtnValidateIt = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PnlView = New System.Windows.Forms.Panel()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.BtnSetXmlPath = New System.Windows.Forms.Button()
        Me.BtnGenXlm = New System.Windows.Forms.Button()
        Me.LblLocation = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.BtnView = New System.Windows.Forms.Button()
        Me.TxtExcelPath = New System.Windows.Forms.TextBox()
        Me.BtnMsExcelPath = New System.Windows.Forms.Button()
        Me.BtnValidate = New System.Windows.Forms.Button()
        Me.PnlXmlFl = New System.Windows.Forms.Panel()
        Me.LblXmlFlNm = New System.Windows.Forms.TextBox()
        Me.BtnViewXml = New System.Windows.Forms.Button()
        Me.BtnUpload = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.LblWait = New System.Windows.Forms.Label()
        Me.PnlValidations.SuspendLayout()
        Me.PnlView.SuspendLayout()
        Me.PnlXmlFl.SuspendLayout()
        Me.SuspendLayout()
        '
        'ChkReturnDet
        '
        Me.ChkReturnDet.AutoSize = True
        Me.ChkReturnDet.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkReturnDet.Location = New System.Drawing.Point(118, 56)
        Me.ChkReturnDet.Name = "ChkReturnDet"
        Me.ChkReturnDet.Size = New System.Drawing.Size(98, 19)
        Me.ChkReturnDet.TabIndex = 1
        Me.ChkReturnDet.Text = "Return Detail"
        Me.ChkReturnDet.UseVisualStyleBackColor = True
        '
        'ChkPayQuoteService
        '
        Me.ChkPayQuoteService.AutoSize = True
        Me.ChkPayQuoteService.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkPayQuoteService.Location = New System.Drawing.Point(118, 89)
        Me.ChkPayQuoteService.Name = "ChkPayQuoteService"
        Me.ChkPayQuoteService.Size = New System.Drawing.Size(148, 19)
        Me.ChkPayQuoteService.TabIndex = 2
        Me.ChkPayQuoteService.Text = "Payable Service Detail"
        Me.ChkPayQuoteService.UseVisualStyleBackColor = True
        '
        'ChkAdvPayDetail
        '
        Me.ChkAdvPayDetail.AutoSize = True
        Me.ChkAdvPayDetail.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkAdvPayDetail.Location = New System.Drawing.Point(118, 122)
        Me.ChkAdvPayDetail.Name = "ChkAdvPayDetail"
        Me.ChkAdvPayDetail.Size = New System.Drawing.Size(159, 19)
        Me.ChkAdvPayDetail.TabIndex = 3
        Me.ChkAdvPayDetail.Text = "Advance-Payment Detail"
        Me.ChkAdvPayDetail.UseVisualStyleBackColor = True
        '
        'ChkPaidServiceDetail
        '
        Me.ChkPaidServiceDetail.AutoSize = True
        Me.ChkPaidServiceDetail.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkPaidServiceDetail.Location = New System.Drawing.Point(333, 56)
        Me.ChkPaidServiceDetail.Name = "ChkPaidServiceDetail"
        Me.ChkPaidServiceDetail.Size = New System.Drawing.Size(129, 19)
        Me.ChkPaidServiceDetail.TabIndex = 4
        Me.ChkPaidServiceDetail.Text = "Paid Service Detail"
        Me.ChkPaidServiceDetail.UseVisualStyleBackColor = True
        '
        'ChkChallanService
        '
        Me.ChkChallanService.AutoSize = True
        Me.ChkChallanService.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkChallanService.Location = New System.Drawing.Point(333, 89)
        Me.ChkChallanService.Name = "ChkChallanService"
        Me.ChkChallanService.Size = New System.Drawing.Size(147, 19)
        Me.ChkChallanService.TabIndex = 5
        Me.ChkChallanService.Text = "Challan Service Detail"
        Me.ChkChallanService.UseVisualStyleBackColor = True
        '
        'ChkCENVAT
        '
        Me.ChkCENVAT.AutoSize = True
        Me.ChkCENVAT.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkCENVAT.Location = New System.Drawing.Point(333, 122)
        Me.ChkCENVAT.Name = "ChkCENVAT"
        Me.ChkCENVAT.Size = New System.Drawing.Size(106, 19)
        Me.ChkCENVAT.TabIndex = 6
        Me.ChkCENVAT.Text = "CENVAT Detail"
        Me.ChkCENVAT.UseVisualStyleBackColor = True
        '
        'ChkDistributors
        '
        Me.ChkDistributors.AutoSize = True
        Me.ChkDistributors.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkDistributors.Location = New System.Drawing.Point(523, 56)
        Me.ChkDistributors.Name = "ChkDistributors"
        Me.ChkDistributors.Size = New System.Drawing.Size(118, 19)
        Me.ChkDistributors.TabIndex = 7
        Me.ChkDistributors.Text = "Distributor Detail"
        Me.ChkDistributors.UseVisualStyleBackColor = True
        '
        'PnlValidations
        '
        Me.PnlValidations.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PnlValidations.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PnlValidations.Controls.Add(Me.BtnGenXML)
        Me.PnlValidations.Controls.Add(Me.BtnBack)
        Me.PnlValidations.Controls.Add(Me.BtnValidateIt)
        Me.PnlValidations.Controls.Add(Me.ChkDistributors)
        Me.PnlValidations.Controls.Add(Me.ChkCENVAT)
        Me.PnlValidations.Controls.Add(Me.ChkChallanService)
        Me.PnlValidations.Controls.Add(Me.ChkPaidServiceDetail)
        Me.PnlValidations.Controls.Add(Me.ChkAdvPayDetail)
        Me.PnlValidations.Controls.Add(Me.ChkPayQuoteService)
        Me.PnlValidations.Controls.Add(Me.ChkReturnDet)
        Me.PnlValidations.Controls.Add(Me.Label1)
        Me.PnlValidations.Location = New System.Drawing.Point(16, 112)
        Me.PnlValidations.Name = "PnlValidations"
        Me.PnlValidations.Size = New System.Drawing.Size(762, 260)
        Me.PnlValidations.TabIndex = 3
        Me.PnlValidations.Visible = False
        '
        'BtnGenXML
        '
        Me.BtnGenXML.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnGenXML.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGenXML.Location = New System.Drawing.Point(347, 175)
        Me.BtnGenXML.Name = "BtnGenXML"
        Me.BtnGenXML.Size = New System.Drawing.Size(124, 44)
        Me.BtnGenXML.TabIndex = 11
        Me.BtnGenXML.Text = "Generate XML Return" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "F10"
        Me.BtnGenXML.UseVisualStyleBackColor = False
        Me.BtnGenXML.Visible = False
        '
        'BtnBack
        '
        Me.BtnBack.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnBack.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBack.Location = New System.Drawing.Point(171, 175)
        Me.BtnBack.Name = "BtnBack"
        Me.BtnBack.Size = New System.Drawing.Size(78, 44)
        Me.BtnBack.TabIndex = 10
        Me.BtnBack.Text = "Back" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "F6"
        Me.BtnBack.UseVisualStyleBackColor = False
        '
        'BtnValidateIt
        '
        Me.BtnValidateIt.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnValidateIt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnValidateIt.Location = New System.Drawing.Point(563, 175)
        Me.BtnValidateIt.Name = "BtnValidateIt"
        Me.BtnValidateIt.Size = New System.Drawing.Size(78, 44)
        Me.BtnValidateIt.TabIndex = 9
        Me.BtnValidateIt.Text = "Validate" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "F5"
        Me.BtnValidateIt.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(758, 27)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "VALIDATE SHEETS"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlView
        '
        Me.PnlView.Controls.Add(Me.Button2)
        Me.PnlView.Controls.Add(Me.Button1)
        Me.PnlView.Controls.Add(Me.BtnSetXmlPath)
        Me.PnlView.Controls.Add(Me.BtnGenXlm)
        Me.PnlView.Controls.Add(Me.LblLocation)
        Me.PnlView.Controls.Add(Me.Label5)
        Me.PnlView.Controls.Add(Me.Label2)
        Me.PnlView.Controls.Add(Me.BtnView)
        Me.PnlView.Controls.Add(Me.TxtExcelPath)
        Me.PnlView.Controls.Add(Me.BtnMsExcelPath)
        Me.PnlView.Controls.Add(Me.BtnValidate)
        Me.PnlView.Controls.Add(Me.PnlXmlFl)
        Me.PnlView.Location = New System.Drawing.Point(16, 112)
        Me.PnlView.Name = "PnlView"
        Me.PnlView.Size = New System.Drawing.Size(762, 314)
        Me.PnlView.TabIndex = 2
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(688, 63)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(64, 52)
        Me.Button2.TabIndex = 26
        Me.Button2.Text = "Go To" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "e-Return" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Location"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Snow
        Me.Button1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(479, 127)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(246, 51)
        Me.Button1.TabIndex = 25
        Me.Button1.Text = "Upload XML file" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(if XML File is generated from Excel Sheet)"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'BtnSetXmlPath
        '
        Me.BtnSetXmlPath.BackColor = System.Drawing.Color.Snow
        Me.BtnSetXmlPath.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSetXmlPath.Location = New System.Drawing.Point(28, 32)
        Me.BtnSetXmlPath.Name = "BtnSetXmlPath"
        Me.BtnSetXmlPath.Size = New System.Drawing.Size(95, 27)
        Me.BtnSetXmlPath.TabIndex = 24
        Me.BtnSetXmlPath.Text = "Set Xml Path"
        Me.BtnSetXmlPath.UseVisualStyleBackColor = False
        '
        'BtnGenXlm
        '
        Me.BtnGenXlm.BackColor = System.Drawing.Color.Snow
        Me.BtnGenXlm.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGenXlm.Location = New System.Drawing.Point(347, 127)
        Me.BtnGenXlm.Name = "BtnGenXlm"
        Me.BtnGenXlm.Size = New System.Drawing.Size(126, 51)
        Me.BtnGenXlm.TabIndex = 23
        Me.BtnGenXlm.Text = "Generate Xml File" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "F3"
        Me.BtnGenXlm.UseVisualStyleBackColor = False
        '
        'LblLocation
        '
        Me.LblLocation.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblLocation.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblLocation.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLocation.ForeColor = System.Drawing.Color.Black
        Me.LblLocation.Location = New System.Drawing.Point(28, 63)
        Me.LblLocation.Name = "LblLocation"
        Me.LblLocation.Size = New System.Drawing.Size(655, 52)
        Me.LblLocation.TabIndex = 10
        Me.LblLocation.Text = "RETURN LOCATION"
        Me.LblLocation.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(111, 193)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(123, 17)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "MS-EXCEL Path :"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.AntiqueWhite
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label2.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.DarkGoldenrod
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(762, 27)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "SELECT OPTION"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtnView
        '
        Me.BtnView.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BtnView.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnView.Location = New System.Drawing.Point(123, 127)
        Me.BtnView.Name = "BtnView"
        Me.BtnView.Size = New System.Drawing.Size(203, 51)
        Me.BtnView.TabIndex = 3
        Me.BtnView.Text = "View ST3 e-File Return" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "F2"
        Me.BtnView.UseVisualStyleBackColor = False
        '
        'TxtExcelPath
        '
        Me.TxtExcelPath.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtExcelPath.Location = New System.Drawing.Point(241, 189)
        Me.TxtExcelPath.Name = "TxtExcelPath"
        Me.TxtExcelPath.Size = New System.Drawing.Size(369, 24)
        Me.TxtExcelPath.TabIndex = 3
        '
        'BtnMsExcelPath
        '
        Me.BtnMsExcelPath.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnMsExcelPath.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnMsExcelPath.Location = New System.Drawing.Point(614, 188)
        Me.BtnMsExcelPath.Name = "BtnMsExcelPath"
        Me.BtnMsExcelPath.Size = New System.Drawing.Size(37, 26)
        Me.BtnMsExcelPath.TabIndex = 4
        Me.BtnMsExcelPath.TabStop = False
        Me.BtnMsExcelPath.Text = "F3"
        Me.BtnMsExcelPath.UseVisualStyleBackColor = False
        '
        'BtnValidate
        '
        Me.BtnValidate.BackColor = System.Drawing.Color.Snow
        Me.BtnValidate.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnValidate.Location = New System.Drawing.Point(28, 127)
        Me.BtnValidate.Name = "BtnValidate"
        Me.BtnValidate.Size = New System.Drawing.Size(69, 51)
        Me.BtnValidate.TabIndex = 1
        Me.BtnValidate.Text = "Validate" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "F5"
        Me.BtnValidate.UseVisualStyleBackColor = False
        '
        'PnlXmlFl
        '
        Me.PnlXmlFl.BackColor = System.Drawing.Color.Honeydew
        Me.PnlXmlFl.Controls.Add(Me.LblXmlFlNm)
        Me.PnlXmlFl.Controls.Add(Me.BtnViewXml)
        Me.PnlXmlFl.Controls.Add(Me.BtnUpload)
        Me.PnlXmlFl.Controls.Add(Me.Label4)
        Me.PnlXmlFl.Location = New System.Drawing.Point(2, 241)
        Me.PnlXmlFl.Name = "PnlXmlFl"
        Me.PnlXmlFl.Size = New System.Drawing.Size(759, 70)
        Me.PnlXmlFl.TabIndex = 22
        Me.PnlXmlFl.Visible = False
        '
        'LblXmlFlNm
        '
        Me.LblXmlFlNm.Location = New System.Drawing.Point(75, 41)
        Me.LblXmlFlNm.Name = "LblXmlFlNm"
        Me.LblXmlFlNm.ReadOnly = True
        Me.LblXmlFlNm.Size = New System.Drawing.Size(606, 20)
        Me.LblXmlFlNm.TabIndex = 21
        '
        'BtnViewXml
        '
        Me.BtnViewXml.BackColor = System.Drawing.Color.Snow
        Me.BtnViewXml.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnViewXml.Location = New System.Drawing.Point(0, 36)
        Me.BtnViewXml.Name = "BtnViewXml"
        Me.BtnViewXml.Size = New System.Drawing.Size(68, 27)
        Me.BtnViewXml.TabIndex = 20
        Me.BtnViewXml.Text = "&View Xml"
        Me.BtnViewXml.UseVisualStyleBackColor = False
        '
        'BtnUpload
        '
        Me.BtnUpload.BackColor = System.Drawing.Color.Snow
        Me.BtnUpload.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnUpload.Location = New System.Drawing.Point(686, 36)
        Me.BtnUpload.Name = "BtnUpload"
        Me.BtnUpload.Size = New System.Drawing.Size(69, 28)
        Me.BtnUpload.TabIndex = 19
        Me.BtnUpload.Text = "Upload Xml"
        Me.BtnUpload.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(71, 20)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(119, 13)
        Me.Label4.TabIndex = 18
        Me.Label4.Text = "Last Generated Xml File"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Gainsboro
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label3.Font = New System.Drawing.Font("Arial", 17.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Maroon
        Me.Label3.Location = New System.Drawing.Point(0, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(794, 39)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "e-Filing Utility"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblWait
        '
        Me.LblWait.BackColor = System.Drawing.Color.Transparent
        Me.LblWait.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWait.ForeColor = System.Drawing.Color.ForestGreen
        Me.LblWait.Location = New System.Drawing.Point(16, 296)
        Me.LblWait.Name = "LblWait"
        Me.LblWait.Size = New System.Drawing.Size(762, 49)
        Me.LblWait.TabIndex = 12
        Me.LblWait.Text = "PLEASE WAIT"
        Me.LblWait.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FrmSTReturn
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(794, 524)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.LblWait)
        Me.Controls.Add(Me.PnlView)
        Me.Controls.Add(Me.PnlValidations)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "FrmSTReturn"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.PnlValidations.ResumeLayout(False)
        Me.PnlValidations.PerformLayout()
        Me.PnlView.ResumeLayout(False)
        Me.PnlView.PerformLayout()
        Me.PnlXmlFl.ResumeLayout(False)
        Me.PnlXmlFl.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ChkReturnDet As System.Windows.Forms.CheckBox
    Friend WithEvents ChkPayQuoteService As System.Windows.Forms.CheckBox
    Friend WithEvents ChkAdvPayDetail As System.Windows.Forms.CheckBox
    Friend WithEvents ChkPaidServiceDetail As System.Windows.Forms.CheckBox
    Friend WithEvents ChkChallanService As System.Windows.Forms.CheckBox
    Friend WithEvents ChkCENVAT As System.Windows.Forms.CheckBox
    Friend WithEvents ChkDistributors As System.Windows.Forms.CheckBox
    Friend WithEvents PnlValidations As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PnlView As System.Windows.Forms.Panel
    Friend WithEvents BtnValidate As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents BtnView As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents BtnValidateIt As System.Windows.Forms.Button
    Friend WithEvents LblLocation As System.Windows.Forms.Label
    Friend WithEvents BtnBack As System.Windows.Forms.Button
    Friend WithEvents BtnGenXML As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TxtExcelPath As System.Windows.Forms.TextBox
    Friend WithEvents BtnMsExcelPath As System.Windows.Forms.Button
    Friend WithEvents LblWait As System.Windows.Forms.Label
    Friend WithEvents PnlXmlFl As System.Windows.Forms.Panel
    Friend WithEvents BtnViewXml As System.Windows.Forms.Button
    Friend WithEvents BtnUpload As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents BtnSetXmlPath As System.Windows.Forms.Button
    Friend WithEvents BtnGenXlm As System.Windows.Forms.Button
    Friend WithEvents LblXmlFlNm As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
End Class
