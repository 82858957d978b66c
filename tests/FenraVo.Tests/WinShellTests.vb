Imports System.Linq

' The Windows programs the code starts through Shell, answered by the stand-in in stubs/WinShell that the
' build lays beside FenraVo.exe; each test puts that folder in PATH, as the README's start command does.
Public Class WinShellTests
    Implements IDisposable
    Private ReadOnly OldPath As String = Environment.GetEnvironmentVariable("PATH")
    Private ReadOnly Bin As String = Path.GetDirectoryName(GetType(Tool).Assembly.Location)

    Sub New()
        Environment.SetEnvironmentVariable("PATH", Bin & Path.PathSeparator & OldPath)
    End Sub

    Sub Dispose() Implements IDisposable.Dispose
        Environment.SetEnvironmentVariable("PATH", OldPath)
    End Sub

    ' Runs Action; gives the command line of each stand-in this process started meanwhile as Name, and ends it. The
    ' runner works in the tests' output folder, so the stand-in is found there even without PATH: tests whose screens
    ' start it end it through this as well.
    Friend Shared Function Started(ByVal Name As String, ByVal Action As Action) As List(Of String)
        Dim Pids As Func(Of IEnumerable(Of String)) = Function() Directory.GetDirectories("/proc").Select(Function(d) Path.GetFileName(d)).Where(Function(d) IsNumeric(d)).ToList()
        Dim Before = Pids(), Lines As New List(Of String), Mine As String = CStr(Process.GetCurrentProcess().Id)
        Action()
        For i As Integer = 1 To 50
            For Each P As String In Pids().Except(Before)
                Dim L As String = ""
                Try
                    If File.ReadAllText("/proc/" & P & "/stat").Split(")"c).Last.Split(" "c)(2) = Mine Then L = File.ReadAllText("/proc/" & P & "/cmdline").Replace(ChrW(0), " ")
                Catch
                End Try
                If L.Split(" "c).Length > 1 AndAlso Path.GetFileName(L.Split(" "c)(1)) = Name Then Lines.Add(L) : Process.GetProcessById(CInt(P)).Kill()
            Next
            If Lines.Count > 0 Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Return Lines
    End Function

    <Fact> Sub FolderButtonStartsExplorerOnTheAssesseesFolderAndTheProgramGoesOn()
        TestTree.Start()
        Dim M As FrmMain = FenraVo.My.MyProject.Forms.FrmMain
        Dim Lines = Started("Explorer.exe", Sub() TestTree.Fire(M.BtnOpnFld, "Click"))
        Assert.EndsWith(" " & Tool.ASSPATH & " ", Assert.Single(Lines))
        Assert.False(M.IsDisposed)
    End Sub

    <Fact> Sub XmlImportEndsWithNotepadOnItsLogAndNoFileNotFoundBox()
        TestTree.Start()
        Dim Fl As String = Path.Combine(TestTree.Root, "ST3.xml")
        File.WriteAllText(Fl, "<ST3/>")
        Dim X As XmlImport = TestTree.Opened(Of XmlImport)("rdXmlImp")
        X.dg.Rows.Add(1)
        X.dg.Rows(0).Cells("xSTATUS").Value = False : X.dg.Rows(0).Cells("xmlfile").Value = Fl
        X.BtnImport.Enabled = True
        Dim Boxes As Integer
        Dim Lines = Started("notepad", Sub() Boxes = TestTree.Answering(Sub() TestTree.Key(X, Keys.F10)))
        Assert.Contains("SXMLIState.sts", Assert.Single(Lines))
        Assert.Equal(2, Boxes) ' The file's own error (it is no return) and "XML Import done successfully", no more.
    End Sub
End Class
