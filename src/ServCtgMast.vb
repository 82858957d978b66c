' A Windows Forms window that declares its controls, a set of grid column fields and an add-mode
' flag, builds its controls in the constructor and releases its component container when it is
' disposed.
Imports System.ComponentModel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ServCtgMast
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods declared with Handles on these fields receive their events, and
    ''' assigning a new object to a field moves those handlers onto it.
    ''' </summary>
    Friend WithEvents CmbeFileCatgNm As System.Windows.Forms.ComboBox
    Friend WithEvents chkEdteName As System.Windows.Forms.CheckBox
    Friend WithEvents cmbESCode As System.Windows.Forms.ComboBox
    Friend WithEvents LblDeptDesc As System.Windows.Forms.Label
    Friend WithEvents txtPenAcNo As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtKC As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txtSBC As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents SNAME As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DFROMDATE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ACCODE1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SERVCODE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CLAUSE65 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AMENT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ACCODE2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ACCODE3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ACCODE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PENACCD As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DEPTDESC As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FROMDATE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TABID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EFILETEXT As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' Starts as False on every new instance of the form.
    ''' </summary>
    Dim AddFlg As Boolean = False

    ''' <summary>
    ''' Every control field above stays Nothing until InitializeComponent runs, so it is called
    ''' first.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose, and the Nothing check
        ' covers a form whose container was never created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs in both the explicit and the finalizer path so the base form always frees its own
        ' resources.
        MyBase.Dispose(disposing)
    End Sub
End Class
