Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

' The maker's web servers, answered from a folder by the stand-in in stubs/WebServer, reached through the
' proxy setting as the README starts the two together.
Public Class WebTests
    Private Shared ReadOnly Forms As FenraVo.My.MyProject.MyForms = FenraVo.My.MyProject.Forms

    ' A stand-in serving Files (URL without "http://", text) from a new folder.
    Friend Shared Sub Serve(ParamArray Files() As String)
        Dim Folder As String = Path.Combine(TestTree.Root, "web")
        Directory.CreateDirectory(Folder)
        For i As Integer = 0 To Files.Length - 1 Step 2
            Directory.CreateDirectory(Path.GetDirectoryName(Path.Combine(Folder, Files(i))))
            File.WriteAllText(Path.Combine(Folder, Files(i)), Files(i + 1))
        Next
        Dim Listener As New TcpListener(IPAddress.Loopback, 0)
        Listener.Start()
        Dim T As New Thread(Sub() WebServer.WebServer.Serve(Listener, Folder)) With {.IsBackground = True}
        T.Start()
        WebRequest.DefaultWebProxy = New WebProxy("http://" & Listener.LocalEndpoint.ToString)
    End Sub

    ' The start's update check: a newer version is offered (a message box), the same one is not.
    <Fact> Sub UpdateCheckAtTheStartSeesTheServedVersion()
        For Each Ver As String In {"S.17.05 20171201", CreateDB.SoftVerNumber & " " & CreateDB.SoftVerDate}
            TestTree.Start(False)
            Serve("www.softupdates.example/WUPDATE/NetSUpDt.exe", Ver)
            Dim Shown As Integer = TestTree.Answering(Sub() Forms.FrmMain.Show())
            Assert.Equal(Ver.Substring(0, 7), CreateDB.eNetVerNumber)
            Assert.Equal(If(Ver.StartsWith("S.17.05"), 1, 0), Shown)
        Next
    End Sub

    <Fact> Sub NotificationsOfAYearAreDownloadedAndTheMissingOneLogged()
        TestTree.Start(False)
        Dim N As FrmNotif = Forms.FrmNotif
        N.OptFlag = N.NOTIFICATION
        Dim Yr As String = N.CmbFY.Items(0).ToString
        For i As Integer = 1 To 3
            Tool.DBQuery(Tool.StructSM.con, "INSERT INTO NOTIF (TABID,FLAG,FYEAR,FILENM,NOTEFDATE) VALUES (" & 900 + i & ",1,'" & Yr & "','n" & i & ".es','2016040" & i & "')", False)
        Next
        ' The server's names, as both the row's preview and the download ask for them: upper-cased, ".ES" as ".txt".
        Serve("www.vendor.example/ncs/N1.txt", "first", "www.vendor.example/ncs/N2.txt", "second")
        N.Show() : Application.DoEvents()
        TestTree.Answering(Sub() N.btnDownload.PerformClick())
        Dim Dir As String = Tool.LanFilePath & "\STAXLIB\NOTIFICATION\" & Yr
        Assert.Equal("first", File.ReadAllText(Dir & "\n1.es"))
        Assert.Equal("second", File.ReadAllText(Dir & "\n2.es"))
        Assert.False(File.Exists(Dir & "\n3.es"))
        Assert.Contains("n3.es", File.ReadAllText(Dir & "\slib" & Yr & ".txt"))
    End Sub
End Class
