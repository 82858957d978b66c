' Fills an HTML template, passed by reference as OutStr, with one service's figures for one
' period: per-month cells, row totals and derived totals, all taken from the grid that
' PrntNewPayDet returns. The period is a quarter with three month columns when FinYear is 2012 and
' SetupArr(3) is at most 2, and a half-year with six columns otherwise; RHalf selects which
' quarter or half. A count on the OPUT table decides whether the figures are filled in or the
' <servoptable> section is replaced by a no-data row. Sections between marker tags are cut out
' with GetHtmTableInfo, whose result is used as inner text (1), text before (2) and text after
' (3). Repeated rows are built by copying that inner text and then reassembling the string.
Partial Module SpecialRep
    Public Sub Spec_PrntNewPayDet(ByRef OutStr As Object, ByVal AssVal As Integer, ByVal RHalf As Integer, ByVal SrvNo As Integer, ByVal PrmNo As Integer, ByVal SevType As Integer)
        Dim RowArr As Object
        Dim TstStr(38) As Object
        Dim finr As Object
        Dim i As Integer, k As Integer, j As Integer
        Dim FirstRate As Boolean = False
        Dim TotSerTax As Double = 0
        Dim RateRow As Object
        Dim RowCnt As Integer
        Dim finr3 As String
        Dim finr1 As Object
        Dim finrDt() As Double, finrAmt() As Double
        Dim finr2 As Double
        ' i is the number of month columns: 3 for a 2012 quarter when SetupArr(3) is at most 2,
        ' otherwise 6. The same test later sizes finrDt and finrAmt.
        i = IIf(FinYear = 2012 And SetupArr(3) <= 2, 3, 6)
        For k = 1 To TstStr.Length - 1
            AddBlankObjInArr(TstStr, i, k, 0)
        Next k
        FirstRate = False
        ' TstStr is replaced by the grid from PrntNewPayDet and read as TstStr(row)(column), with
        ' columns counted from 1. The filled branch reads rows up to 44, so the grid needs at
        ' least 45 rows.
        TstStr = PrntNewPayDet("", AssId, RHalf, SrvNo, PrmNo, SevType, True)

        'if there is 1 in first half.
        If FinYear = 2012 And SetupArr(3) <= 2 Then
            ' RHalf 1 to 4 picks a quarter of months; for example, RHalf = 3 counts OPUT rows with
            ' MONTH from 7 to 9. Any match for this service and type sets FirstRate.
            If Val(GetValue(StructAss.con, "SELECT COUNT(*) FROM OPUT WHERE [SERVTYPE] = " & SevType & " AND [SERV] = " & SrvNo & " AND [MONTH] >= " & IIf(RHalf = 1, "1", IIf(RHalf = 2, "4", IIf(RHalf = 3, "7", "10"))) & " AND [MONTH] <= " & IIf(RHalf = 1, "3", IIf(RHalf = 2, "6", IIf(RHalf = 3, "9", "12"))), True)) > 0 Then FirstRate = True
        Else
            ' Here RHalf = 1 means months 1 to 6, and any other value means months 7 to 12.
            If Val(GetValue(StructAss.con, "SELECT COUNT(*) FROM OPUT WHERE [SERVTYPE] = " & SevType & " AND [SERV] = " & SrvNo & " AND [MONTH] " & IIf(RHalf = 1, "<=", ">") & " 6", True)) > 0 Then FirstRate = True
        End If


        If FirstRate = True Then
            ' RowArr starts as Nothing. The ReDim gives it one slot per grid row, so the loop
            ' below visits every row index.
            ReDim Preserve RowArr(TstStr.Length - 1)
            ' And binds tighter than Or, so this reads as (FinYear 2012 with SetupArr(3) at least
            ' 2) or any later year. When SetupArr(3) is exactly 2 in 2012, this block and the
            ' three-column layout both apply.
            If FinYear = 2012 And SetupArr(3) >= 2 Or FinYear > 2012 Then
                finr1 = GetHtmTableInfo("<provider>", "</provider>", OutStr)
                ' For type 2 the <provider> section is dropped and the text around it is kept, but
                ' only when text before it was found.
                If SevType = 2 Then
                    If Not IsNothing(finr1(2)) Then OutStr = finr1(2) & finr1(3)
                Else
                    '--Prepare New sartyp--
                    Dim NewSatTyp As String = finr1(2) & finr1(1)
                    ' <recepient> is searched only in the text after the provider section. The
                    ' result keeps the text up to and including the provider inner text, then the
                    ' text after the recipient section, so whatever lay between the two sections
                    ' is dropped too.
                    finr1 = GetHtmTableInfo("<recepient>", "</recepient>", finr1(3))
                    If Not IsNothing(finr1(3)) Then OutStr = NewSatTyp & finr1(3)
                End If
            End If
            ' Rows 9 to 13 and 25 to 38 are not written as plain rows here. Rows 25 to 31 are
            ' written later as rate rows, and rows 32 to 38 only supply rate lookup keys.
            For k = 1 To RowArr.Length - 1
                RowArr(k) = ""
                finr = 0
                'REVERSE CHARGE CONDITION
                If ((k >= 9 And k <= 13) Or (k >= 25 And k <= 38)) Then
                    'skip 
                Else
                    For j = 1 To TstStr(k).Length - 1
                        If IsNumeric(TstStr(k)(j)) Then
                            If TstStr(k)(j) <> 0 Then
                                ' Placeholders join row and column, so row 5, column 2 fills
                                ' ?352?. Non-zero values are formatted through Transform, and
                                ' zeros show as a dash.
                                OutStr = OutStr.ToString.Replace("?3" & k & j & "?", Transform(TstStr(k)(j), "99999999999"))
                            Else
                                OutStr = OutStr.ToString.Replace("?3" & k & j & "?", "-")
                            End If
                            ' Only numeric cells add to the row total, which then goes into ?3k4?,
                            ' for example ?354? for row 5.
                            finr = finr + TstStr(k)(j)
                        End If
                    Next j
                    OutStr = OutStr.ToString.Replace("?3" & k & "4?", finr)
                End If
            Next k
            If FinYear = 2012 And SetupArr(3) >= 2 Or FinYear >= 2013 Then
                'Date Region ???????????????????????????????????????????????????//
                ReDim finrDt(IIf(FinYear = 2012 And SetupArr(3) <= 2, 3, 6))
                For k = 1 To finrDt.Length - 1
                    ' Row 4 counts toward finrDt for type 2 and toward finrAmt for other types, so
                    ' it is never added to both.
                    If SevType = 2 Then
                        '//For Service Provider ??????????????????????????????????//
                        finrDt(k) = TstStr(1)(k) + TstStr(2)(k) + TstStr(39)(k) + TstStr(42)(k) + TstStr(3)(k) + TstStr(40)(k) + TstStr(4)(k)
                    Else
                        '//For Service Recepient ??????????????????????????????????//
                        finrDt(k) = TstStr(1)(k) + TstStr(2)(k) + TstStr(39)(k) + TstStr(42)(k) + TstStr(3)(k) + TstStr(40)(k)
                    End If
                    'Date Region ???????????????????????????????????????????????????//
                    finrDt(0) = finrDt(0) + finrDt(k)
                    OutStr = OutStr.ToString.Replace("?t1" & k & "?", finrDt(k))
                Next k
                OutStr = OutStr.ToString.Replace("?t14?", finrDt(0))
                ReDim finrAmt(IIf(FinYear = 2012 And SetupArr(3) <= 2, 3, 6))
                For k = 1 To finrDt.Length - 1
                    'Ammount Region ???????????????????????????????????????????//
                    If SevType = 2 Then
                        '//For Service Provider ??????????????????????????????????//
                        finrAmt(k) = TstStr(5)(k) + TstStr(6)(k) + TstStr(7)(k) + TstStr(41)(k)
                    Else
                        '//For Service Recepient ??????????????????????????????????//
                        finrAmt(k) = TstStr(4)(k) + TstStr(5)(k) + TstStr(6)(k) + TstStr(7)(k) + TstStr(41)(k)
                    End If
                    'Ammount Region ???????????????????????????????????????????//
                    finrAmt(0) = finrAmt(0) + finrAmt(k)
                    OutStr = OutStr.ToString.Replace("?t2" & k & "?", finrAmt(k))
                Next k
                OutStr = OutStr.ToString.Replace("?t24?", finrAmt(0))
                ' ?3441? takes the first column of row 44 as it is, with no formatting and no dash
                ' for zero.
                OutStr = OutStr.ToString.Replace("?3441?", TstStr(44)(1))
                For k = 1 To finrDt.Length - 1
                    ' The third line holds the per-column difference: with finrDt(1) = 500 and
                    ' finrAmt(1) = 200, ?t31? becomes 300. ?t34? gets the difference of the two
                    ' grand totals.
                    OutStr = OutStr.ToString.Replace("?t3" & k & "?", finrDt(k) - finrAmt(k))
                Next
                OutStr = OutStr.ToString.Replace("?t34?", finrDt(0) - finrAmt(0))
                ' The summary rate cells are shown blank, as a single HTML space.
                OutStr = OutStr.Replace("?ssrate?", HtmlSpace(1))
                OutStr = OutStr.Replace("?sedrate?", HtmlSpace(1))
                OutStr = OutStr.Replace("?ssherate?", HtmlSpace(1))
                OutStr = OutStr.Replace("?ssbrate?", HtmlSpace(1))
                OutStr = OutStr.Replace("?skrate?", HtmlSpace(1))
                '--Means Withdraw row--
                For j = 1 To 4
                    ' In this block the withdraw row cells ?s391? to ?s394? always show a dash.
                    OutStr = OutStr.ToString.Replace("?s39" & j & "?", "-")
                Next j
                finr = 0.0
                For k = 1 To finrDt.Length - 1
                    ' ?t4k? is row 14 minus row 43 for each column, and ?t44? is the sum of those
                    ' differences.
                    OutStr = OutStr.ToString.Replace("?t4" & k & "?", TstStr(14)(k) - TstStr(43)(k))
                    finr = finr + (TstStr(14)(k) - TstStr(43)(k))
                Next
                OutStr = OutStr.ToString.Replace("?t44?", finr)
            End If
            RowCnt = 1
            ' The <raterow> inner text is a template, copied once for each row from 25 to 31 whose
            ' total is non-zero.
            RateRow = GetHtmTableInfo("<raterow>", "</raterow>", OutStr)
            finr3 = ""
            For k = 25 To 31
                finr2 = 0
                For j = 1 To TstStr(k).Length - 1
                    finr2 = finr2 + TstStr(k)(j)
                Next
                If finr2 <> 0 Then
                    finr3 = finr3 + RateRow(1)
                    Dim StExDate As Integer = 0
                    Dim EnExDate As Integer = 0
                    '--For Replacing Value in ?srate? start from. 
                    For EnExDate = 1 To TstStr(k + 7).Length - 1
                        ' StExDate ends as the last positive value in row k + 7 (rows 32 to 38),
                        ' scanning columns left to right. It stays 0 if none is found.
                        If TstStr(k + 7)(EnExDate) > 0 Then
                            StExDate = TstStr(k + 7)(EnExDate)
                        End If
                    Next EnExDate
                    Dim RateDet() As Object = {0, 0, 0, 0, 0}
                    If FinYear >= 2016 Then
                        ' Without such a value, rates come from PAY for this service; otherwise
                        ' they come from STAXRATE, using the found value as TABID. From FinYear
                        ' 2016 five rates are read and five placeholders are filled.
                        If StExDate = 0 Then
                            RateDet = GetValue(StructSM.con, "SELECT STRATE,ECRATE,SHERATE,SBC,KC FROM PAY WHERE TABID = " & SrvNo, True)
                        Else
                            RateDet = GetValue(StructSM.con, "SELECT STRATE,ECRATE,SHERATE,SBCRATE,KCCRATE FROM STAXRATE WHERE TABID = " & StExDate, True)
                        End If
                        ' Replace runs over all of finr3, but earlier copies are already filled,
                        ' so only the copy just appended still has placeholders to change.
                        finr3 = finr3.Replace("?srate?", Transform(RateDet(0), "9999999.99") & " %")
                        finr3 = finr3.Replace("?edrate?", Transform(RateDet(1), "9999999.99") & " %")
                        finr3 = finr3.Replace("?sherate?", Transform(RateDet(2), "9999999.99") & " %")
                        finr3 = finr3.Replace("?sbrate?", Transform(RateDet(3), "9999999.99") & " %")
                        finr3 = finr3.Replace("?krate?", Transform(RateDet(4), "9999999.99") & " %")
                    Else
                        If StExDate = 0 Then
                            RateDet = GetValue(StructSM.con, "SELECT STRATE,ECRATE,SHERATE FROM PAY WHERE TABID = " & SrvNo, True)
                        Else
                            RateDet = GetValue(StructSM.con, "SELECT STRATE,ECRATE,SHERATE,SBCRATE FROM STAXRATE WHERE TABID = " & StExDate, True)
                        End If
                        finr3 = finr3.Replace("?srate?", Transform(RateDet(0), "9999999.99") & " %")
                        finr3 = finr3.Replace("?edrate?", Transform(RateDet(1), "9999999.99") & " %")
                        finr3 = finr3.Replace("?sherate?", Transform(RateDet(2), "9999999.99") & " %")
                        ' Before 2016 the PAY query returns three values, so ?sbrate? becomes zero
                        ' in that case; the STAXRATE query supplies a fourth value.
                        If RateDet.Length > 3 Then finr3 = finr3.Replace("?sbrate?", Transform(RateDet(3), "9999999.99") & " %") Else finr3 = finr3.Replace("?sbrate?", Transform(0, "9999999.99") & " %")
                    End If
                    '--Rate Or Other Condition--
                    For j = 1 To TstStr(k).Length - 1
                        ' This rate row's cells go into ?391? onward, with zero shown as a dash,
                        ' and ?394? gets the row total.
                        If TstStr(k)(j) <> 0 Then
                            finr3 = finr3.ToString.Replace("?39" & j & "?", Transform(TstStr(k)(j), "99999999999"))
                        Else
                            finr3 = finr3.ToString.Replace("?39" & j & "?", "-")
                        End If
                    Next j
                    If finr2 <> 0 Then
                        finr3 = finr3.ToString.Replace("?394?", finr2)
                    Else
                        finr3 = finr3.ToString.Replace("?394?", "-")
                    End If
                    RowCnt = RowCnt + 1
                End If
            Next k
            ' The <raterow> section is replaced by the generated copies. If every row total from
            ' 25 to 31 is zero, the section comes out empty.
            OutStr = RateRow(2) & finr3 & RateRow(3)
            If FinYear = 2012 And SetupArr(3) >= 2 Or FinYear >= 2013 Then
                'Last Part Repeat ??????????????????????????????????????????/
                finr3 = ""
                ' <raterow1> is searched in the string that was just rebuilt, and it is emitted
                ' once with blank rates and dashes.
                RateRow = GetHtmTableInfo("<raterow1>", "</raterow1>", OutStr)
                finr3 = finr3 + RateRow(1)
                '??Service Rate hide ?????????????????????????????
                finr3 = finr3.Replace("?ssrate?", HtmlSpace(1))
                finr3 = finr3.Replace("?sedrate?", HtmlSpace(1))
                finr3 = finr3.Replace("?ssherate?", HtmlSpace(1))
                finr3 = finr3.Replace("?ssbrate?", HtmlSpace(1))
                finr3 = finr3.Replace("?skrate?", HtmlSpace(1))
                ' k is 32 here, left over from the rate loop, so the number of dashed cells
                ' follows the length of row 32.
                For j = 1 To TstStr(k).Length - 1
                    finr3 = finr3.ToString.Replace("?s39" & j & "?", "-")
                Next j
                finr3 = finr3.ToString.Replace("?s394?", "-")
                OutStr = RateRow(2) & finr3 & RateRow(3)
            End If
            ' Type 2 is labelled as the recipient view, and every other type as the provider view.
            If SevType = 2 Then
                If Val(GetValue(StructAss.con, "SELECT COUNT(*) FROM OPUT WHERE  [SERVTYPE] = 1 AND [SERV] = " & SrvNo & " AND [MONTH] " & IIf(RHalf = 1, "<=", ">") & " 6", True)) > 0 Then
                End If
                OutStr = OutStr.ToString.Replace("?servprvrecp?", "(FOR SERVICE RECEPIENT)")
            Else
                OutStr = OutStr.ToString.Replace("?servprvrecp?", "(FOR SERVICE PROVIDER)")
            End If
        Else
            If FinYear = 2012 And SetupArr(3) <= 2 Then
                ' Unlike the first check, these counts ignore SERVTYPE. The no-data row therefore
                ' appears only when the service has no OPUT rows of any type in the period.
                If Val(GetValue(StructAss.con, "SELECT COUNT(*) FROM OPUT WHERE [SERV] = " & SrvNo & " AND [MONTH] >= " & IIf(RHalf = 1, "1", IIf(RHalf = 2, "4", IIf(RHalf = 3, "7", "10"))) & " AND [MONTH] <= " & IIf(RHalf = 1, "3", IIf(RHalf = 2, "6", IIf(RHalf = 3, "9", "12"))), True)) = 0 Then
                    Dim OpTab As Object = GetHtmTableInfo("<servoptable>", "</servoptable>", OutStr)
                    ' The <servoptable> content is replaced by one row spanning eight columns that
                    ' shows NoDataAvlStr, and the text around the section is kept.
                    If Not IsNothing(OpTab(2)) Then OutStr = OpTab(2) & "<tr><td colspan=""8""><b>" & NoDataAvlStr & "</b></td></tr>" & OpTab(3)
                End If
            Else
                If Val(GetValue(StructAss.con, "SELECT COUNT(*) FROM OPUT WHERE [SERV] = " & SrvNo & " AND [MONTH] " & IIf(RHalf = 1, "<=", ">") & " 6", True)) = 0 Then
                    Dim OpTab As Object = GetHtmTableInfo("<servoptable>", "</servoptable>", OutStr)
                    If Not IsNothing(OpTab(2)) Then OutStr = OpTab(2) & "<tr><td colspan=""8""><b>" & NoDataAvlStr & "</b></td></tr>" & OpTab(3)
                End If
            End If
            OutStr = OutStr.ToString.Replace("?servprvrecp?", "")
        End If

        ' Marker tags are stripped only for type 2; for other types they stay in OutStr.
        If SevType = 2 Then
            OutStr = OutStr.ToString.Replace("<servoptable>", "")
            OutStr = OutStr.ToString.Replace("</servoptable>", "")
            OutStr = OutStr.ToString.Replace("<raterow>", "")
            OutStr = OutStr.ToString.Replace("</raterow>", "")
            OutStr = OutStr.ToString.Replace("<raterow1>", "")
            OutStr = OutStr.ToString.Replace("</raterow1>", "")
            OutStr = OutStr.ToString.Replace("<provider>", "")
            OutStr = OutStr.ToString.Replace("</provider>", "")
            OutStr = OutStr.ToString.Replace("<recepient>", "")
            OutStr = OutStr.ToString.Replace("</recepient>", "")
        End If
    End Sub
End Module
