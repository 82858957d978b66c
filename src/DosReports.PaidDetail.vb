' Builds the paid-amount part of a printed service tax return from the CHAL challan table. The
' output is either text lines appended to a caller's list or, on request, the raw accumulated
' arrays. PrntNewPaidDet first builds one query whose month filter and column count depend on
' FinYear, SetupArr(3), AssRetType and RHalf, then runs it on the shared StructAss connection and
' reader. With SrcFlag 1, only CType 3 challans are summed into advance-deposit arrays; otherwise
' a 52-row table of tax, cess, credit and adjustment amounts is summed per period column. In both
' paths the challan numbers, dates and totals are gathered per column, turned into print lines by
' PrepChStr, and printed in fixed-width columns after the amount rows.
Imports myNTOOL.imsTools

Partial Module DosReports

    ''' <summary>
    ''' OutStr is only appended to through aadd and never cleared here, so the new lines follow
    ''' whatever the caller already holds. On the printing path the return value is the empty
    ''' string. With GetArrFlg the result is an Object array whose shape depends on SrcFlag: three
    ''' items for SrcFlag 1 (a flat ArrIntPaid, ArrTaxPaidAdj, ArrTaxPaidCash) and two for any other
    ''' value (a 52-row ArrIntPaid and ArrTaxPaidDtl).
    ''' </summary>
    Public Function PrntNewPaidDet(ByVal SrcFlag As Integer, _
                ByRef OutStr As Object, ByVal AssVal As Integer, ByVal RHalf As Integer, _
                ByVal SrvNo As Double, ByVal PrmNo As Object, Optional ByVal GetArrFlg As Boolean = False)
        Dim ArrIntPaid As Object, NewStr As Object, ChlCnt As Object
        Dim I As Integer, J As Integer, RetSize As Integer, IsOk As Boolean = False
        Dim PrtChlNo As Object
        Dim ArrTaxPaidCash() As Object, ArrTaxPaidAdj() As Object, ArrTaxPaidDtl() As Object
        Dim Arrchlphyparts() As Object, ArrChlDate() As Object
        Dim PTVal As Boolean, PTRow As Object, ChlNoStr As String = ""

        ' IsOk turns True only when a challan row passes its path's filter, and it chooses between
        ' the detailed print and the not-applicable or no-data lines.
        IsOk = False : PTRow = -1
        ' With SrvNo 4 the query reads WHERE [SERV] = 4 AND [MONTH] ..., while a value of 0 or
        ' less leaves ChlNoStr empty so challans of every service are read.
        If Val(SrvNo) > 0 Then ChlNoStr = "[SERV] = " & SrvNo & " AND "

        ' RetSize is the number of period columns per amount row, addressed 1 to RetSize by the
        ' month mapping in the read loops: six by default, three in the 2012 case with SetupArr(3)
        ' of 2 or less.
        RetSize = 6
        If FinYear = 2012 And SetupArr(3) <= 2 Then
            RetSize = 3
            If AssRetType = 1 Then
                ' Quarterly filter: RHalf 1, 2 and 3 select months 1-3, 4-6 and 7-9, and any other
                ' RHalf selects 10-12; for RHalf 2 the clause is [MONTH] >= 4 AND [MONTH] <= 6.
                StructAss.cmd = New OleDb.OleDbCommand("SELECT * FROM CHAL WHERE " & ChlNoStr & "[MONTH] >= " & IIf(RHalf = 1, "1", IIf(RHalf = 2, "4", IIf(RHalf = 3, "7", "10"))) & " AND [MONTH] <= " & IIf(RHalf = 1, "3", IIf(RHalf = 2, "6", IIf(RHalf = 3, "9", "12"))), StructAss.con)
            Else
                ' In this case other return types read the single month whose number equals RHalf.
                StructAss.cmd = New OleDb.OleDbCommand("SELECT * FROM CHAL WHERE " & ChlNoStr & "[MONTH] = " & RHalf, StructAss.con)
            End If
        Else
            If AssRetType = 1 Then
                ' Half-year filter: RHalf 1 keeps months up to 6, and any other value keeps months
                ' above 6.
                StructAss.cmd = New OleDb.OleDbCommand("SELECT * FROM CHAL WHERE " & ChlNoStr & "[MONTH] " & IIf(RHalf = 1, "<=", ">") & " 6", StructAss.con)
            Else
                ' Here the split point is 2, not 6: RHalf 1 keeps months 1 and 2, and any other
                ' value keeps months above 2.
                StructAss.cmd = New OleDb.OleDbCommand("SELECT * FROM CHAL WHERE " & ChlNoStr & "[MONTH] " & IIf(RHalf = 1, "<=", ">") & " 2", StructAss.con)
            End If
        End If

        ' SrcFlag 1 handles only advance deposits (CType 3) and prints three labelled lines with
        ' challan lists; any other value builds and prints the full paid table.
        If SrcFlag = 1 Then
            ' Here ArrIntPaid is a flat row with indexes 0 to RetSize. It grows only from KCCPAID
            ' in years from 2016 and is the only amount printed on the advance line, so earlier
            ' years show dashes there.
            ReDim Preserve ArrIntPaid(RetSize)
            afill(ArrIntPaid, 0, 0)
            ' ArrTaxPaidCash has rows 0 to 4, one per cash amount kind, each split into period
            ' columns; which field lands in which row depends on the year branches in the read
            ' loop.
            ReDim ArrTaxPaidCash(4)
            For J = 0 To ArrTaxPaidCash.Length - 1
                AddBlankObjInArr(ArrTaxPaidCash, RetSize, J, Nothing)
                For I = 1 To ArrTaxPaidCash(J).Length - 1
                    afill(ArrTaxPaidCash(J), 0, 0)
                Next
            Next

            ' ArrTaxPaidAdj uses rows 1 to 3 and leaves row 0 empty: row 1 holds challan numbers,
            ' row 2 challan dates and row 3 each challan's total. Every column cell is itself a
            ' list, because several challans can fall in the same period column, and PrepChStr
            ' reads that layout.
            ReDim ArrTaxPaidAdj(3)
            For J = 1 To ArrTaxPaidAdj.Length - 1
                AddBlankObjInArr(ArrTaxPaidAdj, RetSize, J, Nothing)
                For I = 1 To ArrTaxPaidAdj(J).Length - 1
                    AddBlankObjInArr(ArrTaxPaidAdj(J), 0, I, Nothing)
                Next
            Next

            ' ExecuteReader runs the command built above on StructAss.con, which must already be
            ' open; the reader is kept in the shared StructAss.dr.
            StructAss.dr = StructAss.cmd.ExecuteReader
            Do While StructAss.dr.Read
                ' The empty Catch drops a row that throws, for example on a null amount in plain
                ' arithmetic or a column index outside the arrays, and reading goes on; whatever
                ' that row had already added stays in the arrays.
                Try
                    If FinYear = 2012 And SetupArr(3) <= 2 Then
                        If AssRetType = 1 Then
                            ' Quarterly: the month minus the quarter's offset, so with RHalf 3,
                            ' month 8 gives 8 - 6 = column 2.
                            I = StructAss.dr("Month") - IIf(RHalf = 2, 3, IIf(RHalf = 3, 6, IIf(RHalf = 4, 9, 0)))
                        Else
                            ' The query read only month RHalf and the offset is RHalf - 1, so
                            ' every row here goes to column 1 (RHalf 3: 3 - 2 = 1).
                            I = StructAss.dr("Month") - IIf(RHalf = 2, 1, IIf(RHalf = 3, 2, IIf(RHalf = 4, 3, 0)))
                        End If
                    Else
                        ' Half-year: months 1 to 6 map straight to columns 1 to 6, and later
                        ' months subtract 6, so month 9 gives column 3.
                        If AssRetType = 1 Then
                            I = IIf(RHalf = 1, StructAss.dr("Month"), StructAss.dr("Month") - 6)
                        Else
                            ' With the split at 2, months 1 and 3 go to column 3, and every other
                            ' month, including 2, goes to column 6.
                            If StructAss.dr("Month") = 1 Or StructAss.dr("Month") = 3 Then
                                I = 3
                            Else
                                I = 6
                            End If
                        End If
                    End If

                    ' IsOk is set before the amount test, so a CType 3 row whose amounts are all
                    ' zero still selects the detailed print, which then shows dashes in its
                    ' columns.
                    If StructAss.dr("CType") = 3 Then
                        IsOk = True
                        ' A challan is taken only if at least one of these paid fields is
                        ' positive; otherwise the row adds nothing to the arrays.
                        If StructAss.dr("TaxPaid") + StructAss.dr("CessPaid") + StructAss.dr("HSE") > 0 _
                            Or StructAss.dr("INTPAID") > 0 Or StructAss.dr("PENLAMT") > 0 Or StructAss.dr("SEC73") > 0 _
                            Or StructAss.dr("OTHPAID") > 0 _
                            Or StructAss.dr("INTPAIDEC") > 0 Or StructAss.dr("INTPAIDSHE") > 0 Then
                            ArrTaxPaidCash(0)(I) += StructAss.dr("TaxPaid")
                            ' For FinYear 2015 with SetupArr(3) = 2, row 1 carries CCPAID and the
                            ' cess and HSE amounts move down to rows 2 and 3; other years keep
                            ' them in rows 1 and 2. Val on the string form turns a null or empty
                            ' CCPAID into 0 instead of failing.
                            If FinYear = 2015 And SetupArr(3) = 2 Then
                                ArrTaxPaidCash(1)(I) += Val(StructAss.dr("CCPAID").ToString)
                                ArrTaxPaidCash(2)(I) += StructAss.dr("CessPaid")
                                ArrTaxPaidCash(3)(I) += StructAss.dr("HSE")
                            Else
                                ArrTaxPaidCash(1)(I) += StructAss.dr("CessPaid")
                                ArrTaxPaidCash(2)(I) += StructAss.dr("HSE")
                            End If
                            ' With the RdeRetST3 option checked, the stored challan number is
                            ' listed trimmed as is; otherwise SetPrnChlNo reformats it first.
                            If FrmMain.RdeRetST3.Checked Then
                                aadd(ArrTaxPaidAdj(1)(I), Trim(StructAss.dr("ChalNo")))
                            Else
                                PrtChlNo = SetPrnChlNo(StructAss.dr("ChalNo").ToString.Trim)
                                aadd(ArrTaxPaidAdj(1)(I), PrtChlNo)
                            End If
                            ' Each date goes into the same column cell as its challan number,
                            ' right after it, so numbers and dates stay paired by list position.
                            aadd(ArrTaxPaidAdj(2)(I), " " & SetDateInShowFormat(StructAss.dr("ChalDate")))
                            ' From 2016, rows 3 and 4 take CCPAID and KCCPAID. KCCPAID is also
                            ' added to ArrIntPaid, the only source of the printed advance amounts.
                            If FinYear >= 2016 Then
                                ArrTaxPaidCash(3)(I) += Val(StructAss.dr("CCPAID").ToString)
                                ArrTaxPaidCash(4)(I) += Val(StructAss.dr("KCCPAID").ToString)
                                ArrIntPaid(I) += Val(StructAss.dr("KCCPAID").ToString)
                                ' Row 3 gets one total per challan: the fixed amount fields plus
                                ' the CC and KCC fields, read through Val so that a null counts as
                                ' 0. For example, TaxPaid 1000, CessPaid 20, HSE 10 and KCCPAID 50
                                ' with zeros elsewhere list 1080.
                                aadd(ArrTaxPaidAdj(3)(I), StructAss.dr("TaxPaid") + StructAss.dr("CessPaid") + StructAss.dr("HSE") _
                                        + StructAss.dr("IntPaid") + StructAss.dr("IntPaidEC") + StructAss.dr("IntPaidSHE") + StructAss.dr("PENLAMT") _
                                        + StructAss.dr("OthPaid") + StructAss.dr("LATEFEE") _
                                        + Val(StructAss.dr("CCPAID").ToString) + Val(StructAss.dr("INTPAIDCC").ToString) _
                                            + Val(StructAss.dr("CCPENALTY").ToString) _
                                        + Val(StructAss.dr("KCCPAID").ToString) + Val(StructAss.dr("KCCINTPAID").ToString) _
                                            + Val(StructAss.dr("KCCPENALTY").ToString))
                            Else
                                ' Before 2016 the per-challan total leaves out the three KCC
                                ' fields.
                                aadd(ArrTaxPaidAdj(3)(I), StructAss.dr("TaxPaid") + StructAss.dr("CessPaid") + StructAss.dr("HSE") _
                                        + StructAss.dr("IntPaid") + StructAss.dr("IntPaidEC") + StructAss.dr("IntPaidSHE") + StructAss.dr("PENLAMT") _
                                        + StructAss.dr("LATEFEE") + StructAss.dr("OthPaid") _
                                        + Val(StructAss.dr("CCPAID").ToString) + Val(StructAss.dr("INTPAIDCC").ToString) _
                                            + Val(StructAss.dr("CCPENALTY").ToString))
                            End If
                        End If
                    End If
                Catch
                End Try
            Loop

            ' With GetArrFlg the raw arrays are returned before any text is added to OutStr.
            If GetArrFlg Then
                Return New Object() {ArrIntPaid, ArrTaxPaidAdj, ArrTaxPaidCash}
            End If

            ' When no CType 3 row was read, the else branch prints the three advance labels with
            ' the challan line marked not applicable.
            If IsOk Then
                NewStr = ""
                ChlCnt = 0
                ' Each period column becomes an 11-character field: a non-zero amount goes through
                ' Transform with an 11-digit mask, and zero becomes ten spaces and a dash. For
                ' RetSize 3 and values 0, 500, 0, the text is the dash field, 500 formatted by
                ' Transform, then the dash field again.
                For I = 1 To ArrIntPaid.Length - 1 ''ROW LOOP
                    If ArrIntPaid(I) <> 0 Then
                        NewStr += Transform(ArrIntPaid(I), "99999999999")
                    Else
                        NewStr += "          -"
                    End If
                    ChlCnt += ArrIntPaid(I)
                Next
                ' PrepChStr reads the per-column lists in ArrTaxPaidAdj and fills Arrchlphyparts
                ' and ArrChlDate with print lines, read from index 1. The first line goes on the
                ' labelled row, and each later line gets a sequence number from Transform(J,
                ' "99").
                Call PrepChStr(ArrTaxPaidAdj, Arrchlphyparts, ArrChlDate)
                aadd(OutStr, CompOn + "(a)  Amount Deposited in Advance                                     |" + NewStr + CompOff)
                aadd(OutStr, CompOn + "(b)  Challan Nos                                                     |" + Arrchlphyparts(1) + CompOff)
                For J = 2 To Arrchlphyparts.Length - 1
                    aadd(OutStr, CompOn + "                                                 (" + Transform(J, "99") + ")                |" + Arrchlphyparts(J) + CompOff)
                Next
                aadd(OutStr, CompOn + "(c)  Challans Date                                                   |" + ArrChlDate(1) + CompOff)

                For J = 2 To ArrChlDate.Length - 1
                    aadd(OutStr, CompOn + "                                                 (" + Transform(J, "99") + ")                |" + ArrChlDate(J) + CompOff)
                Next
                ' The rule gets extra dashes except in the three-column 2012 case, so its width
                ' follows the number of period columns.
                aadd(OutStr, CompOn & "-------------------------------------------------------------------------------------------------------" & IIf(FinYear = 2012 And SetupArr(3) <= 2, "", "-----------------------------") + CompOff)
            Else
                aadd(OutStr, CompOn & "(a)  Amount Deposited in Advance                                     |" & CompOff)
                aadd(OutStr, CompOn & "(b)  Challan Nos                                                     |      --- NOT APPLICABLE ---" & CompOff)
                aadd(OutStr, CompOn & "(c)  Challans Date                                                   |" & CompOff)
                aadd(OutStr, CompOn & "-------------------------------------------------------------------------------------------------------" & IIf(FinYear = 2012 And SetupArr(3) <= 2, "", "-----------------------------") + CompOff)
            End If
        Else
            ' ArrIntPaid gets outer slots 0 to 52. Rows 1 to 52 each receive RetSize period
            ' columns starting at 0 so that += can sum into them, and row 0 is left unset and
            ' never printed.
            ReDim Preserve ArrIntPaid(52)

            For J = 1 To ArrIntPaid.Length - 1
                AddBlankObjInArr(ArrIntPaid, RetSize, J, 0)
            Next
            ' ArrTaxPaidDtl has the same three list rows as ArrTaxPaidAdj (numbers, dates,
            ' totals), with row 0 unused, so PrepChStr can read either one.
            ReDim ArrTaxPaidDtl(3)
            For J = 1 To ArrTaxPaidDtl.Length - 1
                AddBlankObjInArr(ArrTaxPaidDtl, RetSize, J, Nothing)
                For I = 1 To ArrTaxPaidDtl(J).Length - 1
                    AddBlankObjInArr(ArrTaxPaidDtl(J), 0, I, Nothing)
                Next
            Next

            ' Same shared command and reader as the SrcFlag 1 path; only one of the two paths runs
            ' per call.
            StructAss.dr = StructAss.cmd.ExecuteReader
            Do While StructAss.dr.Read
                Try
                    ' And binds tighter than Or, so a row passes when CType is below 3, when
                    ' FinYear is 2012 with RHalf 2 or more, or when FinYear is after 2012. In
                    ' those later periods CType 3 rows are taken too, but they reach only rows 20
                    ' to 23 and the challan lists.
                    If StructAss.dr("CType") < 3 Or (FinYear = 2012 And RHalf >= 2 Or FinYear > 2012) Then
                        PTVal = True

                        ' A positive amount in one of these fields is required only before 2012 or
                        ' in the first half of 2012; in later periods every row that passed the
                        ' CType test counts.
                        If (FinYear < 2012 Or (FinYear = 2012 And RHalf = 1)) Then
                            PTVal = StructAss.dr("TaxPaid") + StructAss.dr("CessPaid") + StructAss.dr("HSE") > 0 _
                                            Or StructAss.dr("INTPAID") > 0 Or StructAss.dr("PENLAMT") > 0 Or StructAss.dr("SEC73") > 0 _
                                            Or StructAss.dr("OTHPAID") > 0 _
                                            Or StructAss.dr("INTPAIDEC") > 0 Or StructAss.dr("INTPAIDSHE") > 0
                        End If
                        If PTVal Then
                            ' Same period-to-column mapping as the SrcFlag 1 path, except that the
                            ' single-month 2012 case always uses column 3 here instead of column
                            ' 1.
                            If FinYear = 2012 And SetupArr(3) <= 2 Then
                                If AssRetType = 1 Then
                                    I = StructAss.dr("Month") - IIf(RHalf = 2, 3, IIf(RHalf = 3, 6, IIf(RHalf = 4, 9, 0)))
                                Else
                                    I = 3
                                End If
                            Else
                                If AssRetType = 1 Then
                                    I = IIf(RHalf = 1, StructAss.dr("Month"), StructAss.dr("Month") - 6)
                                Else
                                    If StructAss.dr("Month") = 1 Or StructAss.dr("Month") = 3 Then
                                        I = 3
                                    Else
                                        I = 6
                                    End If
                                End If
                            End If
                            ' IsOk is set only for rows that passed both tests, so a period whose
                            ' rows were all filtered out prints NO DATA AVAILABLE.
                            IsOk = True
                            ' CType 1 challans fill rows 1 to 13, 24 to 39, 41 to 48, 50 and 51;
                            ' CType 2 fills rows 14 to 19, 40, 49 and 52; rows 20 to 23 below are
                            ' summed for every accepted row.
                            If StructAss.dr("CType") = 1 Then
                                ArrIntPaid(1)(I) += StructAss.dr("TaxPaid")
                                ArrIntPaid(2)(I) += StructAss.dr("TaxCred")
                                ArrIntPaid(3)(I) += StructAss.dr("ST63")
                                ArrIntPaid(4)(I) += StructAss.dr("ST63a")
                                ArrIntPaid(5)(I) += StructAss.dr("CessPaid")
                                ArrIntPaid(6)(I) += StructAss.dr("CessCred")
                                ArrIntPaid(7)(I) += StructAss.dr("EC63")
                                ArrIntPaid(8)(I) += StructAss.dr("Ec63a")
                                ArrIntPaid(9)(I) += StructAss.dr("HSE")
                                ArrIntPaid(10)(I) += StructAss.dr("HSECred")
                                ArrIntPaid(11)(I) += StructAss.dr("HSE63")
                                ArrIntPaid(12)(I) += StructAss.dr("HSE63a")
                                ArrIntPaid(13)(I) += StructAss.dr("HSE63a")

                                ArrIntPaid(24)(I) += StructAss.dr("AdvTax")
                                ArrIntPaid(25)(I) += StructAss.dr("AdvCess")
                                ArrIntPaid(26)(I) += StructAss.dr("AdvSHE")
                                ' These fields sit in their own Try so that a failure, such as a
                                ' missing column or a null value, skips only the rest of this
                                ' block while the row's other sums and its challan entry still
                                ' count.
                                Try
                                    ArrIntPaid(27)(I) += StructAss.dr("ST63C")
                                    ArrIntPaid(28)(I) += StructAss.dr("EDU63C")
                                    ArrIntPaid(29)(I) += StructAss.dr("SHE63C")

                                    ArrIntPaid(30)(I) += StructAss.dr("STBYBOOK")
                                    ArrIntPaid(31)(I) += StructAss.dr("EDUBYBOOK")
                                    ArrIntPaid(32)(I) += StructAss.dr("SHEBYBOOK")
                                    ArrIntPaid(33)(I) += StructAss.dr("LATEFEE")
                                    ' Row 34 collects OTHDESC text. Its cell starts as the number
                                    ' 0, so on first use it is changed to an empty string to allow
                                    ' concatenation. Being text, it later fails IsNumeric and
                                    ' formats as the blank field.
                                    If ArrIntPaid(34)(I) = 0 Then
                                        ArrIntPaid(34)(I) = "" ''JUS TO INCLUDE OTHDESC
                                    End If
                                    ArrIntPaid(34)(I) = ArrIntPaid(34)(I) & StructAss.dr("OTHDESC").ToString
                                Catch
                                End Try
                                ' CC fields fill rows 35 to 39, 41 and 42, printed as the SBC
                                ' lines of the 2015 layout; their own Try keeps a failure here
                                ' from affecting the KCC block below.
                                Try
                                    ArrIntPaid(35)(I) += StructAss.dr("CCPAID")
                                    ArrIntPaid(36)(I) += StructAss.dr("CCADVTAX")
                                    ArrIntPaid(37)(I) += StructAss.dr("CC63")
                                    ArrIntPaid(38)(I) += StructAss.dr("CC63A")
                                    ArrIntPaid(39)(I) += StructAss.dr("CCBYBOOK")
                                    ArrIntPaid(41)(I) += StructAss.dr("INTPAIDCC")
                                    ArrIntPaid(42)(I) += StructAss.dr("CCPENALTY")

                                Catch
                                End Try

                                ' KCC fields fill rows 43 to 51. Neither layout below prints rows
                                ' 43 to 52, but they are part of the GetArrFlg result.
                                Try
                                    ArrIntPaid(43)(I) += StructAss.dr("KCCPAID")
                                    ArrIntPaid(44)(I) += StructAss.dr("KCCCRED")
                                    ArrIntPaid(45)(I) += StructAss.dr("KCCADVTAX")
                                    ArrIntPaid(46)(I) += StructAss.dr("KCC63")
                                    ArrIntPaid(47)(I) += StructAss.dr("KCC63A")
                                    ArrIntPaid(48)(I) += StructAss.dr("KCCBYBOOK")
                                    ArrIntPaid(50)(I) += StructAss.dr("KCCINTPAID")
                                    ArrIntPaid(51)(I) += StructAss.dr("KCCPENALTY")

                                Catch
                                End Try

                            ElseIf StructAss.dr("CType") = 2 Then
                                ' CType 2 challans go to the arrears rows 14 to 19, with CCPAID in
                                ' row 40 and the KCC fields in rows 49 and 52.
                                ArrIntPaid(14)(I) += StructAss.dr("TaxPaid")
                                ArrIntPaid(15)(I) += StructAss.dr("TaxCred")
                                ArrIntPaid(16)(I) += StructAss.dr("CessPaid")
                                ArrIntPaid(17)(I) += StructAss.dr("CessCred")
                                ArrIntPaid(18)(I) += StructAss.dr("HSE")
                                ArrIntPaid(19)(I) += StructAss.dr("HSECred")
                                Try
                                    ArrIntPaid(40)(I) += StructAss.dr("CCPAID")
                                Catch
                                End Try
                                Try
                                    ArrIntPaid(49)(I) += StructAss.dr("KCCPAID")
                                    ArrIntPaid(52)(I) += StructAss.dr("KCCCRED")
                                Catch
                                End Try
                            End If

                            ' The three interest fields share row 20; penalty, Section 73A and
                            ' other amounts go to rows 21, 22 and 23 whatever the row's CType.
                            ArrIntPaid(20)(I) += StructAss.dr("IntPaid") + StructAss.dr("IntPaidEC") + StructAss.dr("IntPaidSHE")
                            ArrIntPaid(21)(I) += StructAss.dr("PENLAMT")
                            ArrIntPaid(23)(I) += StructAss.dr("OthPaid")
                            ArrIntPaid(22)(I) += StructAss.dr("SEC73")
                            ' As in the SrcFlag 1 path, the challan number is kept as stored when
                            ' RdeRetST3 is checked and passed through SetPrnChlNo otherwise.
                            If FrmMain.RdeRetST3.Checked Then
                                aadd(ArrTaxPaidDtl(1)(I), Trim(StructAss.dr("ChalNo").ToString.Trim))
                            Else
                                PrtChlNo = SetPrnChlNo(StructAss.dr("ChalNo").ToString.Trim)
                                aadd(ArrTaxPaidDtl(1)(I), PrtChlNo)
                            End If

                            ' The date shares its column cell and list position with the challan
                            ' number added just above.
                            aadd(ArrTaxPaidDtl(2)(I), " " & SetDateInShowFormat(StructAss.dr("ChalDate")))

                            ' The per-challan total matches the SrcFlag 1 path: the KCC fields are
                            ' included only from 2016, and Val makes null CC and KCC fields count
                            ' as 0.
                            If FinYear >= 2016 Then
                                aadd(ArrTaxPaidDtl(3)(I), StructAss.dr("TaxPaid") + StructAss.dr("CessPaid") + StructAss.dr("HSE") _
                                            + StructAss.dr("IntPaid") + StructAss.dr("IntPaidEC") + StructAss.dr("IntPaidSHE") + StructAss.dr("PENLAMT") _
                                            + StructAss.dr("OthPaid") + StructAss.dr("LATEFEE") _
                                            + Val(StructAss.dr("CCPAID").ToString) + Val(StructAss.dr("INTPAIDCC").ToString) _
                                            + Val(StructAss.dr("CCPENALTY").ToString) _
                                            + Val(StructAss.dr("KCCPAID").ToString) + Val(StructAss.dr("KCCINTPAID").ToString) _
                                                + Val(StructAss.dr("KCCPENALTY").ToString))
                            Else
                                aadd(ArrTaxPaidDtl(3)(I), StructAss.dr("TaxPaid") + StructAss.dr("CessPaid") + StructAss.dr("HSE") _
                                            + StructAss.dr("IntPaid") + StructAss.dr("IntPaidEC") + StructAss.dr("IntPaidSHE") + StructAss.dr("PENLAMT") _
                                            + StructAss.dr("LATEFEE") + StructAss.dr("OthPaid") _
                                            + Val(StructAss.dr("CCPAID").ToString) + Val(StructAss.dr("INTPAIDCC").ToString) _
                                            + Val(StructAss.dr("CCPENALTY").ToString))

                            End If
                        End If
                    End If
                Catch
                End Try
            Loop

            ' With GetArrFlg the 52-row table and the challan lists are returned and nothing is
            ' printed.
            If GetArrFlg Then
                Return New Object() {ArrIntPaid, ArrTaxPaidDtl}
            End If

            ' Without any accepted row, the else branch prints only a NO DATA AVAILABLE block and
            ' the closing rule.
            If IsOk Then
                ' NewStr becomes an array of print strings indexed like the rows of ArrIntPaid, so
                ' NewStr(24) holds the text for row 24.
                ReDim Preserve NewStr(ArrIntPaid.Length)
                For J = 1 To ArrIntPaid.Length - 1 ''ROW LOOP
                    NewStr(J) = ""
                    ChlCnt = 0
                    For I = 1 To ArrIntPaid(J).Length - 1 ''COLUMN LOOP
                        ' IsNumeric separates the amount cells from row 34's text; a non-numeric
                        ' cell prints as the blank field.
                        If IsNumeric(ArrIntPaid(J)(I)) Then
                            If ArrIntPaid(J)(I) <> 0 Then
                                NewStr(J) += Transform(ArrIntPaid(J)(I), "99999999999")
                            Else
                                NewStr(J) += "          -"
                            End If
                            ChlCnt += ArrIntPaid(J)(I)
                        Else
                            NewStr(J) += "          -" ''BLANK
                        End If
                    Next
                Next
                ' Both layouts get the challan lines prepared here, but only the non-2015 layout
                ' prints a challan section.
                Call PrepChStr(ArrTaxPaidDtl, Arrchlphyparts, ArrChlDate)
                ' FinYear 2015 with SetupArr(3) = 2 selects the layout with SBC rows and the rule
                ' 6(4C) and book-adjustment lines (rows 27 to 32 and 35 to 42), with full-width
                ' rules; every other case uses the shorter layout that ends with the challan
                ' details.
                If FinYear = 2015 And SetupArr(3) = 2 Then
                    aadd(OutStr, CompOn & "I.   Service tax, education cess, secondary and higher education cess paid" & CompOff)
                    aadd(OutStr, CompOn & "------------------------------------------------------------------------------------------------------------------------------------" & CompOff)
                    aadd(OutStr, CompOn & "(a)  Service Tax Paid                                                |" & CompOff)
                    aadd(OutStr, CompOn + "     (i)    in Cash                                                  |" + NewStr(1) + CompOff)
                    aadd(OutStr, CompOn + "     (ii)   by CENVAT Credit                                         |" + NewStr(2) + CompOff)
                    aadd(OutStr, CompOn + "     (iia)  by adjustment of amount earlier paid in advance          |" + NewStr(24) + CompOff)
                    aadd(OutStr, CompOn & "            & adjusted in this period under rule 6(1A)               |" & CompOff)
                    aadd(OutStr, CompOn + "     (iii)  by Adjustment of excess amount paid earlier and adjusted |" + NewStr(3) + CompOff)
                    aadd(OutStr, CompOn & "            in this period under Rule 6(3) of ST Rules               |" & CompOff)
                    aadd(OutStr, CompOn + "     (iv)   by Adjustment of excess amount paid earlier and adjusted |" + NewStr(4) + CompOff)
                    aadd(OutStr, CompOn & "            in this period under Rule 6(4A) of ST Rules              |" & CompOff)
                    aadd(OutStr, CompOn + "     (v)    By adjustment of excess amount paid earlier as service   |" + NewStr(27) + CompOff)
                    aadd(OutStr, CompOn & "            tax in respect of service of Renting Immovable Property, |" & CompOff)
                    aadd(OutStr, CompOn & "            on account of non-availment of deduction of property tax |" & CompOff)
                    aadd(OutStr, CompOn & "            paid and adjusted in this period under Rule 6(4C) of the |" & CompOff)
                    aadd(OutStr, CompOn & "            ST Rules                                                 |" & CompOff)
                    aadd(OutStr, CompOn + "     (vi)   By book adjustment in the case of specified govt. dept.  |" + NewStr(30) + CompOff)
                    aadd(OutStr, CompOn & "------------------------------------------------------------------------------------------------------------------------------------" & CompOff)
                    aadd(OutStr, CompOn & "(b)  Swach bharat cess (SBC) paid                                    |" & CompOff)
                    aadd(OutStr, CompOn + "     (i)    in Cash                                                  |" + NewStr(35) + CompOff)
                    aadd(OutStr, CompOn + "     (ii)   by adjustment of amount earlier paid in advance          |" + NewStr(36) + CompOff)
                    aadd(OutStr, CompOn & "            & adjusted in this period under rule 6(1A)               |" & CompOff)
                    aadd(OutStr, CompOn + "     (iii)  by Adjustment of excess amount paid earlier and adjusted |" + NewStr(37) + CompOff)
                    aadd(OutStr, CompOn & "            in this period under Rule 6(3) of ST Rules               |" & CompOff)
                    aadd(OutStr, CompOn + "     (iv)   by Adjustment of excess amount paid earlier and adjusted |" + NewStr(38) + CompOff)
                    aadd(OutStr, CompOn & "            in this period under Rule 6(4A) of ST Rules              |" & CompOff)
                    aadd(OutStr, CompOn + "     (vi)   By book adjustment in the case of specified govt. dept.  |" + NewStr(39) + CompOff)
                    aadd(OutStr, CompOn & "------------------------------------------------------------------------------------------------------------------------------------" & CompOff)
                    aadd(OutStr, CompOn & "(c)  Education Cess Paid                                             |" & CompOff)
                    aadd(OutStr, CompOn + "     (i)    in Cash                                                  |" + NewStr(5) + CompOff)
                    aadd(OutStr, CompOn + "     (ii)   by CENVAT Credit                                         |" + NewStr(6) + CompOff)
                    aadd(OutStr, CompOn + "     (iia)  by adjustment of amount earlier paid in advance          |" + NewStr(25) + CompOff)
                    aadd(OutStr, CompOn & "            & adjusted in this period under rule 6(1A)               |" & CompOff)
                    aadd(OutStr, CompOn + "     (iii)  by Adjustment of excess amount paid earlier and adjusted |" + NewStr(7) + CompOff)
                    aadd(OutStr, CompOn & "            in this period under Rule 6(3) of ST Rules               |" & CompOff)
                    aadd(OutStr, CompOn + "     (iv)   by Adjustment of excess amount paid earlier and adjusted |" + NewStr(8) + CompOff)
                    aadd(OutStr, CompOn & "            in this period under Rule 6(4A) of ST Rules              |" & CompOff)
                    aadd(OutStr, CompOn + "     (v)    By adjustment of excess amount paid earlier as service   |" + NewStr(28) + CompOff)
                    aadd(OutStr, CompOn & "            tax in respect of service of Renting Immovable Property, |" & CompOff)
                    aadd(OutStr, CompOn & "            on account of non-availment of deduction of property tax |" & CompOff)
                    aadd(OutStr, CompOn & "            paid and adjusted in this period under Rule 6(4C) of the |" & CompOff)
                    aadd(OutStr, CompOn & "            ST Rules                                                 |" & CompOff)
                    aadd(OutStr, CompOn + "     (vi)   By book adjustment in the case of specified govt. dept.  |" + NewStr(31) + CompOff)
                    aadd(OutStr, CompOn & "------------------------------------------------------------------------------------------------------------------------------------" & CompOff)
                    aadd(OutStr, CompOn & "(d)  Secondary and higher education cess paid                        |" & CompOff)
                    aadd(OutStr, CompOn + "     (i)    in Cash                                                  |" + NewStr(9) + CompOff)
                    aadd(OutStr, CompOn + "     (ii)   by CENVAT Credit                                         |" + NewStr(10) + CompOff)
                    aadd(OutStr, CompOn + "     (iia)  by adjustment of amount earlier paid in advance          |" + NewStr(26) + CompOff)
                    aadd(OutStr, CompOn & "            & adjusted in this period under rule 6(1A)               |" & CompOff)
                    aadd(OutStr, CompOn + "     (iii)  by Adjustment of excess amount paid earlier and adjusted |" + NewStr(11) + CompOff)
                    aadd(OutStr, CompOn & "            in this period under Rule 6(3) of ST Rules               |" & CompOff)
                    aadd(OutStr, CompOn + "     (iv)   by Adjustment of excess amount paid earlier and adjusted |" + NewStr(12) + CompOff)
                    aadd(OutStr, CompOn & "            in this period under Rule 6(4A) of ST Rules              |" & CompOff)
                    aadd(OutStr, CompOn + "     (v)    By adjustment of excess amount paid earlier as service   |" + NewStr(29) + CompOff)
                    aadd(OutStr, CompOn & "            tax in respect of service of Renting Immovable Property, |" & CompOff)
                    aadd(OutStr, CompOn & "            on account of non-availment of deduction of property tax |" & CompOff)
                    aadd(OutStr, CompOn & "            paid and adjusted in this period under Rule 6(4C) of the |" & CompOff)
                    aadd(OutStr, CompOn & "            ST Rules                                                 |" & CompOff)
                    aadd(OutStr, CompOn + "     (vi)   By book adjustment in the case of specified govt. dept.  |" + NewStr(32) + CompOff)
                    aadd(OutStr, CompOn & "------------------------------------------------------------------------------------------------------------------------------------" & CompOff)
                    aadd(OutStr, CompOn & "(e)  Other amounts Paid                                              |" & CompOff)
                    aadd(OutStr, CompOn + "     (i)    Arrears of revenue paid in cash                          |" + NewStr(14) + CompOff)
                    aadd(OutStr, CompOn + "     (ii)   Arrears of revenue paid by credit                        |" + NewStr(15) + CompOff)
                    aadd(OutStr, CompOn + "     (iii)  Arrears of education cess paid in cash                   |" + NewStr(16) + CompOff)
                    aadd(OutStr, CompOn + "     (iv)   Arrears of education cess paid by credit                 |" + NewStr(17) + CompOff)
                    aadd(OutStr, CompOn + "     (v)    Arrears of Sec & higher Edu Cess Paid by Cash            |" + NewStr(18) + CompOff)
                    aadd(OutStr, CompOn + "     (vi)   Arrears of Sec & higher Edu Cess Paid by Credit          |" + NewStr(19) + CompOff)
                    aadd(OutStr, CompOn + "     (vii)  Interest Paid                                            |" + NewStr(20) + CompOff)
                    aadd(OutStr, CompOn + "     (viii) Penalty Paid                                             |" + NewStr(21) + CompOff)
                    aadd(OutStr, CompOn + "     (ix)   Section 73A amount paid                                  |" + NewStr(22) + CompOff)
                    aadd(OutStr, CompOn + "     (x)    Any other amount (Please Specify)                        |" + NewStr(23) + CompOff)
                    ' Rows 40 to 42 hold CType 2 CCPAID and the CType 1 INTPAIDCC and CCPENALTY
                    ' sums.
                    aadd(OutStr, CompOn + "     (xi)   Arrears of Swach bharat cess (SBC) paid in cash          |" + NewStr(40) + CompOff)
                    aadd(OutStr, CompOn + "     (xii)  Interest on Swach bharat cess (SBC) paid in cash         |" + NewStr(41) + CompOff)
                    aadd(OutStr, CompOn + "     (xiii) Penalty on Swach bharat cess (SBC) paid in cash          |" + NewStr(42) + CompOff)
                    aadd(OutStr, CompOn & "------------------------------------------------------------------------------------------------------------------------------------" & CompOff)
                Else

                    ' The rules in this layout follow the same width switch as the SrcFlag 1 path,
                    ' depending on whether the table has three or six columns.
                    aadd(OutStr, CompOn & "I.   Service tax, education cess, secondary and higher education cess paid" & CompOff)
                    aadd(OutStr, CompOn & "-------------------------------------------------------------------------------------------------------" & IIf(FinYear = 2012 And SetupArr(3) <= 2, "", "-----------------------------") + CompOff)
                    aadd(OutStr, CompOn & "(a)  Service Tax Paid                                                |" & CompOff)
                    aadd(OutStr, CompOn + "     (i)    in Cash                                                  |" + NewStr(1) + CompOff)
                    aadd(OutStr, CompOn + "     (ii)   by CENVAT Credit                                         |" + NewStr(2) + CompOff)
                    aadd(OutStr, CompOn + "     (iia)  by adjustment of amount earlier paid in advance          |" + NewStr(24) + CompOff)
                    aadd(OutStr, CompOn & "            & adjusted in this period under rule 6(1A)               |" & CompOff)
                    aadd(OutStr, CompOn + "     (iii)  by Adjustment of excess amount paid earlier and adjusted |" + NewStr(3) + CompOff)
                    aadd(OutStr, CompOn & "            in this period under Rule 6(3) of ST Rules               |" & CompOff)
                    aadd(OutStr, CompOn + "     (iv)   by Adjustment of excess amount paid earlier and adjusted |" + NewStr(4) + CompOff)
                    aadd(OutStr, CompOn & "            in this period under Rule 6(4A) of ST Rules              |" & CompOff)
                    aadd(OutStr, CompOn & "-------------------------------------------------------------------------------------------------------" & IIf(FinYear = 2012 And SetupArr(3) <= 2, "", "-----------------------------") + CompOff)
                    aadd(OutStr, CompOn & "(b)  Education Cess Paid                                             |" & CompOff)
                    aadd(OutStr, CompOn + "     (i)    in Cash                                                  |" + NewStr(5) + CompOff)
                    aadd(OutStr, CompOn + "     (ii)   by CENVAT Credit                                         |" + NewStr(6) + CompOff)
                    aadd(OutStr, CompOn + "     (iia)  by adjustment of amount earlier paid in advance          |" + NewStr(25) + CompOff)
                    aadd(OutStr, CompOn & "            & adjusted in this period under rule 6(1A)               |" & CompOff)
                    aadd(OutStr, CompOn + "     (iii)  by Adjustment of excess amount paid earlier and adjusted |" + NewStr(7) + CompOff)
                    aadd(OutStr, CompOn & "            in this period under Rule 6(3) of ST Rules               |" & CompOff)
                    aadd(OutStr, CompOn + "     (iv)   by Adjustment of excess amount paid earlier and adjusted |" + NewStr(8) + CompOff)
                    aadd(OutStr, CompOn & "            in this period under Rule 6(4A) of ST Rules              |" & CompOff)
                    aadd(OutStr, CompOn & "-------------------------------------------------------------------------------------------------------" & IIf(FinYear = 2012 And SetupArr(3) <= 2, "", "-----------------------------") + CompOff)
                    aadd(OutStr, CompOn & "(c)  Secondary and higher education cess paid                        |" & CompOff)
                    aadd(OutStr, CompOn + "     (i)    in Cash                                                  |" + NewStr(9) + CompOff)
                    aadd(OutStr, CompOn + "     (ii)   by CENVAT Credit                                         |" + NewStr(10) + CompOff)
                    aadd(OutStr, CompOn + "     (iia)  by adjustment of amount earlier paid in advance          |" + NewStr(26) + CompOff)
                    aadd(OutStr, CompOn & "            & adjusted in this period under rule 6(1A)               |" & CompOff)
                    aadd(OutStr, CompOn + "     (iii)  by Adjustment of excess amount paid earlier and adjusted |" + NewStr(11) + CompOff)
                    aadd(OutStr, CompOn & "            in this period under Rule 6(3) of ST Rules               |" & CompOff)
                    aadd(OutStr, CompOn + "     (iv)   by Adjustment of excess amount paid earlier and adjusted |" + NewStr(12) + CompOff)
                    aadd(OutStr, CompOn & "            in this period under Rule 6(4A) of ST Rules              |" & CompOff)
                    aadd(OutStr, CompOn & "-------------------------------------------------------------------------------------------------------" & IIf(FinYear = 2012 And SetupArr(3) <= 2, "", "-----------------------------") + CompOff)
                    aadd(OutStr, CompOn & "(d)  Other amounts Paid                                              |" & CompOff)
                    aadd(OutStr, CompOn + "     (i)    Arrears of revenue paid in cash                          |" + NewStr(14) + CompOff)
                    aadd(OutStr, CompOn + "     (ii)   Arrears of revenue paid by credit                        |" + NewStr(15) + CompOff)
                    aadd(OutStr, CompOn + "     (iii)  Arrears of education cess paid in cash                   |" + NewStr(16) + CompOff)
                    aadd(OutStr, CompOn + "     (iv)   Arrears of education cess paid by credit                 |" + NewStr(17) + CompOff)
                    aadd(OutStr, CompOn + "     (v)    Arrears of Sec & higher Edu Cess Paid by Cash            |" + NewStr(18) + CompOff)
                    aadd(OutStr, CompOn + "     (vi)   Arrears of Sec & higher Edu Cess Paid by Credit          |" + NewStr(19) + CompOff)
                    aadd(OutStr, CompOn + "     (vii)  Interest Paid                                            |" + NewStr(20) + CompOff)
                    aadd(OutStr, CompOn + "     (viii) Penalty Paid                                             |" + NewStr(21) + CompOff)
                    aadd(OutStr, CompOn + "     (ix)   Section 73A amount paid                                  |" + NewStr(22) + CompOff)
                    aadd(OutStr, CompOn + "     (x)    Any other amount (Please Specify)                        |" + NewStr(23) + CompOff)
                    aadd(OutStr, CompOn & "-------------------------------------------------------------------------------------------------------" & IIf(FinYear = 2012 And SetupArr(3) <= 2, "", "-----------------------------") + CompOff)
                    aadd(OutStr, CompOn & "II)  Details of challan (Vide which service tax, education cess, secondary and higher education cess and other amounts paid in cash)" & CompOff)
                    aadd(OutStr, CompOn & "-------------------------------------------------------------------------------------------------------" & IIf(FinYear = 2012 And SetupArr(3) <= 2, "", "-----------------------------") + CompOff)
                    ' The first challan number and date carry the item mark ( 1) in their label;
                    ' PrepChStr's later lines are numbered from 2 by the loops below.
                    aadd(OutStr, CompOn + "(a)  Challan Nos                                 ( 1)                |" + Arrchlphyparts(1) + CompOff)
                    For J = 2 To Arrchlphyparts.Length - 1
                        aadd(OutStr, CompOn + "                                                 (" + Transform(J, "99") + ")                |" + Arrchlphyparts(J) + CompOff)
                    Next
                    aadd(OutStr, CompOn + "(b)  Challans Date                               ( 1)                |" + ArrChlDate(1) + CompOff)
                    For J = 2 To ArrChlDate.Length - 1
                        aadd(OutStr, CompOn + "                                                 (" + Transform(J, "99") + ")                |" + ArrChlDate(J) + CompOff)
                    Next
                    aadd(OutStr, CompOn & "-------------------------------------------------------------------------------------------------------" & IIf(FinYear = 2012 And SetupArr(3) <= 2, "", "-----------------------------") + CompOff)
                End If
            Else
                ' The NO DATA AVAILABLE lines are plain text; only the closing rule is wrapped in
                ' CompOn and CompOff.
                aadd(OutStr, "")
                aadd(OutStr, "NO DATA AVAILABLE")
                aadd(OutStr, "")
                aadd(OutStr, CompOn & "-------------------------------------------------------------------------------------------------------" & IIf(FinYear = 2012 And SetupArr(3) <= 2, "", "-----------------------------") + CompOff)
            End If
        End If

        ' Only the GetArrFlg paths return data; printing callers read the lines from OutStr.
        Return ""
    End Function
End Module
