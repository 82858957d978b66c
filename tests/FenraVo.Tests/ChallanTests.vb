Imports System.Linq
Imports System.Reflection
Imports System.Text.RegularExpressions

' CHALLAN DETAILS (FrmChalDet) and its Rule 6 entries (FrmRule6Chl), driven through their own keys and events.
Public Class ChallanTests
    Implements IDisposable
    Private F As FrmChalDet, R As FrmRule6Chl

    ' A new challan for the first period of the assessee's only service, typed in: BSR code, date and serial (from
    ' which the challan number is built), 1000 tax and 20 cess in cash.
    Private Sub NewChallan()
        TestTree.Start()
        Tool.SCatgArr = New Object() {0, Val(Tool.GetValue(Tool.StructSM.con, "SELECT MIN(TABID) FROM PAY WHERE NAME NOT LIKE '%,%'", False))}
        FenraVo.My.MyProject.Forms.FrmChalDet = Nothing ' a fresh screen (reports may have made a hidden one)
        F = FenraVo.My.MyProject.Forms.FrmChalDet
        F.Show()
        F.CmbMonQtr.SelectedIndex = 0
        TestTree.Key(F, Keys.F5)
        F.CmbChlServ.SelectedIndex = 0
        F.TxtBSRCd.Text = "0510308" : TestTree.Fire(F.TxtBSRCd, "Leave")
        F.TxtChlDate.Text = "05/05/" & Tool.FinYear : TestTree.Fire(F.TxtChlDate, "Leave")
        F.TxtChlNo1.Text = "123" : TestTree.Fire(F.TxtChlNo1, "Leave")
        F.TxtChlTxCash.Text = "1000" : F.TxtChlEduCash.Text = "20"
    End Sub

    <Fact> Public Sub ChallanSavedWithF10IsListedAndStored()
        NewChallan()
        TestTree.Key(F, Keys.F10)
        Dim No As String = "05103080505" & Tool.FinYear & "00123"
        Assert.True(F.PnlDGrd.Visible)
        Assert.Equal(No, F.DGrdLst.Rows(0).Cells("CHALNO").Value)
        Assert.Equal(1020.0, Val(F.DGrdLst.Rows(0).Cells("ChalAmt").Value))
        Dim C() As Object = Tool.GetValue(Tool.StructAss.con, "SELECT CHALNO,BSRCODE,CSRNO,TAXPAID,CESSPAID,STPAID FROM CHAL", False)
        Assert.Equal({No, "0510308", "123"}, C.Take(3).Select(Function(x) x.ToString))
        Assert.Equal({1000.0, 20.0, 1020.0}, C.Skip(3).Select(Function(x) Val(x)))
    End Sub

    ' Output of 1530 (ST 1500, EC 30) in the month and the saved challan of 1020 leave 510 due (ST 500, EC 10): F5
    ' shows it, Transfer Dues takes it into a new challan.
    <Fact> Public Sub TaxPayableViewShowsTheAmountDue()
        NewChallan()
        Tool.DBQuery(Tool.StructAss.con, "INSERT INTO OPUT (TABID,[MONTH],SERV,TPAY,STPAY,TCESS,HSECESS,CESS,KCCESS,TADJ) VALUES (1,1," & Tool.SCatgArr(1) & ",1530,1500,30,0,0,0,0)", False)
        TestTree.Key(F, Keys.F10)
        TestTree.Key(F, Keys.F2)
        F.CmbChlServ.SelectedIndex = 0
        F.TxtChlDate.Text = "05/05/" & Tool.FinYear
        TestTree.Key(F, Keys.F5)
        Assert.True(F.PnlViewState.Visible)
        Assert.Matches("Tax Payable +1530[\s\S]*1020 +0 +510", F.RtbView.Text)
        TestTree.Fire(F.Button2, "Click")
        Assert.True(F.PnlEntr.Visible)
        Assert.Equal({500.0, 10.0}, {Val(F.TxtChlTxCash.Text), Val(F.TxtChlEduCash.Text)})
    End Sub

    ' Output of 1550 (ST 1500, SBC 50) and a saved challan of 1020 that adjusts 100 ST paid in advance: after the
    ' advance, 400 ST and the 50 SBC are still due, and the net total holds both.
    <Fact> Public Sub NetTaxAfterAdvanceKeepsTheSbcDue()
        NewChallan()
        F.TxtChlTxAdjPay.Text = "100"
        Tool.DBQuery(Tool.StructAss.con, "INSERT INTO OPUT (TABID,[MONTH],SERV,TPAY,STPAY,TCESS,HSECESS,CESS,KCCESS,TADJ) VALUES (1,1," & Tool.SCatgArr(1) & ",1550,1500,0,0,50,0,0)", False)
        TestTree.Key(F, Keys.F10)
        TestTree.Key(F, Keys.F2)
        F.CmbChlServ.SelectedIndex = 0
        F.TxtChlDate.Text = "05/05/" & Tool.FinYear
        TestTree.Key(F, Keys.F5)
        Assert.Matches("Advance +100[\s\S]*Tax Payable +450 \(ST: +400 .*SBC: +50 ", F.RtbView.Text)
    End Sub

    ' A challan stored before its KKC fields had values (imported on a data set that gained them later) holds Null
    ' there; the amount-due view still shows it.
    <Fact> Public Sub TaxPayableViewTakesAChallanWithoutKkcFigures()
        NewChallan()
        Tool.DBQuery(Tool.StructAss.con, "INSERT INTO OPUT (TABID,[MONTH],SERV,TPAY,STPAY,TCESS,HSECESS,CESS,KCCESS,TADJ) VALUES (1,1," & Tool.SCatgArr(1) & ",1530,1500,30,0,0,0,0)", False)
        TestTree.Key(F, Keys.F10)
        Tool.DBQuery(Tool.StructAss.con, "UPDATE CHAL SET KCCPAID = NULL,KCCCRED = NULL,KCCADVTAX = NULL,KCCINTPAID = NULL", False)
        TestTree.Key(F, Keys.F2)
        F.CmbChlServ.SelectedIndex = 0
        F.TxtChlDate.Text = "05/05/" & Tool.FinYear
        TestTree.Answering(Sub() TestTree.Key(F, Keys.F5))
        Assert.Matches("Tax Payable +1530[\s\S]*1020 +0 +510", F.RtbView.Text)
    End Sub

    <Fact> Public Sub Rule63EntryIsSavedForTheChallanAndTotalledIntoIt()
        NewChallan()
        TestTree.Fire(F.BtnRule63, "Click")
        R = FenraVo.My.MyProject.Forms.FrmRule6Chl
        Assert.False(F.Enabled)
        R.TxtICrdDate.Text = "10/05/" & Tool.FinYear : R.TxtIDocNo.Text = "B1" : R.CmbIPName.Text = "PARTY"
        R.TxtIBillVal.Text = "10000" : R.TxtSRate.Text = "15" : R.txtKCCRate.Text = "0.5" : TestTree.Fire(R.TxtSRate, "LostFocus")
        TestTree.Key(R, Keys.F10)
        Assert.Equal(1, R.DGrdLst.Rows.Count)
        Dim E() As Object = Tool.GetValue(Tool.StructAss.con, "SELECT ENTFLG,CHALID,TAXVAL,[MONTH] FROM RULE6CHL", False)
        Assert.Equal({CDbl(FrmRule6Chl.RULE63), Val(Tool.GetValue(Tool.StructAss.con, "SELECT TABID FROM CHAL", False)), 1500.0, 1.0}, E.Select(Function(x) Val(x)))
        TestTree.Key(R, Keys.F3) : TestTree.Key(R, Keys.F10) ' modified and saved again, the entry keeps its KKC
        ' Mono makes the window of a form that joins ServMDI in its Load only when messages are pumped; without it Close
        ' would dispose the form without FormClosing.
        Dim H As IntPtr = R.Handle
        TestTree.Key(R, Keys.F10)
        Assert.True(R.IsDisposed And F.Enabled)
        Assert.Equal({1500.0, 50.0}, {Val(F.TxtChlTxR63.Text), Val(F.TxtChlKCCR63.Text)})
    End Sub

    <Fact> Public Sub PdfChallanHoldsTheChallanFigures()
        NewChallan()
        TestTree.Key(F, Keys.F10)
        Tool.Acrobat = "/bin/true"
        TestTree.Fire(F.btnPDF, "Click")
        Dim Pdf As New iTextSharp.text.pdf.PdfReader(CStr(Tool.ASSPATH & "\C" & Tool.FinYear & "_" & Tool.AssId & "_" & Tool.AssPAN & ".pdf"))
        Dim S As String = Text.Encoding.GetEncoding(1252).GetString(Pdf.GetPageContent(1))
        Pdf.Close()
        Dim T As String = String.Concat(Regex.Matches(S, "\(((?:\\.|[^\\)])*)\)Tj").Cast(Of Match).Select(Function(m) Regex.Unescape(m.Groups(1).Value)))
        For Each x As String In {" 1000", " 20", " 1020", "05/05/" & Tool.FinYear}
            Assert.Contains(x, T)
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If R IsNot Nothing AndAlso Not R.IsDisposed Then R.Close()
        If F IsNot Nothing AndAlso Not F.IsDisposed Then F.Close()
    End Sub
End Class
