<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmOPutEnt
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent must run first. Until it does, every control field below is Nothing and
    ''' any access to one throws NullReferenceException.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False the call comes from the finalizer, so managed objects must not
        ' be touched then. components can be Nothing, so it is checked before Dispose is called on
        ' it.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call sits outside the If so the form's handle and its child controls are
        ' released on every path, including finalization and a Nothing container.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' This is Public so the caller can set it before the form is shown. It starts at 0 when the
    ''' caller does not set it.
    ''' </summary>
    Public OPTabId As Integer = 0
    ''' <summary>
    ''' These private values start at 0 and False for each new instance of the form, so nothing
    ''' carries over from an earlier opening.
    ''' </summary>
    Private ServId As Integer = 0
    Private AddFlg As Boolean = False
    ''' <summary>
    ''' This is Public and False by default, so a caller that never sets it gets False.
    ''' </summary>
    Public IsReverseCharge As Boolean = False
End Class
