' Declares the designer half of a Windows Forms dialog: its controls and grid columns, six
' numbered credit-kind values, two per-form flags, and the disposal of its component container.
' The constructor builds the controls through InitializeComponent, so every WithEvents field here
' stays Nothing until that call returns. Dispose releases the designer's container before handing
' off to the base form, which tears down the window and its child controls.
Imports myNTOOL.imsTools
Imports Microsoft.Office.Interop

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmIPutCrdt
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed cleanup runs only when disposing is True. The components container can be
        ' Nothing when no component needed one, so it is checked before use.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs whether or not the container existed, so the form's own handle and
        ' child controls are released on every path.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls. Assigning a different instance to
    ''' one of these fields moves those handlers onto the new instance.
    ''' </summary>
    Friend WithEvents RdExclTax As System.Windows.Forms.RadioButton
    Friend WithEvents TxtIBillValI As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtIName As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents btnINameHlp As System.Windows.Forms.Button
    Friend WithEvents pnlASBC As System.Windows.Forms.Panel
    Friend WithEvents btnAUpt As System.Windows.Forms.Button
    Friend WithEvents txtA2 As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents txtA1 As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtATot As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents btnACross As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtKCCRate As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents txtKCC As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents lblKCC As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtSBCRate As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents txtSBC As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    ''' <summary>
    ''' Keeping the grid columns as fields lets code address a column by identifier instead of by
    ''' position, so reordering the columns does not break that code.
    ''' </summary>
    Friend WithEvents DCrDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DOCNO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IPServName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IVAL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ICR As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TAXVAL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CESSVAL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SHEVAL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents KCCVal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents REGNO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SBCVAL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PNAME As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BDATE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IADDR As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TAXR As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CESSR As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SHERATE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SBCRATE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents KCCRate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ISERV As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TABID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CrDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TAXES As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IVALI As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' These are instance fields typed Object, so each holds a boxed Integer, one distinct value
    ''' from 1 to 6. They are read through a form instance rather than through the class name.
    ''' </summary>
    Public ReadOnly CREDITINPUT As Object = 1
    Public ReadOnly CREDITCAPGOODS As Object = 2
    Public ReadOnly CREDITIPSERVICE As Object = 3
    Public ReadOnly CREDITDISTRIBUTOR As Object = 4
    Public ReadOnly CREDITBYLTU As Object = 5
    Public ReadOnly CREDITBYOTHER As Object = 6
    ''' <summary>
    ''' Both flags start False for every new form and keep their values for that form's lifetime.
    ''' </summary>
    Private ICRndOff As Boolean = False
    Private AddFlg As Boolean = False

    ''' <summary>
    ''' InitializeComponent must run first, because the controls declared above exist only after it.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
