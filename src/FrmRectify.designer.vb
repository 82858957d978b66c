<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmRectify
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
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.PnlDGrd = New myNTOOL.imsTools.MyPnlDGrdLst
        Me.BtnDel = New System.Windows.Forms.Button
        Me.DGrdLst = New System.Windows.Forms.DataGridView
        Me.BtnExit = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.DGMONTH = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DCHALDATE = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CHALNO = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.STPAID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TAXPAID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CESSPAID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.HSE = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.INTPAID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OTHPAID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TAXCRED = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CESSCRED = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.HSECRED = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PENLAMT = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SERVNAME = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SERV = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CHLTYPE = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TABID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CHALDATE = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PnlDGrd.SuspendLayout()
        CType(Me.DGrdLst, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PnlDGrd
        '
        Me.PnlDGrd.Controls.Add(Me.BtnDel)
        Me.PnlDGrd.Controls.Add(Me.DGrdLst)
        Me.PnlDGrd.Controls.Add(Me.BtnExit)
        Me.PnlDGrd.DbFieldNames = Nothing
        Me.PnlDGrd.DbSourceFile = "D:\FenraVo\FenraVo\bin\Debug\DATA\2009\1\servtax.mdb"
        Me.PnlDGrd.DbSourceType = myNTOOL.imsTools.DbSrcTy.MsAccess
        Me.PnlDGrd.DbTableName = "CHAL"
        Me.PnlDGrd.DesignChngOn = False
        Me.PnlDGrd.Location = New System.Drawing.Point(3, 31)
        Me.PnlDGrd.Name = "PnlDGrd"
        Me.PnlDGrd.SetDbFldToQry = False
        Me.PnlDGrd.Size = New System.Drawing.Size(790, 495)
        Me.PnlDGrd.TabIndex = 110
        '
        'BtnDel
        '
        Me.BtnDel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnDel.Location = New System.Drawing.Point(653, 449)
        Me.BtnDel.Name = "BtnDel"
        Me.BtnDel.Size = New System.Drawing.Size(56, 40)
        Me.BtnDel.TabIndex = 9
        Me.BtnDel.Text = "Delete"
        Me.BtnDel.UseVisualStyleBackColor = False
        '
        'DGrdLst
        '
        Me.DGrdLst.AllowUserToAddRows = False
        Me.DGrdLst.AllowUserToResizeRows = False
        Me.DGrdLst.BackgroundColor = System.Drawing.Color.Ivory
        Me.DGrdLst.ColumnHeadersHeight = 35
        Me.DGrdLst.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DGMONTH, Me.DCHALDATE, Me.CHALNO, Me.STPAID, Me.TAXPAID, Me.CESSPAID, Me.HSE, Me.INTPAID, Me.OTHPAID, Me.TAXCRED, Me.CESSCRED, Me.HSECRED, Me.PENLAMT, Me.SERVNAME, Me.SERV, Me.CHLTYPE, Me.TABID, Me.CHALDATE})
        Me.DGrdLst.Location = New System.Drawing.Point(17, 3)
        Me.DGrdLst.MultiSelect = False
        Me.DGrdLst.Name = "DGrdLst"
        Me.DGrdLst.ReadOnly = True
        Me.DGrdLst.RowHeadersWidth = 10
        Me.DGrdLst.Size = New System.Drawing.Size(752, 439)
        Me.DGrdLst.TabIndex = 0
        '
        'BtnExit
        '
        Me.BtnExit.Location = New System.Drawing.Point(717, 449)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Size = New System.Drawing.Size(52, 40)
        Me.BtnExit.TabIndex = 8
        Me.BtnExit.Text = "&Back"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Olive
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(3, 3)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(790, 28)
        Me.Label6.TabIndex = 158
        Me.Label6.Text = "RECTIFY CHALLAN RECORD"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DGMONTH
        '
        Me.DGMONTH.HeaderText = "Month"
        Me.DGMONTH.Name = "DGMONTH"
        Me.DGMONTH.ReadOnly = True
        '
        'DCHALDATE
        '
        DataGridViewCellStyle8.Format = "dd/MM/yyyy"
        Me.DCHALDATE.DefaultCellStyle = DataGridViewCellStyle8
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
        'STPAID
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.STPAID.DefaultCellStyle = DataGridViewCellStyle1
        Me.STPAID.HeaderText = "Total Tax Paid"
        Me.STPAID.Name = "STPAID"
        Me.STPAID.ReadOnly = True
        '
        'TAXPAID
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.TAXPAID.DefaultCellStyle = DataGridViewCellStyle2
        Me.TAXPAID.HeaderText = "Service Tax Paid"
        Me.TAXPAID.Name = "TAXPAID"
        Me.TAXPAID.ReadOnly = True
        '
        'CESSPAID
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.CESSPAID.DefaultCellStyle = DataGridViewCellStyle3
        Me.CESSPAID.HeaderText = "Education Cess Paid"
        Me.CESSPAID.Name = "CESSPAID"
        Me.CESSPAID.ReadOnly = True
        '
        'HSE
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.HSE.DefaultCellStyle = DataGridViewCellStyle4
        Me.HSE.HeaderText = "SHE Paid"
        Me.HSE.Name = "HSE"
        Me.HSE.ReadOnly = True
        '
        'INTPAID
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.INTPAID.DefaultCellStyle = DataGridViewCellStyle5
        Me.INTPAID.HeaderText = "Interest"
        Me.INTPAID.Name = "INTPAID"
        Me.INTPAID.ReadOnly = True
        '
        'OTHPAID
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.OTHPAID.DefaultCellStyle = DataGridViewCellStyle6
        Me.OTHPAID.HeaderText = "Any Other Paid"
        Me.OTHPAID.Name = "OTHPAID"
        Me.OTHPAID.ReadOnly = True
        '
        'TAXCRED
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.TAXCRED.DefaultCellStyle = DataGridViewCellStyle7
        Me.TAXCRED.HeaderText = "Service Tax Credit"
        Me.TAXCRED.Name = "TAXCRED"
        Me.TAXCRED.ReadOnly = True
        '
        'CESSCRED
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.CESSCRED.DefaultCellStyle = DataGridViewCellStyle9
        Me.CESSCRED.HeaderText = "Education Cess Credit"
        Me.CESSCRED.Name = "CESSCRED"
        Me.CESSCRED.ReadOnly = True
        '
        'HSECRED
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.HSECRED.DefaultCellStyle = DataGridViewCellStyle10
        Me.HSECRED.HeaderText = "SHE Cess Credit"
        Me.HSECRED.Name = "HSECRED"
        Me.HSECRED.ReadOnly = True
        '
        'PENLAMT
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.PENLAMT.DefaultCellStyle = DataGridViewCellStyle11
        Me.PENLAMT.HeaderText = "Penalty"
        Me.PENLAMT.Name = "PENLAMT"
        Me.PENLAMT.ReadOnly = True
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
        'FrmRectify
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(796, 526)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.PnlDGrd)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FrmRectify"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "FrmRectify"
        Me.PnlDGrd.ResumeLayout(False)
        CType(Me.DGrdLst, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PnlDGrd As myNTOOL.imsTools.MyPnlDGrdLst
    Friend WithEvents DGrdLst As System.Windows.Forms.DataGridView
    Friend WithEvents BtnExit As System.Windows.Forms.Button
    Friend WithEvents BtnDel As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents DGMONTH As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DCHALDATE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CHALNO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents STPAID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TAXPAID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CESSPAID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HSE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents INTPAID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OTHPAID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TAXCRED As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CESSCRED As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HSECRED As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PENLAMT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SERVNAME As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SERV As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CHLTYPE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TABID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CHALDATE As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
