' Fills a report template held in OutStr with a period-by-period credit movement table. Opening
' balances come from GetOSet and period movements from GetIST3CrDet. Each period's closing balance
' is opening plus credit minus two debit columns, and that closing balance becomes the next
' period's opening. Each cell replaces a placeholder token whose letter is chosen by Flag and
' OptCess; zero values print as "-".
Imports Microsoft.Office.Interop
Imports System.Drawing.Printing
Partial Module SpecialRep

    Public Sub Spec_PrntNCrDTADet(ByRef OutStr, ByVal AssVal, ByVal RHalf, ByVal Flag, Optional ByVal OptCess = "B")
        Dim CalArrDist As ArrayList
        Dim arr() As Object
        Dim Grp2ArrSum() As Object
        Dim i As Integer, j As Integer, k As Integer
        Dim temp As Integer
        Dim temp2 As Double
        Dim ArrTemp As Object, ArrTemp1 As Object
        Dim PosNeg As Object
        Dim Occp As Boolean = False
        ReDim arr(4)
        Occp = False
        ' Number of periods: 3 when FinYear is 2012 and SetupArr(3) is 1 or 2, otherwise 6. Index
        ' 0 of each per-period array stays unused, so both loops below run from 1.
        temp = IIf((FinYear = 2012) And (SetupArr(3) <= 2), 3, 6)
        ReDim Grp2ArrSum(temp)
        For j = 1 To Grp2ArrSum.Length - 1
            AddBlankObjInArr(Grp2ArrSum, 4, j, 0)
        Next
        ''''''''''''''''''''''''''''''''''
        GetIST3CrDet(1, Grp2ArrSum, Flag, RHalf, OptCess)
        ' Both calls accumulate into the same Grp2ArrSum, so each period's slot ends up holding
        ' the combined figures of groups 1 and 2.
        GetIST3CrDet(2, Grp2ArrSum, Flag, RHalf, OptCess)
        ReDim Preserve ArrTemp(5)
        For j = 1 To ArrTemp.Length - 1
            AddBlankObjInArr(ArrTemp, temp, j, 0)
        Next
        For j = 1 To Grp2ArrSum.Length - 1
            For k = 0 To Grp2ArrSum(j).Length - 1
                ' Rounds to whole units before the balances are chained, so every printed cell and
                ' total is built from integers (2.5 becomes 3, -2.5 becomes -3).
                Grp2ArrSum(j)(k) = (Math.Round(Grp2ArrSum(j)(k), 0, MidpointRounding.AwayFromZero))
            Next
        Next
        ''''''''''''''''''''''''''''
        PosNeg = 0
        arr = GetOSet(2, 0, 0)
        ' From FinYear 2012 on, RHalf 1 or 2 picks the first of each pair of opening-set values
        ' and higher RHalf the second. Before 2012, only RHalf = 1 picks the first.
        If FinYear >= 2012 Then
            If Flag = 1 Then
                PosNeg = IIf(RHalf <= 2, arr(1), arr(2))
            Else
                ' OptCess "B" adds the 3/4 pair and the 5/6 pair, "E" takes only 3/4, "S" only
                ' 5/6, and "K" only 7/8. PosNeg starts at 0, so any other code leaves the opening
                ' balance at 0.
                If (OptCess = "B" Or OptCess = "E") Then
                    PosNeg = IIf(RHalf <= 2, arr(3), arr(4))
                End If
                If OptCess = "B" Or OptCess = "S" Then
                    PosNeg += IIf(RHalf <= 2, arr(5), arr(6))
                End If
                If OptCess = "K" Then
                    PosNeg += IIf(RHalf <= 2, arr(7), arr(8))
                End If
            End If
        Else
            If Flag = 1 Then
                PosNeg = IIf(RHalf = 1, arr(1), arr(2))
            Else
                PosNeg = IIf(RHalf = 1, arr(3), arr(4))
            End If
        End If
        PosNeg = Math.Round(PosNeg, 0, MidpointRounding.AwayFromZero)
        For i = 1 To Grp2ArrSum.Length - 1
            ' Row 1 is the opening balance: PosNeg for the first period, else the previous
            ' period's closing balance in row 5.
            ArrTemp(1)(i) = IIf(i = 1, PosNeg, ArrTemp(5)(i - 1))
            If i = 1 Then
                ' Only in FinYear 2012 with SetupArr(3) = 2 is the first opening replaced, by cell
                ' (3)(3) of the CaliDist result. If Flag and OptCess match no branch, CalArrDist
                ' stays empty. The indexing then throws, the empty Catch swallows it, and PosNeg
                ' is kept.
                If FinYear = 2012 And SetupArr(3) = 2 Then
                    CalArrDist = New ArrayList
                    Try
                        If Flag = 1 Then
                            If SetupArr(3) <= 2 Then
                                CalArrDist = CaliDist(1, 1, False)
                            Else
                                CalArrDist = CaliDist(2, 1, False)
                            End If
                        ElseIf Flag = 2 And OptCess = "E" Then
                            If SetupArr(3) <= 2 Then
                                CalArrDist = CaliDist(1, 2, False)
                            Else
                                CalArrDist = CaliDist(2, 2, False)
                            End If
                        ElseIf Flag = 2 And OptCess = "S" Then
                            If SetupArr(3) <= 2 Then
                                CalArrDist = CaliDist(1, 3, False)
                            Else
                                CalArrDist = CaliDist(2, 3, False)
                            End If
                        End If
                        Select Case SetupArr(3)
                            Case 1
                                ArrTemp(1)(1) = Val(CalArrDist(0)(1).ToString.Trim)
                            Case 2
                                ArrTemp(1)(1) = Val(CalArrDist(3)(3).ToString.Trim)
                            Case 3
                                ArrTemp(1)(1) = Val(CalArrDist(0)(1).ToString.Trim)
                            Case 4
                                ArrTemp(1)(1) = Val(CalArrDist(3)(3).ToString.Trim)
                        End Select
                    Catch ex As Exception
                    End Try
                End If
            End If
            ArrTemp(2)(i) = Grp2ArrSum(i)(1)
            ArrTemp(3)(i) = Grp2ArrSum(i)(2)
            ArrTemp(4)(i) = Grp2ArrSum(i)(4)
            ' Closing = opening + row 2 − row 3 − row 4. For example, 100 + 50 − 20 − 10 = 70,
            ' which becomes the next period's opening.
            ArrTemp(5)(i) = ArrTemp(1)(i) + ArrTemp(2)(i) - ArrTemp(3)(i) - ArrTemp(4)(i)
        Next
        ReDim Preserve ArrTemp1(8)
        temp2 = 0.0
        For k = 1 To ArrTemp.Length - 1
            ArrTemp1(k) = ""
            temp2 = 0.0
            For j = 1 To ArrTemp(k).Length - 1
                If Flag = 1 Then
                    If ArrTemp(k)(j) <> 0 Then
                        ' The token "?6a" & j & k & "?" puts the period in j and the row in k.
                        ' Period 2, row 5 gives "?6a25?". Prefixes b, c and d serve Flag 2 with
                        ' OptCess B/E, S and K.
                        OutStr = OutStr.ToString.Replace("?6a" & j & k & "?", Transform(ArrTemp(k)(j), "99999999999"))
                    Else
                        OutStr = OutStr.ToString.Replace("?6a" & j & k & "?", "-")
                    End If
                ElseIf Flag = 2 Then
                    If (OptCess = "B" Or OptCess = "E") Then
                        If ArrTemp(k)(j) <> 0 Then
                            OutStr = OutStr.ToString.Replace("?6b" & j & k & "?", Transform(ArrTemp(k)(j), "99999999999"))
                        Else
                            OutStr = OutStr.ToString.Replace("?6b" & j & k & "?", "-")
                        End If
                    End If
                    If OptCess = "S" Then
                        If ArrTemp(k)(j) <> 0 Then
                            OutStr = OutStr.ToString.Replace("?6c" & j & k & "?", Transform(ArrTemp(k)(j), "99999999999"))
                        Else
                            OutStr = OutStr.ToString.Replace("?6c" & j & k & "?", "-")
                        End If
                    End If
                    If OptCess = "K" Then
                        If ArrTemp(k)(j) <> 0 Then
                            OutStr = OutStr.ToString.Replace("?6d" & j & k & "?", Transform(ArrTemp(k)(j), "99999999999"))
                        Else
                            OutStr = OutStr.ToString.Replace("?6d" & j & k & "?", "-")
                        End If
                    End If
                End If
                ' Sums the row across all periods. The total goes into the token that uses 4 in
                ' the period position, e.g. "?6a45?" for row 5.
                temp2 += ArrTemp(k)(j)
            Next
            If Flag = 1 Then
                If temp2 <> 0 Then
                    OutStr = OutStr.ToString.Replace("?6a4" & k & "?", Transform(temp2, "99999999999"))
                Else
                    OutStr = OutStr.ToString.Replace("?6a4" & k & "?", "-")
                End If
            ElseIf Flag = 2 Then
                If OptCess = "B" Or OptCess = "E" Then
                    If temp2 <> 0 Then
                        OutStr = OutStr.ToString.Replace("?6b4" & k & "?", Transform(temp2, "99999999999"))
                    Else
                        OutStr = OutStr.ToString.Replace("?6b4" & k & "?", "-")
                    End If
                End If
                If OptCess = "S" Then
                    If temp2 <> 0 Then
                        OutStr = OutStr.ToString.Replace("?6c4" & k & "?", Transform(temp2, "99999999999"))
                    Else
                        OutStr = OutStr.ToString.Replace("?6c4" & k & "?", "-")
                    End If
                End If
                If OptCess = "K" Then
                    If temp2 <> 0 Then
                        OutStr = OutStr.ToString.Replace("?6d4" & k & "?", Transform(temp2, "99999999999"))
                    Else
                        OutStr = OutStr.ToString.Replace("?6d4" & k & "?", "-")
                    End If
                End If
            End If
        Next
        Occp = False
    End Sub
End Module
