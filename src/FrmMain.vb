' Part of the main Windows form: the constructor builds its controls through InitializeComponent,
' Dispose releases the designer's component container before the base form, and the fields hold
' radio buttons, a forms menu, a label and a picture box.
Imports myNTOOL

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    Public LoadFrm As Integer
    ''' <summary>
    ''' Typed Object, so it holds a boxed Integer 1, and being ReadOnly it can only be reassigned in
    ''' a constructor.
    ''' </summary>
    Public ReadOnly COMPMASTER As Object = 1
    Public SWAutoUpdate As Boolean = True
    Private CmbStatStr As String = ""
    ''' <summary>
    ''' Color is a structure, so this is Color.Empty until assigned.
    ''' </summary>
    Private OrgBtnClr As Color
    Private VisFlg As Boolean = True

    ''' <summary>
    ''' Control fields stay Nothing until InitializeComponent has run.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is False on the finalizer path, where managed components must not be touched.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses attach, and assigning a new control moves those handlers to
    ''' it.
    ''' </summary>
    Friend WithEvents rdPreValidate As RadioButton
    Friend WithEvents rdSTaxGlobal As RadioButton
    Friend WithEvents rdState As RadioButton
    Friend WithEvents RdMerge As RadioButton
    Friend WithEvents rdNotification As RadioButton
    Friend WithEvents rdCircular As RadioButton
    Friend WithEvents lblFYMain As Label
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents FORMSToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ASTR1ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ASTR2ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ST4ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ST5ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ST6ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ST7ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents rdSTaxSummary As RadioButton
    Friend WithEvents rdLogin As System.Windows.Forms.RadioButton
End Class
