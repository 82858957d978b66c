Imports System.Linq
Imports System.Reflection
Imports System.Runtime.Remoting.Messaging
Imports System.Runtime.Remoting.Proxies

' The LOGIN screen's F10: the department's site in the screen's browser, as eOption goes to its sites.
Public Class UploadTests
    Private Const NP As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance

    ' Passes each call on to the browser's engine and records the addresses it is sent to: Mono has no engine here,
    ' and its empty one keeps none.
    Private Class Recorder
        Inherits RealProxy
        Public Shared Urls As New List(Of String)
        Private ReadOnly Real As Object

        Sub New(ByVal T As Type, ByVal Real As Object)
            MyBase.New(T) : Me.Real = Real
        End Sub

        Public Overrides Function Invoke(ByVal Msg As IMessage) As IMessage
            Dim C As IMethodCallMessage = Msg
            Dim R As Object = C.MethodBase.Invoke(Real, C.Args)
            If C.MethodName = "Go" Then Urls.Add(C.Args(0).ToString)
            If C.MethodName = "get_Navigation" Then R = New Recorder(CType(C.MethodBase, MethodInfo).ReturnType, R).GetTransparentProxy()
            Return New ReturnMessage(R, Nothing, 0, C.LogicalCallContext, C)
        End Function
    End Class

    <Fact> Sub F10WithAUserNameSendsTheBrowserToTheDepartmentsSite()
        TestTree.Start()
        Tool.XMLLocation = Path.Combine(TestTree.Root, "ST3.xml")
        File.WriteAllText(Tool.XMLLocation, "<ST3/>")
        Dim U As UploadXML = TestTree.Opened(Of UploadXML)("rdLogin")
        Dim W As WebBrowser = U.Controls.OfType(Of WebBrowser)().Single()
        Dim Host As FieldInfo = GetType(WebBrowserBase).GetField("webHost", NP)
        Host.SetValue(W, New Recorder(Host.FieldType, Host.GetValue(W)).GetTransparentProxy())
        Recorder.Urls.Clear()
        Dim F10 As Action = Sub() TestTree.Key(U, Keys.F10)
        U.TxtUserName.Text = ""
        Assert.Equal(1, TestTree.Answering(F10))
        Assert.Empty(Recorder.Urls)
        U.TxtUserName.Text = "user1"
        WinShellTests.Started("Explorer.exe", F10)
        Assert.Equal({"http://www.aces.gov.in"}, Recorder.Urls)
    End Sub
End Class
