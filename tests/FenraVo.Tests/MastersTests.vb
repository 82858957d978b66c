Imports System.Linq
Imports System.Reflection

' The masters as the start screen opens them: the bank picker of BANKS, the service categories of ASSESSEE DETAIL, and
' the service names of the challans shown on ALT+D.
Public Class MastersTests
    ''' <summary>
    ''' OnClick is Protected on Control, so it is reached as a non-public instance method.
    ''' </summary>
    Private Const NP As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance
    Private Shared ReadOnly Forms As FenraVo.My.MyProject.MyForms = FenraVo.My.MyProject.Forms

    ''' <summary>
    ''' Raises Click through OnClick, which works for any control type and not only for buttons.
    ''' </summary>
    Private Shared Sub Click(c As Control)
        c.GetType().GetMethod("OnClick", NP).Invoke(c, {EventArgs.Empty})
    End Sub

    <Fact> Sub BankPickedFillsItsCodeAndName()
        TestTree.Start()
        ' The BSRCODE row goes into BANKMASTER.mdb under Tool.DATAPATH, through a connection of
        ' its own that is closed again before the screen opens.
        Dim Bank As New Tool.myDatabase()
        Bank.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Tool.DATAPATH & "\BANKMASTER.mdb")
        Tool.DBQuery(Bank.con, "INSERT INTO BSRCODE (BANKCODE,BANKNAME,BRANCH,ADDRESS) VALUES ('0510308','STATE BANK','FORT','MUMBAI')", False)
        Bank.con.Close()
        Dim F As STaxMast = TestTree.Opened(Of STaxMast)("RdBanks")
        ' F2 starts a new entry, the bank help button opens the picker, and DoEvents lets it show;
        ' after F10, the code and name of the row inserted above must be in the entry boxes.
        TestTree.Key(F, Keys.F2) : Click(F.btnbankhelp) : Application.DoEvents()
        TestTree.Key(F, Keys.F10)
        Assert.Equal({"0510308", "STATE BANK"}, {F.TxtCode.Text, F.TxtName.Text})
        F.Close()
    End Sub

    <Fact> Sub AddStaysOnAfterOneCategoryIsAdded()
        TestTree.Start()
        Dim F As CompMast = TestTree.Opened(Of CompMast)("RdAssessee")
        ' A category is added and saved with nothing filled in, and Add must then still be
        ' enabled, so that another category can follow.
        Click(F.btnSrvAdd) : Click(F.btnServSave)
        Assert.True(F.btnSrvAdd.Enabled)
        F.Close()
    End Sub

    <Fact> Sub RectifyShowsTheChallansServiceName()
        TestTree.Start()
        ' With two columns, GetValue gives an Object array: Serv(0) is the TABID and Serv(1) is
        ' the NAME of the first PAY row in TABID order.
        Dim Serv As Object() = Tool.GetValue(Tool.StructSM.con, "SELECT TABID,NAME FROM PAY ORDER BY TABID", False)
        ' The challan stores only the service id, so the screen has to look up the name in PAY,
        ' which is on the master connection rather than the assessee one.
        Tool.DBQuery(Tool.StructAss.con, "INSERT INTO CHAL (TABID,[MONTH],CHALDATE,CHALNO,SERV,CTYPE) VALUES (1,1,'20160406','1'," & Serv(0) & ",1)", False)
        ' Alt+D on the start screen opens FrmRectify, and DoEvents lets its grid fill before it is
        ' read.
        TestTree.Key(Forms.FrmMain, Keys.Alt Or Keys.D) : Application.DoEvents()
        Assert.Equal(Serv(1).ToString, Forms.FrmRectify.DGrdLst("SERVNAME", 0).Value.ToString)
        Forms.FrmRectify.Close()
    End Sub

    <Fact> Sub CollectorateModifiedTwiceKeepsItsNewAddress()
        TestTree.Start()
        ' The address starts as OLD ROAD, so a lost edit shows up as that value.
        Tool.DBQuery(Tool.StructSM.con, "INSERT INTO CMAST (TABID,TYPE,NAME,CODE,ADDR,JURISD) VALUES (9001,1,'PUNE','P1','OLD ROAD','OLD AREA')", False)
        Dim F As STaxMast = TestTree.Opened(Of STaxMast)("RdCollectorate")
        F.DGrdLst.CurrentCell = F.DGrdLst.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("CNAME").Value.ToString = "PUNE").Cells("CNAME")
        TestTree.Key(F, Keys.F3) : F.TxtAddress.Text = "NEW ROAD" : TestTree.Key(F, Keys.F10)
        ' The second modify saves without typing anything, so NEW ROAD stays only if the form
        ' loads the address that the first F10 saved.
        TestTree.Key(F, Keys.F3) : TestTree.Key(F, Keys.F10)
        Assert.Equal("NEW ROAD", Tool.GetValue(Tool.StructSM.con, "SELECT ADDR FROM CMAST WHERE TABID = 9001", False).ToString)
        F.Close()
    End Sub

    ' Focusing a type button switches the list's type: none can take the focus while a new entry is made, nor on BANK.
    <Fact> Sub TypeButtonsTakeNoFocusInANewEntryNorOnBanks()
        TestTree.Start()
        Dim F As STaxMast = TestTree.Opened(Of STaxMast)("RdCollectorate")
        ' RdRange is focused while the new entry is open; if it took the focus, the type would
        ' switch and NASIK would be saved with a TYPE other than 1.
        TestTree.Key(F, Keys.F2) : F.TxtName.Text = "NASIK" : F.RdRange.Focus() : TestTree.Key(F, Keys.F10)
        Assert.Equal("1", Tool.GetValue(Tool.StructSM.con, "SELECT TYPE FROM CMAST WHERE NAME = 'NASIK'", False).ToString)
        F.Close()
        F = TestTree.Opened(Of STaxMast)("RdBanks")
        ' After F2 and Esc on BANKS, focusing the collectorate button must leave HelpType at 4,
        ' the type the bank list opened with.
        TestTree.Key(F, Keys.F2) : TestTree.Key(F, Keys.Escape) : F.RdCollectorate.Focus()
        Assert.Equal(4, F.HelpType)
        F.Close()
    End Sub

    ' MERGE SERVICE CATEGORY moves the From service's entries to the To service: all of them or, when one table refuses
    ' the change (another user's lock, here a trigger), none.
    <Fact> Sub MergedServiceMovesAllItsEntriesOrNone()
        TestTree.Start()
        Dim F As FrmMergeServ = TestTree.Opened(Of FrmMergeServ)("RdMerge")
        F.CboFrom.SelectedIndex = 0 : F.CboTo.SelectedIndex = 1
        ' Indexes 0 and 1 pick two different services, and GetSetComboId turns their shown names
        ' into the ids written in the rows below.
        Dim FromId As Double = Tool.GetSetComboId(F.CboFrom.Text, True), ToId As Double = Tool.GetSetComboId(F.CboTo.Text, True)
        Tool.DBQuery(Tool.StructAss.con, "INSERT INTO OPUT (TABID,SERV) VALUES (1," & FromId & ")", False)
        Tool.DBQuery(Tool.StructAss.con, "INSERT INTO IDIST (TABID,ISERV) VALUES (1," & FromId & ")", False)
        ' The trigger, in SQLite syntax, aborts every update of IDIST, so the merge fails after it
        ' may already have changed OPUT.
        Tool.DBQuery(Tool.StructAss.con, "CREATE TRIGGER Locked BEFORE UPDATE ON IDIST BEGIN SELECT RAISE(ABORT, 'IDIST is locked'); END", False)
        Assert.Equal(1, TestTree.Answering(Sub() TestTree.Key(F, Keys.F10)))
        ' OPUT still holding FromId shows that the change already made to it was undone along with
        ' the failed one.
        Assert.Equal(FromId, Val(Tool.GetValue(Tool.StructAss.con, "SELECT SERV FROM OPUT", False).ToString))
        Tool.DBQuery(Tool.StructAss.con, "DROP TRIGGER Locked", False)
        ' With the trigger dropped, the same F10 is repeated, and both tables must now point to
        ' ToId.
        TestTree.Answering(Sub() TestTree.Key(F, Keys.F10))
        Assert.Equal({ToId, ToId}, {Val(Tool.GetValue(Tool.StructAss.con, "SELECT SERV FROM OPUT", False).ToString), Val(Tool.GetValue(Tool.StructAss.con, "SELECT ISERV FROM IDIST", False).ToString)})
    End Sub
End Class
