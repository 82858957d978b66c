' Defines a Windows Forms dialog that offers print, file-save, export and email options. It
' declares the dialog's controls: four panels, the buttons, combo boxes, custom text boxes, a
' progress bar and a print preview dialog. It also declares the fields behind them: search
' position, page length, margins, printer names for two modes, and two print documents. The
' constructor builds the controls. Dispose releases the designer's component container and then
' the form itself.
Imports System.ComponentModel
Imports System.IO
Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports System.Security.Permissions
Imports System.Runtime.InteropServices
Imports myNTOOL.imsTools
Imports System.Net.Mail

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class PrintOpt
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These fields are declared WithEvents, so methods with Handles clauses receive their events,
    ''' and assigning a new control to a field moves those handlers to it.
    ''' </summary>
    Friend WithEvents PnlMain As System.Windows.Forms.Panel
    Friend WithEvents BtnExt As System.Windows.Forms.Button
    Friend WithEvents BtnGnrt As System.Windows.Forms.Button
    Friend WithEvents PgBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PnlFile As System.Windows.Forms.Panel
    Friend WithEvents CmbExtn As System.Windows.Forms.ComboBox
    Friend WithEvents TxtCrtBy As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents BtnFlBack As System.Windows.Forms.Button
    Friend WithEvents BtnFlSave As System.Windows.Forms.Button
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents TxtDesc1 As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents TxtFlNm As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents BtnSaveHtm As System.Windows.Forms.Button
    Friend WithEvents CmbFlTy As System.Windows.Forms.ComboBox
    Friend WithEvents BtnExport As System.Windows.Forms.Button
    Friend WithEvents LblWait As System.Windows.Forms.Label
    ''' <summary>
    ''' Preview is the dialog that shows pages on screen before anything goes to a printer.
    ''' </summary>
    Friend WithEvents Preview As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents LblSpFileLoc As System.Windows.Forms.Label
    Friend WithEvents lblHead As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents ChkDefStup As System.Windows.Forms.CheckBox
    Friend WithEvents PnlEmail As System.Windows.Forms.Panel
    Friend WithEvents BtnHelp As System.Windows.Forms.Button
    Friend WithEvents BtnEmailBack As System.Windows.Forms.Button
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents txtFrom As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents TxtCC As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents TxtAttach As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents BtnSendMail As System.Windows.Forms.Button
    Friend WithEvents TxtEmailDesc As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents TxtEmailSub As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents pnlDosPrinter As System.Windows.Forms.Panel
    Friend WithEvents BtnValidate As System.Windows.Forms.Button

    ''' <summary>
    ''' Search state starts as an empty string at position zero and line zero.
    ''' </summary>
    Dim SearchStr As String = ""
    Dim SearchInd As Integer = 0
    Dim LnInd As Integer = 0
    Dim Cl As New Class1
    ''' <summary>
    ''' These fields are Public, so any code holding a PrintOpt instance can set or read them
    ''' directly.
    ''' </summary>
    Public printfile As String
    Public viewfile As String
    Public lineppage As Integer
    Public leftmargin As Integer
    Public topmargin As Integer
    ''' <summary>
    ''' linepinch is a String, unlike the Integer layout values around it, so any arithmetic on it
    ''' first needs a conversion.
    ''' </summary>
    Public linepinch As String
    Private cntpg As Integer
    Public pbreak As String
    Public exportto As String
    Dim cl1 As New Class1
    Public i As Integer
    Public j As Integer
    Public k As Integer
    Public l As Integer
    Public lenostr As Integer
    Public found As Integer
    Public lines As Integer
    Public left1 As Integer
    Public top1 As Integer
    Public m As Integer
    Public countpage As Integer
    Dim tax As Double
    Public WinFileName As String

    ''' <summary>
    ''' Both fonts start as Nothing and must be assigned before they are used for drawing or
    ''' measuring.
    ''' </summary>
    Private printFont As System.Drawing.Font, printfont1 As Font
    ''' <summary>
    ''' The reader is a class-level field, so it stays open across method calls until it is closed
    ''' explicitly.
    ''' </summary>
    Private streamToPrint As StreamReader
    Public View As Integer
    Private flgf As Integer

    Private printfilename As String
    Private printername As String
    Private pageoddeven As String
    Private pageodd As String
    Private pageeven As String
    Private pagefrom As Integer
    Private pageto As Integer
    Private cnt As Integer

    ''' <summary>
    ''' Each form instance creates its own PrintDocument here, so settings on one open dialog do not
    ''' affect another.
    ''' </summary>
    Private pd2 As New Printing.PrintDocument
    Private str() As String
    Private str1() As String
    Private n As Boolean
    Private prnyesno As String

    ''' <summary>
    ''' pd1 is a second, independent PrintDocument, so its page settings and handlers are kept apart
    ''' from pd2.
    ''' </summary>
    Private pd1 As New Printing.PrintDocument
    Dim PSLines As Integer
    Dim WnFl() As String
    Dim flg As Integer
    ''' <summary>
    ''' DosFlg is the only mode flag here that starts as True, while DosChr starts as False.
    ''' </summary>
    Public DosFlg As Boolean = True
    Dim DosPgLen As Integer
    Dim WinPgLen As Integer
    Dim DosTop As Integer
    Dim DosLeft As Integer
    Dim WinTop As Integer
    Dim WinLeft As Integer
    Dim WinPrntr As String
    Dim DosPrntr As String
    Dim DosChr As Boolean
    Public ActvFrm As Form = Nothing
    ''' <summary>
    ''' These are typed As Object, so each holds a boxed Integer (1, 2 or 3) instead of a
    ''' compile-time constant.
    ''' </summary>
    Private ReadOnly HTMLVIEW As Object = 1
    Private ReadOnly WORDVIEW As Object = 2
    Private ReadOnly EXCELVIEW As Object = 3
    Public IsST3eFile As Boolean = False
    Public ValidateFlag As Boolean = False
    Public OrgEFile As String = ""
    Private MsgStr As String = ""

    ''' <summary>
    ''' ErrSrNo starts at 1 rather than 0.
    ''' </summary>
    Private ErrSrNo As Integer = 1

    ''' <summary>
    ''' InitializeComponent must run first, because every control field above is Nothing until it
    ''' has created the controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components can be Nothing when the designer created no components that need disposal. It
        ' is released only on the disposing path, not when called from a finalizer.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on both paths, so the form's own window resources are always
        ' released.
        MyBase.Dispose(disposing)
    End Sub

End Class
