Imports System.Linq
Imports System.Reflection
Imports System.Drawing

' Screens put in ServMDI by SetMdiChild, opened from the start screen and closed with ServMDI's Esc, one after another.
Public Class MdiTests
    Private Shared ReadOnly Forms As FenraVo.My.MyProject.MyForms = FenraVo.My.MyProject.Forms

    ' The controls that own a window Mono still sends input to.
    Private Shared Function WindowOwners() As IEnumerable(Of Control)
        Dim Table As Hashtable = GetType(NativeWindow).GetField("window_collection", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing)
        SyncLock Table
            Return Table.Values.Cast(Of Object).SelectMany(Function(v) If(TypeOf v Is ArrayList, CType(v, ArrayList).Cast(Of Object), {v})) _
                .Select(Function(w) TryCast(w.GetType().GetProperty("Owner")?.GetValue(w), Control)).Where(Function(c) c IsNot Nothing).ToList()
        End SyncLock
    End Function

    <Fact> Sub AClosedScreenLeavesNoWindowAndTheNextOneLoadsOnceBelowTheHeader()
        TestTree.Start()
        Dim Raised As New List(Of Exception)
        Dim Catch_ As Threading.ThreadExceptionEventHandler = Sub(s, e) Raised.Add(e.Exception)
        AddHandler Application.ThreadException, Catch_
        TestTree.Choose("RdServRate")
        Dim First As ServRateMast = Forms.ServMDI.MdiChildren.OfType(Of ServRateMast).Single()
        TestTree.Key(Forms.ServMDI, Keys.Escape)
        Application.DoEvents()
        Assert.True(First.IsDisposed)
        Dim Loads As Integer = 0
        AddHandler Forms.ServRateMast.Load, Sub() Loads += 1
        TestTree.Choose("RdIntRate")
        Dim Second As ServRateMast = Forms.ServMDI.MdiChildren.OfType(Of ServRateMast).Single()
        Assert.Equal("INTEREST RATE", Second.LblTitle.Text)
        Assert.Equal(1, Loads)
        Assert.DoesNotContain(WindowOwners(), Function(c) c.IsDisposed OrElse c.FindForm() Is First)
        Assert.True(Second.PointToScreen(Point.Empty).Y >= Forms.ServMDI.lblRegNo.PointToScreen(New Point(0, Forms.ServMDI.lblRegNo.Height)).Y)
        RemoveHandler Application.ThreadException, Catch_
        Assert.Empty(Raised)
    End Sub
    ' The summary asks its questions inside PrintOpt's Load; once it is closed, the next screen still paints and takes keys.
    <Fact> Sub AfterTheSummaryIsClosedTheNextScreenPaints()
        TestTree.Start()
        Dim Raised As New List(Of Exception)
        Dim Catch_ As Threading.ThreadExceptionEventHandler = Sub(s, e) Raised.Add(e.Exception)
        AddHandler Application.ThreadException, Catch_
        TestTree.Answering(Sub() TestTree.Choose("rdSTaxSummary"))
        Dim Summary As PrintOpt = Forms.PrintOpt
        For i As Integer = 1 To 50
            If Summary.IsMdiChild Then Exit For
            Threading.Thread.Sleep(20) : Application.DoEvents()
        Next
        Assert.True(Summary.IsMdiChild)
        For Each k In {Keys.Escape, Keys.Escape}
            TestTree.Key(Forms.ServMDI, k)
            Application.DoEvents()
        Next
        Assert.True(Summary.IsDisposed)
        Assert.DoesNotContain(WindowOwners(), Function(c) c.IsDisposed OrElse c.FindForm() Is Summary)
        TestTree.Choose("RdServCatg")
        Forms.ServMDI.Refresh() : Application.DoEvents()
        RemoveHandler Application.ThreadException, Catch_
        Assert.Empty(Raised)
    End Sub
    ' A screen laid out larger than ServMDI (NOTIFICATION) and one whose child caption takes from its area (OUTPUT SERVICES'
    ' list): their bottom buttons lie inside the screen and inside ServMDI's area.
    <Fact> Sub BottomButtonsLieInsideTheScreenAndServMDI()
        TestTree.Start()
        TestTree.Choose("rdNotification")
        Dim Notif As FrmNotif = Forms.FrmNotif
        Dim Outs As FrmOutPut = Forms.FrmOutPut
        Outs.Show() : Application.DoEvents()
        Outs.CmbMonQtr.SelectedIndex = 0
        Outs.BtnMonSel.PerformClick() : Application.DoEvents()
        For Each Btn As Control In {Notif.BtnNew, Outs.BtnExit}
            Dim Frm As Form = Btn.FindForm(), Area As Control = Frm.Parent, Where As Rectangle = Btn.RectangleToScreen(Btn.ClientRectangle)
            Assert.True(Frm.RectangleToScreen(Frm.ClientRectangle).Contains(Where), Btn.Text)
            Assert.True(Area.RectangleToScreen(Area.ClientRectangle).Contains(Where), Btn.Text)
        Next
    End Sub
End Class
