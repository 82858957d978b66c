Imports System.Linq
Imports System.Reflection
Imports System.Text.RegularExpressions

' The list panel of the list screens (myNTOOL MyPnlDGrdLst): F8 prints the list on the PDF print queue, F9 queries it.
Public Class ListPanelTests
    Private Const NP As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance
    Private Shared ReadOnly Forms As FenraVo.My.MyProject.MyForms = FenraVo.My.MyProject.Forms

    ' Runs Action, answering the input boxes it asks with Answers, one by one.
    Public Shared Sub Typing(Action As Action, ParamArray Answers() As String)
        ' Answers are used first to last, one for each modal form a tick finds, so their order
        ' must be the order in which Action opens its input boxes; if a box opens after the queue
        ' is empty, Dequeue throws inside the tick handler.
        Dim Left As New Queue(Of String)(Answers)
        ' A Windows Forms timer ticks on the UI thread while Action waits in a box's modal loop,
        ' so it can answer a box that Action itself is blocked on.
        Using T As New Timer With {.Interval = 100}
            AddHandler T.Tick, Sub()
                                   ' ToArray takes a snapshot because Close takes forms out of
                                   ' Application.OpenForms during the loop, and only modal forms
                                   ' are answered, so the screen under test is left as it is.
                                   For Each M As Form In Application.OpenForms.Cast(Of Form).Where(Function(f) f.Modal).ToArray()
                                       ' The answer goes into the box's first TextBox, and
                                       ' DialogResult is set to OK before Close, so the caller
                                       ' sees the box as accepted.
                                       M.Controls.OfType(Of TextBox).First().Text = Left.Dequeue() : M.DialogResult = DialogResult.OK : M.Close()
                                   Next
                               End Sub
            T.Start()
            Action()
        End Using
    End Sub

    <Fact> Sub F8PrintsTheCollectoratesAsAPdf()
        ' Mark is C followed by the first 10 hex digits of a new GUID, in upper case, so it has
        ' only letters and digits and reads literally inside the patterns below.
        Dim Since As DateTime = DateTime.Now.AddSeconds(-1), Mark As String = "C" & Guid.NewGuid().ToString("N").Substring(0, 10).ToUpper
        TestTree.Start()
        ' Two collectorates named after this test's mark (FenraVo's OleDb types, late bound: System.Data's share their names).
        For i As Integer = 1 To 2
            Dim Cmd As Object = Activator.CreateInstance(GetType(Tool).Assembly.GetType("System.Data.OleDb.OleDbCommand"), "INSERT INTO CMAST (TABID, TYPE, NAME, CODE) VALUES (?, 1, ?, ?)", Tool.StructSM.con)
            ' The ? placeholders are filled in the order they are added (TABID, NAME, CODE),
            ' giving, for example, 9001, Mark COLLECTORATE 1 and CC01.
            Cmd.Parameters.AddWithValue("?", 9000 + i) : Cmd.Parameters.AddWithValue("?", Mark & " COLLECTORATE " & i) : Cmd.Parameters.AddWithValue("?", "CC0" & i)
            Cmd.ExecuteNonQuery()
        Next
        Dim F As STaxMast = TestTree.Opened(Of STaxMast)("RdCollectorate")
        TestTree.Key(F, Keys.F8)
        Dim Txt As String = PrintQueueTests.PdfText(Since, Mark)
        ' \s+ lets any run of spaces or line breaks stand between the printed columns.
        Assert.Matches("NAME\s+CODE\s+ADDRESS\s+JURISDICTIONS", Txt)
        Assert.Matches(Mark & " COLLECTORATE 1\s+CC01", Txt)
        Assert.Matches(Mark & " COLLECTORATE 2\s+CC02", Txt)
        F.Close()
    End Sub

    <Fact> Sub F9ShowsTheCategoriesThatStartWithTheValueThenAllAgain()
        TestTree.Start()
        ' All is counted before any query, so that the last check compares against the unfiltered
        ' list.
        Dim F As ServCtgMast = TestTree.Opened(Of ServCtgMast)("RdServCatg"), All As Integer = F.DGrdLst.Rows.Count
        Typing(Sub() TestTree.Key(F, Keys.F9), "1", "REST")
        Assert.Equal({"RESTAURANT SERVICE"}, F.DGrdLst.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("NAME").Value.ToString))
        Typing(Sub() TestTree.Key(F, Keys.F9), "1", "")
        Assert.Equal(All, F.DGrdLst.Rows.Count)
        ' A list of one row would pass the equality above even if no filter had been applied, so
        ' it must have more than one.
        Assert.True(All > 1)
        F.Close()
    End Sub
    <Fact> Sub F4RemovesAMiddleCategoryAndTheListKeepsTheOthers()
        TestTree.Start()
        Dim F As ServCtgMast = TestTree.Opened(Of ServCtgMast)("RdServCatg")
        ' Names is a lambda, so each call reads the grid as it stands at that moment.
        Dim Names = Function() F.DGrdLst.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("NAME").Value.ToString).ToList()
        Dim Left As List(Of String) = Names()
        ' The second-to-last row is chosen so that the removed row has a neighbour on each side.
        F.DGrdLst.CurrentCell = F.DGrdLst.Rows(F.DGrdLst.Rows.Count - 2).Cells("NAME")
        TestTree.Answering(Sub() TestTree.Key(F, Keys.F4), DialogResult.Yes)
        ' The expected list drops the same position: for A, B, C, D the removed row is C, which
        ' leaves A, B, D.
        Left.RemoveAt(Left.Count - 2)
        Assert.Equal(Left, Names())
        Assert.Equal(Left.Last(), F.DGrdLst.CurrentRow.Cells("NAME").Value)
        ' An empty condition reloads the list, so the delete must have reached the table and not
        ' only the grid.
        Typing(Sub() TestTree.Key(F, Keys.F9), "1", "")
        Assert.Equal(Left, Names())
        F.Close()
    End Sub
End Class
