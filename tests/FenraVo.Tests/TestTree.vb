Imports System.Linq
Imports System.Collections.ObjectModel
Imports System.Reflection

' Lays out a fresh copy of the data tree that the build writes beside FenraVo.exe (setup/) in a temporary folder and
' starts the program's session on it as the start does: SetServTaxConn with the arguments "3 2017 <root>", then the
' assessee's connection (OpnAssCon). Tests share the program's global state, so they run one at a time.
Public Module TestTree
    Public Root As String

    Public Sub Start(Optional ByVal OpenAssessee As Boolean = True)
        Lay()
        Tool.SetServTaxConn()
        If OpenAssessee Then Tool.OpnAssCon()
    End Sub

    ' The fresh tree and the start's arguments, without the start itself.
    Public Sub Lay()
        CloseForms()
        Dim bin As String = Path.GetDirectoryName(GetType(Tool).Assembly.Location)
        Root = Path.Combine(Path.GetTempPath(), "fenravo-" & Guid.NewGuid().ToString("N"))
        My.Computer.FileSystem.CopyDirectory(Path.Combine(bin, "FenraVoData"), Root)
        File.WriteAllText(Path.Combine(Application.StartupPath, "SoftPath.Tax"), Root)
        SetArgs("3", "2017", Root)
    End Sub

    ' Runs Action; each modal window it opens meanwhile (a message box) is answered with Answer. Gives their count.
    Public Function Answering(ByVal Action As Action, Optional ByVal Answer As DialogResult = DialogResult.OK) As Integer
        Dim Count As Integer = 0
        Using T As New Timer With {.Interval = 100}
            AddHandler T.Tick, Sub()
                                   For Each M As Form In Application.OpenForms.Cast(Of Form).Where(Function(F) F.Modal).ToArray()
                                       M.DialogResult = Answer : M.Close() : Count += 1
                                   Next
                               End Sub
            T.Start()
            Action()
        End Using
        Return Count
    End Function

    ' The start screen's option Rd, chosen as the start screen does: its radio checked, then GoProceed.
    Public Sub Choose(ByVal Rd As String)
        Check(FenraVo.My.MyProject.Forms.FrmMain, Rd)
        FenraVo.My.MyProject.Forms.FrmMain.GoProceed() : Application.DoEvents()
    End Sub

    ' The screen that the start screen's option Rd opens in ServMDI.
    Public Function Opened(Of T As Form)(ByVal Rd As String) As T
        Choose(Rd)
        Return FenraVo.My.MyProject.Forms.ServMDI.MdiChildren.OfType(Of T).First()
    End Function

    ' A key as the form gets it (its KeyDown, and KeyPreview's handlers).
    Public Sub Key(ByVal f As Form, ByVal k As Keys)
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {New KeyEventArgs(k)})
    End Sub

    ' Raises the control's event ev (its On<ev> method) with a, or with EventArgs.Empty.
    Public Sub Fire(ByVal c As Control, ByVal ev As String, Optional ByVal a As EventArgs = Nothing)
        a = If(a, EventArgs.Empty)
        c.GetType().GetMethod("On" & ev, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {a.GetType()}, Nothing).Invoke(c, {a})
    End Sub

    ' Checks the radio named Rd among c's controls, at any depth, and clears the others.
    Public Sub Check(ByVal c As Control, ByVal Rd As String)
        For Each x As Control In c.Controls
            If TypeOf x Is RadioButton Then CType(x, RadioButton).Checked = (x.Name = Rd)
            Check(x, Rd)
        Next
    End Sub

    ' The forms are default instances (My.Forms): each test starts with new ones, as a new start of the program does.
    Public Sub CloseForms()
        For Each f As FieldInfo In GetType(FenraVo.My.MyProject.MyForms).GetFields(BindingFlags.Public Or BindingFlags.Instance)
            Dim frm As Form = TryCast(f.GetValue(FenraVo.My.MyProject.Forms), Form)
            If frm Is Nothing Then Continue For
            Try
                frm.Dispose()
            Catch
            End Try
            f.SetValue(FenraVo.My.MyProject.Forms, Nothing)
        Next
        Application.DoEvents()
    End Sub

    ' My.Application.CommandLineArgs holds the test runner's own arguments; the program reads its arguments from there.
    Public Sub SetArgs(ParamArray args() As String)
        GetType(Microsoft.VisualBasic.ApplicationServices.ConsoleApplicationBase).GetProperty("InternalCommandLine", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(FenraVo.My.MyProject.Application, New ReadOnlyCollection(Of String)(args), Nothing)
    End Sub
End Module
