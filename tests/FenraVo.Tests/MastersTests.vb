Imports System.Linq
Imports System.Reflection

' The masters as the start screen opens them: the bank picker of BANKS, the service categories of ASSESSEE DETAIL, and
' the service names of the challans shown on ALT+D.
Public Class MastersTests
    Private Const NP As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance
    Private Shared ReadOnly Forms As FenraVo.My.MyProject.MyForms = FenraVo.My.MyProject.Forms

    Private Shared Sub Click(c As Control)
        c.GetType().GetMethod("OnClick", NP).Invoke(c, {EventArgs.Empty})
    End Sub

    <Fact> Sub BankPickedFillsItsCodeAndName()
        TestTree.Start()
        Dim Bank As New Tool.myDatabase()
        Bank.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Tool.DATAPATH & "\BANKMASTER.mdb")
        Tool.DBQuery(Bank.con, "INSERT INTO BSRCODE (BANKCODE,BANKNAME,BRANCH,ADDRESS) VALUES ('0510308','STATE BANK','FORT','MUMBAI')", False)
        Bank.con.Close()
        Dim F As STaxMast = TestTree.Opened(Of STaxMast)("RdBanks")
        TestTree.Key(F, Keys.F2) : Click(F.btnbankhelp) : Application.DoEvents()
        TestTree.Key(F, Keys.F10)
        Assert.Equal({"0510308", "STATE BANK"}, {F.TxtCode.Text, F.TxtName.Text})
        F.Close()
    End Sub

    <Fact> Sub AddStaysOnAfterOneCategoryIsAdded()
        TestTree.Start()
        Dim F As CompMast = TestTree.Opened(Of CompMast)("RdAssessee")
        Click(F.btnSrvAdd) : Click(F.btnServSave)
        Assert.True(F.btnSrvAdd.Enabled)
        F.Close()
    End Sub

    <Fact> Sub RectifyShowsTheChallansServiceName()
        TestTree.Start()
        Dim Serv As Object() = Tool.GetValue(Tool.StructSM.con, "SELECT TABID,NAME FROM PAY ORDER BY TABID", False)
        Tool.DBQuery(Tool.StructAss.con, "INSERT INTO CHAL (TABID,[MONTH],CHALDATE,CHALNO,SERV,CTYPE) VALUES (1,1,'20160406','1'," & Serv(0) & ",1)", False)
        TestTree.Key(Forms.FrmMain, Keys.Alt Or Keys.D) : Application.DoEvents()
        Assert.Equal(Serv(1).ToString, Forms.FrmRectify.DGrdLst("SERVNAME", 0).Value.ToString)
        Forms.FrmRectify.Close()
    End Sub
End Class
