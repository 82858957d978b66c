Imports FenraVo.Tool
Imports System.Data.OleDb
Imports myNTOOL.imsTools.ToolModule
Partial Module DosReports
    ''' <summary>
    ''' Builds the return's monthly table for one period and service. With GetArrFlg set it returns
    ''' the raw ArrForPrt rows. Otherwise it appends the printed text to OutStr and returns "".
    ''' RHalf picks a quarter (1 to 4) when FinYear is 2012 and SetupArr(3) &lt;= 2, and a half (1,
    ''' or anything else for the second half) in all other cases. SrvNo = 0 drops the service
    ''' filter, so every service's records are summed together.
    ''' </summary>
    Function PrntNewPayDet(ByRef OutStr As Object, ByVal AssVal As Integer, ByVal RHalf As Integer, ByVal SrvNo As Integer, ByVal PrmNo As Integer, ByVal SevType As Integer, Optional ByVal GetArrFlg As Boolean = False)
        ' ArrForPrt has indices 0 to 46, but only rows 1 to 46 are filled and read. Index 0 is
        ' never assigned, so a caller taking the GetArrFlg result finds Nothing there. Each row
        ' becomes an array of month cells, and column 0 of row 1 also holds the SERVTYPE of the
        ' record being summed.
        Dim ArrForPrt(46), MnthWise As Object
        Dim Clmn As Object
        ' Month has two roles. Inside the read loop it is the rebased column of the current
        ' record, and in the print stage it is the loop counter over each row's cells.
        Dim Colm, Inc, Month As Integer
        Dim MnthIdx As Object
        ' UpdatedFlg chooses between the printed table and the no-data path. It becomes True as
        ' soon as the reader yields a record.
        Dim UpdatedFlg As Boolean = False
        ' Number of month columns per row. It is 3 in quarterly mode (FinYear 2012 with
        ' SetupArr(3) <= 2) and 6 otherwise. Every later Month index must stay within 1..Colm.
        Colm = IIf(FinYear = 2012 And SetupArr(3) <= 2, 3, 6)
        ' The fill starts at row 1 to match every later loop over the rows. AddBlankObjInArr gets
        ' the column count Colm and the filler 0. Later code needs each row to reach index Colm,
        ' because it indexes cells by rebased month and reads Length - 1 as the last column.
        For Inc = 1 To ArrForPrt.Length - 1
            AddBlankObjInArr(ArrForPrt, Colm, Inc, 0)
        Next
        UpdatedFlg = False
        MnthIdx = -1
        ' For each rate suffix N, ServTaxRatepayRsNVal holds that suffix's net before abatement.
        ' The paired PlusRs value holds it after abatement and after the partial reverse-charge
        ' deduction. ServTaxPayble and RbLetVal play the same two roles for the columns that carry
        ' no suffix.
        Dim ServTaxRatepayRs1Val, ServTaxRatepayRs2Val, ServTaxRatepayRs3Val, ServTaxRatepayRs4Val, ServTaxRatepayRs5Val, ServTaxRatepayRs6Val As Double
        Dim ServTaxRatepayRs6ValPlusRs1Val, ServTaxRatepayRs6ValPlusRs2Val, ServTaxRatepayRs6ValPlusRs3Val, _
        ServTaxRatepayRs6ValPlusRs4Val, ServTaxRatepayRs6ValPlusRs5Val, ServTaxRatepayRs6ValPlusRs6Val As Double
        Dim ServTaxPayble, RbLetVal As Double
        ServTaxPayble = 0


        ' USTDED1 holds the deduction for the amount being worked on. It is first the unabated
        ' share and then the tax on that share.
        Dim USTDED1 As Double
        ' If the query or reader fails, the rows stay as they were first filled and UpdatedFlg
        ' stays False. The printout then takes the no-data path.
        Try
            ' In quarterly mode, RHalf 1, 2 and 3 select months 1–3, 4–6 and 7–9, and any other
            ' value selects 10–12. For example, RHalf 3 builds [MONTH] >= 7 AND [MONTH] <= 9. When
            ' SrvNo is 0 both the SERVTYPE and SERV conditions are dropped, so SevType then has no
            ' effect on which records are read.
            If FinYear = 2012 And SetupArr(3) <= 2 Then
                StructAss.cmd = New OleDbCommand("SELECT * FROM OPUT WHERE " & IIf(SrvNo = 0, "", "[SERVTYPE] = " & SevType & " AND [SERV] = " & SrvNo & " AND ") &
                                       "[MONTH] >= " & IIf(RHalf = 1, "1", IIf(RHalf = 2, "4", IIf(RHalf = 3, "7", "10"))) & _
                                       " AND [MONTH] <= " & IIf(RHalf = 1, "3", IIf(RHalf = 2, "6", IIf(RHalf = 3, "9", "12"))), StructAss.con)
            Else
                ' In half-year mode with SrvNo 0, every record on the chosen side of month 6 is
                ' read, again whatever SevType is.
                If Val(SrvNo) = 0 Then
                    ' RHalf 1 gives [MONTH] <= 6 and every other value gives [MONTH] > 6, so
                    ' stored months are split into 1–6 and 7–12.
                    StructAss.cmd = New OleDbCommand("SELECT * FROM OPUT WHERE [MONTH] " & IIf(RHalf = 1, "<=", ">") & " 6", StructAss.con)
                Else
                    ' With a service number, the record must match both SERVTYPE and SERV. SevType
                    ' and SrvNo are placed into the SQL text as numbers.
                    StructAss.cmd = New OleDbCommand("SELECT * FROM OPUT WHERE [SERVTYPE] = " & SevType & " AND [SERV] = " & SrvNo & " AND [MONTH] " & IIf(RHalf = 1, "<=", ">") & " 6", StructAss.con)
                End If
            End If
            ' StructAss.cmd and StructAss.dr are shared module state, so this reader replaces
            ' whatever they held. The whole loop reads from it, and DisposeCmd releases it after
            ' the loop.
            StructAss.dr = StructAss.cmd.ExecuteReader

            ' Each pass adds one OPUT record into the cells of its rebased month. When a month has
            ' several records, they are summed in the same cells.
            While StructAss.dr.Read
                ' Each record is read inside its own Try. If a record fails partway, it is
                ' skipped, and the rows are put back as they were before that record.
                Dim Snap(ArrForPrt.Length - 1) As Object
                ' Clone copies each row array, so the inner Catch can restore the sums as they
                ' were before this record. The cells hold numbers or strings, and additions
                ' replace them rather than change them, so later additions do not alter the
                ' shallow copy.
                For Inc = 1 To ArrForPrt.Length - 1
                    Snap(Inc) = CType(ArrForPrt(Inc), Array).Clone()
                Next
                Try
                    ' The flag is set before any column is read. A record that fails and is rolled
                    ' back still counts as data, so the printout takes the table path.
                    UpdatedFlg = True
                    ' The stored month is rebased to a column number. In quarter 3, month 8 lands
                    ' in column 2. In the second half, month 9 lands in column 3. A record outside
                    ' the queried range would give an index outside 1..Colm and fail for that
                    ' record.
                    Month = StructAss.dr("Month")
                    ' In quarterly mode the offset depends on RHalf. Case 1 subtracts nothing
                    ' because months 1 to 3 already are columns 1 to 3.
                    If FinYear = 2012 And SetupArr(3) <= 2 Then
                        Select Case RHalf
                            Case 1
                            Case 2
                                Month = StructAss.dr("Month") - 3
                            Case 3
                                Month = StructAss.dr("Month") - 6
                            Case 4
                                Month = StructAss.dr("Month") - 9
                        End Select
                    Else
                        ' Outside quarterly mode, any RHalf other than 1 is treated as the second
                        ' half. This matches the "> 6" filter in the query.
                        If RHalf <> 1 Then
                            ' For example, stored month 12 becomes column 6, the last of the six
                            ' columns, and stored month 7 becomes column 1.
                            Month = StructAss.dr("Month") - 6
                        End If
                    End If


                    ' Column 0 of row 1 is not a month cell. It takes the current record's
                    ' SERVTYPE, and the formulas below read it back to choose the type 2
                    ' arithmetic. It is set before those reads, so each record is judged by its
                    ' own type even when SrvNo 0 mixes both types.
                    ArrForPrt(1)(0) = StructAss.dr("SERVTYPE")
                    ' Rows 1 to 8 add the stored amounts without change. They feed lines (a)(1) to
                    ' (e) through MnthWise 1 to 8.
                    ArrForPrt(1)(Month) = ArrForPrt(1)(Month) + StructAss.dr("RVAL")
                    ArrForPrt(2)(Month) = ArrForPrt(2)(Month) + StructAss.dr("RAVAL")
                    ArrForPrt(3)(Month) = ArrForPrt(3)(Month) + StructAss.dr("RbVAL")
                    ArrForPrt(4)(Month) = ArrForPrt(4)(Month) + StructAss.dr("Re1Val")
                    ArrForPrt(5)(Month) = ArrForPrt(5)(Month) + StructAss.dr("Re2Val")
                    ArrForPrt(6)(Month) = ArrForPrt(6)(Month) + StructAss.dr("Re3Val")
                    ArrForPrt(7)(Month) = ArrForPrt(7)(Month) + StructAss.dr("AbVal")
                    ArrForPrt(8)(Month) = ArrForPrt(8)(Month) + StructAss.dr("NetRcv")
                    ' All per-rate results are reset for each record. A record whose net comes out
                    ' zero or negative therefore adds 0, not the previous record's value.
                    ServTaxPayble = 0
                    ServTaxRatepayRs6ValPlusRs1Val = 0
                    ServTaxRatepayRs6ValPlusRs2Val = 0
                    ServTaxRatepayRs6ValPlusRs3Val = 0
                    ServTaxRatepayRs6ValPlusRs4Val = 0
                    ServTaxRatepayRs6ValPlusRs5Val = 0
                    ServTaxRatepayRs6ValPlusRs6Val = 0
                    USTDED1 = 0
                    ' From month 3 of 2012 onward, the RULE61, WOBILL and PARTREVS amounts are
                    ' added and OTHDED is subtracted. The condition tests the stored month, not
                    ' the rebased column.
                    If (FinYear = 2012 And StructAss.dr("Month") >= 3) Or FinYear > 2012 Then
                        ' For SERVTYPE 2 the Re1 amount is added instead of subtracted. Only Re2
                        ' and Re3 reduce the base.
                        If ArrForPrt(1)(0) = 2 Then
                            ' Example for SERVTYPE 2 with RSPC 10000, RE1SPC 500 and the other
                            ' columns 0: 10000 + 500 = 10500. The same record with any other type
                            ' gives 10000 - 500 = 9500.
                            RbLetVal = StructAss.dr("RSPC") + StructAss.dr("RASPC") + StructAss.dr("RBSPC") + StructAss.dr("RE1SPC") - (StructAss.dr("RE2SPC") + StructAss.dr("RE3SPC"))
                            ' RULE61, WOBILL and PARTREVS raise the net and OTHDED lowers it. This
                            ' adjustment is the same for both service types.
                            RbLetVal = RbLetVal + (StructAss.dr("RULE61SPC") + StructAss.dr("WOBILLSPC") + StructAss.dr("PARTREVSSPC") - StructAss.dr("OTHDEDSPC"))
                        Else
                            RbLetVal = StructAss.dr("RSPC") + StructAss.dr("RASPC") + StructAss.dr("RBSPC") - (StructAss.dr("RE1SPC") + StructAss.dr("RE2SPC") + StructAss.dr("RE3SPC"))
                            RbLetVal = RbLetVal + (StructAss.dr("RULE61SPC") + StructAss.dr("WOBILLSPC") + StructAss.dr("PARTREVSSPC") - StructAss.dr("OTHDEDSPC"))
                        End If
                    Else
                        ' Before month 3 of 2012 the type 2 case is not treated apart. Re1 is
                        ' subtracted for every type, and the RULE61, WOBILL, PARTREVS and OTHDED
                        ' columns are not read.
                        RbLetVal = StructAss.dr("RSPC") + StructAss.dr("RASPC") + StructAss.dr("RBSPC") - (StructAss.dr("RE1SPC") + StructAss.dr("RE2SPC") + StructAss.dr("RE3SPC"))

                    End If
                    ' Only a positive net is abated. Example: a net of 10000 with AbateM 60 gives
                    ' 10000 - 6000 = 4000, rounded to a whole amount.
                    If RbLetVal > 0 Then
                        ' Math.Round with 0 digits rounds halves to the even neighbour, so 2500.5
                        ' becomes 2500 and 2501.5 becomes 2502. A net of zero or less leaves
                        ' ServTaxPayble at the 0 set for this record.
                        ServTaxPayble = Math.Round(RbLetVal - ((RbLetVal * StructAss.dr("AbateM")) / 100), 0)
                    End If
                    USTDED1 = 0
                    ' This inner Try keeps a failed deduction from rolling back the whole record.
                    ' Only the deduction is lost.
                    Try
                        ' Deduction for a partial reverse-charge share (LSTAX1 = 1, REVOPT = 1).
                        ' The unabated part of PARTREVS is taxed at LSTAXRAT1 and subtracted.
                        ' Example: 5000 with AbateM 60 leaves 5000 - 3000 = 2000, and at a rate of
                        ' 12 that is 240 off the payable. With AbateM of 0 or less, USTDED1 stays
                        ' 0 and nothing is deducted. Any exception skips the subtraction, and the
                        ' payable keeps its abated value.
                        If Val(StructAss.dr("LSTAX1").ToString) = 1 Then
                            ' And evaluates every operand, so the PARTREVSSPC and LSTAXRAT1
                            ' comparisons run even when REVOPT is not 1. A value that cannot be
                            ' compared throws into the Catch below.
                            If Val(StructAss.dr("REVOPT").ToString) = 1 And StructAss.dr("PARTREVSSPC") > 0 And StructAss.dr("LSTAXRAT1") > 0 Then
                                ' Tval is read through Val on the column's text, which gives a
                                ' Double for the arithmetic that follows.
                                Dim Tval As Double = Val(StructAss.dr("PARTREVSSPC").ToString)
                                If Val(StructAss.dr("AbateM").ToString) > 0 Then
                                    USTDED1 = GetRoundedVal((Tval * StructAss.dr("AbateM")) / 100)
                                    USTDED1 = Tval - USTDED1
                                End If
                                ' The rate step multiplies the unabated share by LSTAXRAT1,
                                ' divides by 100 and rounds through GetRoundedVal.
                                USTDED1 = GetRoundedVal((USTDED1 * StructAss.dr("LSTAXRAT1")) / 100)
                                ' No lower bound is applied. A deduction larger than the abated
                                ' payable leaves a negative value, which is later summed into rows
                                ' 13 and 31 as it stands.
                                ServTaxPayble = ServTaxPayble - USTDED1
                            End If
                        End If
                    Catch
                    End Try


                    ' Rate slots map in reverse: the columns with suffix 6 feed
                    ' ServTaxRatepayRs6ValPlusRs1Val, suffix 5 feeds PlusRs2Val, and so on down to
                    ' suffix 1, which feeds PlusRs6Val. The branches below that spread these into
                    ' rows 9 to 13 and 25 to 30 depend on this pairing, so renumbering one side
                    ' means reworking every branch.
                    If (FinYear = 2012 And StructAss.dr("Month") >= 3) Or FinYear > 2012 Then
                        ' This is the slot for suffix 6. Its net follows the same formula as the
                        ' unsuffixed net, with every column name ending in 6, including the type 2
                        ' choice and the 2012 month test.
                        If ArrForPrt(1)(0) = 2 Then
                            ServTaxRatepayRs6Val = StructAss.dr("RVAL6") + StructAss.dr("RAVAL6") + StructAss.dr("RbVAL6") + StructAss.dr("Re1Val6") - (StructAss.dr("Re2Val6") + StructAss.dr("Re3Val6"))
                            ServTaxRatepayRs6Val = ServTaxRatepayRs6Val + (StructAss.dr("RULE61VAL6") + StructAss.dr("WOBILLVAL6") + StructAss.dr("PARTREVSVAL6") - StructAss.dr("OTHDEDVAL6"))
                        Else
                            ServTaxRatepayRs6Val = StructAss.dr("RVAL6") + StructAss.dr("RAVAL6") + StructAss.dr("RbVAL6") - (StructAss.dr("Re1Val6") + StructAss.dr("Re2Val6") + StructAss.dr("Re3Val6"))
                            ServTaxRatepayRs6Val = ServTaxRatepayRs6Val + (StructAss.dr("RULE61VAL6") + StructAss.dr("WOBILLVAL6") + StructAss.dr("PARTREVSVAL6") - StructAss.dr("OTHDEDVAL6"))
                        End If
                    Else
                        ServTaxRatepayRs6Val = StructAss.dr("RVAL6") + StructAss.dr("RAVAL6") + StructAss.dr("RbVAL6") - (StructAss.dr("Re1Val6") + StructAss.dr("Re2Val6") + StructAss.dr("Re3Val6"))
                    End If
                    ' Only a positive suffix 6 net is abated into PlusRs1Val. Otherwise PlusRs1Val
                    ' keeps the 0 set for this record.
                    If ServTaxRatepayRs6Val > 0 Then
                        ServTaxRatepayRs6ValPlusRs1Val = Math.Round((ServTaxRatepayRs6Val - ((ServTaxRatepayRs6Val * StructAss.dr("AbateM")) / 100)), 0)
                    End If

                    ' USTDED1 is cleared before each rate slot so that one slot's deduction never
                    ' carries into the next.
                    USTDED1 = 0
                    ' This is the same partial reverse-charge deduction as for the unsuffixed
                    ' amounts, but driven by PARTREVSVAL6 and taken off PlusRs1Val. LSTAX1,
                    ' REVOPT, AbateM and LSTAXRAT1 are shared by all slots of the record.
                    Try
                        If Val(StructAss.dr("LSTAX1").ToString) = 1 Then
                            If Val(StructAss.dr("REVOPT").ToString) = 1 And StructAss.dr("PARTREVSVAL6") > 0 And StructAss.dr("LSTAXRAT1") > 0 Then
                                Dim Tval As Double = Val(StructAss.dr("PARTREVSVAL6").ToString)
                                If Val(StructAss.dr("AbateM").ToString) > 0 Then
                                    USTDED1 = GetRoundedVal((Tval * StructAss.dr("AbateM")) / 100)
                                    USTDED1 = Tval - USTDED1
                                End If
                                USTDED1 = GetRoundedVal((USTDED1 * StructAss.dr("LSTAXRAT1")) / 100)
                                ServTaxRatepayRs6ValPlusRs1Val = ServTaxRatepayRs6ValPlusRs1Val - USTDED1
                            End If
                        End If
                    Catch
                    End Try

                    ' The suffix 5 slot is computed exactly like suffix 6 and leaves its net in
                    ' ServTaxRatepayRs5Val.
                    If (FinYear = 2012 And StructAss.dr("Month") >= 3) Or FinYear > 2012 Then
                        If ArrForPrt(1)(0) = 2 Then
                            ServTaxRatepayRs5Val = StructAss.dr("RVAL5") + StructAss.dr("RAVAL5") + StructAss.dr("RbVAL5") + StructAss.dr("Re1Val5") - (StructAss.dr("Re2Val5") + StructAss.dr("Re3Val5"))
                            ServTaxRatepayRs5Val = ServTaxRatepayRs5Val + (StructAss.dr("RULE61VAL5") + StructAss.dr("WOBILLVAL5") + StructAss.dr("PARTREVSVAL5") - StructAss.dr("OTHDEDVAL5"))
                        Else
                            ServTaxRatepayRs5Val = StructAss.dr("RVAL5") + StructAss.dr("RAVAL5") + StructAss.dr("RbVAL5") - (StructAss.dr("Re1Val5") + StructAss.dr("Re2Val5") + StructAss.dr("Re3Val5"))
                            ServTaxRatepayRs5Val = ServTaxRatepayRs5Val + (StructAss.dr("RULE61VAL5") + StructAss.dr("WOBILLVAL5") + StructAss.dr("PARTREVSVAL5") - StructAss.dr("OTHDEDVAL5"))
                        End If
                    Else
                        ServTaxRatepayRs5Val = StructAss.dr("RVAL5") + StructAss.dr("RAVAL5") + StructAss.dr("RbVAL5") - (StructAss.dr("Re1Val5") + StructAss.dr("Re2Val5") + StructAss.dr("Re3Val5"))
                    End If
                    If ServTaxRatepayRs5Val > 0 Then
                        ' The abated suffix 5 amount goes to PlusRs2Val, following the reversed
                        ' pairing.
                        ServTaxRatepayRs6ValPlusRs2Val = Math.Round((ServTaxRatepayRs5Val - ((ServTaxRatepayRs5Val * StructAss.dr("AbateM")) / 100)), 0)
                    End If

                    USTDED1 = 0
                    ' The suffix 5 deduction uses PARTREVSVAL5 and is taken off PlusRs2Val.
                    Try
                        If Val(StructAss.dr("LSTAX1").ToString) = 1 Then
                            If Val(StructAss.dr("REVOPT").ToString) = 1 And StructAss.dr("PARTREVSVAL5") > 0 And StructAss.dr("LSTAXRAT1") > 0 Then
                                Dim Tval As Double = Val(StructAss.dr("PARTREVSVAL5").ToString)
                                If Val(StructAss.dr("AbateM").ToString) > 0 Then
                                    USTDED1 = GetRoundedVal((Tval * StructAss.dr("AbateM")) / 100)
                                    USTDED1 = Tval - USTDED1
                                End If
                                USTDED1 = GetRoundedVal((USTDED1 * StructAss.dr("LSTAXRAT1")) / 100)
                                ServTaxRatepayRs6ValPlusRs2Val = ServTaxRatepayRs6ValPlusRs2Val - USTDED1
                            End If
                        End If
                    Catch
                    End Try

                    ' The suffix 4 slot reaches PlusRs3Val after abatement.
                    If (FinYear = 2012 And StructAss.dr("Month") >= 3) Or FinYear > 2012 Then
                        If ArrForPrt(1)(0) = 2 Then
                            ServTaxRatepayRs4Val = StructAss.dr("RVAL4") + StructAss.dr("RAVAL4") + StructAss.dr("RbVAL4") + StructAss.dr("Re1Val4") - (StructAss.dr("Re2Val4") + StructAss.dr("Re3Val4"))
                            ServTaxRatepayRs4Val = ServTaxRatepayRs4Val + (StructAss.dr("RULE61VAL4") + StructAss.dr("WOBILLVAL4") + StructAss.dr("PARTREVSVAL4") - StructAss.dr("OTHDEDVAL4"))
                        Else
                            ServTaxRatepayRs4Val = StructAss.dr("RVAL4") + StructAss.dr("RAVAL4") + StructAss.dr("RbVAL4") - (StructAss.dr("Re1Val4") + StructAss.dr("Re2Val4") + StructAss.dr("Re3Val4"))
                            ServTaxRatepayRs4Val = ServTaxRatepayRs4Val + (StructAss.dr("RULE61VAL4") + StructAss.dr("WOBILLVAL4") + StructAss.dr("PARTREVSVAL4") - StructAss.dr("OTHDEDVAL4"))
                        End If
                    Else
                        ServTaxRatepayRs4Val = StructAss.dr("RVAL4") + StructAss.dr("RAVAL4") + StructAss.dr("RbVAL4") - (StructAss.dr("Re1Val4") + StructAss.dr("Re2Val4") + StructAss.dr("Re3Val4"))
                    End If
                    If ServTaxRatepayRs4Val > 0 Then
                        ServTaxRatepayRs6ValPlusRs3Val = Math.Round((ServTaxRatepayRs4Val - ((ServTaxRatepayRs4Val * StructAss.dr("AbateM")) / 100)), 0)
                    End If

                    USTDED1 = 0
                    ' The suffix 4 deduction uses PARTREVSVAL4 and is taken off PlusRs3Val.
                    Try
                        If Val(StructAss.dr("LSTAX1").ToString) = 1 Then
                            If Val(StructAss.dr("REVOPT").ToString) = 1 And StructAss.dr("PARTREVSVAL4") > 0 And StructAss.dr("LSTAXRAT1") > 0 Then
                                Dim Tval As Double = Val(StructAss.dr("PARTREVSVAL4").ToString)
                                If Val(StructAss.dr("AbateM").ToString) > 0 Then
                                    USTDED1 = GetRoundedVal((Tval * StructAss.dr("AbateM")) / 100)
                                    USTDED1 = Tval - USTDED1
                                End If
                                USTDED1 = GetRoundedVal((USTDED1 * StructAss.dr("LSTAXRAT1")) / 100)
                                ServTaxRatepayRs6ValPlusRs3Val = ServTaxRatepayRs6ValPlusRs3Val - USTDED1
                            End If
                        End If
                    Catch
                    End Try


                    ' The suffix 3 slot feeds PlusRs4Val.
                    If (FinYear = 2012 And StructAss.dr("Month") >= 3) Or FinYear > 2012 Then
                        If ArrForPrt(1)(0) = 2 Then
                            ServTaxRatepayRs3Val = StructAss.dr("RVAL3") + StructAss.dr("RAVAL3") + StructAss.dr("RbVAL3") + StructAss.dr("Re1Val3") - (StructAss.dr("Re2Val3") + StructAss.dr("Re3Val3"))
                            ServTaxRatepayRs3Val = ServTaxRatepayRs3Val + (StructAss.dr("RULE61VAL3") + StructAss.dr("WOBILLVAL3") + StructAss.dr("PARTREVSVAL3") - StructAss.dr("OTHDEDVAL3"))
                        Else
                            ServTaxRatepayRs3Val = StructAss.dr("RVAL3") + StructAss.dr("RAVAL3") + StructAss.dr("RbVAL3") - (StructAss.dr("Re1Val3") + StructAss.dr("Re2Val3") + StructAss.dr("Re3Val3"))
                            ServTaxRatepayRs3Val = ServTaxRatepayRs3Val + (StructAss.dr("RULE61VAL3") + StructAss.dr("WOBILLVAL3") + StructAss.dr("PARTREVSVAL3") - StructAss.dr("OTHDEDVAL3"))
                        End If
                    Else
                        ServTaxRatepayRs3Val = StructAss.dr("RVAL3") + StructAss.dr("RAVAL3") + StructAss.dr("RbVAL3") - (StructAss.dr("Re1Val3") + StructAss.dr("Re2Val3") + StructAss.dr("Re3Val3"))
                    End If
                    If ServTaxRatepayRs3Val > 0 Then
                        ServTaxRatepayRs6ValPlusRs4Val = Math.Round((ServTaxRatepayRs3Val - ((ServTaxRatepayRs3Val * StructAss.dr("AbateM")) / 100)), 0)
                    End If

                    USTDED1 = 0
                    ' The suffix 3 deduction uses PARTREVSVAL3 and is taken off PlusRs4Val.
                    Try
                        If Val(StructAss.dr("LSTAX1").ToString) = 1 Then
                            If Val(StructAss.dr("REVOPT").ToString) = 1 And StructAss.dr("PARTREVSVAL3") > 0 And StructAss.dr("LSTAXRAT1") > 0 Then
                                Dim Tval As Double = Val(StructAss.dr("PARTREVSVAL3").ToString)
                                If Val(StructAss.dr("AbateM").ToString) > 0 Then
                                    USTDED1 = GetRoundedVal((Tval * StructAss.dr("AbateM")) / 100)
                                    USTDED1 = Tval - USTDED1
                                End If
                                USTDED1 = GetRoundedVal((USTDED1 * StructAss.dr("LSTAXRAT1")) / 100)
                                ServTaxRatepayRs6ValPlusRs4Val = ServTaxRatepayRs6ValPlusRs4Val - USTDED1
                            End If
                        End If
                    Catch
                    End Try


                    ' The suffix 2 slot feeds PlusRs5Val.
                    If (FinYear = 2012 And StructAss.dr("Month") >= 3) Or FinYear > 2012 Then
                        If ArrForPrt(1)(0) = 2 Then
                            ServTaxRatepayRs2Val = StructAss.dr("RVAL2") + StructAss.dr("RAVAL2") + StructAss.dr("RbVAL2") + StructAss.dr("Re1Val2") - (StructAss.dr("Re2Val2") + StructAss.dr("Re3Val2"))
                            ServTaxRatepayRs2Val = ServTaxRatepayRs2Val + (StructAss.dr("RULE61VAL2") + StructAss.dr("WOBILLVAL2") + StructAss.dr("PARTREVSVAL2") - StructAss.dr("OTHDEDVAL2"))
                        Else
                            ServTaxRatepayRs2Val = StructAss.dr("RVAL2") + StructAss.dr("RAVAL2") + StructAss.dr("RbVAL2") - (StructAss.dr("Re1Val2") + StructAss.dr("Re2Val2") + StructAss.dr("Re3Val2"))
                            ServTaxRatepayRs2Val = ServTaxRatepayRs2Val + (StructAss.dr("RULE61VAL2") + StructAss.dr("WOBILLVAL2") + StructAss.dr("PARTREVSVAL2") - StructAss.dr("OTHDEDVAL2"))
                        End If
                    Else
                        ServTaxRatepayRs2Val = StructAss.dr("RVAL2") + StructAss.dr("RAVAL2") + StructAss.dr("RbVAL2") - (StructAss.dr("Re1Val2") + StructAss.dr("Re2Val2") + StructAss.dr("Re3Val2"))
                    End If
                    If ServTaxRatepayRs2Val > 0 Then
                        ' This expression leaves out the outer parentheses that the other slots
                        ' use, and it computes the same value.
                        ServTaxRatepayRs6ValPlusRs5Val = Math.Round(ServTaxRatepayRs2Val - ((ServTaxRatepayRs2Val * StructAss.dr("AbateM")) / 100), 0)
                    End If

                    USTDED1 = 0
                    ' The suffix 2 deduction uses PARTREVSVAL2 and is taken off PlusRs5Val.
                    Try
                        If Val(StructAss.dr("LSTAX1").ToString) = 1 Then
                            If Val(StructAss.dr("REVOPT").ToString) = 1 And StructAss.dr("PARTREVSVAL2") > 0 And StructAss.dr("LSTAXRAT1") > 0 Then
                                Dim Tval As Double = Val(StructAss.dr("PARTREVSVAL2").ToString)
                                If Val(StructAss.dr("AbateM").ToString) > 0 Then
                                    USTDED1 = GetRoundedVal((Tval * StructAss.dr("AbateM")) / 100)
                                    USTDED1 = Tval - USTDED1
                                End If
                                USTDED1 = GetRoundedVal((USTDED1 * StructAss.dr("LSTAXRAT1")) / 100)
                                ServTaxRatepayRs6ValPlusRs5Val = ServTaxRatepayRs6ValPlusRs5Val - USTDED1
                            End If
                        End If
                    Catch
                    End Try


                    ' The suffix 1 slot is the last one and feeds PlusRs6Val.
                    If (FinYear = 2012 And StructAss.dr("Month") >= 3) Or FinYear > 2012 Then
                        If ArrForPrt(1)(0) = 2 Then
                            ServTaxRatepayRs1Val = StructAss.dr("RVAL1") + StructAss.dr("RAVAL1") + StructAss.dr("RbVAL1") + StructAss.dr("Re1Val1") - (StructAss.dr("Re2Val1") + StructAss.dr("Re3Val1"))
                            ServTaxRatepayRs1Val = ServTaxRatepayRs1Val + (StructAss.dr("RULE61VAL1") + StructAss.dr("WOBILLVAL1") + StructAss.dr("PARTREVSVAL1") - StructAss.dr("OTHDEDVAL1"))
                        Else
                            ServTaxRatepayRs1Val = StructAss.dr("RVAL1") + StructAss.dr("RAVAL1") + StructAss.dr("RbVAL1") - (StructAss.dr("Re1Val1") + StructAss.dr("Re2Val1") + StructAss.dr("Re3Val1"))
                            ServTaxRatepayRs1Val = ServTaxRatepayRs1Val + (StructAss.dr("RULE61VAL1") + StructAss.dr("WOBILLVAL1") + StructAss.dr("PARTREVSVAL1") - StructAss.dr("OTHDEDVAL1"))
                        End If
                    Else
                        ServTaxRatepayRs1Val = StructAss.dr("RVAL1") + StructAss.dr("RAVAL1") + StructAss.dr("RbVAL1") - (StructAss.dr("Re1Val1") + StructAss.dr("Re2Val1") + StructAss.dr("Re3Val1"))
                    End If
                    If ServTaxRatepayRs1Val > 0 Then
                        ServTaxRatepayRs6ValPlusRs6Val = Math.Round((ServTaxRatepayRs1Val - ((ServTaxRatepayRs1Val * StructAss.dr("AbateM")) / 100)), 0)
                    End If

                    USTDED1 = 0
                    ' The suffix 1 deduction uses PARTREVSVAL1 and is taken off PlusRs6Val. After
                    ' this step all per-rate results for the record are final, and the code below
                    ' only reads them.
                    Try
                        If Val(StructAss.dr("LSTAX1").ToString) = 1 Then
                            If Val(StructAss.dr("REVOPT").ToString) = 1 And StructAss.dr("PARTREVSVAL1") > 0 And StructAss.dr("LSTAXRAT1") > 0 Then
                                Dim Tval As Double = Val(StructAss.dr("PARTREVSVAL1").ToString)
                                If Val(StructAss.dr("AbateM").ToString) > 0 Then
                                    USTDED1 = GetRoundedVal((Tval * StructAss.dr("AbateM")) / 100)
                                    USTDED1 = Tval - USTDED1
                                End If
                                USTDED1 = GetRoundedVal((USTDED1 * StructAss.dr("LSTAXRAT1")) / 100)
                                ServTaxRatepayRs6ValPlusRs6Val = ServTaxRatepayRs6ValPlusRs6Val - USTDED1
                            End If
                        End If
                    Catch
                    End Try


                    ' Rows 9 to 13 group the per-rate amounts into the return's rate columns. The
                    ' grouping depends on the year, on SetupArr(3), and for 2015 on the rebased
                    ' month. ServTaxPayble, the value without a rate suffix, always ends up in row
                    ' 13.
                    If FinYear < 2015 Or (FinYear = 2015 And SetupArr(3) = 1 And (Month = 1 Or Month = 2)) Then
                        ' Under the composition scheme for a service that CheckWorkCont accepts,
                        ' rows 9 and 10 get 0. The remaining slots are folded into row 13
                        ' alongside ServTaxPayble.
                        If (CheckWorkCont(SrvNo) And Val(StructAss.dr("COMPNSCHM").ToString) = 1) Then
                            ' This is the composition branch for the early periods, and adding 0
                            ' leaves rows 9 and 10 unchanged. Row 11 takes the suffix 1 amount and
                            ' row 12 takes suffix 2. Row 13 collects suffixes 6, 5, 4 and 3
                            ' together with ServTaxPayble.
                            ArrForPrt(9)(Month) = ArrForPrt(9)(Month) + 0
                            ArrForPrt(10)(Month) = ArrForPrt(10)(Month) + 0
                            ArrForPrt(11)(Month) = ArrForPrt(11)(Month) + ServTaxRatepayRs6ValPlusRs6Val
                            ArrForPrt(12)(Month) = ArrForPrt(12)(Month) + ServTaxRatepayRs6ValPlusRs5Val
                            ArrForPrt(13)(Month) = ArrForPrt(13)(Month) + (ServTaxRatepayRs6ValPlusRs1Val + ServTaxRatepayRs6ValPlusRs2Val + ServTaxRatepayRs6ValPlusRs3Val + ServTaxRatepayRs6ValPlusRs4Val + ServTaxPayble)
                        Else
                            ' In the standard early layout, row 9 takes suffix 6 and row 10 takes
                            ' suffix 5. Row 11 takes suffixes 1 and 4, and row 12 takes suffixes 2
                            ' and 3.
                            ArrForPrt(9)(Month) = ArrForPrt(9)(Month) + ServTaxRatepayRs6ValPlusRs1Val
                            ArrForPrt(10)(Month) = ArrForPrt(10)(Month) + ServTaxRatepayRs6ValPlusRs2Val
                            ArrForPrt(11)(Month) = ArrForPrt(11)(Month) + (ServTaxRatepayRs6ValPlusRs6Val + ServTaxRatepayRs6ValPlusRs3Val)
                            ArrForPrt(12)(Month) = ArrForPrt(12)(Month) + (ServTaxRatepayRs6ValPlusRs5Val + ServTaxRatepayRs6ValPlusRs4Val)
                            ArrForPrt(13)(Month) = ArrForPrt(13)(Month) + ServTaxPayble
                        End If
                    Else
                        ' This side covers 2015 outside the first branch's two months, 2015 with
                        ' SetupArr(3) other than 1, and every later year. Under composition, row 9
                        ' takes suffix 1, row 11 suffix 2 and row 12 suffix 3. Row 13 takes
                        ' suffixes 6, 5 and 4 with ServTaxPayble, and row 10 is left unchanged.
                        If (CheckWorkCont(SrvNo) And Val(StructAss.dr("COMPNSCHM").ToString) = 1) Then
                            ArrForPrt(9)(Month) = ArrForPrt(9)(Month) + ServTaxRatepayRs6ValPlusRs6Val
                            ArrForPrt(10)(Month) = ArrForPrt(10)(Month) + 0
                            ArrForPrt(11)(Month) = ArrForPrt(11)(Month) + ServTaxRatepayRs6ValPlusRs5Val
                            ArrForPrt(12)(Month) = ArrForPrt(12)(Month) + ServTaxRatepayRs6ValPlusRs4Val
                            ArrForPrt(13)(Month) = ArrForPrt(13)(Month) + (ServTaxRatepayRs6ValPlusRs1Val + ServTaxRatepayRs6ValPlusRs2Val + ServTaxRatepayRs6ValPlusRs3Val + ServTaxPayble)
                        ElseIf (FinYear = 2015 And SetupArr(3) = 2 And (Month = 1)) Then
                            ArrForPrt(9)(Month) = ArrForPrt(9)(Month) + ServTaxRatepayRs6ValPlusRs6Val
                            ArrForPrt(10)(Month) = ArrForPrt(10)(Month) + ServTaxRatepayRs6ValPlusRs1Val
                            ArrForPrt(11)(Month) = ArrForPrt(11)(Month) + (ServTaxRatepayRs6ValPlusRs5Val + ServTaxRatepayRs6ValPlusRs2Val)
                            ArrForPrt(12)(Month) = ArrForPrt(12)(Month) + (ServTaxRatepayRs6ValPlusRs4Val + ServTaxRatepayRs6ValPlusRs3Val)
                            ArrForPrt(13)(Month) = ArrForPrt(13)(Month) + ServTaxPayble

                        Else
                            ' In the default later layout, row 9 takes suffix 1 and row 10 takes
                            ' suffix 2. Row 11 takes suffixes 6 and 5, and row 12 takes suffixes 3
                            ' and 4. In every branch of this block, each of the six suffix amounts
                            ' is added to exactly one of rows 9 to 13, so their sum equals the
                            ' record's total.
                            ArrForPrt(9)(Month) = ArrForPrt(9)(Month) + ServTaxRatepayRs6ValPlusRs6Val
                            ArrForPrt(10)(Month) = ArrForPrt(10)(Month) + ServTaxRatepayRs6ValPlusRs5Val
                            ArrForPrt(11)(Month) = ArrForPrt(11)(Month) + (ServTaxRatepayRs6ValPlusRs1Val + ServTaxRatepayRs6ValPlusRs2Val)
                            ArrForPrt(12)(Month) = ArrForPrt(12)(Month) + (ServTaxRatepayRs6ValPlusRs4Val + ServTaxRatepayRs6ValPlusRs3Val)
                            ArrForPrt(13)(Month) = ArrForPrt(13)(Month) + ServTaxPayble
                        End If
                    End If


                    ' Rows 14 to 16 take stored tax and cess figures without change and print as
                    ' lines (g), (h) and (i).
                    ArrForPrt(14)(Month) = ArrForPrt(14)(Month) + StructAss.dr("StPAy")
                    ArrForPrt(15)(Month) = ArrForPrt(15)(Month) + StructAss.dr("TCess")
                    ArrForPrt(16)(Month) = ArrForPrt(16)(Month) + StructAss.dr("HSECess")
                    ' Row 17 excludes SVal5, which is printed on its own as (k) from row 21.
                    ' Without the subtraction that amount would appear in both (j) and (k).
                    ArrForPrt(17)(Month) = ArrForPrt(17)(Month) + (StructAss.dr("SVal3") - StructAss.dr("SVal5"))
                    ' Rows 18 to 24 copy further stored columns. In the printout, row 18 feeds
                    ' (m), 19 feeds (l), 21 feeds (k), 22 feeds (n), 23 feeds (o) and 24 feeds
                    ' (p).
                    ArrForPrt(18)(Month) = ArrForPrt(18)(Month) + StructAss.dr("SVal1")
                    ArrForPrt(19)(Month) = ArrForPrt(19)(Month) + StructAss.dr("SVal2")
                    ArrForPrt(20)(Month) = ArrForPrt(20)(Month) + StructAss.dr("SVal")
                    ArrForPrt(21)(Month) = ArrForPrt(21)(Month) + StructAss.dr("SVal5")
                    ArrForPrt(22)(Month) = ArrForPrt(22)(Month) + StructAss.dr("SVal4")
                    ArrForPrt(23)(Month) = ArrForPrt(23)(Month) + StructAss.dr("SValAbt")
                    ArrForPrt(24)(Month) = ArrForPrt(24)(Month) + StructAss.dr("SValNet")
                    ' Rows 25 to 30 carry the per-rate taxable values and rows 32 to 37 the
                    ' matching RATEID. Both are passed to PrnOPutRateDet. Within a branch, each
                    ' row in 25 to 30 and its partner in 32 to 37 must stay paired.
                    If FinYear < 2015 Or (FinYear = 2015 And SetupArr(3) = 1) Then
                        ' For 2015 under SetupArr(3) = 1, the split tests the rebased month. In
                        ' the first half, columns 1 and 2 are stored months 1 and 2. In the second
                        ' half they are stored months 7 and 8.
                        If FinYear < 2015 Or (FinYear = 2015 And (Month = 1 Or Month = 2)) Then
                            ' Rows 25 to 30 take suffixes 6, 5, 4, 3, 2 and 1 in that order. Rows
                            ' 32 to 37 take RATEID6 down to RATEID1, so each value row shares its
                            ' suffix with its id row.
                            ArrForPrt(25)(Month) = ArrForPrt(25)(Month) + ServTaxRatepayRs6ValPlusRs1Val
                            ArrForPrt(26)(Month) = ArrForPrt(26)(Month) + ServTaxRatepayRs6ValPlusRs2Val
                            ArrForPrt(27)(Month) = ArrForPrt(27)(Month) + ServTaxRatepayRs6ValPlusRs3Val
                            ArrForPrt(28)(Month) = ArrForPrt(28)(Month) + ServTaxRatepayRs6ValPlusRs4Val
                            ArrForPrt(29)(Month) = ArrForPrt(29)(Month) + ServTaxRatepayRs6ValPlusRs5Val
                            ArrForPrt(30)(Month) = ArrForPrt(30)(Month) + ServTaxRatepayRs6ValPlusRs6Val
                            ArrForPrt(31)(Month) = ArrForPrt(31)(Month) + ServTaxPayble
                            ' Rate ids are assigned, not summed, so the last record read in a
                            ' month decides the id printed for that column.
                            ArrForPrt(32)(Month) = Val(StructAss.dr("RATEID6").ToString)
                            ArrForPrt(33)(Month) = Val(StructAss.dr("RATEID5").ToString)
                            ArrForPrt(34)(Month) = Val(StructAss.dr("RATEID4").ToString)
                            ArrForPrt(35)(Month) = Val(StructAss.dr("RATEID3").ToString)
                            ArrForPrt(36)(Month) = Val(StructAss.dr("RATEID2").ToString)
                            ArrForPrt(37)(Month) = Val(StructAss.dr("RATEID1").ToString)
                            ArrForPrt(38)(Month) = 0
                        Else
                            ' In this rotated layout, row 25 takes suffix 1, and rows 26 to 30
                            ' take suffixes 6 down to 2. The ids in 32 to 37 follow the same
                            ' rotation: RATEID1, then RATEID6 down to RATEID2.
                            ArrForPrt(25)(Month) = ArrForPrt(25)(Month) + ServTaxRatepayRs6ValPlusRs6Val
                            ArrForPrt(26)(Month) = ArrForPrt(26)(Month) + ServTaxRatepayRs6ValPlusRs1Val
                            ArrForPrt(27)(Month) = ArrForPrt(27)(Month) + ServTaxRatepayRs6ValPlusRs2Val
                            ArrForPrt(28)(Month) = ArrForPrt(28)(Month) + ServTaxRatepayRs6ValPlusRs3Val
                            ArrForPrt(29)(Month) = ArrForPrt(29)(Month) + ServTaxRatepayRs6ValPlusRs4Val
                            ArrForPrt(30)(Month) = ArrForPrt(30)(Month) + ServTaxRatepayRs6ValPlusRs5Val
                            ArrForPrt(31)(Month) = ArrForPrt(31)(Month) + ServTaxPayble
                            ArrForPrt(32)(Month) = Val(StructAss.dr("RATEID1").ToString)
                            ArrForPrt(33)(Month) = Val(StructAss.dr("RATEID6").ToString)
                            ArrForPrt(34)(Month) = Val(StructAss.dr("RATEID5").ToString)
                            ArrForPrt(35)(Month) = Val(StructAss.dr("RATEID4").ToString)
                            ArrForPrt(36)(Month) = Val(StructAss.dr("RATEID3").ToString)
                            ArrForPrt(37)(Month) = Val(StructAss.dr("RATEID2").ToString)
                            ArrForPrt(38)(Month) = 0
                        End If
                    ElseIf (FinYear < 2015 Or (FinYear = 2015 And SetupArr(3) = 1 And (Month = 1 Or Month = 2))) Then


                        ArrForPrt(25)(Month) = ArrForPrt(25)(Month) + ServTaxRatepayRs6ValPlusRs6Val
                        ArrForPrt(26)(Month) = ArrForPrt(26)(Month) + ServTaxRatepayRs6ValPlusRs5Val
                        ArrForPrt(27)(Month) = ArrForPrt(27)(Month) + ServTaxRatepayRs6ValPlusRs4Val
                        ArrForPrt(28)(Month) = ArrForPrt(28)(Month) + ServTaxRatepayRs6ValPlusRs3Val
                        ArrForPrt(29)(Month) = ArrForPrt(29)(Month) + ServTaxRatepayRs6ValPlusRs2Val
                        ArrForPrt(30)(Month) = ArrForPrt(30)(Month) + ServTaxRatepayRs6ValPlusRs1Val
                        ArrForPrt(31)(Month) = ArrForPrt(31)(Month) + ServTaxPayble
                        ArrForPrt(32)(Month) = Val(StructAss.dr("RATEID1").ToString)
                        ArrForPrt(33)(Month) = Val(StructAss.dr("RATEID2").ToString)
                        ArrForPrt(34)(Month) = Val(StructAss.dr("RATEID3").ToString)
                        ArrForPrt(35)(Month) = Val(StructAss.dr("RATEID4").ToString)
                        ArrForPrt(36)(Month) = Val(StructAss.dr("RATEID5").ToString)
                        ArrForPrt(37)(Month) = Val(StructAss.dr("RATEID6").ToString)
                        ArrForPrt(38)(Month) = 0

                    ElseIf (FinYear = 2015 And SetupArr(3) = 2 And Month = 1) Then
                        ' This branch leaves the first rate column at 0 and writes -1 in row 32 in
                        ' place of a rate id. The remaining slots shift down by one column.
                        ' PrnOPutRateDet receives the -1 as it stands.
                        ArrForPrt(25)(Month) = ArrForPrt(25)(Month) + 0
                        ' Rows 26 to 30 take suffixes 1 to 5, with RATEID1 to RATEID5 in rows 33
                        ' to 37. In this branch the suffix 6 amount has no row in 25 to 30, while
                        ' row 31 still takes ServTaxPayble.
                        ArrForPrt(26)(Month) = ArrForPrt(26)(Month) + ServTaxRatepayRs6ValPlusRs6Val
                        ArrForPrt(27)(Month) = ArrForPrt(27)(Month) + ServTaxRatepayRs6ValPlusRs5Val
                        ArrForPrt(28)(Month) = ArrForPrt(28)(Month) + ServTaxRatepayRs6ValPlusRs4Val
                        ArrForPrt(29)(Month) = ArrForPrt(29)(Month) + ServTaxRatepayRs6ValPlusRs3Val
                        ArrForPrt(30)(Month) = ArrForPrt(30)(Month) + ServTaxRatepayRs6ValPlusRs2Val
                        ArrForPrt(31)(Month) = ArrForPrt(31)(Month) + ServTaxPayble
                        ArrForPrt(32)(Month) = -1
                        ArrForPrt(33)(Month) = Val(StructAss.dr("RATEID1").ToString)
                        ArrForPrt(34)(Month) = Val(StructAss.dr("RATEID2").ToString)
                        ArrForPrt(35)(Month) = Val(StructAss.dr("RATEID3").ToString)
                        ArrForPrt(36)(Month) = Val(StructAss.dr("RATEID4").ToString)
                        ArrForPrt(37)(Month) = Val(StructAss.dr("RATEID5").ToString)
                        ArrForPrt(38)(Month) = 0
                    ElseIf (FinYear = 2015 And SetupArr(3) = 2) Then
                        ' Rows 25 to 30 take suffixes 1 to 6 in order, matched by RATEID1 to
                        ' RATEID6 in rows 32 to 37.
                        ArrForPrt(25)(Month) = ArrForPrt(25)(Month) + ServTaxRatepayRs6ValPlusRs6Val
                        ArrForPrt(26)(Month) = ArrForPrt(26)(Month) + ServTaxRatepayRs6ValPlusRs5Val
                        ArrForPrt(27)(Month) = ArrForPrt(27)(Month) + ServTaxRatepayRs6ValPlusRs4Val
                        ArrForPrt(28)(Month) = ArrForPrt(28)(Month) + ServTaxRatepayRs6ValPlusRs3Val
                        ArrForPrt(29)(Month) = ArrForPrt(29)(Month) + ServTaxRatepayRs6ValPlusRs2Val
                        ArrForPrt(30)(Month) = ArrForPrt(30)(Month) + ServTaxRatepayRs6ValPlusRs1Val
                        ArrForPrt(31)(Month) = ArrForPrt(31)(Month) + ServTaxPayble
                        ArrForPrt(32)(Month) = Val(StructAss.dr("RATEID1").ToString)
                        ArrForPrt(33)(Month) = Val(StructAss.dr("RATEID2").ToString)
                        ArrForPrt(34)(Month) = Val(StructAss.dr("RATEID3").ToString)
                        ArrForPrt(35)(Month) = Val(StructAss.dr("RATEID4").ToString)
                        ArrForPrt(36)(Month) = Val(StructAss.dr("RATEID5").ToString)
                        ArrForPrt(37)(Month) = Val(StructAss.dr("RATEID6").ToString)
                        ArrForPrt(38)(Month) = 0
                    ElseIf (FinYear < 2016) Then


                        ' Only FinYear 2015 with SetupArr(3) neither 1 nor 2 reaches this branch.
                        ' It uses the same shifted layout as SetupArr(3) = 2 in month 1, with -1
                        ' in row 32.
                        ArrForPrt(25)(Month) = ArrForPrt(25)(Month) + 0
                        ArrForPrt(26)(Month) = ArrForPrt(26)(Month) + ServTaxRatepayRs6ValPlusRs6Val
                        ArrForPrt(27)(Month) = ArrForPrt(27)(Month) + ServTaxRatepayRs6ValPlusRs5Val
                        ArrForPrt(28)(Month) = ArrForPrt(28)(Month) + ServTaxRatepayRs6ValPlusRs4Val
                        ArrForPrt(29)(Month) = ArrForPrt(29)(Month) + ServTaxRatepayRs6ValPlusRs3Val
                        ArrForPrt(30)(Month) = ArrForPrt(30)(Month) + ServTaxRatepayRs6ValPlusRs2Val
                        ArrForPrt(31)(Month) = ArrForPrt(31)(Month) + ServTaxPayble
                        ArrForPrt(32)(Month) = -1
                        ArrForPrt(33)(Month) = Val(StructAss.dr("RATEID1").ToString)
                        ArrForPrt(34)(Month) = Val(StructAss.dr("RATEID2").ToString)
                        ArrForPrt(35)(Month) = Val(StructAss.dr("RATEID3").ToString)
                        ArrForPrt(36)(Month) = Val(StructAss.dr("RATEID4").ToString)
                        ArrForPrt(37)(Month) = Val(StructAss.dr("RATEID5").ToString)
                        ArrForPrt(38)(Month) = 0

                    ElseIf (FinYear = 2016 And Month <= 2 And SetupArr(3) <= 1) Then
                        ' From 2016 with SetupArr(3) <= 1, rebased months 1 and 2 also use the
                        ' shifted layout, with suffixes 1 to 5 in rows 26 to 30 and -1 in row 32.
                        ArrForPrt(25)(Month) = ArrForPrt(25)(Month) + 0
                        ArrForPrt(26)(Month) = ArrForPrt(26)(Month) + ServTaxRatepayRs6ValPlusRs6Val
                        ArrForPrt(27)(Month) = ArrForPrt(27)(Month) + ServTaxRatepayRs6ValPlusRs5Val
                        ArrForPrt(28)(Month) = ArrForPrt(28)(Month) + ServTaxRatepayRs6ValPlusRs4Val
                        ArrForPrt(29)(Month) = ArrForPrt(29)(Month) + ServTaxRatepayRs6ValPlusRs3Val
                        ArrForPrt(30)(Month) = ArrForPrt(30)(Month) + ServTaxRatepayRs6ValPlusRs2Val
                        ArrForPrt(31)(Month) = ArrForPrt(31)(Month) + ServTaxPayble
                        ArrForPrt(32)(Month) = -1
                        ArrForPrt(33)(Month) = Val(StructAss.dr("RATEID1").ToString)
                        ArrForPrt(34)(Month) = Val(StructAss.dr("RATEID2").ToString)
                        ArrForPrt(35)(Month) = Val(StructAss.dr("RATEID3").ToString)
                        ArrForPrt(36)(Month) = Val(StructAss.dr("RATEID4").ToString)
                        ArrForPrt(37)(Month) = Val(StructAss.dr("RATEID5").ToString)


                        '---3rd Qtr-----
                    ElseIf (FinYear = 2016 And Month = 3 And SetupArr(3) <= 1) Then
                        ' Rebased month 3 in 2016 with SetupArr(3) <= 1 uses the straight order,
                        ' with suffixes and ids 1 to 6.
                        ArrForPrt(25)(Month) = ArrForPrt(25)(Month) + ServTaxRatepayRs6ValPlusRs6Val
                        ArrForPrt(26)(Month) = ArrForPrt(26)(Month) + ServTaxRatepayRs6ValPlusRs5Val
                        ArrForPrt(27)(Month) = ArrForPrt(27)(Month) + ServTaxRatepayRs6ValPlusRs4Val
                        ArrForPrt(28)(Month) = ArrForPrt(28)(Month) + ServTaxRatepayRs6ValPlusRs3Val
                        ArrForPrt(29)(Month) = ArrForPrt(29)(Month) + ServTaxRatepayRs6ValPlusRs2Val
                        ArrForPrt(30)(Month) = ArrForPrt(30)(Month) + ServTaxRatepayRs6ValPlusRs1Val
                        ArrForPrt(31)(Month) = ArrForPrt(31)(Month) + ServTaxPayble
                        ArrForPrt(32)(Month) = Val(StructAss.dr("RATEID1").ToString)
                        ArrForPrt(33)(Month) = Val(StructAss.dr("RATEID2").ToString)
                        ArrForPrt(34)(Month) = Val(StructAss.dr("RATEID3").ToString)
                        ArrForPrt(35)(Month) = Val(StructAss.dr("RATEID4").ToString)
                        ArrForPrt(36)(Month) = Val(StructAss.dr("RATEID5").ToString)
                        ArrForPrt(37)(Month) = Val(StructAss.dr("RATEID6").ToString)


                    Else
                        ' Every remaining case uses the straight order and sets row 38 to 0. This
                        ' includes later 2016 months, 2016 with SetupArr(3) above 1, and years
                        ' after 2016.
                        ArrForPrt(25)(Month) = ArrForPrt(25)(Month) + ServTaxRatepayRs6ValPlusRs6Val
                        ArrForPrt(26)(Month) = ArrForPrt(26)(Month) + ServTaxRatepayRs6ValPlusRs5Val
                        ArrForPrt(27)(Month) = ArrForPrt(27)(Month) + ServTaxRatepayRs6ValPlusRs4Val
                        ArrForPrt(28)(Month) = ArrForPrt(28)(Month) + ServTaxRatepayRs6ValPlusRs3Val
                        ArrForPrt(29)(Month) = ArrForPrt(29)(Month) + ServTaxRatepayRs6ValPlusRs2Val
                        ArrForPrt(30)(Month) = ArrForPrt(30)(Month) + ServTaxRatepayRs6ValPlusRs1Val
                        ArrForPrt(31)(Month) = ArrForPrt(31)(Month) + ServTaxPayble
                        ArrForPrt(32)(Month) = Val(StructAss.dr("RATEID1").ToString)
                        ArrForPrt(33)(Month) = Val(StructAss.dr("RATEID2").ToString)
                        ArrForPrt(34)(Month) = Val(StructAss.dr("RATEID3").ToString)
                        ArrForPrt(35)(Month) = Val(StructAss.dr("RATEID4").ToString)
                        ArrForPrt(36)(Month) = Val(StructAss.dr("RATEID5").ToString)
                        ArrForPrt(37)(Month) = Val(StructAss.dr("RATEID6").ToString)
                        ArrForPrt(38)(Month) = 0
                    End If


                    ' These columns are read through Val(...ToString). A null reads as 0, and a
                    ' missing column throws, which drops the rest of this block for that record
                    ' only.
                    Try
                        ' Rows 39 to 43 sum separate adjustment columns month by month. Each value
                        ' goes through Val, so every cell stays numeric.
                        ArrForPrt(39)(Month) = ArrForPrt(39)(Month) + Val(StructAss.dr("RULE61VAL").ToString)
                        ArrForPrt(40)(Month) = ArrForPrt(40)(Month) + Val(StructAss.dr("PARTREVSVAL").ToString)
                        ArrForPrt(41)(Month) = ArrForPrt(41)(Month) + Val(StructAss.dr("OTHDEDVAL").ToString)
                        ' Row 41 sums OTHDEDVAL and REVDED into one figure.
                        ArrForPrt(41)(Month) = ArrForPrt(41)(Month) + Val(StructAss.dr("REVDED").ToString)
                        ArrForPrt(42)(Month) = ArrForPrt(42)(Month) + Val(StructAss.dr("WOBILLVAL").ToString)
                        ArrForPrt(43)(Month) = ArrForPrt(43)(Month) + Val(StructAss.dr("RDCESS").ToString)
                        ' Row 44 holds text. The "0" left by the initial fill is cleared before
                        ' the first description is appended. Descriptions from several records are
                        ' joined with no separator.
                        If ArrForPrt(44)(Month) = "0" Then ArrForPrt(44)(Month) = ""
                        ' For example, descriptions "A" and "B" from two records in the same month
                        ' give "AB".
                        ArrForPrt(44)(Month) = ArrForPrt(44)(Month) & StructAss.dr("OTHDESC").ToString.Trim
                        ' " P.REVERSAL" is added only when the month still has no text and the
                        ' record has no description of its own but does have a REVDED amount.
                        If ArrForPrt(44)(Month) = "" And StructAss.dr("OTHDESC").ToString.Trim = "" And Val(StructAss.dr("REVDED").ToString) > 0 Then
                            ArrForPrt(44)(Month) = ArrForPrt(44)(Month) & " P.REVERSAL"
                        End If

                        ' Row 45 is filled for every year, but line (q) prints it only for 2015
                        ' with SetupArr(3) = 2.
                        ArrForPrt(45)(Month) = ArrForPrt(45)(Month) + Val(StructAss.dr("CESS").ToString)
                        ' KCCESS is read only from FinYear 2016 onward, so row 46 stays zero for
                        ' earlier years.
                        If FinYear >= 2016 Then
                            ArrForPrt(46)(Month) = ArrForPrt(46)(Month) + Val(StructAss.dr("KCCESS").ToString)
                        End If

                    Catch : End Try
                Catch
                    ' On rollback each row is replaced by its snapshot, which also restores the
                    ' SERVTYPE in column 0 of row 1. Later records then add to the restored
                    ' values.
                    For Inc = 1 To ArrForPrt.Length - 1
                        ArrForPrt(Inc) = Snap(Inc)
                    Next
                End Try
            End While
            ' DisposeCmd gets the shared command and reader after the loop has read every record.
            DisposeCmd(StructAss.cmd, StructAss.dr, Nothing)
        Catch : End Try


        ' Clears the "0" filler in row 44, column 1, when no record has written text there.
        If ArrForPrt(44)(1) = "0" Then ArrForPrt(44)(1) = ""


        ' Returns the raw rows before the UpdatedFlg check, so a caller can receive an all-zero
        ' table when nothing was read.
        If GetArrFlg Then
            ' The array is returned without being combined. Rows are indexed from 1, their month
            ' cells run from 1 to Colm, and row 44 holds text.
            Return ArrForPrt
        End If

        ' UpdatedFlg is True when at least one record was read, even if every record was rolled
        ' back.
        If UpdatedFlg Then

            ' MnthWise starts as Nothing, so ReDim Preserve creates it with one entry per row
            ' index. Entry 0 is never filled.
            ReDim Preserve MnthWise(ArrForPrt.Length - 1)
            For Inc = 1 To ArrForPrt.Length - 1
                MnthWise(Inc) = ""
                Clmn = 0
                ' The upper bound comes from each row's own length, so each printed line has three
                ' or six cells, depending on Colm.
                For Month = 1 To ArrForPrt(Inc).Length - 1
                    ' Non-numeric cells, such as the row 44 text, are skipped. Their MnthWise line
                    ' stays empty.
                    If IsNumeric(ArrForPrt(Inc)(Month)) Then
                        ' For example, a row with 1500 in month 1 and 0 in month 2 prints the
                        ' transformed 1500 followed by ten spaces and a dash.
                        If ArrForPrt(Inc)(Month) <> 0 Then
                            MnthWise(Inc) = MnthWise(Inc) + Transform(ArrForPrt(Inc)(Month), "99999999999")
                        Else
                            ' The zero marker is 11 characters, the same width as the
                            ' "99999999999" picture, so the month columns stay aligned.
                            MnthWise(Inc) = MnthWise(Inc) + "          -"
                        End If
                        ' Clmn sums the row's numeric cells across the months and is reset to 0
                        ' for each row.
                        Clmn = Clmn + ArrForPrt(Inc)(Month)
                    End If
                Next
            Next

            ' The recipient section starts on a new page only if provider records (SERVTYPE 1)
            ' exist for the same service and period. The month ranges here must match the main
            ' query.
            If SevType = 2 Then
                ' Quarterly mode repeats the main query's quarter bounds, with SERVTYPE fixed at 1
                ' and SERV set to SrvNo.
                If FinYear = 2012 And SetupArr(3) <= 2 Then
                    If Val(GetValue(StructAss.con, "SELECT COUNT(*) FROM OPUT WHERE  [SERVTYPE] = 1 AND [SERV] = " & SrvNo & " AND [MONTH] >= " & IIf(RHalf = 1, "1", IIf(RHalf = 2, "4", IIf(RHalf = 3, "7", "10"))) & _
                                       " AND [MONTH] <= " & IIf(RHalf = 1, "3", IIf(RHalf = 2, "6", IIf(RHalf = 3, "9", "12"))), True)) > 0 Then aadd(OutStr, PageBrk)
                Else
                    ' Half-year mode repeats the <= 6 or > 6 split. A count above 0 adds PageBrk
                    ' before the recipient heading.
                    If Val(GetValue(StructAss.con, "SELECT COUNT(*) FROM OPUT WHERE  [SERVTYPE] = 1 AND [SERV] = " & SrvNo & " AND [MONTH] " & IIf(RHalf = 1, "<=", ">") & " 6", True)) > 0 Then aadd(OutStr, PageBrk)

                End If
                ' SevType chooses the heading. Any value other than 2 is printed as the provider
                ' section.
                aadd(OutStr, Boldon & "(FOR SERVICE RECEPIENT)" & BoldOff)
            Else
                aadd(OutStr, Boldon & "(FOR SERVICE PROVIDER)" & BoldOff)
            End If
            aadd(OutStr, CompOn & Boldon & "I.   Service Tax Payable" & BoldOff & CompOff)
            ' Each month column is 11 characters wide. The extra 33 dashes, 3 × 11, widen the rule
            ' from three columns to six.
            aadd(OutStr, CompOn & "---------------------------------------------------------------------+---------------------------------" & IIf(FinYear = 2012 And SetupArr(3) <= 2, "", "---------------------------------") + CompOff)
            aadd(OutStr, CompOn & "(a)  Gross amount received/Paid in money                             |" & CompOff)
            ' Lines (a)(1) to (e) print MnthWise 1 to 8 in row order.
            aadd(OutStr, CompOn & "     (1) Against Service Provided                                    |" & MnthWise(1) & CompOff)
            aadd(OutStr, CompOn & "     (2) in advance for service to be provided                       |" & MnthWise(2) & CompOff)
            aadd(OutStr, CompOn & "(b)  Money equivalent of considerations received/(paid) in a form    |" & MnthWise(3) & CompOff)
            aadd(OutStr, CompOn & "     other than money                                                |---------------------------------" & IIf(FinYear = 2012 And SetupArr(3) <= 2, "", "---------------------------------") + CompOff)
            aadd(OutStr, CompOn & "(c)  Value on which service tax is exempt / not payable              |" & CompOff)
            aadd(OutStr, CompOn & "     (1) Amount received against export of service                   |" & MnthWise(4) & CompOff)
            aadd(OutStr, CompOn & "     (2) Amount received/(Paid) towards exempted service             |" & MnthWise(5) & CompOff)
            aadd(OutStr, CompOn & "         (other than export of service, i.e. (1) above)              |" & CompOff)
            aadd(OutStr, CompOn & "     (3) Amount received as/(Paid to) pure agent                     |" & MnthWise(6) & CompOff)
            aadd(OutStr, CompOn & "(d)  Abatement amount claimed                                        |" & MnthWise(7) & CompOff)
            aadd(OutStr, CompOn & "(e)  Taxable Value   (a+b) minus (c+d)                               |" & MnthWise(8) & CompOff)

            aadd(OutStr, CompOn & "---------------------------------------------------------------------|---------------------------------" & IIf(FinYear = 2012 And SetupArr(3) <= 2, "", "---------------------------------") + CompOff)
            aadd(OutStr, CompOn & "(f)  Service tax rate wise breakup of taxable value=(e)              |" & CompOff)


            ' Prints section (f) from rows 25 to 38 and MnthWise. It must run between (e) and (g)
            ' to keep the return's order.
            PrnOPutRateDet(OutStr, ArrForPrt, MnthWise, SrvNo)

            ' Lines (g) to (i) print rows 14 to 16 after the rate breakup added by PrnOPutRateDet.
            aadd(OutStr, CompOn & "(g)  Service tax payable                                             |" & MnthWise(14) & CompOff)
            aadd(OutStr, CompOn & "(h)  Education cess payable (@2% of service tax)                     |" & MnthWise(15) & CompOff)
            aadd(OutStr, CompOn & "(i)  Secondary and higher Education Cess payable @1% of Service Tax  |" & MnthWise(16) & CompOff)
            aadd(OutStr, CompOn & "---------------------------------------------------------------------+---------------------------------" & IIf(FinYear = 2012 And SetupArr(3) <= 2, "", "---------------------------------") + CompOff)


            ' Part II prints the amounts charged, read from rows 17 to 24.
            aadd(OutStr, CompOn & Boldon & "II.  Taxable Amount Charged" & BoldOff & CompOff)
            aadd(OutStr, CompOn & "---------------------------------------------------------------------+---------------------------------" & IIf(FinYear = 2012 And SetupArr(3) <= 2, "", "---------------------------------") + CompOff)
            aadd(OutStr, CompOn & "(j)  Gross amount for which bills/invoices/challans are issued       |" & MnthWise(17) & CompOff)
            aadd(OutStr, CompOn & "     relating to service provided/to be provided                     |" & CompOff)
            aadd(OutStr, CompOn & "     (including export of service and exempted service)              |" & CompOff)
            ' The printed order differs from the row order: (k) reads row 21, (l) row 19 and (m)
            ' row 18.
            aadd(OutStr, CompOn & "(k)  Money equivalent of other consideration charged, if any,        |" & MnthWise(21) & CompOff)
            aadd(OutStr, CompOn & "     in a form other than money                                      |" & CompOff)
            aadd(OutStr, CompOn & "(l)  Amount charged for exported service provided/to be provided     |" & MnthWise(19) & CompOff)
            aadd(OutStr, CompOn & "(m)  Amount charged for exempted service provided/to be provided     |" & MnthWise(18) & CompOff)
            aadd(OutStr, CompOn & "     (other than export of service given at (l) above)               |" & CompOff)
            ' Lines (n), (o) and (p) return to row order with rows 22, 23 and 24.
            aadd(OutStr, CompOn & "(n)  Amount charged as pure agent                                    |" & MnthWise(22) & CompOff)
            aadd(OutStr, CompOn & "(o)  Amount claimed as abatement                                     |" & MnthWise(23) & CompOff)
            aadd(OutStr, CompOn & "(p)  Net taxable amount charged = (j+k) minus (l+m+n+o)              |" & MnthWise(24) & CompOff)
            ' Line (q) is printed only for 2015 with SetupArr(3) = 2, and only from row 45.
            If FinYear = 2015 And SetupArr(3) = 2 Then
                aadd(OutStr, CompOn & "(q)  swach bharat cess payable based on entry (f)                    |" & MnthWise(45) & CompOff)
            End If

            ' This closing rule of Part II is widened to six columns in the same way as the other
            ' rules.
            aadd(OutStr, CompOn & "---------------------------------------------------------------------+---------------------------------" & IIf(FinYear = 2012 And SetupArr(3) <= 2, "", "---------------------------------") + CompOff)
        Else
            ' When nothing was read, the no-data notice is printed only for the provider. The
            ' recipient section adds nothing to OutStr.
            If SevType = 1 Then
                ' When the provider side has no records, the output is a blank line, the notice,
                ' another blank line and then the closing rule.
                aadd(OutStr, "")
                aadd(OutStr, "NO DATA AVAILABLE")
                aadd(OutStr, "")


                aadd(OutStr, CompOn & "---------------------------------------------------------------------+---------------------------------" & IIf(FinYear = 2012 And SetupArr(3) <= 2, "", "---------------------------------") + CompOff)
            End If
        End If


        ' In print mode the result goes out through OutStr, and the return value is always "".
        Return ""
    End Function

End Module
