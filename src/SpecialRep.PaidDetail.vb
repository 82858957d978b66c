' Fills an HTML report template held in a string with paid amounts and challan details for one
' service, replacing ?...? tokens and tagged sections in place. A SELECT on the CHAL table is
' built first, with a month range that depends on FinYear, SetupArr(3), AssRetType and RHalf; it
' serves only to count matching rows. The figures come from PrntNewPaidDet, whose result holds the
' amount grid, the challan data and, for later setups, per-row amount arrays. When the count is
' above zero, amounts and totals are written and the challan sections are rebuilt through
' Spec_PrepChStr; otherwise placeholders are blanked or a no-data row is inserted. SrcFlag = 1
' drives a compact ?4..? layout, and any other value drives a multi-row ?s..? grid layout.
Partial Module SpecialRep


    ''' <summary>
    ''' OutStr is both the template on entry and the finished text on exit, so every step below
    ''' rewrites it. ToString is called on it before each Replace, which requires it to be
    ''' non-Nothing.
    ''' </summary>
    Public Sub Spec_PrntNewPaidDet(ByVal SrcFlag, ByRef OutStr, ByVal AssVal, ByVal RHalf, ByVal SrvNo, ByVal PrmNo)
        Dim ChArr, ArrFlg As Object
        Dim ChlStr As Object
        Dim ChMomt, I, J As Integer
        Dim SchInd As Object
        Dim CntFlg As Boolean

        ' CntFlg stays False unless the count query finds rows, and it decides between filled and
        ' blank output.
        CntFlg = False : SchInd = -1
        ' ChMomt is the number of period columns: 6 normally, and 3 in the branch below. It sizes
        ' ChArr in the compact layout.
        ChMomt = 6

        If (FinYear = 2012 And SetupArr(3) <= 2) Then
            ChMomt = 3

            If (AssRetType = 1) Then
                ' Quarter mapping: RHalf 1 gives months 1 to 3, 2 gives 4 to 6, 3 gives 7 to 9,
                ' and any other value gives 10 to 12. For example, RHalf = 2 yields [MONTH] >= 4
                ' AND [MONTH] <= 6.
                StructAss.cmd = New OleDb.OleDbCommand("SELECT * FROM CHAL WHERE [SERV] = " & Val(SrvNo) & " AND [MONTH] >= " & IIf(RHalf = 1, "1", IIf(RHalf = 2, "4", IIf(RHalf = 3, "7", "10"))) & " AND [MONTH] <= " & IIf(RHalf = 1, "3", IIf(RHalf = 2, "6", IIf(RHalf = 3, "9", "12"))), StructAss.con)
            Else
                ' Here RHalf is taken directly as one month number.
                StructAss.cmd = New OleDb.OleDbCommand("SELECT * FROM CHAL WHERE [SERV] = " & Val(SrvNo) & " AND [MONTH] = " & Val(RHalf), StructAss.con)
            End If
        Else
            If (AssRetType = 1) Then
                ' RHalf = 1 selects months up to 6, and any other value selects months after 6.
                StructAss.cmd = New OleDb.OleDbCommand("SELECT * FROM CHAL WHERE [SERV] = " & Val(SrvNo) & " AND [MONTH] " & IIf(RHalf = 1, "<=", ">") & " 6", StructAss.con)
            Else
                ' This is the same split, but at month 2.
                StructAss.cmd = New OleDb.OleDbCommand("SELECT * FROM CHAL WHERE [SERV] = " & Val(SrvNo) & " AND [MONTH] " & IIf(RHalf = 1, "<=", ">") & " 2", StructAss.con)
            End If
        End If

        If (SrcFlag = 1) Then
            ReDim Preserve ChArr(ChMomt)
            afill(ChArr, 0, 0)

            Dim ChlArr(2)

            ' Element 0 of the result is the amount grid and element 1 is the challan data for
            ' Spec_PrepChStr. Element 2, read only for later setups, holds one amount array per
            ' row.
            Dim TriData() As Object = PrntNewPaidDet(SrcFlag, "", AssId, RHalf, SrvNo, PrmNo, True)
            ChArr = TriData(0) : ChlArr = TriData(1)

            ' Replacing * turns the stored SELECT into SELECT Count(*) with the same filter. Only
            ' whether the count exceeds zero matters here.
            If (Val(GetValue(StructAss.con, StructAss.cmd.CommandText.Replace("*", "Count(*)"), True)) > 0) Then CntFlg = True

            If (CntFlg) Then

                ' Later setups are FinYear 2012 with SetupArr(3) at least 2, or any later year.
                ' They fill several token rows, while earlier ones fill only row a.
                If ((FinYear = 2012 And SetupArr(3) >= 2) Or FinYear > 2012) Then
                    Dim ChlJArr : ChlJArr = TriData(2)

                    For K As Integer = 0 To ChlJArr.Length - 1
                        ' Row index maps to a token letter: 0 to a, 1 to e, 3 to g, 4 to h, and 2
                        ' or any index above 4 to f. For example, K = 1 and J = 3 targets ?4e3?.
                        ArrFlg = IIf(K = 0, "a", IIf(K = 1, "e", IIf(K = 3, "g", IIf(K = 4, "h", "f"))))
                        For J = 1 To ChlJArr(K).Length - 1
                            If (ChlJArr(K)(J) <> 0) Then
                                OutStr = OutStr.ToString().Replace("?4" & ArrFlg & J & "?", Transform(ChlJArr(K)(J), "99999999999"))
                            Else
                                OutStr = OutStr.ToString().Replace("?4" & ArrFlg & J & "?", "-")
                            End If
                            ' Slot 0 of each row collects the row total, added onto whatever it
                            ' already held.
                            ChlJArr(K)(0) += ChlJArr(K)(J)
                        Next
                        ' The row total goes into the column-4 token, for example ?4a4?.
                        OutStr = OutStr.ToString().Replace("?4" & ArrFlg & "4?", ChlJArr(K)(0))
                    Next
                Else
                    ' In the single-row layout only ?4a1? through ?4a<n>? are filled, and ChlStr
                    ' sums that row.
                    ArrFlg = "" : ChlStr = 0
                    For J = 1 To ChArr.Length - 1
                        If (ChArr(J) <> 0) Then
                            OutStr = OutStr.ToString().Replace("?4a" & J & "?", Transform(ChArr(J), "99999999999"))
                        Else
                            OutStr = OutStr.ToString().Replace("?4a" & J & "?", "-")
                        End If
                        ChlStr += ChArr(J)
                    Next
                End If

                Dim ChlAmt As String = ""
                ' Each GetHtmTableInfo result is used this way: element 1 goes to Spec_PrepChStr,
                ' and elements 2 and 3 are the text before and after the tagged section. X(2) &
                ' new & X(3) therefore swaps out that section.
                Dim Ch1Amt : Ch1Amt = GetHtmTableInfo("<chlamt1>", "</chlamt1>", OutStr)
                Dim ChlBph As String = "" : Dim ChlMnth As String = ""
                Dim ChlNo : ChlNo = GetHtmTableInfo("<chlno1>", "</chlno1>", OutStr)
                Dim ChlDate : ChlDate = GetHtmTableInfo("<chldate1>", "</chldate1>", OutStr)

                ' Spec_PrepChStr fills ChlBph, ChlMnth and ChlAmt by reference, using the challan
                ' data and the section contents.
                Spec_PrepChStr(ChlArr, ChlBph, ChlMnth, ChlNo(1), ChlDate(1), ChlAmt, Ch1Amt(1))

                OutStr = ChlNo(2) & ChlBph & ChlNo(3)
                ' The date section is located again because OutStr was just rebuilt, and the
                ' earlier split no longer matches it.
                ChlDate = GetHtmTableInfo("<chldate1>", "</chldate1>", OutStr)
                OutStr = ChlDate(2) & ChlMnth & ChlDate(3)

                If ((FinYear = 2012 And SetupArr(3) >= 2) Or FinYear > 2012) Then
                    Ch1Amt = GetHtmTableInfo("<chlamt1>", "</chlamt1>", OutStr)

                    ' The amount section is spliced only when element 2 is not Nothing.
                    If Not IsNothing(Ch1Amt(2)) Then OutStr = Ch1Amt(2) & ChlAmt & Ch1Amt(3)
                End If
            Else
                ' With no matching rows, every amount token for letters a to h is blanked in each
                ' column, and plain labels go into the challan heading tokens.
                ChlStr = 0
                For J = 1 To ChArr.Length - 1
                    OutStr = OutStr.ToString().Replace("?4a" & J & "?", "")
                    OutStr = OutStr.ToString().Replace("?4b" & J & "?", "")
                    OutStr = OutStr.ToString().Replace("?4c" & J & "?", "")
                    OutStr = OutStr.ToString().Replace("?4d" & J & "?", "")
                    OutStr = OutStr.ToString().Replace("?4e" & J & "?", "")
                    OutStr = OutStr.ToString().Replace("?4f" & J & "?", "")
                    OutStr = OutStr.ToString().Replace("?4g" & J & "?", "")
                    OutStr = OutStr.ToString().Replace("?4h" & J & "?", "")
                    ChlStr += ChArr(J)
                Next

                OutStr = OutStr.ToString().Replace("?chlnos1?", "Challan Nos")
                OutStr = OutStr.ToString().Replace("?chldate1?", "Challan Date")

                ' Only the total tokens for letters a to f are cleared here.
                OutStr = OutStr.ToString().Replace("?4a4?", "") : OutStr = OutStr.ToString().Replace("?4b4?", "") : OutStr = OutStr.ToString().Replace("?4c4?", "") : OutStr = OutStr.ToString().Replace("?4d4?", "") : OutStr = OutStr.ToString().Replace("?4e4?", "") : OutStr = OutStr.ToString().Replace("?4f4?", "")
                OutStr = OutStr.ToString().Replace("?chlamt1?", "Challan Amount")
                OutStr = OutStr.ToString().Replace("?a?", "(a)") : OutStr = OutStr.ToString().Replace("?b?", "(b)") : OutStr = OutStr.ToString().Replace("?c?", "(c)")
            End If

        Else
            ReDim Preserve ChArr(26)

            For I = 1 To ChArr.Length - 1
                AddBlankObjInArr(ChArr, ChMomt, I, 0)
            Next

            Dim ChlArr(2)
            Dim TriData() As Object = PrntNewPaidDet(SrcFlag, "", AssId, RHalf, SrvNo, PrmNo, True)

            ChArr = TriData(0)
            ChlArr = TriData(1)

            ' The same row-count test as the compact layout decides between filled grid and
            ' no-data row.
            If (Val(GetValue(StructAss.con, StructAss.cmd.CommandText.Replace("*", "Count(*)"), True)) > 0) Then CntFlg = True

            If (CntFlg) Then

                ' ArrFlg is reused as an array with one entry per grid row, and each entry is
                ' reset to an empty string.
                ReDim Preserve ArrFlg(ChArr.Length)

                For I = 1 To ChArr.Length - 1
                    ArrFlg(I) = ""
                    ' ChlStr restarts for each row and totals that row's numeric cells.
                    ChlStr = 0
                    For J = 1 To ChArr(I).Length - 1
                        If (IsNumeric(ChArr(I)(J)) = True) Then
                            If (ChArr(I)(J) <> 0) Then
                                ' The token is ?s<row><column>?, so row 5 column 2 is ?s52?. Rows
                                ' 39 and 48 add an n, giving for example ?sn392?.
                                OutStr = OutStr.ToString().Replace("?s" & IIf(I = 39 Or I = 48, "n", "") & I & J & "?", Transform(ChArr(I)(J), "99999999999"))
                            Else
                                OutStr = OutStr.ToString().Replace("?s" & IIf(I = 39 Or I = 48, "n", "") & I & J & "?", "-")
                            End If
                            ChlStr += ChArr(I)(J)
                        Else
                            ' Non-numeric cells are written as trimmed text and left out of the
                            ' row total.
                            OutStr = OutStr.ToString().Replace("?s" & I & J & "?", ChArr(I)(J).ToString().Trim())
                        End If
                    Next

                    If (ChlStr <> 0) Then
                        ' The row total goes into ?s<row>4?, or a dash when it is zero.
                        OutStr = OutStr.ToString().Replace("?s" & I & "4?", Transform(ChlStr, "99999999999"))
                    Else
                        OutStr = OutStr.ToString().Replace("?s" & I & "4?", "-")
                    End If
                Next

                If ((FinYear = 2012 And SetupArr(3) >= 2) Or FinYear > 2012) Then

                    ' Within this branch the size is 3 only for FinYear 2012 with SetupArr(3)
                    ' exactly 2, otherwise 6. Slot 0 holds the group total and slots 1 to n hold
                    ' the columns.
                    Dim StotAmt(IIf(FinYear = 2012 And SetupArr(3) <= 2, 3, 6)) As Double

                    For I = 1 To StotAmt.Length - 1
                        ' Group s sums rows 1, 2, 24, 3, 4, 27 and 30 per column. For example,
                        ' values 10 and 5 in rows 1 and 24 of column 2, with zeros elsewhere, put
                        ' 15 into ?stot12? and add 15 to slot 0.
                        StotAmt(I) = ChArr(1)(I) + ChArr(2)(I) + ChArr(24)(I) + ChArr(3)(I) + ChArr(4)(I) + ChArr(27)(I) + ChArr(30)(I)
                        StotAmt(0) += StotAmt(I)
                        OutStr = OutStr.ToString().Replace("?stot1" & I & "?", StotAmt(I))
                    Next

                    OutStr = OutStr.ToString().Replace("?stot14?", StotAmt(0))
                    ' ReDim without Preserve at the same upper bound zeroes every slot, so the
                    ' next group's total in slot 0 starts from zero instead of carrying over.
                    ReDim StotAmt(StotAmt.Length - 1)
                    'E 
                    For I = 1 To StotAmt.Length - 1
                        StotAmt(I) = ChArr(5)(I) + ChArr(6)(I) + ChArr(25)(I) + ChArr(7)(I) + ChArr(8)(I) + ChArr(28)(I) + ChArr(31)(I)
                        StotAmt(0) += StotAmt(I)
                        OutStr = OutStr.ToString().Replace("?etot1" & I & "?", StotAmt(I))
                    Next

                    OutStr = OutStr.ToString().Replace("?etot14?", StotAmt(0))
                    ReDim StotAmt(StotAmt.Length - 1)
                    'SH
                    For I = 1 To StotAmt.Length - 1
                        StotAmt(I) = ChArr(9)(I) + ChArr(10)(I) + ChArr(26)(I) + ChArr(11)(I) + ChArr(12)(I) + ChArr(29)(I) + ChArr(32)(I)
                        StotAmt(0) += StotAmt(I)
                        OutStr = OutStr.ToString().Replace("?shtot1" & I & "?", StotAmt(I))
                    Next

                    OutStr = OutStr.ToString().Replace("?shtot14?", StotAmt(0))
                    ReDim StotAmt(StotAmt.Length - 1)
                    'K
                    For I = 1 To StotAmt.Length - 1
                        ' Six consecutive rows, 43 to 48, make up this group.
                        StotAmt(I) = ChArr(43)(I) + ChArr(44)(I) + ChArr(45)(I) + ChArr(46)(I) + ChArr(47)(I) + ChArr(48)(I)
                        StotAmt(0) += StotAmt(I)
                        OutStr = OutStr.ToString().Replace("?ktot1" & I & "?", StotAmt(I))
                    Next

                    OutStr = OutStr.ToString().Replace("?ktot14?", StotAmt(0))
                    ReDim StotAmt(StotAmt.Length - 1)
                    'Total 
                    For I = 1 To StotAmt.Length - 1
                        ' Eleven rows are summed per column for the overall ?otot<col>? tokens,
                        ' and their grand total goes to ?otot4?.
                        StotAmt(I) = ChArr(14)(I) + ChArr(15)(I) + ChArr(16)(I) + ChArr(17)(I) + ChArr(18)(I) + ChArr(19)(I) + ChArr(22)(I) + ChArr(20)(I) + ChArr(21)(I) + ChArr(33)(I) + ChArr(23)(I)
                        StotAmt(0) += StotAmt(I)
                        OutStr = OutStr.ToString().Replace("?otot" & I & "?", StotAmt(I))
                    Next

                    OutStr = OutStr.ToString().Replace("?otot4?", StotAmt(0))

                    ' Row 34 column 1 is written as a single value and is not part of any group
                    ' sum.
                    OutStr = OutStr.ToString().Replace("?so231?", ChArr(34)(1))
                    ReDim StotAmt(StotAmt.Length - 1)

                    ' The remaining three groups follow the same pattern: rows 35 to 39, rows 40
                    ' to 42, and rows 49 to 52, each with its own token prefix.
                    For I = 1 To StotAmt.Length - 1
                        StotAmt(I) = ChArr(35)(I) + ChArr(36)(I) + ChArr(37)(I) + ChArr(38)(I) + ChArr(39)(I)
                        StotAmt(0) += StotAmt(I)
                        OutStr = OutStr.ToString().Replace("?sbtot1" & I & "?", StotAmt(I))
                    Next

                    OutStr = OutStr.ToString().Replace("?sbtot14?", StotAmt(0))
                    ReDim StotAmt(StotAmt.Length - 1)

                    For I = 1 To StotAmt.Length - 1
                        StotAmt(I) = ChArr(40)(I) + ChArr(41)(I) + ChArr(42)(I)
                        StotAmt(0) += StotAmt(I)
                        OutStr = OutStr.ToString().Replace("?stot" & I & "?", StotAmt(I))
                    Next

                    OutStr = OutStr.ToString().Replace("?stot4?", StotAmt(0))
                    ReDim StotAmt(StotAmt.Length - 1)

                    For I = 1 To StotAmt.Length - 1
                        StotAmt(I) = ChArr(49)(I) + ChArr(50)(I) + ChArr(51)(I) + ChArr(52)(I)
                        StotAmt(0) += StotAmt(I)
                        OutStr = OutStr.ToString().Replace("?ktot" & I & "?", StotAmt(I))
                    Next

                    OutStr = OutStr.ToString().Replace("?ktot4?", StotAmt(0))

                End If

                'Challan details 
                Dim ChBph As String = "" : Dim ChMnth As String = "" : Dim ChlAmt As String = ""

                ' The grid layout rebuilds the <chlno2>, <chldate2> and <chlamt2> sections with
                ' the same splice pattern as the compact layout, re-locating each section after
                ' every rebuild.
                Dim ChlnoArr : ChlnoArr = GetHtmTableInfo("<chlno2>", "</chlno2>", OutStr)
                Dim ChlDateArr : ChlDateArr = GetHtmTableInfo("<chldate2>", "</chldate2>", OutStr)
                Dim Ch2Bph : Ch2Bph = GetHtmTableInfo("<chlamt2>", "</chlamt2>", OutStr)

                Spec_PrepChStr(ChlArr, ChBph, ChMnth, ChlnoArr(1), ChlDateArr(1), ChlAmt, Ch2Bph(1))
                OutStr = ChlnoArr(2) & ChBph & ChlnoArr(3)
                ChlDateArr = GetHtmTableInfo("<chldate2>", "</chldate2>", OutStr)
                OutStr = ChlDateArr(2) & ChMnth & ChlDateArr(3)

                If ((FinYear = 2012 And SetupArr(3) >= 2) Or FinYear > 2012) Then
                    Ch2Bph = GetHtmTableInfo("<chlamt2>", "</chlamt2>", OutStr)
                    OutStr = Ch2Bph(2) & ChlAmt & Ch2Bph(3)
                End If
            Else
                ' With no rows, the whole <taxpaidtable2> section is replaced by a single row
                ' spanning 8 columns that shows NoDataAvlStr.
                Dim TabStr : TabStr = GetHtmTableInfo("<taxpaidtable2>", "</taxpaidtable2>", OutStr)
                OutStr = TabStr(2) & "<tr><td colspan=""8"">" & NoDataAvlStr & "</td></tr>" & TabStr(3)
            End If
        End If
    End Sub


End Module
