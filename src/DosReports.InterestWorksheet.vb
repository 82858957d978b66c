' Builds an interest calculation worksheet for one return period, chosen by MArr(3), with one
' block per service in ASrvArr, and returns interest per month for each service. For each service,
' PreIntArr totals the net tax per month from OPUT into period slots. It then walks each slot's
' CHAL challans in date order, charging interest on late payments and on an unpaid balance carried
' from one due date to the next. Closing rows extend that balance to the period end and to the
' date in FrmPrntDet.TxtIntUptoDt. The rows go to OutStr as fixed-width text lines, or as string
' arrays when SpecPrnt is set, followed by grand totals. It relies on shared state: FinYear,
' SetupArr, AssRetType, ASrvTxt and the StructAss connection, command and reader.
Imports myNTOOL.imsTools

Partial Module DosReports

    ''' <summary>
    ''' Returns TBlk, indexed like ASrvArr from 1, where TBlk(Sn)(1) holds the service value and
    ''' TBlk(Sn)(2) holds interest by month at indexes up to 12. When ASrvArr is Nothing the
    ''' function assigns no result and so returns Nothing. OutStr receives every output line: aadd
    ''' for text, and Add for the SpecPrnt arrays and strings.
    ''' </summary>
    Public Function PreIntArr(ByRef OutStr As Object, ByRef MArr As Object, ByVal EBlk As Object, Optional ByVal SpecPrnt As Boolean = False)
        If Not IsNothing(ASrvArr) Then
            ' ExsFlg marks that the current service's name line has been written and is cleared
            ' for each service. Hdr keeps the printed column header to one appearance across all
            ' services.
            Dim ExsFlg As Boolean = False, Hdr = False
            Dim TBlk()
            ReDim TBlk(ASrvArr.Length - 1)
            Dim PArr()
            Dim PayDiff As Double, PrBal As Double
            Dim C1 As Double, C2 As Double, C3 As Double, C4 As Double, C5 As Double
            Dim JVal As Double, DueDt As Double, CBal As Double, PrdInt As Double
            Dim Drpt
            Dim DtStr As String
            ' TTA and TTB are grand totals over every service. TTA is the interest computed; TTB
            ' is the interest already paid, from the IntPaid, IntPaidEC and IntPaidSHE columns
            ' plus INTPAIDCC and KCCINTPAID where those can be read. PGTot is reset per service
            ' for its subtotal.
            Dim TTA As Double = 0, TTB As Double = 0
            Dim PGTot As Double = 0
            ' Index 0 of ASrvArr is skipped. A failure inside one service ends in the empty Catch,
            ' so the next service still runs.
            For Sn As Double = 1 To ASrvArr.Length - 1
                Try
                    PGTot = 0
                    ' TBlk(Sn) gets two cells: (1) the service value and (2) a zero-filled array
                    ' indexed by month, which is filled later from PrdInt and the closing
                    ' interest.
                    AddBlankObjInArr(TBlk, 2, Sn, "")
                    TBlk(Sn)(1) = ASrvArr(Sn)
                    AddBlankObjInArr(TBlk(Sn), 12, 2, 0)
                    ' Only positive service entries are computed; any other entry keeps a TBlk row
                    ' with zero interest.
                    If ASrvArr(Sn) > 0 Then
                        ' Slots 1 to 6 each stand for one month of the period: (1) net payable,
                        ' (2) the list of worksheet rows, (3) set to zero. Every slot is rebuilt
                        ' here, so nothing leaks from the previous service.
                        ReDim Preserve PArr(6)
                        For l As Double = 1 To PArr.Length - 1
                            AddBlankObjInArr(PArr, 3, l, 0)
                            PArr(l)(1) = 0
                            PArr(l)(2) = Nothing
                            PArr(l)(3) = 0
                        Next
                        ' A PayDiff of -1 means no month has been read yet, so the first row does
                        ' not flush an empty total.
                        PayDiff = -1
                        PrBal = 0
                        ' When FinYear is 2012 and SetupArr(3) is at most 2, the period is a
                        ' quarter: MArr(3) values 1 to 4 select months 1-3, 4-6, 7-9 or 10-12.
                        ' Otherwise the period is a half: MArr(3)=1 takes months up to 6, and any
                        ' other value takes months 7 to 12.
                        If FinYear = 2012 And SetupArr(3) <= 2 Then
                            StructAss.cmd = New OleDb.OleDbCommand("SELECT * FROM OPUT WHERE [SERV] = ? AND [MONTH] >= " & IIf(MArr(3) = 1, "1", IIf(MArr(3) = 2, "4", IIf(MArr(3) = 3, "7", "10"))) & " AND [MONTH] <= " & IIf(MArr(3) = 1, "3", IIf(MArr(3) = 2, "6", IIf(MArr(3) = 3, "9", "12"))) & " ORDER BY [SERV],[MONTH]", StructAss.con)
                        Else
                            StructAss.cmd = New OleDb.OleDbCommand("SELECT * FROM OPUT WHERE SERV = ? AND (MONTH) " & IIf(MArr(3) = 1, " <= ", " > ") & "6 ORDER BY [SERV],[MONTH]", StructAss.con)
                        End If
                        ' Only the service value is a parameter; the month bounds are written into
                        ' the SQL text from MArr(3).
                        StructAss.cmd.Parameters.AddWithValue("@SERV", CDbl(ASrvArr(Sn)))
                        StructAss.dr = StructAss.cmd.ExecuteReader()
                        While StructAss.dr.Read
                            Try
                                ' Rows arrive sorted by month, so each change of month flushes the
                                ' previous month's PrBal into its slot. In quarter mode, quarters
                                ' 3 and 4 subtract 6, so month 8 in quarter 3 goes to slot 2. In
                                ' half mode the second half subtracts 6, so month 9 goes to slot
                                ' 3.
                                If StructAss.dr.Item("Month") <> PayDiff Then
                                    If PayDiff <> -1 Then
                                        If FinYear = 2012 And SetupArr(3) <= 2 Then
                                            PArr(PayDiff - IIf(MArr(3) >= 3, 6, 0))(1) = PrBal
                                        Else
                                            PArr(IIf(MArr(3) = 1, PayDiff, PayDiff - 6))(1) = PrBal
                                        End If
                                        PrBal = 0
                                    End If
                                    PayDiff = StructAss.dr.Item("Month")
                                End If
                                ' A month's net payable is TPay less TAdj summed over its rows; a
                                ' row that fails to read is skipped by the empty Catch.
                                PrBal += (StructAss.dr.Item("TPay") - StructAss.dr.Item("TAdj"))
                            Catch
                            End Try
                        End While
                        ' The OPUT reader and command are released before the challan queries
                        ' reuse StructAss.cmd and StructAss.dr.
                        DisposeCmd(StructAss.cmd, StructAss.dr, Nothing)
                        ' The last month read is never followed by a change of month, so it is
                        ' flushed here.
                        If PayDiff > 0 Then
                            If FinYear = 2012 And SetupArr(3) <= 2 Then
                                PArr(PayDiff - IIf(MArr(3) >= 3, 6, 0))(1) = PrBal
                            Else
                                PArr(IIf(MArr(3) = 1, PayDiff, PayDiff - 6))(1) = PrBal
                            End If
                        End If
                        ' For any AssRetType other than 1, the six monthly slots fold into two
                        ' quarterly slots: slot 1 takes the first three months of the half and
                        ' slot 2 the last three. For example, payables 100, 200, 300, 0, 50, 50
                        ' give 600 and 100. Slots 3 to 6 are cleared to Nothing and the array is
                        ' cut to indexes 0 to 2, so the later loops see only two slots.
                        If AssRetType <> 1 Then
                            PArr(1)(1) = PArr(1)(1) + PArr(2)(1) + PArr(3)(1)
                            PArr(1)(2) = Nothing
                            PArr(1)(3) = 0
                            PArr(2)(1) = PArr(4)(1) + PArr(5)(1) + PArr(6)(1)
                            PArr(2)(2) = Nothing
                            PArr(2)(3) = 0
                            Array.Clear(PArr, 3, 1)
                            Array.Clear(PArr, 4, 1)
                            Array.Clear(PArr, 5, 1)
                            Array.Clear(PArr, 6, 1)
                            Array.Resize(PArr, 3)
                        End If

                        ' Mp turns a slot into a period number in the second half: it adds 6
                        ' months when AssRetType is 1 and 2 quarters otherwise.
                        Dim Mp As Double = IIf(AssRetType = 1, 6, 2)
                        Dim PA As Double = 0
                        PayDiff = -1
                        ' NetCBal carries a balance across slots in order. A positive value is tax
                        ' still unpaid after earlier due dates; a negative value is an excess
                        ' payment that absorbs later shortfalls. LastDueDt is the date from which
                        ' that balance last began accruing interest, and it is zero until the
                        ' first due date is seen.
                        Dim NetCBal As Double = 0
                        Dim LastDueDt As Double = 0
                        For l As Integer = 1 To PArr.Length - 1
                            Try
                                PrdInt = 0
                                If Not IsNothing(PArr(l)) Then
                                    PA = PArr(l)(1)
                                    If FinYear = 2012 And SetupArr(3) <= 2 Then
                                        ' In quarter mode, PayDiff is the month for AssRetType 1,
                                        ' so slot 2 in quarter 3 gives month 8. Monthly slots that
                                        ' fall outside the chosen quarter are skipped, so they add
                                        ' no rows and no interest.
                                        PayDiff = IIf(MArr(3) <= 2, l, l + Mp)
                                        If AssRetType = 1 Then
                                            If MArr(3) = 1 And PayDiff > 3 Then
                                                Continue For
                                            ElseIf MArr(3) = 2 And (PayDiff <= 3 Or PayDiff > 6) Then
                                                Continue For
                                            ElseIf MArr(3) = 3 And (PayDiff <= 6 Or PayDiff > 9) Then
                                                Continue For
                                            ElseIf MArr(3) = 4 And PayDiff <= 9 Then
                                                Continue For
                                            End If
                                        Else
                                            ' Quarterly returns in this setup process only the
                                            ' slot that holds quarter MArr(3) within its half.
                                            If l <> IIf(MArr(3) >= 3, MArr(3) - 2, MArr(3)) Then Continue For
                                        End If
                                    Else
                                        ' In half mode, PayDiff is the month 1 to 12 when
                                        ' AssRetType is 1 and the quarter 1 to 4 otherwise. For
                                        ' example, slot 2 of the second half gives month 8 or
                                        ' quarter 4.
                                        PayDiff = IIf(MArr(3) = 1, l, l + Mp)
                                    End If
                                    ' Challans for the period are read by payment date and then by
                                    ' amount paid, so the running balance is consumed in time
                                    ' order.
                                    StructAss.cmd = New OleDb.OleDbCommand("SELECT * FROM CHAL WHERE (SERV) = ? AND (MONTH) = ? ORDER BY ChalDate, StPaid", StructAss.con)
                                    StructAss.cmd.Parameters.AddWithValue("@SERV", CDbl(ASrvArr(Sn)))
                                    StructAss.cmd.Parameters.AddWithValue("@MONTH", PayDiff)
                                    StructAss.dr = StructAss.cmd.ExecuteReader()
                                    ' This first Read lets HasRows choose between the challan
                                    ' branch and the no-payment branch. The Do loop then handles
                                    ' that first row before it calls Read again.
                                    StructAss.dr.Read()
                                    If StructAss.dr.HasRows Then
                                        Do
                                            Try
                                                ' Totpay and C1 to C4 are reset for each challan, so
                                                ' one row's interest is not counted again on the
                                                ' next.
                                                Dim Totpay = False
                                                C1 = 0
                                                C2 = 0
                                                C3 = 0
                                                C4 = 0

                                                ' Credits and adjustments (StCr and the 63 and 63A
                                                ' column groups) reduce what must be paid in cash
                                                ' before any interest is measured.
                                                PA = PA - StructAss.dr.Item("StCr")
                                                PA = PA - (StructAss.dr.Item("ST63") + StructAss.dr.Item("EC63") + StructAss.dr.Item("HSE63"))
                                                PA = PA - (StructAss.dr.Item("ST63A") + StructAss.dr.Item("EC63A") + StructAss.dr.Item("HSE63A"))
                                                ' Each challan appends one 8-column row: (1) paid,
                                                ' (2) credits, (3) difference, (4) payment date, (5)
                                                ' due or last date, (6) days late, (7) interest, (8)
                                                ' amount bearing interest.
                                                AddBlkArr(PArr(l)(2), 8, False)
                                                JVal = PArr(l)(2).Length - 1
                                                ' C1 counts the days from the due date to the
                                                ' payment date, and is 0 when the payment is on
                                                ' time.
                                                C1 = IIf(StructAss.dr("ChalDate") > StructAss.dr("DueDt"), GetDayDiff(StructAss.dr.Item("DueDt"), StructAss.dr.Item("ChalDate"), True), 0)
                                                If Not IsNothing(PArr(l)(2)) AndAlso Not IsNothing(PArr(l)(2)) Then
                                                    ' Chooses the amount that bears interest for this
                                                    ' payment. If the payment is less than PA plus
                                                    ' NetCBal, only the payment itself is late money.
                                                    ' With no payment, all of PA is late. When the
                                                    ' payment covers everything, PA plus the carried
                                                    ' balance is used. With an excess carried, the
                                                    ' remainder net of that excess is used, and both its
                                                    ' interest and its base are floored at zero. For
                                                    ' example, PA 1000, StPaid 400 and NetCBal 0 fall in
                                                    ' the first case, with a base of 400.
                                                    If PA - StructAss.dr.Item("StPaid") + NetCBal > 0 And StructAss.dr.Item("StPaid") > 0 Then
                                                        C3 = IntSCal(CDbl(StructAss.dr.Item("StPaid")), StructAss.dr.Item("ChalDate"), StructAss.dr.Item("DueDt"))
                                                        PArr(l)(2)(JVal)(8) = StructAss.dr.Item("StPaid")
                                                    ElseIf NetCBal >= 0 And StructAss.dr.Item("StPaid") = 0 Then
                                                        C3 = IntSCal(PA, StructAss.dr.Item("ChalDate"), StructAss.dr.Item("DueDt"))
                                                        PArr(l)(2)(JVal)(8) = PA
                                                    ElseIf NetCBal >= 0 Then
                                                        C3 = IntSCal(PA + NetCBal, StructAss.dr.Item("ChalDate"), StructAss.dr.Item("DueDt"))
                                                        PArr(l)(2)(JVal)(8) = PA + NetCBal
                                                    Else
                                                        C3 = IntSCal(PA + NetCBal, StructAss.dr.Item("ChalDate"), StructAss.dr.Item("DueDt"))
                                                        C3 = IIf(C3 > 0, C3, 0)
                                                        PArr(l)(2)(JVal)(8) = IIf(PA + NetCBal > 0, PA + NetCBal, 0)
                                                    End If
                                                    PArr(l)(2)(JVal)(1) = StructAss.dr.Item("StPaid")
                                                    PArr(l)(2)(JVal)(2) = StructAss.dr.Item("StCr") + (StructAss.dr.Item("ST63") + StructAss.dr.Item("EC63") + StructAss.dr.Item("HSE63")) + (StructAss.dr.Item("ST63A") + StructAss.dr.Item("EC63A") + StructAss.dr.Item("HSE63A"))
                                                    ' Column (3) is the payable after credits, minus
                                                    ' this payment, plus the carried balance, matching
                                                    ' the "(2-3-5)" heading. PA is reduced by the
                                                    ' payment only after this.
                                                    PArr(l)(2)(JVal)(3) = PA - StructAss.dr.Item("StPaid") + NetCBal
                                                    PArr(l)(2)(JVal)(4) = StructAss.dr.Item("ChalDate")
                                                    PArr(l)(2)(JVal)(5) = StructAss.dr.Item("DueDt")
                                                    PArr(l)(2)(JVal)(6) = C1
                                                    PArr(l)(2)(JVal)(7) = C3
                                                    PA = PA - StructAss.dr.Item("StPaid")
                                                    ' An early payment that exceeds this period's due
                                                    ' first clears the older carried balance. Clr is the
                                                    ' lesser of the excess and NetCBal, and the interest
                                                    ' C4 on Clr runs from LastDueDt to the payment date.
                                                    ' For example, PA -300 and NetCBal 200 give Clr 200
                                                    ' and leave NetCBal at -100. Totpay stops the same
                                                    ' excess from being applied to NetCBal a second time
                                                    ' below.
                                                    If StructAss.dr.Item("ChalDate") < StructAss.dr.Item("DueDt") And PA < 0 Then
                                                        If PA < 0 And Not empty(LastDueDt) And NetCBal > 0 Then
                                                            Totpay = True
                                                            Dim Clr As Double = IIf(-PA < NetCBal, -PA, NetCBal)
                                                            NetCBal = NetCBal + PA
                                                            C5 = IIf(StructAss.dr.Item("ChalDate") > LastDueDt, GetDayDiff(LastDueDt, StructAss.dr.Item("ChalDate"), True), 0)
                                                            C4 = IntSCal(Clr, StructAss.dr.Item("ChalDate"), LastDueDt)
                                                            If Clr > 0 Then
                                                                AddBlkArr(PArr(l)(2), 8, False)
                                                                JVal = PArr(l)(2).Length - 1
                                                                PArr(l)(2)(JVal)(1) = 0
                                                                PArr(l)(2)(JVal)(2) = 0
                                                                PArr(l)(2)(JVal)(3) = 0
                                                                PArr(l)(2)(JVal)(4) = ""
                                                                PArr(l)(2)(JVal)(5) = StructAss.dr.Item("ChalDate")
                                                                PArr(l)(2)(JVal)(6) = C5
                                                                PArr(l)(2)(JVal)(7) = C4
                                                                PArr(l)(2)(JVal)(8) = Clr
                                                            End If
                                                        End If
                                                    End If
                                                End If
                                                ' The interest C2 on the balance still carried runs
                                                ' from the last due date to this challan's due date.
                                                ' When this DueDt is not after LastDueDt, C5 is 0.
                                                If Not empty(LastDueDt) And NetCBal > 0 Then
                                                    C5 = IIf(StructAss.dr("DueDt") > LastDueDt, GetDayDiff(LastDueDt, StructAss.dr("DueDt"), True), 0)
                                                    C2 = IntSCal(NetCBal, StructAss.dr("DueDt"), LastDueDt)
                                                End If
                                                ' In the challan branch, the carried-balance row is
                                                ' added only when its interest came out positive.
                                                If NetCBal > 0 And C2 > 0 Then
                                                    AddBlkArr(PArr(l)(2), 8, False)
                                                    JVal = PArr(l)(2).Length - 1
                                                    PArr(l)(2)(JVal)(1) = 0
                                                    PArr(l)(2)(JVal)(2) = 0
                                                    PArr(l)(2)(JVal)(3) = 0
                                                    PArr(l)(2)(JVal)(4) = ""
                                                    PArr(l)(2)(JVal)(5) = StructAss.dr("DueDt")
                                                    PArr(l)(2)(JVal)(6) = C5
                                                    PArr(l)(2)(JVal)(7) = C2
                                                    PArr(l)(2)(JVal)(8) = NetCBal
                                                End If
                                                ' When no early clearing took place, an overpayment
                                                ' of this period still lowers the carried balance
                                                ' here.
                                                If Not Totpay Then
                                                    If PA < 0 Then
                                                        NetCBal = NetCBal + PA
                                                    End If
                                                End If
                                                ' LastDueDt moves to this due date, so the next
                                                ' interest span starts from it.
                                                LastDueDt = StructAss.dr.Item("DueDt")
                                                TTA += C2
                                                TTA += C3
                                                TTA += C4
                                                PrdInt += C2 + C3 + C4
                                                PGTot += C2 + C3 + C4
                                                TTB = TTB + (StructAss.dr.Item("IntPaid") + StructAss.dr.Item("IntPaidEC") + StructAss.dr.Item("IntPaidSHE"))
                                                ' These two columns are read in their own Try
                                                ' blocks, so a table without them still counts the
                                                ' other interest paid.
                                                Try
                                                    TTB = TTB + StructAss.dr("INTPAIDCC")
                                                Catch
                                                End Try
                                                Try
                                                    TTB = TTB + StructAss.dr.Item("KCCINTPAID")
                                                Catch
                                                End Try
                                                ' PA is floored at zero so that an overpayment
                                                ' already moved into NetCBal is not carried into the
                                                ' next challan of the same period.
                                                If PA < 0 Then
                                                    PA = 0
                                                End If
                                            Catch
                                            End Try
                                        Loop While StructAss.dr.Read()
                                        ' Whatever remains unpaid after all challans joins the
                                        ' carried balance, which accrues from LastDueDt at the
                                        ' next step.
                                        If PA >= 0 Then
                                            NetCBal = NetCBal + PA
                                        End If
                                    Else
                                        ' With no challan and tax due, the whole PA is shown as
                                        ' unpaid on its due date from FrmChalDet.GetDuDt and then
                                        ' carried. No interest is charged on it here, because it
                                        ' starts accruing only from this due date.
                                        If PA > 0 Then
                                            C1 = 0
                                            C2 = 0
                                            C3 = 0
                                            C4 = 0
                                            DueDt = SetDateInSaveFormat(FrmChalDet.GetDuDt(AssRetType, PayDiff))
                                            AddBlankObjInArr(PArr(l)(2), 8, 1, Nothing)
                                            JVal = PArr(l)(2).Length - 1
                                            PArr(l)(2)(JVal)(1) = 0
                                            PArr(l)(2)(JVal)(2) = 0
                                            PArr(l)(2)(JVal)(3) = PA
                                            PArr(l)(2)(JVal)(4) = 0
                                            PArr(l)(2)(JVal)(5) = DueDt
                                            PArr(l)(2)(JVal)(6) = 0
                                            PArr(l)(2)(JVal)(7) = 0
                                            PArr(l)(2)(JVal)(8) = PA
                                            If Not empty(LastDueDt) And NetCBal > 0 Then
                                                C5 = IIf(DueDt > LastDueDt, GetDayDiff(LastDueDt, DueDt, True), 0)
                                                C2 = IntSCal(NetCBal, DueDt, LastDueDt)
                                            End If
                                            ' Unlike the challan branch, this row is added
                                            ' whenever a balance is carried, even when C2 is zero.
                                            If NetCBal > 0 Then
                                                AddBlkArr(PArr(l)(2), 8, False)
                                                JVal = PArr(l)(2).Length - 1
                                                PArr(l)(2)(JVal)(1) = 0
                                                PArr(l)(2)(JVal)(2) = 0
                                                PArr(l)(2)(JVal)(3) = 0
                                                PArr(l)(2)(JVal)(4) = 0
                                                PArr(l)(2)(JVal)(5) = DueDt
                                                PArr(l)(2)(JVal)(6) = C5
                                                PArr(l)(2)(JVal)(7) = C2
                                                PArr(l)(2)(JVal)(8) = NetCBal
                                            End If
                                            TTA += C2
                                            TTA += C3
                                            PrdInt += C2 + C3 + C4
                                            PGTot += C2 + C3 + C4
                                            LastDueDt = DueDt
                                            NetCBal += PA
                                        End If
                                    End If
                                    DisposeCmd(StructAss.cmd, StructAss.dr, Nothing)
                                End If
                                ' Period interest is stored by month: the month itself when
                                ' AssRetType is 1, otherwise the last month of the quarter, so
                                ' quarter 2 goes to index 6.
                                If AssRetType = 1 Then
                                    TBlk(Sn)(2)(PayDiff) = PrdInt
                                Else
                                    TBlk(Sn)(2)(PayDiff * 3) = PrdInt
                                End If
                            Catch
                            End Try
                        Next l
                        Try
                            ' CBal holds a period-end date here, built from day/month/year text.
                            ' Quarters 1 to 4 give 5 July, 5 October, 5 January of the next year
                            ' and 31 March of the next year. Halves give 5 October and 31 March of
                            ' the next year.
                            If FinYear = 2012 And SetupArr(3) <= 2 Then
                                Select Case MArr(3)
                                    Case 1
                                        DtStr = "05/07/" & Transform(FinYear, "9999")
                                        CBal = SetDateInSaveFormat(DtStr)
                                    Case 2
                                        DtStr = "05/10/" & Transform(FinYear, "9999")
                                        CBal = SetDateInSaveFormat(DtStr)
                                    Case 3
                                        DtStr = "05/01/" & Transform(FinYear + 1, "9999")
                                        CBal = SetDateInSaveFormat(DtStr)
                                    Case Else
                                        DtStr = "31/03/" & Transform(FinYear + 1, "9999")
                                        CBal = SetDateInSaveFormat(DtStr)
                                End Select
                            Else
                                If MArr(3) = 1 Then
                                    DtStr = "05/10/" & Transform(FinYear, "9999")
                                    CBal = SetDateInSaveFormat(DtStr)
                                Else
                                    DtStr = "31/03/" & Transform(FinYear + 1, "9999")
                                    CBal = SetDateInSaveFormat(DtStr)
                                End If
                            End If

                            ' A balance still unpaid draws interest from LastDueDt to the period
                            ' end. The row goes to the period's last slot: slot 6 or 2 for
                            ' quarters 2 and 4 and in half mode, and slot 3 or 1 for quarters 1
                            ' and 3, depending on whether AssRetType is 1. Its interest is added
                            ' to the month index that closes the period.
                            If Not empty(LastDueDt) And NetCBal > 0 And CBal <> LastDueDt Then
                                If FinYear = 2012 And SetupArr(3) <= 2 Then
                                    Select Case MArr(3)
                                        Case 2, 4
                                            PayDiff = IIf(AssRetType = 1, 6, 2)
                                        Case Else
                                            PayDiff = IIf(AssRetType = 1, 3, 1)
                                    End Select
                                Else
                                    PayDiff = IIf(AssRetType = 1, 6, 2)
                                End If
                                ' C5 and C2 measure days and interest from LastDueDt up to CBal.
                                ' As in every IntSCal call here, the later date is passed before
                                ' the earlier one.
                                C5 = GetDayDiff(LastDueDt, CBal, True)
                                C2 = IntSCal(NetCBal, CBal, LastDueDt)
                                AddBlkArr(PArr(PayDiff)(2), 8, False)
                                JVal = PArr(PayDiff)(2).Length - 1
                                PArr(PayDiff)(2)(JVal)(1) = 0
                                PArr(PayDiff)(2)(JVal)(2) = 0
                                PArr(PayDiff)(2)(JVal)(3) = 0
                                PArr(PayDiff)(2)(JVal)(4) = ""
                                PArr(PayDiff)(2)(JVal)(5) = CBal
                                PArr(PayDiff)(2)(JVal)(6) = C5
                                PArr(PayDiff)(2)(JVal)(7) = C2
                                PArr(PayDiff)(2)(JVal)(8) = NetCBal
                                TTA += C2
                                If FinYear = 2012 And SetupArr(3) <= 2 Then
                                    Select Case MArr(3)
                                        Case 1
                                            TBlk(Sn)(2)(3) += C2
                                        Case 2
                                            TBlk(Sn)(2)(6) += C2
                                        Case 3
                                            TBlk(Sn)(2)(9) += C2
                                        Case Else
                                            TBlk(Sn)(2)(12) += C2
                                    End Select
                                Else
                                    If MArr(3) = 1 Then
                                        TBlk(Sn)(2)(6) += C2
                                    Else
                                        TBlk(Sn)(2)(12) += C2
                                    End If
                                End If
                                PGTot += C2
                                LastDueDt = CBal
                            End If
                            ' A second closing row extends the same balance from the last date to
                            ' the interest-up-to date, but only when that date is later. LastDueDt
                            ' was moved to the period end above, so the two rows do not overlap.
                            CBal = Val(FrmPrntDet.TxtIntUptoDt.SetDateInSaveFormat())
                            If Not empty(LastDueDt) And NetCBal > 0 And CBal > LastDueDt Then
                                If FinYear = 2012 And SetupArr(3) <= 2 Then
                                    Select Case MArr(3)
                                        Case 2, 4
                                            PayDiff = IIf(AssRetType = 1, 6, 2)
                                        Case Else
                                            PayDiff = IIf(AssRetType = 1, 3, 1)
                                    End Select
                                Else
                                    PayDiff = IIf(AssRetType = 1, 6, 2)
                                End If
                                C5 = GetDayDiff(LastDueDt, CBal, True)
                                C2 = IntSCal(NetCBal, CBal, LastDueDt)
                                AddBlkArr(PArr(PayDiff)(2), 8, False)
                                JVal = PArr(PayDiff)(2).Length - 1
                                PArr(PayDiff)(2)(JVal)(1) = 0
                                PArr(PayDiff)(2)(JVal)(2) = 0
                                PArr(PayDiff)(2)(JVal)(3) = 0
                                PArr(PayDiff)(2)(JVal)(4) = ""
                                PArr(PayDiff)(2)(JVal)(5) = CBal
                                PArr(PayDiff)(2)(JVal)(6) = C5
                                PArr(PayDiff)(2)(JVal)(7) = C2
                                PArr(PayDiff)(2)(JVal)(8) = NetCBal
                                TTA += C2
                                If FinYear = 2012 And SetupArr(3) <= 2 Then
                                    Select Case MArr(3)
                                        Case 1
                                            TBlk(Sn)(2)(3) += C2
                                        Case 2
                                            TBlk(Sn)(2)(6) += C2
                                        Case 3
                                            TBlk(Sn)(2)(9) += C2
                                        Case 4
                                            TBlk(Sn)(2)(12) += C2
                                    End Select
                                Else
                                    If MArr(3) = 1 Then
                                        TBlk(Sn)(2)(6) += C2
                                    Else
                                        TBlk(Sn)(2)(12) += C2
                                    End If
                                End If
                                PGTot += C2
                            End If
                            ' The text header is written once, before the first service that
                            ' reaches this point; SpecPrnt output has no header lines.
                            If Not Hdr Then
                                If Not SpecPrnt Then
                                    aadd(OutStr, "")
                                    aadd(OutStr, Boldon & "INTEREST CALCULATION WORKSHEET " & BoldOff)
                                    aadd(OutStr, CompOn & "---------------------------------------------------------------------------------------------------------------------------------" & CompOff)
                                    aadd(OutStr, CompOn & "For                               Service     Service  Date           Service  Difference    Due Date    Interest   Day  Interest" & CompOff)
                                    aadd(OutStr, CompOn & "Period                                Tax  Tax Credit  of                 Tax      Amount      / Last    on Late/  Diff   Payable" & CompOff)
                                    aadd(OutStr, CompOn & "                                  Payable  & Adjusted  Payment           Paid     (2-3-5)   Paid Date  Due Amount                " & CompOff)
                                    aadd(OutStr, CompOn & "---------------------------------------------------------------------------------------------------------------------------------" & CompOff)
                                    aadd(OutStr, CompOn & "(1)                                   (2)         (3)  (4)                (5)        (6)    (7)               (8)   (9)      (10)" & CompOff)
                                    aadd(OutStr, CompOn & "---------------------------------------------------------------------------------------------------------------------------------" & CompOff)
                                    Hdr = True
                                End If
                            End If
                            ' ExsFlg is cleared so the service name prints before this service's
                            ' first row.
                            ExsFlg = False
                        Catch
                        End Try

                        For l As Double = 1 To PArr.Length - 1
                            Try
                                ' A slot prints when it has a payable amount or a row list.
                                If Not empty(PArr(l)(1)) Or Not IsNothing(PArr(l)(2)) Then
                                    ' In quarter mode, for non-monthly filers, only the chosen
                                    ' quarter's slot prints: slot 1 for quarters 1 and 3 and slot
                                    ' 2 for quarters 2 and 4, matching the slot used in the
                                    ' calculation loop.
                                    If FinYear = 2012 And SetupArr(3) <= 2 And AssRetType <> enm_AssRetType.Monthly_Assessee Then
                                        Select Case MArr(3)
                                            Case 1, 3
                                                If l = 2 Then Continue For
                                            Case 2, 4
                                                If l = 1 Then Continue For
                                        End Select
                                    End If
                                    If Not ExsFlg Then
                                        ' The service name comes from ASrvTxt at the same index as
                                        ' ASrvArr and is bold and underlined in both output forms.
                                        Drpt = ASrvTxt(Sn)(1).ToString.Trim
                                        If SpecPrnt Then
                                            OutStr.Add("<b><u>" & Drpt & "</u></b>")
                                        Else
                                            aadd(OutStr, Boldon + UnderOn + Drpt + UnderOff + BoldOff)
                                        End If
                                        ExsFlg = True
                                    End If
                                    Dim tdone As Boolean = False
                                    Drpt = ""
                                    If FinYear = 2012 And SetupArr(3) <= 2 Then
                                        ' Drpt begins with the period label and the payable, so
                                        ' the slot's first row carries them; later rows put 41
                                        ' spaces in their place.
                                        Drpt = GetPrdInt(IIf(MArr(3) <= 2, l, l + Mp))
                                    Else
                                        Drpt = GetPrdInt(IIf(MArr(3) = 1, l, l + Mp))
                                    End If
                                    Drpt += TrForm(PArr(l)(1), "99999999999", 2)
                                    For iu As Integer = 1 To PArr(l)(2).Length - 1
                                        ' SpecPrnt rows are 10-element arrays in the header's
                                        ' column order (1) to (10), with the period and the
                                        ' payable filled only on the first row.
                                        If SpecPrnt Then
                                            If FinYear = 2012 And SetupArr(3) <= 2 Then
                                                Dim AyArr(9)
                                                AyArr(0) = IIf(iu = 1, GetPrdInt(IIf(MArr(3) <= 2, l, l + Mp)), "")
                                                AyArr(1) = IIf(iu = 1, TrForm(PArr(l)(1), "99999999999", 2), "")
                                                AyArr(2) = TrForm(PArr(l)(2)(iu)(2), "99999999999", 2)
                                                AyArr(3) = SetDateInShowFormat(PArr(l)(2)(iu)(4))
                                                AyArr(4) = TrForm(PArr(l)(2)(iu)(1), "99999999999", 2)
                                                AyArr(5) = TrForm(PArr(l)(2)(iu)(3), "99999999999", 2)
                                                AyArr(6) = SetDateInShowFormat(PArr(l)(2)(iu)(5))
                                                AyArr(7) = TrForm(PArr(l)(2)(iu)(8), "99999999999", 2)
                                                AyArr(8) = TrForm(PArr(l)(2)(iu)(6), "99999999999", 2)
                                                AyArr(9) = TrForm(PArr(l)(2)(iu)(7), "99999999999", 2)
                                                OutStr.Add(AyArr)
                                            Else
                                                Dim AyArr(9)
                                                AyArr(0) = IIf(iu = 1, GetPrdInt(IIf(MArr(3) = 1, l, l + Mp)), "")
                                                AyArr(1) = IIf(iu = 1, TrForm(PArr(l)(1), "99999999999", 2), "")
                                                AyArr(2) = TrForm(PArr(l)(2)(iu)(2), "99999999999", 2)
                                                AyArr(3) = SetDateInShowFormat(PArr(l)(2)(iu)(4))
                                                AyArr(4) = TrForm(PArr(l)(2)(iu)(1), "99999999999", 2)
                                                AyArr(5) = TrForm(PArr(l)(2)(iu)(3), "99999999999", 2)
                                                AyArr(6) = SetDateInShowFormat(PArr(l)(2)(iu)(5))
                                                AyArr(7) = TrForm(PArr(l)(2)(iu)(8), "99999999999", 2)
                                                AyArr(8) = TrForm(PArr(l)(2)(iu)(6), "99999999999", 2)
                                                AyArr(9) = TrForm(PArr(l)(2)(iu)(7), "99999999999", 2)
                                                OutStr.Add(AyArr)
                                            End If
                                            tdone = True
                                        Else
                                            If iu > 1 Then Drpt = Space(41)

                                            ' Rows with an empty payment date leave the credit,
                                            ' date, paid and difference columns blank.
                                            If Not empty(PArr(l)(2)(iu)(4)) Then
                                                Drpt += TrForm(PArr(l)(2)(iu)(2), "999999999999", 2)
                                                Drpt += "  " + IIf(Not empty(PArr(l)(2)(iu)(4)), SetDateInShowFormat(PArr(l)(2)(iu)(4)), Space(10))
                                                Drpt += TrForm(PArr(l)(2)(iu)(1), "999999999999", 2)
                                                Drpt += TrForm(PArr(l)(2)(iu)(3), "999999999999", 2)
                                            Else
                                                Drpt += Space(48)
                                            End If

                                            Drpt += "   " + SetDateInShowFormat(PArr(l)(2)(iu)(5))
                                            Drpt += TrForm(PArr(l)(2)(iu)(8), "99999999999", 2)
                                            Drpt += TrForm(PArr(l)(2)(iu)(6), "999999", 2)
                                            Drpt += TrForm(PArr(l)(2)(iu)(7), "9999999999", 2)
                                            tdone = True
                                            aadd(OutStr, CompOn + Drpt + CompOff)
                                        End If
                                    Next iu

                                    ' A slot that produced no rows still outputs its period and
                                    ' payable. Text output also adds a blank line after every
                                    ' slot.
                                    If SpecPrnt Then
                                        If Not tdone And Not Drpt.ToString.Trim = "" Then
                                            If FinYear = 2012 And SetupArr(3) <= 2 Then
                                                Dim ArrCat(1)
                                                ArrCat(0) = GetPrdInt(IIf(MArr(3) <= 2, l, l + Mp))
                                                ArrCat(1) = TrForm(PArr(l)(1), "99999999999", 2)
                                                OutStr.Add(ArrCat)
                                            Else
                                                Dim ArrCat(1)
                                                ArrCat(0) = GetPrdInt(IIf(MArr(3) = 1, l, l + Mp))
                                                ArrCat(1) = TrForm(PArr(l)(1), "99999999999", 2)
                                                OutStr.Add(ArrCat)
                                            End If
                                        End If
                                    Else
                                        If Not tdone And Not Drpt.ToString.Trim = "" Then
                                            aadd(OutStr, CompOn + Drpt + CompOff)
                                        End If
                                        aadd(OutStr, "")
                                    End If
                                End If
                            Catch
                            End Try
                        Next
                        ' The per-service subtotal PGTot is written only when the service printed
                        ' something and there is more than one service.
                        If ExsFlg And ASrvArr.Length - 1 > 1 Then
                            If SpecPrnt Then
                                OutStr.Add(TrForm(PGTot, "9999999999", 2))
                            Else
                                aadd(OutStr, CompOn & Space(30) & "---------------------------------------------------------------------------------------------------" & CompOff)
                                aadd(OutStr, CompOn + Space(93) + "       Interest Payable  " + TrForm(PGTot, "9999999999", 2) + CompOff)
                            End If
                        End If
                    End If
                Catch
                End Try
            Next
            ' Grand totals close the report: the interest computed (TTA), the interest paid (TTB)
            ' and their difference. SpecPrnt output gives these as three strings in that order.
            If SpecPrnt Then
                OutStr.Add(TrForm(TTA, "9999999999", 2))
                OutStr.Add(TrForm(TTB, "9999999999", 2))
                OutStr.Add(TrForm(TTA - TTB, "9999999999", 2))
            Else
                aadd(OutStr, CompOn & "---------------------------------------------------------------------------------------------------------------------------------" & CompOff)
                aadd(OutStr, CompOn + Space(93) + " Total Interest Payable  " + TrForm(TTA, "9999999999", 2) + CompOff)
                aadd(OutStr, CompOn + Space(93) + "          Interest Paid  " + TrForm(TTB, "9999999999", 2) + CompOff)
                aadd(OutStr, CompOn & Space(93) & "                          ==========" & CompOff)
                aadd(OutStr, CompOn + Space(93) + "            Net Payable  " + TrForm(TTA - TTB, "9999999999", 2) + CompOff)
                aadd(OutStr, CompOn & Space(93) & "                          ==========" & CompOff)
                aadd(OutStr, "")
            End If
            PreIntArr = TBlk
        Else
        End If
    End Function
End Module
