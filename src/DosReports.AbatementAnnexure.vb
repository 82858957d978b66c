' Builds the abatement annexure for output services in two forms at once: fixed-width report lines
' appended to OutStr, and rows of nine formatted cells collected in a list that the function
' returns. OPUT rows are read in service-then-month order so that a change of service closes the
' group before it. Each group's month lines and name go through ClubSrvDetArr, followed by a
' subtotal. A grand total over all services comes last. TotArr holds the per-service totals and
' ServArr the running grand totals; both are updated from the same row values.
Imports FenraVo.ServCalModule
Partial Module DosReports
    ''' <summary>
    ''' OutStr is passed ByRef and receives every printed line. MArr(3) selects the period to
    ''' report. SpecPrnt is not read in the body. The returned ArrayList holds Object arrays in
    ''' printed order: detail rows, service subtotal rows, and one grand total row at the end.
    ''' </summary>
    Public Function AnxAbate(ByRef OutStr As Object, ByVal MArr As Object, Optional ByVal SpecPrnt As Boolean = False)
        Dim ServArr, MonthArr, NameArr, TempStr, TotArr, TempArr
        Dim AbateRate, SAbVal, NoM As Object
        Dim i As Integer
        ' LServ holds the month of the previous detail row so that a repeated month is printed
        ' blank. It is reset to -1 at each new service.
        Dim LServ As Object = -1
        Dim j As Integer, ServMon, SrvcTax, CessStr As String
        Dim common As New System.Collections.ArrayList

        aadd(OutStr, "")
        aadd(OutStr, CompOn & "Annexure of Output Service Detail (Effect of Abatement)" & CompOff)
        aadd(OutStr, CompOn & "==================================================================================================================================" & CompOff)
        aadd(OutStr, CompOn & "Name of the                  Month(s)          Value of      Value of                Realised         Service tax payable on      " & CompOff)
        aadd(OutStr, CompOn & "taxable service                                 taxable       taxable     Abate         value               column (6)            " & CompOff)
        aadd(OutStr, CompOn & "provided                                        service       service      ment         after  -----------------------------------" & CompOff)
        aadd(OutStr, CompOn & "                                                charged      realised         %     Abatement      Service   Education       Total" & CompOff)

        ' The seventh column heading reads "Cess" up to 2006 and "+SHE Cess" after that, matching
        ' the cess columns summed below.
        If FinYear <= 2006 Then aadd(OutStr, CompOn & "(1)                          (2)                    (3)           (4)       (5)           (6)          Tax        Cess         (7)" & CompOff) Else aadd(OutStr, CompOn & "(1)                          (2)                    (3)           (4)       (5)           (6)          Tax   +SHE Cess         (7)" & CompOff)

        aadd(OutStr, CompOn & "----------------------------------------------------------------------------------------------------------------------------------" & CompOff)

        ' A j value of -1 marks that no service group has started yet, so the first row does not
        ' flush an empty group.
        j = -1
        AbateRate = 0

        'Init Arrays
        NameArr = Nothing
        ' Element 0 of NameArr and MonthArr is a placeholder, because aadd appends. Real entries
        ' start at index 1, which is why the loops and NameArr(1) start there.
        ReDim Preserve NameArr(0)
        MonthArr = Nothing
        ReDim Preserve MonthArr(0)
        ReDim Preserve ServArr(7)
        afill(ServArr, 0, 0)
        ReDim Preserve TotArr(7)
        afill(TotArr, 0, 0)

        NoM = 0
        LServ = -1

        ' Only for 2012 with SetupArr(3) at 2 or less are quarters used. MArr(3) values 1, 2 and 3
        ' select months 1-3, 4-6 and 7-9, and any other value selects 10-12.
        If FinYear = 2012 And SetupArr(3) <= 2 Then
            StructAss.cmd = New OleDb.OleDbCommand("SELECT * FROM OPUT WHERE [MONTH] >= " & IIf(MArr(3) = 1, "1", IIf(MArr(3) = 2, "4", IIf(MArr(3) = 3, "7", "10"))) & " AND [MONTH] <= " & IIf(MArr(3) = 1, "3", IIf(MArr(3) = 2, "6", IIf(MArr(3) = 3, "9", "12"))) & " ORDER BY [SERV],[MONTH]", StructAss.con)
        Else
            ' Otherwise the period is a half year. MArr(3)=1 gives months up to 6, and any other
            ' value gives months 7-12. The ORDER BY is what makes the break on SERV below group
            ' correctly.
            StructAss.cmd = New OleDb.OleDbCommand("SELECT * FROM OPUT WHERE [MONTH] " & IIf(MArr(3) = 1, "<=", ">") & " 6 ORDER BY [SERV],[MONTH]", StructAss.con)
        End If

        StructAss.dr = StructAss.cmd.ExecuteReader
        Dim PrevPrnt As Boolean = False
        While StructAss.dr.Read

            Try
                ' A change in SERV means the previous service's rows are complete.
                If j <> StructAss.dr("Serv") Then

                    ' Flushes the finished group. Its detail lines are combined with its name by
                    ' ClubSrvDetArr, and entries from index 1 are printed.
                    If j <> -1 Then
                        TempArr = ClubSrvDetArr(MonthArr, NameArr, 28)
                        For i = 1 To TempArr.Length - 1
                            aadd(OutStr, CompOn + TempArr(i) + CompOff)
                        Next

                        For i = 1 To NameArr.Length - 1
                        Next
                        ' Both arrays are shrunk back to the single placeholder element so that
                        ' the next service starts empty.
                        Array.Resize(NameArr, 0) : Array.Resize(NameArr, 1)

                        For i = 1 To MonthArr.Length - 1
                        Next
                        Array.Resize(MonthArr, 0)
                        Array.Resize(MonthArr, 1)

                        aadd(OutStr, CompOn & Space(29) & Replicate("-"c, 101) & CompOff)
                        TempStr = Space(29) & "Total :  "
                        TempStr += TrForm(TotArr(1), "99999999999999999", 2)
                        TempStr += TrForm(TotArr(2), "99999999999999", 2) + Space(9)
                        TempStr += TrForm(TotArr(3), "999999999999999", 2)
                        TempStr += TrForm(TotArr(4), "9999999999999", 2)
                        TempStr += TrForm(TotArr(5), "999999999999", 2)
                        TempStr += TrForm(TotArr(6), "999999999999", 2)
                        aadd(OutStr, CompOn + TempStr + CompOff)
                        aadd(OutStr, CompOn & Replicate("-"c, 130) & CompOff)

                        ' Subtotal rows leave the first and abatement-% cells blank and put
                        ' "Total" in the month cell.
                        TempArr = New Object() {"", "Total", TrForm(TotArr(1), "99999999999999999", 2), TrForm(TotArr(2), "99999999999999", 2), "", TrForm(TotArr(3), "999999999999999", 2), TrForm(TotArr(4), "9999999999999", 2), TrForm(TotArr(5), "999999999999", 2), TrForm(TotArr(6), "999999999999", 2)}
                        common.Add(TempArr)
                        ' Per-service totals restart at zero, while ServArr keeps accumulating.
                        ' NoM counts how many groups have been flushed inside the loop.
                        TotArr(1) = 0 : TotArr(2) = 0 : TotArr(3) = 0 : TotArr(4) = 0 : TotArr(5) = 0 : TotArr(6) = 0 : TotArr(7) = 0
                        NoM += 1

                    End If

                    ' The service name comes from PAY, matched on TABID against this row's SERV.
                    aadd(NameArr, GetValue(StructSM.con, "SELECT NAME FROM PAY WHERE TABID = " & CInt(StructAss.dr("SERV")), True))

                    ' PrevPrnt makes only the first returned row of each service carry its name.
                    PrevPrnt = False
                    j = StructAss.dr("Serv")
                    LServ = -1
                End If

                ' The month name is looked up with the month minus one as the index. For example,
                ' month 4 uses MonArr(3), padded to 9 characters. A repeat of the previous row's
                ' month prints 9 spaces instead.
                ServMon = IIf(LServ <> StructAss.dr("Month"), padright(MonArr(StructAss.dr("Month") - 1), 9, " "c), Space(9))
                TempStr = " " & ServMon

                SrvcTax = TrForm(StructAss.dr("SVal") + StructAss.dr("SVal5"), "9999999999999", IIf(LServ <> StructAss.dr("Month"), 4, 3))

                TempStr = TempStr + SrvcTax
                LServ = StructAss.dr("Month")

                ' Realised value is the three receipt columns minus the three deduction columns.
                ' For example, 1000 + 0 + 200 - 100 - 0 - 0 gives 1100.
                SAbVal = StructAss.dr("RVal") + StructAss.dr("RAVal") + StructAss.dr("RbVal") - StructAss.dr("Re1Val") - StructAss.dr("Re2Val") - StructAss.dr("Re3Val")
                'ver 8.0 rule 6(1)
                Try
                    ' These columns may be absent from OPUT. The empty Catch then leaves the value
                    ' from the line above unchanged.
                    SAbVal = SAbVal + (StructAss.dr("RULE61VAL") + StructAss.dr("WOBILLVAL") + StructAss.dr("PARTREVSVAL") - StructAss.dr("OTHDEDVAL"))
                Catch
                End Try
                ' A negative realised value is clamped to 0 before it is printed or totalled.
                SAbVal = IIf(SAbVal > 0, SAbVal, 0)
                TempStr = TempStr + TrForm(SAbVal, "99999999999999", 2)
                TempStr = TempStr + TrForm((StructAss.dr("AbateM")), "   999.99%", 2)
                ' The value after abatement is realised value minus AbVal. Using the 1100 above
                ' with AbVal 660 gives 440.
                TempStr = TempStr + TrForm(SAbVal - StructAss.dr("AbVal"), "99999999999999", 2)
                TempStr = TempStr + TrForm(StructAss.dr("STPay"), "9999999999999", 2)
                ' The cess column sums TCess alone up to 2006, adds HSECess and Cess after that,
                ' and also adds KCCVAL from 2016.
                If FinYear <= 2006 Then
                    CessStr = TrForm(StructAss.dr("TCess"), "999999999999", 2)
                ElseIf FinYear >= 2016 Then
                    CessStr = TrForm(StructAss.dr("TCess") + StructAss.dr("HSECess") + StructAss.dr("Cess") + StructAss.dr("KCCVAL"), "999999999999", 2)
                Else
                    CessStr = TrForm(StructAss.dr("TCess") + StructAss.dr("HSECess") + StructAss.dr("Cess"), "999999999999", 2)
                End If
                TempStr = TempStr + CessStr
                TempStr = TempStr + TrForm(StructAss.dr("TPay"), "999999999999", 2)

                ' The returned row repeats the printed cells, with an empty name after the first
                ' row of the service.
                TempArr = New Object() {IIf(PrevPrnt = False, NameArr(1), ""), ServMon, SrvcTax, TrForm(SAbVal, "99999999999999", 2) _
                                        , TrForm((StructAss.dr("AbateM")), "   999.99%", 2) _
                                        , TrForm(SAbVal - StructAss.dr("AbVal"), "99999999999999", 2) _
                                        , TrForm(StructAss.dr("STPay"), "9999999999999", 2) _
                                        , CessStr _
                                        , TrForm(StructAss.dr("TPay"), "999999999999", 2)}
                If PrevPrnt = False Then PrevPrnt = True
                common.Add(TempArr)

                ' The same values feed TotArr and ServArr. If any step in the row throws, the
                ' outer empty Catch skips the rest of that row, including totals not yet added and
                ' the aadd to MonthArr.
                TotArr(1) = TotArr(1) + (StructAss.dr("SVal") + StructAss.dr("SVal5"))
                TotArr(2) = TotArr(2) + SAbVal
                TotArr(3) = TotArr(3) + (SAbVal - StructAss.dr("AbVal"))
                TotArr(4) = TotArr(4) + StructAss.dr("STPay")
                If FinYear <= 2006 Then
                    TotArr(5) = TotArr(5) + StructAss.dr("TCess")
                Else
                    TotArr(5) = TotArr(5) + (StructAss.dr("TCess") + StructAss.dr("HSECess") + StructAss.dr("Cess"))
                    ' KCCVAL is added to the totals whenever the reader has that column. If it is
                    ' absent, the three-cess sum stands.
                    Try
                        TotArr(5) = TotArr(5) + StructAss.dr("KCCVAL")
                    Catch
                    End Try
                End If
                TotArr(6) = TotArr(6) + StructAss.dr("TPay")

                ServArr(1) = ServArr(1) + (StructAss.dr("SVal") + StructAss.dr("SVal5"))
                ServArr(2) = ServArr(2) + SAbVal
                ServArr(3) = ServArr(3) + (SAbVal - StructAss.dr("AbVal"))
                ServArr(4) = ServArr(4) + StructAss.dr("STPay")
                If FinYear <= 2006 Then
                    ServArr(5) = ServArr(5) + StructAss.dr("TCess")
                Else
                    ServArr(5) = ServArr(5) + (StructAss.dr("TCess") + StructAss.dr("HSECess") + StructAss.dr("Cess"))
                    Try
                        ServArr(5) = ServArr(5) + StructAss.dr("KCCVAL")
                    Catch
                    End Try
                End If
                ServArr(6) = ServArr(6) + StructAss.dr("TPay")

                aadd(MonthArr, TempStr)
            Catch
            End Try

        End While
        ' The last service is flushed after the loop, because no further SERV change occurs to
        ' trigger it.
        TempArr = ClubSrvDetArr(MonthArr, NameArr, 28)
        If Not IsNothing(TempArr) Then
            For i = 1 To TempArr.Length - 1
                aadd(OutStr, CompOn + TempArr(i) + CompOff)
            Next
        End If

        ' The final service subtotal is written only when at least one group was flushed earlier.
        ' With a single service, NoM stays 0 and only the grand total follows its rows. With two
        ' services, NoM is 1 and both get subtotals.
        If j > 0 And NoM > 0 Then
            aadd(OutStr, CompOn & Space(29) & Replicate("-"c, 101) & CompOff)

            TempStr = Space(29) & "Total :  "
            TempStr += TrForm(TotArr(1), "99999999999999999", 2)
            TempStr += TrForm(TotArr(2), "99999999999999", 2) + Space(9)
            TempStr += TrForm(TotArr(3), "999999999999999", 2)
            TempStr += TrForm(TotArr(4), "9999999999999", 2)
            TempStr += TrForm(TotArr(5), "999999999999", 2)
            TempStr += TrForm(TotArr(6), "999999999999", 2)
            aadd(OutStr, CompOn + TempStr + CompOff)

            TempArr = New Object() {"", "Total", TrForm(TotArr(1), "99999999999999999", 2), TrForm(TotArr(2), "99999999999999", 2), "", TrForm(TotArr(3), "999999999999999", 2), TrForm(TotArr(4), "9999999999999", 2), TrForm(TotArr(5), "999999999999", 2), TrForm(TotArr(6), "999999999999", 2)}
            common.Add(TempArr)
        End If

        ' The grand total sums every row read across all services.
        aadd(OutStr, CompOn & Replicate("="c, 130) & CompOff)

        TempStr = padright("TOTAL  :", 38, " "c)
        TempStr += TrForm(ServArr(1), "99999999999999999", 2)
        TempStr += TrForm(ServArr(2), "99999999999999", 2) + Space(9)
        TempStr += TrForm(ServArr(3), "999999999999999", 2)
        TempStr += TrForm(ServArr(4), "9999999999999", 2)
        TempStr += TrForm(ServArr(5), "999999999999", 2)
        TempStr += TrForm(ServArr(6), "999999999999", 2)
        aadd(OutStr, CompOn + TempStr + CompOff)
        aadd(OutStr, CompOn & Replicate("="c, 130) & CompOff)

        ' Unlike the subtotal rows, the grand total row puts "Total" in the first cell and leaves
        ' the month cell blank.
        TempArr = New Object() {"Total", "", TrForm(ServArr(1), "99999999999999999", 2), TrForm(ServArr(2), "99999999999999", 2) _
                                , "", TrForm(ServArr(3), "999999999999999", 2), TrForm(ServArr(4), "9999999999999", 2) _
                                , TrForm(ServArr(5), "999999999999", 2) _
                                , TrForm(ServArr(6), "999999999999", 2)}
        common.Add(TempArr)

        ' The function has no declared return type, so the ArrayList is returned as Object.
        Return common

    End Function
End Module
