' Builds the "Service Tax Paid" part of a challan report, writing every line twice: as fixed-width
' text appended to OutStr through aadd, and as HTML table rows appended to the shared FileStr.
' PrintChlTable reads the CHAL rows for the selected month and service. For each challan it lowers
' the payable and credit balances the caller passes by reference, adds paid and computed interest
' into accumulators, and sums advance-tax amounts. Before the heading it can call PrnTaxPay to
' print the payable and credit lines as they stood. HFlag is shared with the caller, so a later
' call can skip a heading already printed.
Imports System.Data.OleDb
Imports FenraVo.DosReports
Imports FenraVo.Tool
Imports FenraVo.ServCalModule
Imports myNTOOL.imsTools.ToolModule

Partial Public Class FrmChalDet
    Inherits System.Windows.Forms.Form

#Region " Print Challan table subroutine Condition in ChalSql  "
    ''' <summary>
    ''' TPay through KCCCred are running balances seeded by the caller and reduced per challan;
    ''' TIntr, TIPay and the Adv values are reset below. TIPay1 and TIntr1 are only added to, at
    ''' indexes 1 to 5, so callers must pass arrays of at least six elements and the sums carry
    ''' across calls.
    ''' </summary>
    Private Sub PrintChlTable(ByVal xCondStr As String, ByVal ServId As Integer, ByRef OutStr As Object, _
                       ByRef TPay As Double, ByRef StPay As Double, ByRef CsPay As Double, ByRef StCred As Double, ByRef CsCred As Double, _
                       ByRef ShePay As Double, ByRef SheCred As Double, ByRef AdvSt As Double, ByRef AdvCess As Double, ByRef AdvShe As Double, _
                       ByRef TIPay As Double, ByRef TIntr As Double, ByRef HFlag As Boolean, Optional ByVal PrntTot As Boolean = True, _
                       Optional ByRef TIPay1 As Double() = Nothing, Optional ByRef TIntr1 As Double() = Nothing, Optional ByRef CCPay As Double = 0, Optional ByRef KCCPay As Double = 0, Optional ByRef KCCCred As Double = 0, Optional ByRef AdvKCC As Double = 0)
        Dim TrCH1 As Integer = 1
        ' Starts from the due-date box and is replaced by the first challan's DueDt when the
        ' heading is written.
        Dim ChDate As Object = TxtChlDueDt.Text

        ' These are kept as Object, so the additions below are late-bound on the raw field values;
        ' StTot and StCreTot feed only the Total row.
        Dim StTot As Object = 0
        Dim StCreTot As Object = 0
        Dim StIntr As Object = 0
        Dim CessIntr As Object = 0
        Dim SheIntr As Object = 0
        Dim CCIntr As Object = 0
        Dim SbcIntr As Object = 0
        Dim KCCIntr As Object = 0
        TIntr = 0
        TIPay = 0
        AdvSt = 0
        AdvCess = 0
        AdvShe = 0
        AdvKCC = 0

        ' Month is the combo index plus one (index 0 gives month 1). xCondStr is joined with AND
        ' only when it is not blank, so an empty condition leaves just the month, service and
        ' CTYPE < 3 filters.
        StructAss.cmd = New OleDbCommand("SELECT * FROM CHAL WHERE [MONTH] = " & CmbMonQtr.SelectedIndex + 1 & " AND [SERV] = " & ServId & " AND CTYPE < 3" & _
                IIf(xCondStr.Trim = "", "", " AND ") & xCondStr, StructAss.con)
        StructAss.dr = StructAss.cmd.ExecuteReader
        ' The Finally block releases the command and reader through DisposeCmd even when a field
        ' conversion inside the loop throws.
        Try
        While StructAss.dr.Read

            ' With PrntTot True the heading appears once, before the first challan, because HFlag
            ' is then set; with PrntTot False it is repeated before every challan and PrnTaxPay is
            ' not called.
            If HFlag = False Or PrntTot = False Then
                ' Runs before this challan is subtracted, so it prints the balances as they were
                ' passed in.
                If PrntTot = True Then PrnTaxPay(OutStr, TPay, StPay, CsPay, StCred, CsCred, ShePay, SheCred, CCPay, KCCPay, KCCCred)
                aadd(OutStr, Boldon & "Service Tax Paid " & BoldOff)
                aadd(OutStr, Boldon & "Date           Tax Paid  Credit Used   Tax Unpaid    Int ST   Int EC  Int SHE  Int SBC  Int KCC" & BoldOff)
                aadd(OutStr, "=============================================================================")

                ' Opens a title row and a nested table inside a cell; both are closed after the
                ' loop when HFlag is True.
                FileStr += "<TR>" & TdStart(100, 0, 0, "J", TrCH1) & "Service Tax Paid" & TdEnd() & "</TR>"
                FileStr += "<TR> <TD>"
                FileStr += StartHtmlTable("TbSTPaid", 500, -1, 1, "#FFFFFF")

                FileStr += "<TR>" & TdStart(10, 0, 0, "J", TrCH1, , "#EDEDE7") & "Date" & TdEnd()
                FileStr += TdStart(15, 0, 0, "R", TrCH1, , "#EDEDE7") & "Tax Paid" & TdEnd()
                FileStr += TdStart(15, 0, 0, "R", TrCH1, , "#EDEDE7") & "Credit Used" & TdEnd()
                FileStr += TdStart(15, 0, 0, "R", TrCH1, , "#EDEDE7") & "Tax Unpaid" & TdEnd()
                FileStr += TdStart(10, 0, 0, "R", TrCH1, , "#EDEDE7") & "IntST Payable" & TdEnd()
                FileStr += TdStart(10, 0, 0, "R", TrCH1, , "#EDEDE7") & "IntEC Payable" & TdEnd()
                FileStr += TdStart(10, 0, 0, "R", TrCH1, , "#EDEDE7") & "IntSHE Payable" & TdEnd()
                FileStr += TdStart(10, 0, 0, "R", TrCH1, , "#EDEDE7") & "IntSBC Payable" & TdEnd()
                FileStr += TdStart(10, 0, 0, "R", TrCH1, , "#EDEDE7") & "IntKKC Payable" & TdEnd()
                FileStr += "</TR>"
                HFlag = True
                ChDate = StructAss.dr("DueDt")
            End If
            StTot = StTot + StructAss.dr("StPaid")
            StCreTot = StCreTot + StructAss.dr("StCr")
            ' Interest actually paid over all five heads; the CC and KCC fields go through
            ' Val(ToString), so an empty value counts as 0, while the others are added directly.
            TIntr = TIntr + (StructAss.dr("IntPaid") + StructAss.dr("IntPaidEC") + StructAss.dr("IntPaidSHE"))
            TIntr = TIntr + Val(StructAss.dr("IntPaidCC").ToString) 'CC INT
            TIntr = TIntr + Val(StructAss.dr("KCCINTPAID").ToString) 'KCC INT
            ' Same paid interest split by head, in the order ST, EC, SHE, SBC, KCC.
            TIntr1(1) += StructAss.dr("IntPaid")
            TIntr1(2) += StructAss.dr("IntPaidEC")
            TIntr1(3) += StructAss.dr("IntPaidSHE")
            TIntr1(4) += Val(StructAss.dr("IntPaidCC").ToString) 'CC INT
            TIntr1(5) += Val(StructAss.dr("KCCINTPAID").ToString) 'KCC INT
            'calculate interest for Taxes
            StIntr = IntSCal(StructAss.dr("StPaid"), StructAss.dr("ChalDate").ToString, StructAss.dr("DueDt").ToString)
            ' Interest on StPaid only feeds TIPay; the five columns come from the separate calls
            ' below.
            TIPay = TIPay + StIntr
            ' IntSCal works from each amount with the challan date and due date; the printed
            ' interest columns take TaxPaid, CessPaid, HSE, CCPAID and KCCPAID in that order,
            ' under the headings ST, EC, SHE, SBC, KCC.
            CessIntr = IntSCal(StructAss.dr("TaxPaid"), StructAss.dr("ChalDate").ToString, StructAss.dr("DueDt").ToString) 'taxpaid
            SheIntr = IntSCal(StructAss.dr("CessPaid"), StructAss.dr("ChalDate").ToString, StructAss.dr("DueDt").ToString) 'cesspaid
            CCIntr = IntSCal(StructAss.dr("HSE"), StructAss.dr("ChalDate").ToString, StructAss.dr("DueDt").ToString) 'HSE
            SbcIntr = IntSCal(Val(StructAss.dr("CCPAID").ToString), StructAss.dr("ChalDate").ToString, StructAss.dr("DueDt").ToString) 'CCPaid
            KCCIntr = IntSCal(Val(StructAss.dr("KCCPAID").ToString), StructAss.dr("ChalDate").ToString, StructAss.dr("DueDt").ToString) 'KCCPaid
            TIPay1(1) += CessIntr
            TIPay1(2) += SheIntr
            TIPay1(3) += CCIntr
            TIPay1(4) += SbcIntr
            TIPay1(5) += KCCIntr


            'calculate payable amount
            TPay = TPay - (StructAss.dr("StPaid") + StructAss.dr("StCr"))
            ' Each head's balance drops by what was paid plus credit used; CCPay has no credit
            ' column, so only CCPAID is taken off.
            StPay = StPay - (StructAss.dr("TaxPaid") + StructAss.dr("TaxCred"))
            CsPay = CsPay - (StructAss.dr("CessPaid") + StructAss.dr("CessCred"))
            ShePay = ShePay - (StructAss.dr("HSE") + StructAss.dr("HSECRED"))
            CCPay = CCPay - Val(StructAss.dr("CCPAID").ToString)
            KCCPay = KCCPay - (Val(StructAss.dr("KCCPAID").ToString) + Val(StructAss.dr("KCCCRED").ToString))
            ' Credit used on this challan is removed from the remaining credit balances.
            StCred -= StructAss.dr("TaxCred")
            CsCred -= StructAss.dr("CessCred")
            SheCred -= StructAss.dr("HSECRED")
            KCCCred -= Val(StructAss.dr("KCCCRED").ToString)

            ' Transform picture strings fix each column's width, so the text row's spacing depends
            ' on these lengths.
            Dim xLine As String = SetDateInShowFormat(StructAss.dr("ChalDate")) & " "
            xLine = xLine & Transform(StructAss.dr("StPaid"), "999999999999")
            xLine = xLine & Transform(StructAss.dr("StCr"), "9999999999999")
            ' The unpaid figure is the running TPay after this challan: 10000 less StPaid 6000 and
            ' StCr 1500 shows 2500.
            xLine = xLine & Transform(TPay, "9999999999999")
            xLine = xLine & Transform(CessIntr, "9999999999") 'Intt on Tax
            xLine = xLine & Transform(SheIntr, "999999999")
            xLine = xLine & Transform(CCIntr, "999999999")
            xLine = xLine & Transform(SbcIntr, "999999999")
            xLine = xLine & Transform(KCCIntr, "999999999")
            aadd(OutStr, xLine)

            FileStr += "<TR>"
            ' The HTML row carries the same values as the text row, with the wider picture on the
            ' interest cells.
            FileStr += TdStart(10, 0, 0, "J", TrCH1) & SetDateInShowFormat(StructAss.dr("ChalDate")) & TdEnd()
            FileStr += TdStart(15, 0, 0, "R", TrCH1) & Transform(StructAss.dr("StPaid"), "999999999999") & TdEnd()
            FileStr += TdStart(15, 0, 0, "R", TrCH1) & Transform(StructAss.dr("StCr"), "9999999999999") & TdEnd()
            FileStr += TdStart(15, 0, 0, "R", TrCH1) & Transform(TPay, "9999999999999") & TdEnd()
            FileStr += TdStart(10, 0, 0, "R", TrCH1) & Transform(CessIntr, "9999999999999") & TdEnd()
            FileStr += TdStart(10, 0, 0, "R", TrCH1) & Transform(SheIntr, "9999999999999") & TdEnd()
            FileStr += TdStart(10, 0, 0, "R", TrCH1) & Transform(CCIntr, "9999999999999") & TdEnd()
            FileStr += TdStart(10, 0, 0, "R", TrCH1) & Transform(SbcIntr, "9999999999999") & TdEnd()
            FileStr += TdStart(10, 0, 0, "R", TrCH1) & Transform(KCCIntr, "9999999999999") & TdEnd()
            FileStr += "</TR>"

            'Storing for Advance Taxes
            AdvSt += StructAss.dr("AdvTax")
            ' Advance amounts per head start from zero for this call and are returned to the
            ' caller.
            AdvCess += StructAss.dr("AdvCess")
            AdvShe += StructAss.dr("AdvShe")
            AdvKCC += Val(StructAss.dr("KCCADVTAX").ToString)
        End While

        Finally
        Call DisposeCmd(StructAss.cmd, StructAss.dr)
        End Try

        ' Totals need HFlag, which can already be True from the caller, so a call with no matching
        ' rows may still print a Total row with zero sums.
        If HFlag = True And PrntTot = True Then
            aadd(OutStr, "=============================================================================")

            Dim xLine As String = padright("Total", 11, " ")
            xLine = xLine & Transform(StTot, "999999999999")
            xLine = xLine & Transform(StCreTot, "9999999999999")
            xLine = xLine & Transform(TPay, "9999999999999")
            ' The interest totals come from TIPay1, which holds everything added across calls, not
            ' just this call's challans.
            xLine = xLine & Transform(TIPay1(1), "9999999999") & Transform(TIPay1(2), "999999999") & Transform(TIPay1(3), "999999999") & Transform(TIPay1(4), "999999999") & Transform(TIPay1(5), "999999999") & "(A)"
            aadd(OutStr, Boldon & xLine & BoldOff)
            aadd(OutStr, "=============================================================================")

            FileStr += "<TR>"
            FileStr += TdStart(10, 0, 0, "J", TrCH1, , "#EDEDE7") & "Total" & TdEnd()
            FileStr += TdStart(15, 0, 0, "R", TrCH1, , "#EDEDE7") & Transform(StTot, "999999999999") & TdEnd()
            FileStr += TdStart(15, 0, 0, "R", TrCH1, , "#EDEDE7") & Transform(StCreTot, "9999999999999") & TdEnd()
            FileStr += TdStart(15, 0, 0, "R", TrCH1, , "#EDEDE7") & Transform(TPay, "9999999999999") & TdEnd()
            FileStr += TdStart(10, 0, 0, "R", TrCH1, , "#EDEDE7") & Transform(TIPay1(1), "9999999999999") & TdEnd() 'Int Tax
            FileStr += TdStart(10, 0, 0, "R", TrCH1, , "#EDEDE7") & Transform(TIPay1(2), "9999999999999") & TdEnd()
            FileStr += TdStart(10, 0, 0, "R", TrCH1, , "#EDEDE7") & Transform(TIPay1(3), "9999999999999") & TdEnd()
            FileStr += TdStart(10, 0, 0, "R", TrCH1, , "#EDEDE7") & Transform(TIPay1(4), "9999999999999") & TdEnd()
            FileStr += TdStart(10, 0, 0, "R", TrCH1, , "#EDEDE7") & Transform(TIPay1(5), "9999999999999") & TdEnd()
            FileStr += TdStart(5, 0, 0, "J", TrCH1) & "(A)" & TdEnd()
            FileStr += "</TR>"
        End If
        If HFlag = True Then
            ' Closes the nested table and the cell opened with the heading.
            FileStr += "</TD> </TR>" & EndHtmlTable() & "</TD> </TR>" & vbCrLf
        End If

    End Sub

    ''' <summary>
    ''' Adds the tax payable line (total, then ST, EC, SHE, SBC and KKC) and, when any credit is set against it, the
    ''' credit line to the text view (OutStr) and the HTML page (FileStr). Both callers pass the same order: ShowTaxIn
    ''' the period's totals (before and after advance payments), PrintChlTable the amounts before its challans.
    ''' </summary>
    Sub PrnTaxPay(ByRef OutStr As Object, ByVal TPay As Double, ByVal StPay As Double, ByVal CsPay As Double, ByVal StCred As Double, ByVal CsCred As Double, _
                  ByVal ShePay As Double, ByVal SheCred As Double, ByVal CCPay As Double, ByVal KCCPay As Double, ByVal KCCCred As Double)
        ' Amt holds payable data at 0 to 5 (total, then ST, EC, SHE, SBC, KKC) and credit data at
        ' 6 to 11, where the SBC credit slot is fixed at 0. Row R reads Amt(R * 6) as its total
        ' and Amt(R * 6 + C) for head C, so R = 1, C = 3 gives Amt(9), SheCred.
        Dim Amt() As Double = {TPay, StPay, CsPay, ShePay, CCPay, KCCPay, StCred + CsCred + SheCred + KCCCred, StCred, CsCred, SheCred, 0, KCCCred}
        Dim Head() As String = {"Tax Payable", "CENVAT Credit"}, Lbl() As String = {"ST:", "EC:", "SHE:", "SBC:", "KKC:"}
        ' The credit line is added only when the summed credit Amt(6) is non-zero; otherwise only
        ' the payable line is printed.
        For R As Integer = 0 To IIf(Amt(6) <> 0, 1, 0)
            ' The text line ends up as the heading, the total, then "(ST:... EC:... SHE:...
            ' SBC:... KKC:...)", with the closing bracket added when C reaches 5.
            Dim MSg As String = Head(R) & "  " & Transform(Amt(R * 6), "9999999999") & " ("
            ' Each line becomes its own one-row HTML table, with the brackets placed in the first
            ' label cell and the last amount cell.
            FileStr &= "<TR> <TD>" & StartHtmlTable("TbTaxPay", 690, -1, 0, "#FFFFFF") & "<TR>"
            FileStr += TdStart(35, 0, 0, "J", 2, "ARIAL", "", 0) & Head(R) & TdEnd(True, True)
            FileStr += TdStart(15, 0, 0, "R", 2, "ARIAL", "", 0) & Transform(Amt(R * 6), "9999999999") & TdEnd(True, True)
            For C As Integer = 1 To 5
                MSg &= Lbl(C - 1) & Transform(Amt(R * 6 + C), "99999999") & IIf(C < 5, " ", ")")
                FileStr += TdStart(5, 0, 0, "R", 2, "ARIAL", "", 0) & IIf(C = 1, "(", "") & Lbl(C - 1) & TdEnd(True, True)
                FileStr += TdStart(10, 0, 0, "R", 2, "ARIAL", "", 0) & Transform(Amt(R * 6 + C), "99999999") & IIf(C = 5, ")", "") & TdEnd(True, True)
            Next
            ' The payable line is printed bold and the credit line plain.
            aadd(OutStr, IIf(R = 0, Boldon & MSg & BoldOff, MSg))
            FileStr &= "</TR>" & EndHtmlTable() & "</TD> </TR>"
        Next
    End Sub
#End Region


End Class
