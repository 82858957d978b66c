Imports System.Linq
Imports System.Reflection

' Figures and fields of the challan, its Rule 6 entries and the ST-4 to ST-7 forms, driven through their own keys.
Public Class FiguresTests
    Implements IDisposable
    Private Const NP As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance
    Private Shared ReadOnly Forms As FenraVo.My.MyProject.MyForms = FenraVo.My.MyProject.Forms
    Private F As FrmChalDet

    ' A new challan of April for the assessee's only service, dated Dt.
    Private Sub NewChallan(Dt As String)
        F = Forms.FrmChalDet
        F.Show()
        F.CmbMonQtr.SelectedIndex = 0
        TestTree.Key(F, Keys.F5)
        F.CmbChlServ.SelectedIndex = 0
        F.TxtChlDate.Text = Dt : TestTree.Fire(F.TxtChlDate, "Leave")
    End Sub

    ' April's tax 16800 (ST 16200, SBC 600), due 05/05/2016 and paid 20/05/2016: 8 days at 18% to 13/05, then 7 at 15%.
    <Fact> Sub InterestAcrossTheRateChangeOf14May2016()
        TestTree.Start()
        Tool.SCatgArr = New Object() {0, Val(Tool.GetValue(Tool.StructSM.con, "SELECT MIN(TABID) FROM PAY WHERE NAME NOT LIKE '%,%'", False))}
        Tool.DBQuery(Tool.StructAss.con, "INSERT INTO OPUT (TABID,[MONTH],SERV,TPAY,STPAY,TCESS,HSECESS,CESS,KCCESS,TADJ) VALUES (1,1," & Tool.SCatgArr(1) & ",16800,16200,0,0,600,0,0)", False)
        NewChallan("20/05/2016")
        Assert.Equal("05/05/2016", F.TxtChlDueDt.Text)
        TestTree.Key(F, Keys.F5)
        Assert.Matches("Interest on +16800 +116 \(ST: +111 EC: +0 SHE: +0 SBC: +5 KKC: +0\)", F.RtbView.Text)
    End Sub

    ' 10000 paid 10 days late after 13/05/2016 bears 15%, also when the rate row from 14/05/2016, or every interest row,
    ' has been removed from the rates.
    <Fact> Sub InterestAfter13May2016WithoutItsRateRowUsesTheBuiltInRate()
        TestTree.Start()
        For Each Removed As String In {"FROMDATE = '20160514'", "TABID > 0"}
            Tool.DBQuery(Tool.StructSM.con, "DELETE FROM STAXRATE WHERE RATETYPE = 2 AND " & Removed, False)
            Assert.Equal(41.0, ServCalModule.IntSCal(10000, "20160530", "20160520"))
        Next
    End Sub

    ' Rule 6(3) and 6(4A) entries with SB cess 75 and 40 (bills of 15000 and 8000 at 0.5%) go to the challan's SB cess.
    <Fact> Sub Rule6SbCessIsCarriedToTheChallan()
        TestTree.Start()
        Tool.SCatgArr = New Object() {0, Val(Tool.GetValue(Tool.StructSM.con, "SELECT MIN(TABID) FROM PAY WHERE NAME NOT LIKE '%,%'", False))}
        NewChallan("05/05/2016")
        F.TxtBSRCd.Text = "0510308" : TestTree.Fire(F.TxtBSRCd, "Leave")
        F.TxtChlNo1.Text = "123" : TestTree.Fire(F.TxtChlNo1, "Leave")
        Dim Btn() As Button = {F.BtnRule63, F.BtnRule64A}, Bill() As String = {"15000", "8000"}
        For I As Integer = 0 To 1
            TestTree.Fire(Btn(I), "Click")
            Dim R As FrmRule6Chl = Forms.FrmRule6Chl
            R.TxtICrdDate.Text = "10/05/2016" : R.TxtIDocNo.Text = "B1" : R.CmbIPName.Text = "PARTY"
            R.TxtIBillVal.Text = Bill(I) : R.TxtSRate.Text = "15" : R.TxtCCEssRate.Text = "0.5" : TestTree.Fire(R.TxtSRate, "LostFocus")
            TestTree.Key(R, Keys.F10)
            Dim H As IntPtr = R.Handle ' as in ChallanTests: the window must exist for Close to raise FormClosing
            TestTree.Key(R, Keys.F10)
            Assert.True(R.IsDisposed)
        Next
        Assert.Equal({75.0, 40.0}, {Val(F.TxtChlCCR63.Text), Val(F.TxtChlCCR64a.Text)})
        TestTree.Key(F, Keys.F10)
        Assert.Equal({75.0, 40.0}, CType(Tool.GetValue(Tool.StructAss.con, "SELECT CC63,CC63A FROM CHAL", False), Object()).Select(Function(x) Val(x)))
    End Sub

    ' Each field the print of the form reads (FORMST4..7.HTM) is shown on its entry panel; the others stay hidden.
    <Fact> Sub St4ToSt7ShowTheFieldsTheirPrintsRead()
        TestTree.Start()
        Dim Fields() As String = {"TxtOBJCTNO", "LblOBJCTNO", "TxtOBJCTYR", "LblOBJCTYR", "TxtNODTORD", "LblNODTORD", "TxtCOMMSTATE", "LblCOMMSTATE",
                                  "TxtDESGADRAUT", "LblDESGADRAUT", "TxtRSPADDR", "LblRSPADDR", "ChkISDECORD", "TxtRelfClm", "LblRelfClm"}
        Dim Appeal As String = "TxtNODTORD LblNODTORD TxtCOMMSTATE LblCOMMSTATE TxtDESGADRAUT LblDESGADRAUT TxtRSPADDR LblRSPADDR ChkISDECORD TxtRelfClm LblRelfClm"
        Dim Shown As New Dictionary(Of ToolStripMenuItem, String) From {
            {Forms.FrmMain.ST4ToolStripMenuItem, "TxtRelfClm LblRelfClm"}, {Forms.FrmMain.ST5ToolStripMenuItem, Appeal},
            {Forms.FrmMain.ST6ToolStripMenuItem, "TxtOBJCTNO LblOBJCTNO TxtOBJCTYR LblOBJCTYR " & Appeal}, {Forms.FrmMain.ST7ToolStripMenuItem, Appeal}}
        For Each M In Shown
            M.Key.PerformClick() : Application.DoEvents()
            Dim A As FrmASTR1 = Forms.FrmASTR1
            TestTree.Key(A, Keys.F2)
            Assert.True(A.PnlFSTEnt.Visible)
            Assert.Equal(M.Value, String.Join(" ", Fields.Where(Function(n) CType(GetType(FrmASTR1).GetProperty(n, NP Or BindingFlags.Public).GetValue(A), Control).Visible)))
            A.Close()
        Next
    End Sub

    ' Arrears of 1000 from April (due 06/05/2017); May's 100 is paid with 1600 on 01/06/2017, before its due date. The
    ' interest worksheet charges the 1000 of arrears so cleared for 26 days at 15%, not the whole 1500 paid in excess.
    <Fact> Sub EarlyExcessPaymentIsChargedOnlyOnTheArrearsItClears()
        TestTree.Start()
        Dim Svc As Double = Val(Tool.GetValue(Tool.StructSM.con, "SELECT MIN(TABID) FROM PAY WHERE NAME NOT LIKE '%,%'", False))
        Tool.DBQuery(Tool.StructAss.con, "INSERT INTO OPUT (TABID,[MONTH],SERV,TPAY,TADJ) VALUES (1,1," & Svc & ",1000,0)", False)
        Tool.DBQuery(Tool.StructAss.con, "INSERT INTO OPUT (TABID,[MONTH],SERV,TPAY,TADJ) VALUES (2,2," & Svc & ",100,0)", False)
        Tool.DBQuery(Tool.StructAss.con, "INSERT INTO CHAL (TABID,[MONTH],SERV,CHALDATE,DUEDT,STPAID,INTPAIDEC,INTPAIDSHE) VALUES (1,1," & Svc & ",'20170506','20170506',0,0,0)", False)
        Tool.DBQuery(Tool.StructAss.con, "INSERT INTO CHAL (TABID,[MONTH],SERV,CHALDATE,DUEDT,STPAID,INTPAIDEC,INTPAIDSHE) VALUES (2,2," & Svc & ",'20170601','20170606',1600,0,0)", False)
        DosReports.ASrvArr = New Object() {0, Svc}
        Dim Ws As Object = Nothing
        Dim TBlk As Object = DosReports.PreIntArr(Ws, New Object() {0, 0, 0, 1}, Nothing)
        Assert.Equal(11.0, CDbl(TBlk(1)(2)(2)))
    End Sub

    ' Tax already 200 days late on 13/05/2016 and paid 30 days later: only the new days are charged, all at the rate
    ' past 183 days (24%), as for tax 183 days late.
    <Fact> Sub InterestOnTaxOverSixMonthsLateChargesOnlyTheNewDays()
        Dim Rates() As Object = {0, 0, 0, 0, 0, 15, 24, 30}
        Dim Late200 As Double = ServCalModule.CalNewDiffInterest(10000, "20160612", "20160513", 200, Rates, 36600)
        Assert.Equal(Math.Ceiling(10000 * 29 * 24 / 36600), Late200)
        Assert.Equal(ServCalModule.CalNewDiffInterest(10000, "20160612", "20160513", 183, Rates, 36600), Late200)
    End Sub

    ' Quarterly return: the credit of 100 used in July is in the April to September total of credit used.
    <Fact> Sub QuarterlyCreditStatementTotalsTheCreditUsedInAllSixMonths()
        TestTree.Start()
        Tool.AssRetType = 2
        Tool.DBQuery(Tool.StructAss.con, "INSERT INTO IDIST (TABID,[TYPE],[DATE],TAXCR,NTAX) VALUES (1,2,'20160710',100,0)", False)
        Dim Rows As ArrayList = ServCalModule.CaliDist(1, 1, False)
        Dim Total() As Object = CType(Rows(Rows.Count - 1), Object())
        Assert.Equal("Total", Total(0))
        Assert.Equal(100.0, Val(Total(2).ToString))
    End Sub

    ' An ST-4 whose grounds of appeal were never stored (NULL) prints in full, with no error box.
    <Fact> Sub St4PrintsWithoutGroundsOfAppeal()
        TestTree.Start()
        Tool.DBQuery(Tool.StructAss.con, "INSERT INTO FORMST (TABID,FLAG,APLNO,PLACE) VALUES (1,4,'A1','PUNE')", False)
        Forms.FrmMain.ST4ToolStripMenuItem.PerformClick() : Application.DoEvents()
        Dim A As FrmASTR1 = Forms.FrmASTR1
        A.DGrdLst.CurrentCell = A.DGrdLst.Rows(0).Cells(0)
        Assert.Equal(0, TestTree.Answering(Sub() TestTree.Fire(A.BtnPrnt, "Click")))
        Dim Htm As String = File.ReadAllText(Forms.PrintOpt.LblFlName.Text)
        Assert.Contains("PUNE", Htm) : Assert.DoesNotContain("?place?", Htm)
        Forms.PrintOpt.Close() : A.Close()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If F IsNot Nothing AndAlso Not F.IsDisposed Then F.Close()
    End Sub
End Class
