Imports System.Linq
Imports System.Reflection

' The rate, setup, opening credit, document, party, validation and upload screens, opened as the program opens them
' and driven through their own keys.
Public Class ScreenTests
    ''' <summary>
    ''' Non-public instance members, used to invoke screens' private methods such as FillDocuments
    ''' and BtnValidate_Click by reflection.
    ''' </summary>
    Private Const NP As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance

    ' The start screen's option Rd, chosen as the start screen does; the screen it opens must show inside ServMDI.
    Private Shared Function Opened(Of T As Form)(ByVal Rd As String) As T
        ' TestTree.Opened checks the radio, runs GoProceed and takes the first T among ServMDI's
        ' children; it throws if there is none.
        Opened = TestTree.Opened(Of T)(Rd)
        ' A child that was created but never shown would still be found, so visibility is checked
        ' separately.
        Assert.True(Opened.Visible)
    End Function

    <Fact> Sub TaxRateSavedIsUsedByTheTaxCalculationInItsPeriod()
        TestTree.Start()
        Dim F As ServRateMast = Opened(Of ServRateMast)("RdServRate")
        ' F2 opens a new entry and F10 saves it; the fields are filled between the two keys.
        TestTree.Key(F, Keys.F2)
        F.TxtFromDate.Text = "01/04/2017" : F.TxtSTRate.Text = "18"
        TestTree.Key(F, Keys.F10)
        ' Gives GetCatgDateRateArr a PAY category, 9001, whose own start of 20160601 lies before
        ' the date asked for.
        Tool.DBQuery(Tool.StructSM.con, "INSERT INTO PAY (TABID,FROMDATE,SPCRTAVAIL) VALUES (9001,'20160601',0)", False)
        Dim Rates = Tool.GetCatgDateRateArr(9001, False, 20170415).Cast(Of Object)()
        ' The saved "01/04/2017" comes back as "20170401", and 20170415 falls in that period, so
        ' the row must carry the 18 in columns 2 and 5.
        Assert.True(Rates.Any(Function(r) r(0) = "20170401" AndAlso r(2) = 18 AndAlso r(5) = 18))
    End Sub

    <Fact> Sub SetupDueDateAndRoundingAreReadBackForTheYear()
        TestTree.Start()
        Dim F As FrmDateSetup = Opened(Of FrmDateSetup)("rdDtSetup")
        ' Day 06, month 05: with FinYear 2017 the due date must read back as "20170506".
        F.DGrdDue("DUEDATE", 0).Value = "06/05/" & Tool.FinYear : F.ChkRndOff.Checked = True
        TestTree.Key(F, Keys.F10)
        ' DueDtArr is filled only by this call, so it must run after the save and before the
        ' assertion.
        ServCalModule.GetDueDtArr()
        Assert.Equal(Tool.FinYear & "0506", ServCalModule.DueDtArr(0).ToString)
        Assert.Equal(1.0, Val(Tool.GetValue(Tool.StructY.con, "SELECT RNDOFF FROM YSETUP", False).ToString))
    End Sub

    <Fact> Sub OpeningCreditSavedIsTheOpeningTheCreditCodeReads()
        TestTree.Start()
        Dim F As FrmOpnCrdDet = Opened(Of FrmOpnCrdDet)("RdOpnCrdDet")
        F.DGrdOpn(1, 0).Value = 1000 : F.DGrdOpn(4, 3).Value = 25
        TestTree.Key(F, Keys.F10)
        ' The two edited cells read back through GetOSet: grid (1,0) as GetOSet(1)(1), grid (4,3)
        ' as GetOSet(2)(8).
        Assert.Equal(1000.0, Val(ServCalModule.GetOSet(1)(1).ToString))
        Assert.Equal(25.0, Val(ServCalModule.GetOSet(2)(8).ToString))
    End Sub

    ' Opening 500 and an April credit of 100 with nothing utilised close the half at 600 (CENVAT credit: no
    ' distributor screen is showing).
    <Fact> Sub OpeningAndClosingOfTheHalfAreShown()
        TestTree.Start()
        ServCalModule.GetOSet(1)
        Tool.DBQuery(Tool.StructAss.con, "UPDATE OSET SET STAX1 = 500", False)
        ' Month 1 is the April credit of 100 for TABID 1.
        Tool.DBQuery(Tool.StructAss.con, "INSERT INTO CRED (TABID,[MONTH],CTOT,ETOT,SHETOT,KCCTOT) VALUES (1,1,100,0,0,0)", False)
        ServCalModule.ShowOpeningBalDet(1, 1, "FOR 1ST HALF")
        ' ShowOpeningBalDet fills the default FrmOpClsDet instance, so it is read from My.Forms
        ' rather than from ServMDI.
        Dim F As FrmOpClsDet = FenraVo.My.MyProject.Forms.FrmOpClsDet
        Assert.Equal("FOR 1ST HALF", F.LblTitle.Text)
        Assert.Equal(500.0, Val(F.DGrdLst(1, 0).Value.ToString))
        ' The last row's column 3 is the closing: 500 opening plus 100 credit, nothing utilised,
        ' gives 600.
        Assert.Equal(600.0, Val(F.DGrdLst(3, F.DGrdLst.RowCount - 1).Value.ToString))
    End Sub

    ' FrmPreValid's quarter January-March holds the document's month (January).
    <Fact> Sub DocumentSavedWithoutDateIsReportedByPreValidation()
        TestTree.Start()
        Dim F As FrmDocDet = Opened(Of FrmDocDet)("RdDocDet")
        ' Index 9 of the monthly list is January; F5 loads that month before F2 starts an entry.
        F.CmbMonQtr.SelectedIndex = 9 : TestTree.Key(F, Keys.F5)
        TestTree.Key(F, Keys.F2)
        ' The date is left empty on purpose; pre-validation must report it.
        F.CmbDocFor.SelectedIndex = 6 : F.TxtDocNo.Text = "DN/1" : F.txtAmount.Text = "500"
        TestTree.Key(F, Keys.F10)
        Assert.Equal("DN/1", F.DGrdLst("DOCNO", 0).Value)
        Dim Id As Double = Val(F.DGrdLst("TabId", 0).Value.ToString)
        Dim P As FrmPreValid = FenraVo.My.MyProject.Forms.FrmPreValid
        P.CmbQrt.SelectedIndex = 3
        ' FillDocuments is private and is invoked directly, so dg is filled without the screen
        ' being opened.
        GetType(FrmPreValid).GetMethod("FillDocuments", NP).Invoke(P, Nothing)
        ' Matching on both the field name and the saved TabId keeps another document's error from
        ' passing the test; & "" turns a null cell into text before Val.
        Assert.True(P.dg.Rows.Cast(Of DataGridViewRow).Any(Function(r) r.Cells("fieldnm").Value = "Source Document Date" AndAlso Val(r.Cells("pTabid").Value & "") = Id))
    End Sub

    <Fact> Sub PartyAddedInThePartyListFillsTheCallingEntry()
        TestTree.Start()
        Dim S As FrmIPServD = Opened(Of FrmIPServD)("RdServRecvd")
        ' F1 during the entry opens the party list; DoEvents lets it show before S is checked.
        TestTree.Key(S, Keys.F2) : TestTree.Key(S, Keys.F1) : Application.DoEvents()
        Dim C As CommPMast = FenraVo.My.MyProject.Forms.CommPMast
        Assert.False(S.Enabled)
        TestTree.Key(C, Keys.F2)
        C.TxtName.Text = "ACME SERVICES" : C.TxtRegNo.Text = "AAACA1234AST001"
        TestTree.Key(C, Keys.F10)
        Assert.Equal(1, C.DGrdLst.RowCount)
        ' Enter on the single new row hands it back to S, which is enabled again with the name and
        ' registration filled.
        TestTree.Key(C, Keys.Enter)
        Assert.True(S.Enabled)
        Assert.Equal({"ACME SERVICES", "AAACA1234AST001"}, {S.CmbIPName.Text, S.TxtIRegNo.Text})
    End Sub

    <Fact> Sub ValidationErrorsOfTheReturnXmlAreListed()
        TestTree.Start()
        Dim P As PrintOpt = FenraVo.My.MyProject.Forms.PrintOpt
        Tool.XSDLocation = Path.Combine(TestTree.Root, "t.xsd") : Tool.XMLLocation = Path.Combine(TestTree.Root, "t.xml")
        Tool.ErrLocation = Path.Combine(TestTree.Root, "t.htm")
        ' Declaring ST3 as xs:int makes the text "abc" the only schema error, and its description
        ' quotes the value.
        File.WriteAllText(Tool.XSDLocation, "<xs:schema xmlns:xs=""http://www.w3.org/2001/XMLSchema""><xs:element name=""ST3"" type=""xs:int""/></xs:schema>")
        File.WriteAllText(Tool.XMLLocation, "<ST3>abc</ST3>")
        ' The click handler is private; P is passed as the sender.
        GetType(PrintOpt).GetMethod("BtnValidate_Click", NP).Invoke(P, {P, EventArgs.Empty}) : Application.DoEvents()
        Dim V As frmeFileValid = FenraVo.My.MyProject.Forms.frmeFileValid
        Assert.Same(FenraVo.My.MyProject.Forms.ServMDI, V.MdiParent)
        Assert.True(V.pnlErrXml.Visible And Not V.pnlValid.Visible)
        Assert.Equal(1, V.DgErr.RowCount)
        Assert.Contains("abc", V.DgErr.Item("desc", 0).Value.ToString)
    End Sub

    <Fact> Sub UploadHandsOverTheReturnXmlAndKeepsTheLogin()
        TestTree.Start()
        Directory.CreateDirectory(Tool.ASSPATH & "\STaxXml")
        File.WriteAllText(Tool.ASSPATH & "\STaxXml\ST3.xml", "<ST3/>")
        Tool.XMLLocation = ""
        Dim U As UploadXML = Opened(Of UploadXML)("rdLogin")
        Assert.EndsWith("ST3.xml", U.TxtXmlFl.Text)
        U.TxtUserName.Text = "user1"
        WinShellTests.Started("Explorer.exe", Sub() TestTree.Key(U, Keys.F10))
        Assert.Equal(U.TxtXmlFl.Text, Tool.XMLLocation)
        ' The login is kept in SASS row 3.
        Assert.Equal("user1", Tool.GetValue(Tool.StructM.con, "SELECT USERNAME FROM SASS WHERE TABID = 3", False))
    End Sub
End Class
