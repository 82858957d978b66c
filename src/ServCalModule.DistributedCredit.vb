' Builds the ledger rows of a credit account over a financial year that runs April to March, for
' one tax kind picked by tFlag and for the first half, second half or whole year picked by fhalf.
' CaliDist fills a 13-slot table through GetICrDet, rounds it and takes opening balances from
' GetOSet. It then walks the months, adding column 1 and subtracting column 2 into a running
' balance, either every month or once per quarter depending on the module-level AssRetType. The
' result is an ArrayList of four-cell rows: an opening row, one row per month and a total row. For
' the first half and the full year it may offer to pass September's closing balance back through
' GetOSet as October's opening.
Imports System.Data.OleDb
Partial Module ServCalModule


    ''' <summary>
    ''' Returns rows of {label, column 1, column 2, balance}. Amounts in the month and total rows go
    ''' through TrForm, while the opening row holds the raw number. Passing False for TrfMsgFlag
    ''' suppresses the September prompt, so the rows can be built without reaching the GetOSet
    ''' update call. An fhalf outside 1 to 3 yields just the opening row.
    ''' </summary>
    Public Function CaliDist(ByVal fhalf As Integer, ByVal tFlag As Integer, Optional ByVal TrfMsgFlag As Boolean = True) As ArrayList
        Dim Kt() As Double = New Double(2) {}
        Dim mflag As Object = False
        Dim YFlag As Object = False
        Dim j, k, x As Object, MTitle As Object = ""
        Dim Ktitle As Object = ""
        Dim TtlRec(4) As Object
        Dim sum1, sum2, sum3, sum4 As Object
        Dim SepBal As Double
        Dim CrDet As Object
        ' CrDet slot 0 becomes the opening row, and slots 1 to 12 are the months April (1) through
        ' March (12), each a four-cell array.
        ReDim Preserve CrDet(12)

        ' Stemp is declared inside the loop, so each slot gets its own array rather than sharing
        ' cells, and afill is called with 0 and 0 on each.
        For k = 0 To CrDet.Length - 1
            Dim Stemp(3) As Object
            CrDet(k) = Stemp
            afill(CrDet(k), 0, 0)
        Next

        ' tFlag picks the tax kind throughout, as these labels show: 1 Service Tax, 2 Education
        ' Cess, 3 SHE Cess, 4 KKC.
        If tFlag = 1 Then
            Ktitle = " (Service Tax only)"

        ElseIf tFlag = 2 Then
            Ktitle = " (Education Cess only)"

        ElseIf tFlag = 3 Then
            Ktitle = " (SHE Cess only)"

        ElseIf tFlag = 4 Then
            Ktitle = " (KKC only)"
        End If

        ' GetICrDet is called with 1 and then 2 on the same table and tFlag. The month cells read
        ' below are whatever these calls leave there, otherwise the zeros set above.
        GetICrDet(1, CrDet, tFlag)
        GetICrDet(2, CrDet, tFlag)

        ' Every cell of the month slots is rounded to a whole number away from zero, so 2.5
        ' becomes 3 and -2.5 becomes -3. Slot 0 is skipped because it is overwritten below. With
        ' sum3 and sum4 also rounded, all balances are whole numbers, so the inequality tests
        ' before each prompt compare whole amounts.
        For k = 1 To CrDet.Length - 1
            For x = 0 To CrDet(k).Length - 1
                CrDet(k)(x) = Math.Round(CrDet(k)(x), 0, MidpointRounding.AwayFromZero)
            Next
        Next

        sum3 = 0 : sum4 = 0
        ' GetOSet mode 2 returns stored openings in pairs per tax kind. Index 2*tFlag-1 becomes
        ' sum3, the first-half opening, and index 2*tFlag becomes sum4, the second-half opening;
        ' for example, tFlag 3 reads indices 5 and 6. Any other tFlag leaves both at 0.
        TtlRec = GetOSet(2, 0, 0)
        Select Case tFlag
            Case 1
                sum3 = TtlRec(1)
                sum4 = TtlRec(2)
            Case 2
                sum3 = TtlRec(3)
                sum4 = TtlRec(4)
            Case 3
                sum3 = TtlRec(5)
                sum4 = TtlRec(6)
            Case 4
                sum3 = TtlRec(7)
                sum4 = TtlRec(8)
        End Select
        sum3 = Math.Round(sum3, 0, MidpointRounding.AwayFromZero)
        sum4 = Math.Round(sum4, 0, MidpointRounding.AwayFromZero)

        Dim Bal As Double = 0.0
        Dim Release_tempall As New ArrayList
        Dim Mstr As String = ""

        ' The opening row is slot 0 itself, added to the list by reference. Its balance is the
        ' second-half opening for fhalf 2 and the first-half opening otherwise, so fhalf 3 starts
        ' from April.
        CrDet(0)(0) = "Opening"
        If fhalf = 2 Then
            CrDet(0)(1) = sum4
        Else
            CrDet(0)(1) = sum3
        End If
        CrDet(0)(2) = ""
        CrDet(0)(3) = ""
        Release_tempall.Add(CrDet(0))

        Select Case fhalf

            '************************************************************************************
            '************************************************* FIRST HALF YEAR
            '************************************************************************************
            Case 1
                ' AssRetType 1 settles every month: balance = previous balance + column 1 - column
                ' 2, with the opening folded in at April. For example, an opening of 100 with
                ' April 50 in and 30 out gives 120; May with 10 in and 0 out then gives 130.
                If AssRetType = 1 Then
                    Mstr = ""
                    Bal = 0.0
                    For k = 1 To 6
                        ' MonthName(k + 3) maps k 1 to 6 onto April to September.
                        Mstr = UCase(MonthName(k + 3))
                        If k = 1 Then
                            Bal += CrDet(0)(1) + CrDet(k)(1)
                        Else
                            Bal += CrDet(k)(1)
                        End If
                        Bal -= CrDet(k)(2)
                        Dim sdata() As Object = {Mstr, TrForm(CrDet(k)(1), "999999999999", 2), TrForm(CrDet(k)(2), "999999999999", 2), TrForm(Bal, "999999999999", 2)}
                        Release_tempall.Add(sdata)
                    Next
                Else
                    ' Any other AssRetType settles quarterly: only June (k 3) and September (k 6)
                    ' move the balance, adding the three months' column 1 and subtracting their
                    ' column 2. Other months show column 1 with a blank column 2 and balance.
                    Mstr = ""
                    Bal = 0.0
                    For k = 1 To 6
                        Mstr = UCase(MonthName(k + 3))
                        If k = 3 Then
                            ' The opening enters only here, once, together with April to June. For
                            ' example, an opening of 100 with credits 10, 20, 30 and debits 5, 5,
                            ' 5 gives 145.
                            Bal += CrDet(0)(1) + CrDet(k - 2)(1) + CrDet(k - 1)(1) + CrDet(k)(1)
                            Bal -= (CrDet(k - 2)(2) + CrDet(k - 1)(2) + CrDet(k)(2))
                        ElseIf k = 6 Then
                            Bal += CrDet(k)(1) + CrDet(k - 2)(1) + CrDet(k - 1)(1)
                            Bal -= (CrDet(k - 2)(2) + CrDet(k - 1)(2) + CrDet(k)(2))
                        End If

                        Dim sdata() As Object = {Mstr, TrForm(CrDet(k)(1), "999999999999", 2), "", ""}
                        If k = 3 Or k = 6 Then
                            ' The quarter row's column 2 shows the three-month sum that was
                            ' subtracted, so it matches the balance beside it.
                            sdata(2) = TrForm(CrDet(k - 2)(2) + CrDet(k - 1)(2) + CrDet(k)(2), "999999999999", 2)
                            sdata(3) = TrForm(Bal, "999999999999", 2)
                        End If
                        Release_tempall.Add(sdata)
                    Next
                End If
                ' When September's computed closing differs from the stored second-half opening,
                ' the user is asked whether to carry it over, and Yes passes it to GetOSet with
                ' mode 4 and the tax kind. The four branches differ only in that second argument.
                ' No prompt appears for a tFlag outside 1 to 4 or when TrfMsgFlag is False.
                If tFlag = 1 Then
                    If sum4 <> Bal Then
                        If TrfMsgFlag = True Then
                            If MsgBox("Want to update" & Chr(13) & Chr(10) & _
                                      "Closing Balance of September" & Chr(13) & Chr(10) & _
                                      "as opening of October ?", _
                                      vbYesNo) = vbYes Then
                                GetOSet(4, 1, CDbl(Bal))
                            End If
                        End If
                    End If
                ElseIf tFlag = 2 Then
                    If sum4 <> Bal Then
                        If TrfMsgFlag = True Then
                            If MsgBox("Want to update" & Chr(13) & Chr(10) & _
                                      "Closing Balance of September" & Chr(13) & Chr(10) & _
                                      "as opening of October ?", _
                                      vbYesNo) = vbYes Then
                                GetOSet(4, 2, CDbl(Bal))
                            End If
                        End If
                    End If
                ElseIf tFlag = 3 Then
                    If sum4 <> Bal Then
                        If TrfMsgFlag = True Then
                            If MsgBox("Want to update" & Chr(13) & Chr(10) & _
                                      "Closing Balance of September" & Chr(13) & Chr(10) & _
                                      "as opening of October ?", _
                                      vbYesNo) = vbYes Then
                                GetOSet(4, 3, CDbl(Bal))
                            End If
                        End If
                    End If
                ElseIf tFlag = 4 Then
                    If sum4 <> Bal Then
                        If TrfMsgFlag = True Then
                            If MsgBox("Want to update" & Chr(13) & Chr(10) & _
                                      "Closing Balance of September" & Chr(13) & Chr(10) & _
                                      "as opening of October ?", _
                                      vbYesNo) = vbYes Then
                                GetOSet(4, 4, CDbl(Bal))
                            End If
                        End If
                    End If
                End If
                ' The total row adds the first-half opening to all six months of column 1 and sums
                ' column 2, and both AssRetType branches give the same figures. The balance cell
                ' repeats September's closing. For example, an opening of 100 with credits 60 and
                ' debits 15 gives 160, 15 and 145.
                sum1 = 0 : sum2 = 0

                If AssRetType = 1 Then
                    sum1 += sum3

                    For j = 1 To 6
                        sum1 += CrDet(j)(1) : sum2 += CrDet(j)(2)
                    Next
                Else
                    sum1 += sum3

                    For j = 1 To 6
                        sum1 += CrDet(j)(1)
                    Next
                    sum2 += CrDet(1)(2) + CrDet(2)(2) + CrDet(3)(2) + CrDet(4)(2) + CrDet(5)(2) + CrDet(6)(2)
                End If
                Dim tdata() As Object = {"Total", TrForm(sum1, "999999999999", 2), TrForm(sum2, "999999999999", 2), TrForm(Bal, "999999999999", 2)}
                Release_tempall.Add(tdata)
                Kt(0) = sum1 : Kt(1) = sum2

                '************************************************************************************
                '************************************************* SECOND HALF YEAR
                '************************************************************************************

            Case 2
                ' Second half: k 7 to 12 are October to March, and the balance starts from the
                ' second-half opening held in slot 0.
                If AssRetType = 1 Then
                    Mstr = ""
                    Bal = 0.0
                    For k = 7 To 12
                        ' k above 9 wraps to January (k 10) through March (k 12), while k 7 to 9
                        ' map to October to December.
                        If k > 9 Then
                            Mstr = UCase(MonthName(k - 9))
                        Else
                            Mstr = UCase(MonthName(k + 3))
                        End If

                        If k = 7 Then
                            Bal += CrDet(0)(1) + CrDet(k)(1)
                        Else
                            Bal += CrDet(k)(1)
                        End If
                        Bal -= CrDet(k)(2)
                        Dim sdata() As Object = {Mstr, TrForm(CrDet(k)(1), "999999999999", 2), TrForm(CrDet(k)(2), "999999999999", 2), TrForm(Bal, "999999999999", 2)}
                        Release_tempall.Add(sdata)
                    Next
                Else
                    ' Quarterly settling happens at December (k 9) and March (k 12), with the
                    ' opening added once at December.
                    Mstr = ""
                    Bal = 0.0

                    For k = 7 To 12
                        If k > 9 Then
                            Mstr = UCase(MonthName(k - 9))
                        Else
                            Mstr = UCase(MonthName(k + 3))
                        End If
                        If k = 9 Then
                            Bal += CrDet(0)(1) + CrDet(k - 2)(1) + CrDet(k - 1)(1) + CrDet(k)(1)
                            Bal -= (CrDet(k - 2)(2) + CrDet(k - 1)(2) + CrDet(k)(2))
                        ElseIf k = 12 Then
                            Bal += CrDet(k - 2)(1) + CrDet(k - 1)(1) + CrDet(k)(1)
                            Bal -= (CrDet(k - 2)(2) + CrDet(k - 1)(2) + CrDet(k)(2))
                        End If

                        Dim sdata() As Object = {Mstr, TrForm(CrDet(k)(1), "999999999999", 2), "", ""}

                        If k = 9 Or k = 12 Then
                            sdata(2) = TrForm(CrDet(k - 2)(2) + CrDet(k - 1)(2) + CrDet(k)(2), "999999999999", 2)
                            sdata(3) = TrForm(Bal, "999999999999", 2)
                        End If
                        Release_tempall.Add(sdata)
                    Next
                End If

                ' No carry-over prompt is offered in this case. The total starts from the
                ' second-half opening, and its balance cell is March's closing.
                sum1 = 0 : sum2 = 0
                If AssRetType = 1 Then
                    sum1 += sum4
                    For j = 7 To 12
                        sum1 += CrDet(j)(1) : sum2 += CrDet(j)(2)
                    Next
                Else
                    sum1 += sum4
                    For j = 7 To 12
                        sum1 += CrDet(j)(1)
                    Next
                    sum2 += CrDet(7)(2) + CrDet(8)(2) + CrDet(9)(2) + CrDet(10)(2) + CrDet(11)(2) + CrDet(12)(2)
                End If
                Dim tdata() As Object = {"Total", TrForm(sum1, "999999999999", 2), TrForm(sum2, "999999999999", 2), TrForm(Bal, "999999999999", 2)}
                Release_tempall.Add(tdata)
                Kt(0) = sum1 : Kt(1) = sum2

                '************************************************************************************
                '************************************************* FULL YEAR
                '************************************************************************************

            Case 3
                ' The full year runs all twelve months from the first-half opening in one running
                ' balance. October therefore continues from September's computed closing rather
                ' than from the stored second-half opening.
                If AssRetType = 1 Then
                    Mstr = ""
                    Bal = 0.0
                    For k = 1 To 12
                        Mstr = ""
                        If k > 9 Then
                            Mstr = UCase(MonthName(k - 9))

                        Else
                            Mstr = UCase(MonthName(k + 3))
                        End If

                        If k = 1 Then
                            Bal += CrDet(0)(1) + CrDet(k)(1)

                        Else
                            Bal += CrDet(k)(1)
                        End If
                        Bal -= CrDet(k)(2)
                        ' SepBal keeps September's closing for the carry-over check below, since
                        ' Bal has moved on to March by then.
                        If k = 6 Then
                            SepBal = Bal
                        End If

                        Dim sdata() As Object = {Mstr, TrForm(CrDet(k)(1), "999999999999", 2), TrForm(CrDet(k)(2), "999999999999", 2), TrForm(Bal, "999999999999", 2)}
                        Release_tempall.Add(sdata)
                    Next
                Else
                    ' In the quarterly full year the balance moves at June, September, December
                    ' and March. Bal still holds its initial 0 here, because this branch does not
                    ' reset it.
                    For k = 1 To 12

                        If k > 9 Then
                            Mstr = UCase(MonthName(k - 9))

                        Else
                            Mstr = UCase(MonthName(k + 3))
                        End If

                        If k = 3 Then
                            Bal += CrDet(0)(1) + CrDet(k - 2)(1) + CrDet(k - 1)(1) + CrDet(k)(1)

                            Bal -= (CrDet(k - 2)(2) + CrDet(k - 1)(2) + CrDet(k)(2))
                        ElseIf k = 6 Or k = 9 Or k = 12 Then
                            Bal += CrDet(k - 2)(1) + CrDet(k - 1)(1) + CrDet(k)(1)
                            Bal -= (CrDet(k - 2)(2) + CrDet(k - 1)(2) + CrDet(k)(2))
                        End If


                        If k = 6 Then
                            SepBal = Bal
                        End If

                        Dim sdata() As Object = {Mstr, TrForm(CrDet(k)(1), "999999999999", 2), "", ""}

                        If k = 3 Or k = 6 Or k = 9 Or k = 12 Then
                            sdata(2) = TrForm(CrDet(k - 2)(2) + CrDet(k - 1)(2) + CrDet(k)(2), "999999999999", 2)
                            sdata(3) = TrForm(Bal, "999999999999", 2)
                        End If
                        Release_tempall.Add(sdata)
                    Next
                End If

                ' This is the same carry-over prompt as in the first half, but it compares against
                ' SepBal because Bal now holds March's closing.
                If tFlag = 1 Then
                    If sum4 <> SepBal Then
                        If TrfMsgFlag = True Then
                            If MsgBox("Want to update" & Chr(13) & Chr(10) & _
                                      "Closing Balance of September" & Chr(13) & Chr(10) & _
                                      "as opening of October ?", _
                                      vbYesNo) = vbYes Then
                                GetOSet(4, 1, CDbl(SepBal))
                            End If
                        End If
                    End If
                ElseIf tFlag = 2 Then
                    If sum4 <> SepBal Then
                        If TrfMsgFlag = True Then
                            If MsgBox("Want to update" & Chr(13) & Chr(10) & _
                                      "Closing Balance of September" & Chr(13) & Chr(10) & _
                                      "as opening of October ?", _
                                      vbYesNo) = vbYes Then
                                GetOSet(4, 2, CDbl(SepBal))
                            End If
                        End If
                    End If
                ElseIf tFlag = 3 Then
                    If sum4 <> SepBal Then
                        If TrfMsgFlag = True Then
                            If MsgBox("Want to update" & Chr(13) & Chr(10) & _
                                      "Closing Balance of September" & Chr(13) & Chr(10) & _
                                      "as opening of October ?", _
                                      vbYesNo) = vbYes Then
                                GetOSet(4, 3, CDbl(SepBal))
                            End If
                        End If
                    End If
                ElseIf tFlag = 4 Then
                    If sum4 <> SepBal Then
                        If TrfMsgFlag = True Then
                            If MsgBox("Want to update" & Chr(13) & Chr(10) & _
                                      "Closing Balance of September" & Chr(13) & Chr(10) & _
                                      "as opening of October ?", _
                                      vbYesNo) = vbYes Then
                                GetOSet(4, 4, CDbl(SepBal))
                            End If
                        End If
                    End If
                End If
                ' The year total is the first-half opening plus all twelve months of column 1, the
                ' sum of column 2, and March's closing as the balance. It is the same for both
                ' AssRetType modes.
                sum1 = 0 : sum2 = 0
                sum1 += sum3
                For j = 1 To 12
                    sum1 += CrDet(j)(1) : sum2 += CrDet(j)(2)
                Next
                Dim tdata() As Object = {"Total", TrForm(sum1, "999999999999", 2), TrForm(sum2, "999999999999", 2), TrForm(Bal, "999999999999", 2)}
                Release_tempall.Add(tdata)
                Kt(0) = sum1 : Kt(1) = sum2
        End Select
        ' Each call builds a fresh list, but its first row is the same array object as CrDet(0).
        Return Release_tempall
    End Function


End Module
