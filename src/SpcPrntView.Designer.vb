<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SpcPrntView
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
        Me.PnlSpcPrnt = New System.Windows.Forms.Panel
        Me.WebBrsPrnt = New System.Windows.Forms.WebBrowser
        Me.BtnSPrntBack = New System.Windows.Forms.Button
        Me.LblFlNm = New System.Windows.Forms.Label
        Me.BtnPrnPrvw = New System.Windows.Forms.Button
        Me.BtnSPrnt = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.PnlSpcPrnt.SuspendLayout()
        Me.SuspendLayout()
        '
        'PnlSpcPrnt
        '
        Me.PnlSpcPrnt.BackColor = System.Drawing.Color.White
        Me.PnlSpcPrnt.Controls.Add(Me.WebBrsPrnt)
        Me.PnlSpcPrnt.Controls.Add(Me.BtnSPrntBack)
        Me.PnlSpcPrnt.Controls.Add(Me.LblFlNm)
        Me.PnlSpcPrnt.Controls.Add(Me.BtnPrnPrvw)
        Me.PnlSpcPrnt.Controls.Add(Me.BtnSPrnt)
        Me.PnlSpcPrnt.Location = New System.Drawing.Point(-1, 31)
        Me.PnlSpcPrnt.Name = "PnlSpcPrnt"
        Me.PnlSpcPrnt.Size = New System.Drawing.Size(798, 495)
        Me.PnlSpcPrnt.TabIndex = 6
        Me.PnlSpcPrnt.Visible = False
        '
        'WebBrsPrnt
        '
        Me.WebBrsPrnt.Location = New System.Drawing.Point(7, 3)
        Me.WebBrsPrnt.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrsPrnt.Name = "WebBrsPrnt"
        Me.WebBrsPrnt.Size = New System.Drawing.Size(788, 444)
        Me.WebBrsPrnt.TabIndex = 37
        '
        'BtnSPrntBack
        '
        Me.BtnSPrntBack.Location = New System.Drawing.Point(11, 453)
        Me.BtnSPrntBack.Name = "BtnSPrntBack"
        Me.BtnSPrntBack.Size = New System.Drawing.Size(62, 40)
        Me.BtnSPrntBack.TabIndex = 5
        Me.BtnSPrntBack.Text = "F6" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Back"
        Me.BtnSPrntBack.UseVisualStyleBackColor = True
        '
        'LblFlNm
        '
        Me.LblFlNm.BackColor = System.Drawing.Color.Gainsboro
        Me.LblFlNm.Location = New System.Drawing.Point(93, 466)
        Me.LblFlNm.Name = "LblFlNm"
        Me.LblFlNm.Size = New System.Drawing.Size(531, 13)
        Me.LblFlNm.TabIndex = 4
        Me.LblFlNm.Text = "Label2"
        '
        'BtnPrnPrvw
        '
        Me.BtnPrnPrvw.Location = New System.Drawing.Point(698, 453)
        Me.BtnPrnPrvw.Name = "BtnPrnPrvw"
        Me.BtnPrnPrvw.Size = New System.Drawing.Size(88, 40)
        Me.BtnPrnPrvw.TabIndex = 2
        Me.BtnPrnPrvw.Text = "F7" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Print Preview"
        Me.BtnPrnPrvw.UseVisualStyleBackColor = True
        '
        'BtnSPrnt
        '
        Me.BtnSPrnt.Location = New System.Drawing.Point(630, 453)
        Me.BtnSPrnt.Name = "BtnSPrnt"
        Me.BtnSPrnt.Size = New System.Drawing.Size(62, 40)
        Me.BtnSPrnt.TabIndex = 3
        Me.BtnSPrnt.Text = "F8" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Print"
        Me.BtnSPrnt.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Gainsboro
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(796, 29)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "SPECIAL PRINT"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SpcPrntView
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(796, 526)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PnlSpcPrnt)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "SpcPrntView"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.PnlSpcPrnt.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PnlSpcPrnt As System.Windows.Forms.Panel
    Friend WithEvents BtnSPrntBack As System.Windows.Forms.Button
    Friend WithEvents LblFlNm As System.Windows.Forms.Label
    Friend WithEvents BtnPrnPrvw As System.Windows.Forms.Button
    Friend WithEvents BtnSPrnt As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents WebBrsPrnt As System.Windows.Forms.WebBrowser
End Class
