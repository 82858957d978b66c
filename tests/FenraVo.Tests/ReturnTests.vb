Imports System.Linq
Imports System.Reflection

' e-RETURN's direct XML, XML import, return pre-validation and the activation screen, driven as a user
' drives them from the start screen.
Public Class ReturnTests
    Private Shared ReadOnly Forms As FenraVo.My.MyProject.MyForms = FenraVo.My.MyProject.Forms

    ' e-RETURN ST-3, Direct XML answered Yes: PrintOpt opens and writes the return's XML (Tool.XMLLocation).
    Private Shared Function DirectXml() As PrintOpt
        TestTree.Choose("RdeRetST3")
        Assert.Equal(1, TestTree.Answering(Sub() TestTree.Fire(Forms.FrmPrntDet.BtnXMLFile, "Click"), DialogResult.Yes))
        Assert.True(File.Exists(Tool.XMLLocation))
        Return Forms.PrintOpt
    End Function

    <Fact> Sub SecondDirectXmlReplacesTheFirst()
        TestTree.Start()
        Dim P As PrintOpt = DirectXml()
        File.AppendAllText(Tool.XMLLocation, "<!-- first -->")
        Assert.Equal(0, TestTree.Answering(Sub() TestTree.Fire(P.BtnGnrt, "Click")))
        Assert.DoesNotContain("first", File.ReadAllText(Tool.XMLLocation))
    End Sub

    ' A return with no place: pre-validation lists it, and its Edit opens the return screen on it.
    <Fact> Sub PreValidationOpensAndItsEditOpensTheScreen()
        TestTree.Start()
        Tool.DBQuery(Tool.StructAss.con, "INSERT INTO SRET (TABID, HALF) VALUES (1, 1)", False)
        TestTree.Answering(Sub() TestTree.Choose("rdPreValidate"))
        Dim V As FrmPreValid = Forms.FrmPreValid
        Assert.False(V.dg.Columns("FormId").Visible Or V.dg.Columns("pTabid").Visible)
        Dim Row As Integer = V.dg.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("fieldnm").Value = "Place of Return").Index
        Assert.Equal(0, TestTree.Answering(Sub() TestTree.Fire(V.dg, "CellClick", New DataGridViewCellEventArgs(V.dg.Columns("ColBtn").Index, Row))))
        Assert.True(Forms.FrmPrntDet.Visible And Forms.FrmPrntDet.PnlEntr.Visible)
    End Sub

    ' The demo assessee has no premises code and no verifier: pre-validation lists both.
    <Fact> Sub PreValidationListsTheAssesseesMissingDetails()
        TestTree.Start()
        TestTree.Answering(Sub() TestTree.Choose("rdPreValidate"))
        Dim Names = Forms.FrmPreValid.dg.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("fieldnm").Value))
        Assert.Contains("Premises Code Number", Names)
        Assert.Contains("Verification Person Name", Names)
    End Sub

    ' April and May output of a provider-only assessee (LSTAX 2): e-RETURN's XML has no recipient part and imports back.
    <Fact> Sub ProviderOnlyReturnXmlImportsOk()
        TestTree.Start()
        Tool.DBQuery(Tool.StructM.con, "UPDATE SASS SET LSTAX = 2 WHERE TABID = 3", False) : Tool.GetAssMastVal()
        Dim F As FrmOutPut = Forms.FrmOutPut
        F.Show()
        For m As Integer = 0 To 1
            F.CmbMonQtr.SelectedIndex = m : TestTree.Fire(F.BtnMonSel, "Click") : TestTree.Fire(F.BtnNew, "Click")
            F.CmbOServLst.SelectedIndex = 0
            F.DGrdOpPercDet.Rows(0).Cells("OpProv").Value = 100000 : F.CalOPutDet()
            TestTree.Fire(F.BtnSave, "Click") : TestTree.Fire(F.BtnSave, "Click")
        Next
        F.Close() : Application.DoEvents()
        DirectXml().Close()
        Assert.DoesNotContain("RECEPIENT>", File.ReadAllText(Tool.XMLLocation))
        TestTree.Choose("rdXmlImp")
        Dim X As XmlImport = Forms.XmlImport
        X.dg.Rows.Add(False, Tool.XMLLocation)
        X.OptUpdtData.Checked = True : X.BtnImport.Enabled = True
        WinShellTests.Started("notepad", Sub() TestTree.Answering(Sub() TestTree.Fire(X.BtnImport, "Click")))
        Assert.EndsWith("|OK", File.ReadAllLines(Tool.EXEPATH & "\SXMLIState.sts").Last())
        Assert.Equal("2", Tool.GetValue(Tool.StructAss.con, "SELECT COUNT(*) FROM OPUT WHERE SERVTYPE = 1", False).ToString)
    End Sub

    ' An advance-payment challan (CTYPE 3) of 5000: e-RETURN's XML lists it, and the XML import stores it back.
    <Fact> Sub AdvanceChallanOfTheReturnXmlImportsBack()
        TestTree.Start()
        Dim Svc As Integer = Val(Tool.GetValue(Tool.StructSM.con, "SELECT MIN(TABID) FROM PAY WHERE NAME NOT LIKE '%,%'", False))
        Tool.DBQuery(Tool.StructM.con, "UPDATE SASS SET CAT01 = " & Svc & " WHERE TABID = 3", False) : Tool.GetAssMastVal()
        Tool.DBQuery(Tool.StructAss.con, "INSERT INTO OPUT (TABID,[MONTH],SERVTYPE,SERV,NETRCV,STPAY,TPAY) VALUES (1,1,1," & Svc & ",10000,1500,1500)", False)
        Tool.DBQuery(Tool.StructAss.con, "INSERT INTO CHAL (TABID,[MONTH],SERV,CTYPE,CHALNO,CHALDATE,TAXPAID) VALUES (1,1,0,3,'0510001','20160410',5000)", False)
        Tool.UpdtDBNullField(Tool.StructAss.con, "OPUT") : Tool.UpdtDBNullField(Tool.StructAss.con, "CHAL")
        DirectXml().Close()
        Assert.Contains("<CHALN-NUMBER>0510001</CHALN-NUMBER>", File.ReadAllText(Tool.XMLLocation))
        TestTree.Choose("rdXmlImp")
        Dim X As XmlImport = Forms.XmlImport
        X.dg.Rows.Add(False, Tool.XMLLocation)
        X.OptUpdtData.Checked = True : X.BtnImport.Enabled = True
        WinShellTests.Started("notepad", Sub() TestTree.Answering(Sub() TestTree.Fire(X.BtnImport, "Click")))
        Assert.Equal(5000.0, Val(Tool.GetValue(Tool.StructAss.con, "SELECT SUM(TAXPAID) FROM CHAL WHERE CTYPE = 3", False).ToString))
    End Sub

    ' REG unlicensed and without a key: Esc on the activation screen closes the start screen, whose closing ends the
    ' program (its FormClosing handler, which calls End, is held back here).
    <Fact> Sub ExitOnTheActivationScreenEndsTheProgram()
        TestTree.Lay()
        Using C As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & Path.Combine(TestTree.Root, "winoff.sys"))
            C.Open()
            Using Cmd As New Mono.Data.Sqlite.SqliteCommand("UPDATE REG SET USRTYPE = 2", C) : Cmd.ExecuteNonQuery() : End Using
        End Using
        Dim App As Object = FenraVo.My.MyProject.Application
        App.GetType().GetMethod("OnCreateMainForm", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(App, Nothing)
        Dim M As FrmMain = Forms.FrmMain, Closing As Integer = 0
        GetType(Form).GetEvent("FormClosing").RemoveEventHandler(M, [Delegate].CreateDelegate(GetType(FormClosingEventHandler), M, "FrmMain_FormClosing"))
        AddHandler M.FormClosing, Sub() Closing += 1
        Dim Act As actform = Nothing
        Using T As New Timer With {.Interval = 100}
            AddHandler T.Tick, Sub()
                                   Act = Application.OpenForms.OfType(Of actform).FirstOrDefault(Function(f) f.Modal)
                                   If Act IsNot Nothing Then TestTree.Key(Act, Keys.Escape)
                               End Sub
            T.Start()
            M.Show() : Application.DoEvents()
        End Using
        Assert.NotNull(Act)
        Assert.Equal(1, Closing)
        Assert.True(M.IsDisposed)
    End Sub

    ' A new return saved twice (F10, then F10 again after a change) updates itself, not the return already listed.
    <Fact> Sub NewReturnSavedTwiceKeepsTheOtherReturn()
        TestTree.Start()
        Tool.DBQuery(Tool.StructAss.con, "INSERT INTO SRET (TABID, HALF, PLACE) VALUES (1, 2, 'MUMBAI')", False)
        Dim F As FrmPrntDet = TestTree.Opened(Of FrmPrntDet)("RdeRetST3")
        TestTree.Fire(F.BtnNew, "Click")
        F.CmbHalf.SelectedIndex = 0 : F.TxtPlace.Text = "CHENNAI" : F.TxtRetDate.Text = "20/10/2016"
        TestTree.Fire(F.BtnSave, "Click") : Application.DoEvents()
        Forms.FrmSTReturn.Close() : F.Enabled = True
        F.TxtPlace.Text = "DELHI"
        TestTree.Fire(F.BtnSave, "Click") : Application.DoEvents()
        Forms.FrmSTReturn.Close()
        Assert.Equal("MUMBAI", Tool.GetValue(Tool.StructAss.con, "SELECT PLACE FROM SRET WHERE TABID = 1", False).ToString)
        Assert.Equal("DELHI", Tool.GetValue(Tool.StructAss.con, "SELECT PLACE FROM SRET WHERE TABID <> 1", False).ToString)
    End Sub

    ' Openings of education cess 100, SHE cess 50 and KCC 20: the return's combined cess credit (5B part II) opens with 170.
    <Fact> Sub CombinedCessCreditOpensWithEveryCess()
        TestTree.Start()
        ServCalModule.GetOSet(1)
        Tool.DBQuery(Tool.StructAss.con, "UPDATE OSET SET ECESS1 = 100, SHECESS1 = 50, KCC1 = 20", False)
        Assert.Equal(170.0, CDbl(DosReports.PrntNCredADet("", Tool.AssId, 1, 2, True, "B")(1)(1)))
    End Sub

    ' 2012 by quarters: CENVAT opening 1000 and 500 taken in June; July to September opens with 1500.
    <Fact> Sub SecondQuarterOf2012OpensWithTheFirstQuartersClosing()
        TestTree.Start()
        ServCalModule.GetOSet(1)
        Tool.DBQuery(Tool.StructAss.con, "UPDATE OSET SET STAX1 = 1000", False)
        Tool.DBQuery(Tool.StructAss.con, "INSERT INTO CRED (TABID,[MONTH],CTOT,INPUT,CGOOD,ISERV,IDIST,CVLTU,STOTH) VALUES (1,3,500,500,0,0,0,0,0)", False)
        Tool.FinYear = 2012 : Tool.SetupArr(3) = 1
        Assert.Equal(1500.0, CDbl(DosReports.PrntNCredADet("", Tool.AssId, 2, 1, True, "B")(1)(1)))
    End Sub

    ' 2012 by quarters: a distributor's credit of 300 less 100 received in May is May's figure in April to June.
    <Fact> Sub DistributorCreditOfTheFirstQuarterOf2012IsCounted()
        TestTree.Start()
        Tool.DBQuery(Tool.StructAss.con, "INSERT INTO IDIST (TABID,[TYPE],[DATE],TAXCR,NTAX) VALUES (1,1,'20120515',300,100)", False)
        Tool.FinYear = 2012 : Tool.SetupArr(3) = 1
        Dim M() As Object = {Nothing, New Object() {0, 0, 0, 0, 0}, New Object() {0, 0, 0, 0, 0}, New Object() {0, 0, 0, 0, 0}}
        DosReports.GetIST3CrDet(1, M, 1, 1, "B")
        Assert.Equal({300.0, 100.0}, {CDbl(M(2)(1)), CDbl(M(2)(4))})
    End Sub

    ' The cess rows of distributed credit: "B" (the return before 2012) counts both cesses, "K" (from 2016) the KKC.
    <Fact> Sub DistributedCreditOfBothCessesAndOfKkcIsCounted()
        TestTree.Start()
        Tool.DBQuery(Tool.StructAss.con, "INSERT INTO IDIST (TABID,[TYPE],[DATE],CESSCR,NCESS,SHECESSCR,NSHE,KCCCRED,KCCDIST) VALUES (1,1,'20160515',20,4,10,2,50,5)", False)
        Tool.SetupArr(3) = 1
        For Each Opt As String In {"B", "K"}
            Dim M() As Object = {Nothing, New Object() {0, 0, 0, 0, 0}, New Object() {0, 0, 0, 0, 0}}
            DosReports.GetIST3CrDet(1, M, 2, 1, Opt)
            Assert.Equal(If(Opt = "B", {30.0, 6.0}, {50.0, 5.0}), {CDbl(M(2)(1)), CDbl(M(2)(4))})
        Next
    End Sub

    ' The three-line challan number of the special print keeps all 17 characters of a 17-character number.
    <Fact> Sub SeventeenCharacterChallanNumberIsPrintedWhole()
        TestTree.Start()
        Forms.PrintOpt.RdSpec.Checked = True
        Assert.Equal("0510308" & vbCrLf & "05052016" & vbCrLf & "12", DosReports.SetPrnChlNo("05103080505201612"))
    End Sub
End Class
