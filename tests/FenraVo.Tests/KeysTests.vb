Imports System.Linq
Imports System.Reflection

' Keys and lists under Mono: the list keeps the keys after a query (F9), the input-service-distributor list loads each
' saved entry, and Esc closes the Windows print preview.
Public Class KeysTests
    Private Const AnyStatic As BindingFlags = BindingFlags.Static Or BindingFlags.NonPublic Or BindingFlags.Public
    ' The keys go to the focused control: after a query, and after a cancelled one, that is the list again.
    <Fact> Sub AfterAQueryTheListHasTheFocus()
        TestTree.Start()
        Dim F As ServCtgMast = TestTree.Opened(Of ServCtgMast)("RdServCatg")
        ListPanelTests.Typing(Sub() F.BtnQry.PerformClick(), "1", "REST")
        Assert.True(F.DGrdLst.Focused)
        ListPanelTests.Typing(Sub() F.BtnQry.PerformClick(), "")
        Assert.True(F.DGrdLst.Focused)
        F.Close()
    End Sub

    ' CREDIT RECEIVED opened on two saved entries lists both, each in its own row.
    <Fact> Sub TwoCreditsReceivedLoadAsTwoRows()
        TestTree.Start()
        Tool.DBQuery(Tool.StructAss.con, "INSERT INTO IDIST (TABID, [TYPE], [DATE], DOCNO) VALUES (1, 1, '20161005', 'D1')", False)
        Tool.DBQuery(Tool.StructAss.con, "INSERT INTO IDIST (TABID, [TYPE], [DATE], DOCNO) VALUES (2, 1, '20161107', 'D2')", False)
        Dim F As FrmIPServD = TestTree.Opened(Of FrmIPServD)("RdServRecvd")
        Assert.Equal({"D1", "D2"}, F.DGrdLst.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("DOCNO").Value))
        F.Close()
    End Sub

    ' ST-1, WINDOW, F10, F2: Esc, posted as the display posts a key (to the window with Mono's keyboard focus), closes the
    ' preview, and the keys are back on PrintOpt's VIEW; the preview is closed after a few seconds otherwise.
    <Fact> Sub EscClosesThePrintPreview()
        TestTree.Start() : Tool.PrntRepFlg = "FORMST1"
        Dim F As PrintOpt = FenraVo.My.MyProject.Forms.PrintOpt, UI As Type = GetType(Form).Assembly.GetType("System.Windows.Forms.XplatUI")
        Dim KeyDown As MethodInfo = GetType(PrintOpt).GetMethod("PrintOpt_KeyDown", BindingFlags.NonPublic Or BindingFlags.Instance), Ticks As Integer = 0
        Dim Post As MethodInfo = UI.GetMethods(AnyStatic).First(Function(m) m.Name = "PostMessage" And m.GetParameters().Length = 4)
        F.Show() : Application.DoEvents()
        F.RdWin.Checked = True : TestTree.Answering(Sub() KeyDown.Invoke(F, {F, New KeyEventArgs(Keys.F10)}))
        Using T As New Timer With {.Interval = 500}
            AddHandler T.Tick, Sub()
                                   Ticks += 1
                                   If Ticks = 1 Then Post.Invoke(Nothing, {UI.GetMethod("GetFocus", AnyStatic).Invoke(Nothing, Nothing), [Enum].ToObject(Post.GetParameters()(1).ParameterType, &H100), New IntPtr(Keys.Escape), IntPtr.Zero})
                                   If Ticks = 6 Then F.Preview.Close()
                               End Sub
            T.Start()
            KeyDown.Invoke(F, {F, New KeyEventArgs(Keys.F2)})
        End Using
        Assert.True(Ticks < 6)
        Assert.True(F.PnlSel.Visible And F.BtnView.Focused)
        F.Close()
    End Sub
End Class
