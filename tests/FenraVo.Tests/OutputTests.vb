Imports System.Reflection

' OUTPUT SERVICES (FrmOutPut) and its invoice screen FrmOPutEnt, driven through their own buttons and events.
Public Class OutputTests
    ''' <summary>
    ''' NewEntry sets F and Svc and OpenInvoices sets E, and every test calls NewEntry first.
    ''' </summary>
    Private F As FrmOutPut, E As FrmOPutEnt, Svc As Integer

    ' A new entry for April of a service whose name a CSV line can carry (made the assessee's only category).
    Private Sub NewEntry()
        TestTree.Start()
        ' This is the lowest service whose name has no comma or apostrophe, so the name fits in
        ' one CSV field and in the quoted SQL below.
        Svc = Val(Tool.GetValue(Tool.StructSM.con, "SELECT MIN(TABID) FROM PAY WHERE NAME NOT LIKE '%,%' AND NAME NOT LIKE '%''%'", False))
        ' Index 0 stays 0 and the chosen service goes at index 1, the layout SCatgArr is given
        ' throughout these tests.
        Tool.SCatgArr = New Object() {0, Svc}
        F = FenraVo.My.MyProject.Forms.FrmOutPut
        F.Show()
        ' April is index 0, and the month is chosen before a service is picked from CmbOServLst.
        F.CmbMonQtr.SelectedIndex = 0
        TestTree.Fire(F.BtnMonSel, "Click")
        F.CmbOServLst.SelectedIndex = 0
    End Sub

    ' F10 twice (service detail, then tax charged), then the month's OPUT row.
    Private Function SaveAndRead(Cols As String) As Object()
        TestTree.Fire(F.BtnSave, "Click")
        ' The first save must move on to the tax-charged panel, and the second one writes the OPUT
        ' row.
        Assert.True(F.PnlOTaxChrgd.Visible)
        TestTree.Fire(F.BtnSave, "Click")
        ' TABID is added as the last column, so callers find it one past their own columns, for
        ' example R(2) after TAXSERV,NETRCV.
        Return Tool.GetValue(Tool.StructAss.con, "SELECT " & Cols & ",TABID FROM OPUT WHERE [MONTH] = 1", False)
    End Function

    Private Sub OpenInvoices()
        TestTree.Fire(F.BtnOputDet, "Click")
        E = FenraVo.My.MyProject.Forms.FrmOPutEnt
        ' FrmOutPut is disabled while the invoice screen is open.
        Assert.False(F.Enabled)
    End Sub

    <Fact> Public Sub MonthOutputIsSavedWithItsTaxExclusiveAndInclusive()
        NewEntry()
        ' At 100000, the service tax comes to 1000 * Rate, for example 14000 at a rate of 14.
        Dim G As DataGridView = F.DGrdOpPercDet, Rate As Double = Val(G.Rows(0).Cells("OpRate").Value)
        ' CalOPutDet recomputes the totals from the grid before the save.
        G.Rows(0).Cells("OpProv").Value = 100000 : F.CalOPutDet()
        Dim R() As Object = SaveAndRead("NETRCV,STPAY,TCESS,HSECESS,CESS,KCCESS,TPAY,TAXES")
        Assert.True(Rate > 0)
        Assert.Equal(100000.0, Val(R(0)))
        Assert.Equal(Math.Round(1000 * Rate, MidpointRounding.AwayFromZero), Val(R(1)))
        ' TPAY is the sum of the service tax and the four cesses.
        Assert.Equal(Val(R(1)) + Val(R(2)) + Val(R(3)) + Val(R(4)) + Val(R(5)), Val(R(6)))
        ' TAXES is 2 for this tax-exclusive entry and 1 after the switch to inclusive below.
        Assert.Equal(2.0, Val(R(7)))

        ' Modified as tax-inclusive: twice the amount including tax is twice the taxable value.
        F.DGrdLst.CurrentCell = F.DGrdLst.Rows(0).Cells("ServName")
        TestTree.Fire(F.BtnMod, "Click")
        F.RdInclTax.Checked = True
        ' Inclusive mode locks the exclusive amount column and opens OpProvI for editing.
        Assert.True(G.Columns("OpProv").ReadOnly And Not G.Columns("OpProvI").ReadOnly)
        ' Doubling the tax-inclusive amount should double both the taxable value, to 200000, and
        ' the tax, and the ranges allow 1 either way for rounding.
        G.Rows(0).Cells("OpProvI").Value = 2 * Val(G.Rows(0).Cells("OpProvI").Value) : F.CalOPutDet()
        Dim I() As Object = SaveAndRead("NETRCV,STPAY,TAXES")
        Assert.InRange(Val(I(0)), 199999, 200001)
        Assert.InRange(Val(I(1)), 2 * Val(R(1)) - 1, 2 * Val(R(1)) + 1)
        Assert.Equal(1.0, Val(I(2)))
    End Sub

    <Fact> Public Sub AbatementNotificationChosenInTheComboIsSaved()
        NewEntry()
        ' SCATID holds the service id followed by a comma, which ties the notification to this
        ' service.
        Tool.DBQuery(Tool.StructSM.con, "INSERT INTO NOTIF (TABID,FLAG,NTYPE,NOTNO,NOTSRNO,SCATID,FYEAR) VALUES (" & Tool.GetNextId(Tool.StructSM.con, "NOTIF") & ",1,1,'26/2012-ST','7','" & Svc & ",','2012')", False)
        F.ChkAbtApl.Checked = True
        F.CboOAbatNotifNo1.SelectedIndex = F.CboOAbatNotifNo1.Items.IndexOf("26/2012-ST")
        ' Leave fills TxtOAbtNotifNo with the notification's serial numbers, so it has to run
        ' before 7 is looked up there.
        TestTree.Fire(F.CboOAbatNotifNo1, "Leave")
        F.TxtOAbtNotifNo.SelectedIndex = F.TxtOAbtNotifNo.Items.IndexOf("7") ' its serial numbers are offered beside it
        Dim R() As Object = SaveAndRead("ABATNTNO,N1,ABATEYN")
        Assert.Equal("26/2012-ST", R(0))
        Assert.Equal("7", R(1))
        Assert.Equal(1.0, Val(R(2)))
    End Sub

    <Fact> Public Sub InvoiceSavedInOutputDetailAddsToTheMonthTotal()
        NewEntry()
        OpenInvoices()
        ' The date is 10 April of Tool.FinYear, inside the April entry, and LostFocus runs the
        ' date's handling.
        E.TxtODate.Text = "10/04/" & Tool.FinYear : TestTree.Fire(E.TxtODate, "LostFocus")
        E.TxtIDocNo.Text = "INV1" : E.CmbOPName.Text = "PARTY" : E.TxtTotAmt.Text = "50000"
        TestTree.Fire(E.BtnSave, "Click")
        ' Raising FormClosing is what gives FrmOutPut back its Enabled state, which is checked
        ' next.
        TestTree.Fire(E, "FormClosing", New FormClosingEventArgs(CloseReason.UserClosing, False))
        Assert.True(F.Enabled)
        Dim R() As Object = SaveAndRead("TAXSERV,NETRCV")
        ' The invoice's 50000 becomes both TAXSERV and NETRCV, and OPUTDET rows with RCM 0 under
        ' this OPUT TABID total the same.
        Assert.Equal(50000.0, Val(R(0)))
        Assert.Equal(50000.0, Val(R(1)))
        Assert.Equal(50000.0, Val(Tool.GetValue(Tool.StructAss.con, "SELECT SUM(TOTAMT) FROM OPUTDET WHERE RCM = 0 AND OPTABID = " & R(2), False)))
    End Sub

    <Fact> Public Sub CsvOfTwoInvoicesIsImported()
        NewEntry()
        OpenInvoices()
        ' Y is the year in CSV form, for example 2016-17 when FinYear is 2016, since 2017 Mod 100
        ' is 17.
        Dim Csv As String = Path.GetTempFileName(), Y As String = Tool.FinYear & "-" & (Tool.FinYear + 1) Mod 100
        Dim SvcName As String = Tool.GetValue(Tool.StructSM.con, "SELECT NAME FROM PAY WHERE TABID = " & Svc, False).ToString.Trim
        ' The header line names the assessee, the service, a rate of 14, the year and APRIL, and
        ' each line after Date is an invoice: date, party, number, amount (10000 and 20000) and
        ' tax (1400 and 2800).
        File.WriteAllLines(Csv, New String() {"OUTPUT", "Name," & Tool.AssName & ",Service," & SvcName & ",,,,Rate,14,Year," & Y & ",Month,APRIL", "Date",
            "05/04/" & Tool.FinYear & ",PARTY A,INV1,10000,0,0,0,0,10000,1400,0,0,1400,0",
            "20/04/" & Tool.FinYear & ",PARTY B,INV2,20000,0,0,0,0,20000,2800,0,0,2800,0"})
        TestTree.Fire(E.BtnImp, "Click")
        E.TxtImpPath.Text = Csv
        ' Answering is expected to report 1 for the import.
        Assert.Equal(1, TestTree.Answering(Sub() TestTree.Fire(E.BtnImport, "Click")))
        Assert.Equal(2, E.DGrdLst.Rows.Count)
        ' 10000 + 20000 = 30000, summed under the OPTABID that the invoice screen holds.
        Assert.Equal(30000.0, Val(Tool.GetValue(Tool.StructAss.con, "SELECT SUM(TOTAMT) FROM OPUTDET WHERE OPTABID = " & E.OPTabId, False)))
    End Sub

    ' The year's setting "output service values include tax" (YSETUP OPTAXES 1) opens a new entry as tax-inclusive.
    <Fact> Public Sub NewEntryFollowsTheIncludeTaxSetting()
        NewEntry()
        ' The setting row is added after NewEntry, so BtnNew has to read it when the new entry
        ' starts.
        Tool.DBQuery(Tool.StructY.con, "INSERT INTO YSETUP (RNDOFF, OPTAXES) VALUES (0, 1)", False)
        TestTree.Fire(F.BtnNew, "Click")
        Assert.True(F.RdInclTax.Checked)
    End Sub

    ' A CSV rate of 14.5% is stored as 14.5, not rounded to a whole number.
    <Fact> Public Sub CsvRateWithDecimalsIsStoredAsIs()
        NewEntry()
        OpenInvoices()
        Dim Csv As String = Path.GetTempFileName(), Y As String = Tool.FinYear & "-" & (Tool.FinYear + 1) Mod 100
        Dim SvcName As String = Tool.GetValue(Tool.StructSM.con, "SELECT NAME FROM PAY WHERE TABID = " & Svc, False).ToString.Trim
        File.WriteAllLines(Csv, New String() {"OUTPUT", "Name," & Tool.AssName & ",Service," & SvcName & ",,,,Rate,14.5,Year," & Y & ",Month,APRIL", "Date",
            "05/04/" & Tool.FinYear & ",PARTY A,INV1,10000,0,0,0,0,10000,1450,0,0,1450,0"})
        TestTree.Fire(E.BtnImp, "Click")
        E.TxtImpPath.Text = Csv
        TestTree.Answering(Sub() TestTree.Fire(E.BtnImport, "Click"))
        ' TAXR comes from the CSV's Rate field.
        Assert.Equal(14.5, Val(Tool.GetValue(Tool.StructAss.con, "SELECT TAXR FROM OPUTDET WHERE OPTABID = " & E.OPTabId, False)))
    End Sub
End Class
