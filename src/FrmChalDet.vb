' Partial Windows Forms form with a 3-by-4 array of doubles and a Boolean flag, which disposes its
' component container along with the form.
Imports System.Data.OleDb
Imports myNTOOL
Partial Public Class FrmChalDet
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    Dim TotSTaxChalArr(2, 3) As Double
    Dim AddFlg As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Skips the container when Dispose runs from a finalizer or when no container was created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
