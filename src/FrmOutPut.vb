' Designer part of a Windows form that declares three grid text columns and private fields, runs
' designer setup on construction, and frees its component container on disposal.
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports System.Data.OleDb
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmOutPut
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these columns' events.
    ''' </summary>
    Friend WithEvents KCC As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TABID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SERV As System.Windows.Forms.DataGridViewTextBoxColumn

    Private ReduceGridFlag As Boolean = False
    Private AddFlg As Boolean = False
    Private TxtNm As Object

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only when disposing is True, not on finalizer-driven calls.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Base form cleanup runs in both cases.
        MyBase.Dispose(disposing)
    End Sub

End Class
