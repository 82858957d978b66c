Imports FenraVo.homedll
Imports System.Math

Partial Public Class FrmIPutCrdt
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs each time this form's Enabled value changes; its body takes no action.
    ''' </summary>
    Private Sub FrmIPutCrdt_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged

    End Sub
End Class
