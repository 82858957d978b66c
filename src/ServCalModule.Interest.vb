' Computes a rounded interest amount on a sum for the span between two dates. It cuts the span at
' six boundary dates and charges each slice at its band's rate. Both dates are first brought to
' the save format, and a D1 of length 8 is treated as already being in that format. Boundary dates
' and rates come from the RATETYPE 2 rows of STAXRATE, read through the shared Tool.StructM
' command and reader on Tool.StructSM.con. Any slot the query leaves unfilled takes the built-in
' value at the same index. Slices past the sixth boundary go to CalNewDiffInterest or are charged
' at ArryRate(8).
Imports myNTOOL.imsTools
Partial Module ServCalModule

    ''' <summary>
    ''' Returns 0 when IsMaxDate rejects the date pair or when the day count from D2 to D1 is not
    ''' positive. Every slice multiplies SVal by days and rate, so a zero SVal also yields 0.
    ''' </summary>
    Function IntSCal(ByVal SVal As Double, ByVal D1 As String, ByVal D2 As String) As Double
        Dim objMDate As New Mydate1.MyDate
        ' DiffDay is Object, so the DiffDay > 0 test and the products below are late bound on
        ' whatever GetDayDiff returns.
        Dim DiffDay As Object
        ' With a save-format D1, both dates go to show format only for the IsMaxDate check, and
        ' the day count uses True. Otherwise the count uses False, and both dates are converted to
        ' save format afterwards, so the comparisons below see the same format in both branches.
        If D1.Length = 8 Then
            objMDate.Text = ToolModule.SetDateInShowFormat(D1)
            If Not objMDate.IsMaxDate(ToolModule.SetDateInShowFormat(D2)) Then
                Return 0
            End If
            DiffDay = ToolModule.GetDayDiff(D2, D1, True)
        Else
            objMDate.Text = D1
            If Not objMDate.IsMaxDate(D2) Then
                Return 0
            End If
            DiffDay = ToolModule.GetDayDiff(D2, D1, False)
            D1 = ToolModule.SetDateInSaveFormat(D1)
            D2 = ToolModule.SetDateInSaveFormat(D2)
        End If
        Const D1_YR As String = "15/07/2001"
        Const D2_YR As String = "15/08/2002"
        Const D3_YR As String = "09/09/2004"
        Const D4_YR As String = "31/03/2011"
        Const D5_YR As String = "30/09/2014"
        Const D6_YR As String = "13/05/2016"
        Dim aryYr() As Object = {ToolModule.SetDateInSaveFormat(D1_YR), ToolModule.SetDateInSaveFormat(D2_YR), ToolModule.SetDateInSaveFormat(D3_YR), _
                                 ToolModule.SetDateInSaveFormat(D4_YR), ToolModule.SetDateInSaveFormat(D5_YR), ToolModule.SetDateInSaveFormat(D6_YR), "", "", ""}
        Dim aryRate() As Double = {18, 24, 15, 13, 18, 18, 24, 30, 15}
        Dim ArryDate() As Object = {}
        Dim ArryRate() As Double = {}
        ' k is the slot the current row fills in ArryDate and ArryRate, so the band a row supplies
        ' follows the reader's row order.
        Dim k As Integer = 0
        Try
            ' ExecuteReader needs Tool.StructSM.con to be open already. If the query fails, the
            ' outer Catch leaves both arrays empty, and the padding loop fills every slot from
            ' aryYr and aryRate.
            Tool.StructM.cmd = New OleDb.OleDbCommand("SELECT * FROM STAXRATE WHERE RATETYPE = 2", Tool.StructSM.con)
            Tool.StructM.dr = Tool.StructM.cmd.ExecuteReader
            While Tool.StructM.dr.Read = True
                Try
                    ' The date array is resized only here, at the start of a row, so it grows by
                    ' one per row while the rate array can grow by three.
                    ReDim Preserve ArryDate(k), ArryRate(k) : ArryDate(k) = Tool.StructM.dr("TODATE").ToString
                    ' Slot 8 takes SHERATE when Tool.TOverUpto60Lakhs is set and STRATE otherwise.
                    If k = 8 Then
                        If Tool.TOverUpto60Lakhs Then ArryRate(k) = Val(Tool.StructM.dr("SHERATE").ToString) Else ArryRate(k) = Val(Tool.StructM.dr("STRATE").ToString)
                    ElseIf k = 5 Then
                        ' The sixth row fills three rate slots: STRATE at 5, ECRATE at 6 and
                        ' SHERATE at 7, each lowered by 3 when the flag is set (STRATE 18 becomes
                        ' 15). With the k += 1 below, the next row lands in slot 8.
                        ArryRate(k) = Val(Tool.StructM.dr("STRATE").ToString)
                        If Tool.TOverUpto60Lakhs Then ArryRate(k) -= 3
                        k += 1 : ReDim Preserve ArryRate(k) : ArryRate(k) = Val(Tool.StructM.dr("ECRATE").ToString)
                        If Tool.TOverUpto60Lakhs Then ArryRate(k) -= 3
                        k += 1 : ReDim Preserve ArryRate(k) : ArryRate(k) = Val(Tool.StructM.dr("SHERATE").ToString)
                        If Tool.TOverUpto60Lakhs Then ArryRate(k) -= 3
                    ElseIf Tool.TOverUpto60Lakhs And k = 4 Then
                        ArryRate(k) = Val(Tool.StructM.dr("ECRATE").ToString)
                    Else
                        ' Every other slot takes STRATE; Val turns a blank or non-numeric column
                        ' into 0 rather than throwing.
                        ArryRate(k) = Val(Tool.StructM.dr("STRATE").ToString)
                    End If
                    ' If any read in the row throws, the inner Catch skips this increment, so the
                    ' next row overwrites the same slot.
                    k += 1
                Catch ex As Exception
                End Try
            End While : Tool.StructM.cmd.Dispose() : Tool.StructM.dr.Close()
        Catch ex As Exception
        End Try
        ' This pads both arrays to at least 9 slots with the built-in value at the same index. The
        ' ReDim runs before the lookup, so the loop always ends even when the lookup throws. An
        ' index past the built-in values throws, and that slot keeps its default.
        While ArryDate.Length < 9
            Try
                ReDim Preserve ArryDate(ArryDate.Length), ArryRate(ArryRate.Length)
                ArryDate(ArryDate.Length - 1) = aryYr(ArryDate.Length - 1)
                ArryRate(ArryRate.Length - 1) = aryRate(ArryRate.Length - 1)
            Catch ex As Exception
            End Try
        End While
        ' Only the first six dates and rates get names. Rate slots 6 to 8 reach the calculation
        ' only through the whole ArryRate passed to CalNewDiffInterest and through ArryRate(8),
        ' which exists because the padding leaves ArryRate with at least nine slots.
        Dim DT1 As Object = ArryDate(0), DT2 As Object = ArryDate(1), DT3 As Object = ArryDate(2), DT4 As Object = ArryDate(3), _
        DT5 As Object = ArryDate(4), DT6 As Object = ArryDate(5)
        Dim r1 As Object = ArryRate(0), r2 As Object = ArryRate(1), r3 As Object = ArryRate(2), _
        r4 As Object = ArryRate(3), r5 As Object = ArryRate(4), r6 As Object = ArryRate(5)
        ' ReDt stays 0 when DiffDay is not positive, which makes the function return 0.
        Dim ReDt As Object = 0, DaysinYr As Double
        If DiffDay > 0 Then
            ' DaysinYr becomes 36500, or 36600 when IsLeapYr holds for Tool.AssYear, so each slice
            ' is SVal × days × rate ÷ DaysinYr, with the rate taken as a yearly percentage. For
            ' example, 10000 over 73 days at 18 in a 365-day year gives 10000 × 73 × 18 ÷ 36500 =
            ' 360. The leap test uses Tool.AssYear for every slice.
            DaysinYr = 365 : If IsLeapYr(Tool.AssYear) Then DaysinYr += 1
            DaysinYr *= 100
            ' The outer Select places D2, the start of the span, in the first band whose boundary
            ' it does not pass, and each inner Select places D1, the end, the same way. These
            ' tests compare strings, so they rely on the save format sorting in date order. For
            ' example, D2 in band 1 and D1 in band 3 give (D2→DT1)×r1 + (DT1→DT2)×r2 +
            ' (DT2→D1)×r3.
            Select Case D2
                Case Is <= DT1
                    Select Case D1
                        Case Is <= DT1
                            ' Both dates fall in the first band, so the whole DiffDay count is
                            ' charged at r1.
                            ReDt += (((SVal * DiffDay) * (r1)) / DaysinYr)
                        Case Is <= DT2
                            ReDt += (((SVal * ToolModule.GetDayDiff(D2, DT1, True)) * (r1)) / DaysinYr)
                            ReDt += (((SVal * ToolModule.GetDayDiff(DT1, D1, True)) * (r2)) / DaysinYr)
                        Case Is <= DT3
                            ReDt += (((SVal * ToolModule.GetDayDiff(D2, DT1, True)) * (r1)) / DaysinYr)
                            ReDt += (((SVal * ToolModule.GetDayDiff(DT1, DT2, True)) * (r2)) / DaysinYr)
                            ReDt += (((SVal * ToolModule.GetDayDiff(DT2, D1, True)) * (r3)) / DaysinYr)
                        Case Is <= DT4
                            ReDt += (((SVal * ToolModule.GetDayDiff(D2, DT1, True)) * (r1)) / DaysinYr)
                            ReDt += (((SVal * ToolModule.GetDayDiff(DT1, DT2, True)) * (r2)) / DaysinYr)
                            ReDt += (((SVal * ToolModule.GetDayDiff(DT2, DT3, True)) * (r3)) / DaysinYr)
                            ReDt += (((SVal * ToolModule.GetDayDiff(DT3, D1, True)) * (r4)) / DaysinYr)
                        Case Is <= DT5
                            ReDt += (((SVal * ToolModule.GetDayDiff(D2, DT1, True)) * (r1)) / DaysinYr)
                            ReDt += (((SVal * ToolModule.GetDayDiff(DT1, DT2, True)) * (r2)) / DaysinYr)
                            ReDt += (((SVal * ToolModule.GetDayDiff(DT2, DT3, True)) * (r3)) / DaysinYr)
                            ReDt += (((SVal * ToolModule.GetDayDiff(DT3, DT4, True)) * (r4)) / DaysinYr)
                            ReDt += (((SVal * ToolModule.GetDayDiff(DT4, D1, True)) * (r5)) / DaysinYr)
                        Case Is <= DT6
                            ReDt += (((SVal * ToolModule.GetDayDiff(D2, DT1, True)) * (r1)) / DaysinYr)
                            ReDt += (((SVal * ToolModule.GetDayDiff(DT1, DT2, True)) * (r2)) / DaysinYr)
                            ReDt += (((SVal * ToolModule.GetDayDiff(DT2, DT3, True)) * (r3)) / DaysinYr)
                            ReDt += (((SVal * ToolModule.GetDayDiff(DT3, DT4, True)) * (r4)) / DaysinYr)
                            ReDt += (((SVal * ToolModule.GetDayDiff(DT4, DT5, True)) * (r5)) / DaysinYr)
                            ReDt += (((SVal * ToolModule.GetDayDiff(DT5, D1, True)) * (r6)) / DaysinYr)
                        Case Else
                            ReDt += (((SVal * ToolModule.GetDayDiff(D2, DT1, True)) * (r1)) / DaysinYr)
                            ReDt += (((SVal * ToolModule.GetDayDiff(DT1, DT2, True)) * (r2)) / DaysinYr)
                            ReDt += (((SVal * ToolModule.GetDayDiff(DT2, DT3, True)) * (r3)) / DaysinYr)
                            ReDt += (((SVal * ToolModule.GetDayDiff(DT3, DT4, True)) * (r4)) / DaysinYr)
                            ReDt += (((SVal * ToolModule.GetDayDiff(DT4, DT5, True)) * (r5)) / DaysinYr)
                            ReDt += (((SVal * ToolModule.GetDayDiff(DT5, DT6, True)) * (r6)) / DaysinYr)
                            ' The slices up to DT6 are summed above, and the remainder past DT6
                            ' goes to CalNewDiffInterest with D1, DT6, the day count from D2 to
                            ' DT6 and the whole ArryRate array.
                            ReDt = ReDt + CalNewDiffInterest(SVal, D1, DT6, ToolModule.GetDayDiff(D2, DT6, True), ArryRate, DaysinYr)
                    End Select
                Case Is <= DT2
                    ' Each later outer case repeats this slicing one band further on, so a change
                    ' to the formula must be repeated in every branch.
                    Select Case D1
                        Case Is <= DT2
                            ' Both dates fall in the second band, so the whole span is charged at
                            ' r2.
                            ReDt += (((SVal * DiffDay) * (r2)) / DaysinYr)
                        Case Is <= DT3
                            ReDt += (((SVal * ToolModule.GetDayDiff(D2, DT2, True)) * (r2)) / DaysinYr)
                            ReDt += (((SVal * ToolModule.GetDayDiff(DT2, D1, True)) * (r3)) / DaysinYr)
                        Case Is <= DT4
                            ReDt += (((SVal * ToolModule.GetDayDiff(D2, DT2, True)) * (r2)) / DaysinYr)
                            ReDt += (((SVal * ToolModule.GetDayDiff(DT2, DT3, True)) * (r3)) / DaysinYr)
                            ReDt += (((SVal * ToolModule.GetDayDiff(DT3, D1, True)) * (r4)) / DaysinYr)
                        Case Is <= DT5
                            ReDt += (((SVal * ToolModule.GetDayDiff(D2, DT2, True)) * (r2)) / DaysinYr)
                            ReDt += (((SVal * ToolModule.GetDayDiff(DT2, DT3, True)) * (r3)) / DaysinYr)
                            ReDt += (((SVal * ToolModule.GetDayDiff(DT3, DT4, True)) * (r4)) / DaysinYr)
                            ReDt += (((SVal * ToolModule.GetDayDiff(DT4, D1, True)) * (r5)) / DaysinYr)
                        Case Is <= DT6
                            ReDt += (((SVal * ToolModule.GetDayDiff(D2, DT2, True)) * (r2)) / DaysinYr)
                            ReDt += (((SVal * ToolModule.GetDayDiff(DT2, DT3, True)) * (r3)) / DaysinYr)
                            ReDt += (((SVal * ToolModule.GetDayDiff(DT3, DT4, True)) * (r4)) / DaysinYr)
                            ReDt += (((SVal * ToolModule.GetDayDiff(DT4, DT5, True)) * (r5)) / DaysinYr)
                            ReDt += (((SVal * ToolModule.GetDayDiff(DT5, D1, True)) * (r6)) / DaysinYr)
                        Case Else
                            ReDt += (((SVal * ToolModule.GetDayDiff(D2, DT2, True)) * (r2)) / DaysinYr)
                            ReDt += (((SVal * ToolModule.GetDayDiff(DT2, DT3, True)) * (r3)) / DaysinYr)
                            ReDt += (((SVal * ToolModule.GetDayDiff(DT3, DT4, True)) * (r4)) / DaysinYr)
                            ReDt += (((SVal * ToolModule.GetDayDiff(DT4, DT5, True)) * (r5)) / DaysinYr)
                            ReDt += (((SVal * ToolModule.GetDayDiff(DT5, DT6, True)) * (r6)) / DaysinYr)
                            ReDt = ReDt + CalNewDiffInterest(SVal, D1, DT6, ToolModule.GetDayDiff(D2, DT6, True), ArryRate, DaysinYr)
                    End Select
                Case Is <= DT3
                    Select Case D1
                        Case Is <= DT3
                            ' Both dates fall in the third band, so the whole span is charged at
                            ' r3.
                            ReDt += (((SVal * DiffDay) * (r3)) / DaysinYr)
                        Case Is <= DT4
                            ReDt += (((SVal * ToolModule.GetDayDiff(D2, DT3, True)) * (r3)) / DaysinYr)
                            ReDt += (((SVal * ToolModule.GetDayDiff(DT3, D1, True)) * (r4)) / DaysinYr)
                        Case Is <= DT5
                            ReDt += (((SVal * ToolModule.GetDayDiff(D2, DT3, True)) * (r3)) / DaysinYr)
                            ReDt += (((SVal * ToolModule.GetDayDiff(DT3, DT4, True)) * (r4)) / DaysinYr)
                            ReDt += (((SVal * ToolModule.GetDayDiff(DT4, D1, True)) * (r5)) / DaysinYr)
                        Case Is <= DT6
                            ReDt += (((SVal * ToolModule.GetDayDiff(D2, DT3, True)) * (r3)) / DaysinYr)
                            ReDt += (((SVal * ToolModule.GetDayDiff(DT3, DT4, True)) * (r4)) / DaysinYr)
                            ReDt += (((SVal * ToolModule.GetDayDiff(DT4, DT5, True)) * (r5)) / DaysinYr)
                            ReDt += (((SVal * ToolModule.GetDayDiff(DT5, D1, True)) * (r6)) / DaysinYr)
                        Case Else
                            ReDt += (((SVal * ToolModule.GetDayDiff(D2, DT3, True)) * (r3)) / DaysinYr)
                            ReDt += (((SVal * ToolModule.GetDayDiff(DT3, DT4, True)) * (r4)) / DaysinYr)
                            ReDt += (((SVal * ToolModule.GetDayDiff(DT4, DT5, True)) * (r5)) / DaysinYr)
                            ReDt += (((SVal * ToolModule.GetDayDiff(DT5, DT6, True)) * (r6)) / DaysinYr)
                            ReDt = ReDt + CalNewDiffInterest(SVal, D1, DT6, ToolModule.GetDayDiff(D2, DT6, True), ArryRate, DaysinYr)
                    End Select
                Case Is <= DT4
                    Select Case D1
                        Case Is <= DT4
                            ' Both dates fall in the fourth band, so the whole span is charged at
                            ' r4.
                            ReDt += (((SVal * DiffDay) * (r4)) / DaysinYr)
                        Case Is <= DT5
                            ReDt += (((SVal * ToolModule.GetDayDiff(D2, DT4, True)) * (r4)) / DaysinYr)
                            ReDt += (((SVal * ToolModule.GetDayDiff(DT4, D1, True)) * (r5)) / DaysinYr)
                        Case Is <= DT6
                            ReDt += (((SVal * ToolModule.GetDayDiff(D2, DT4, True)) * (r4)) / DaysinYr)
                            ReDt += (((SVal * ToolModule.GetDayDiff(DT4, DT5, True)) * (r5)) / DaysinYr)
                            ReDt += (((SVal * ToolModule.GetDayDiff(DT5, D1, True)) * (r6)) / DaysinYr)
                        Case Else
                            ReDt += (((SVal * ToolModule.GetDayDiff(D2, DT4, True)) * (r4)) / DaysinYr)
                            ReDt += (((SVal * ToolModule.GetDayDiff(DT4, DT5, True)) * (r5)) / DaysinYr)
                            ReDt += (((SVal * ToolModule.GetDayDiff(DT5, DT6, True)) * (r6)) / DaysinYr)
                            ReDt = ReDt + CalNewDiffInterest(SVal, D1, DT6, ToolModule.GetDayDiff(D2, DT6, True), ArryRate, DaysinYr)
                    End Select
                Case Is <= DT5
                    Select Case D1
                        Case Is <= DT5
                            ' Both dates fall in the fifth band, so the whole span is charged at
                            ' r5.
                            ReDt += (((SVal * DiffDay) * (r5)) / DaysinYr)
                        Case Is <= DT6
                            ReDt += (((SVal * ToolModule.GetDayDiff(D2, DT5, True)) * (r5)) / DaysinYr)
                            ReDt += (((SVal * ToolModule.GetDayDiff(DT5, D1, True)) * (r6)) / DaysinYr)
                        Case Else
                            ReDt += (((SVal * ToolModule.GetDayDiff(D2, DT5, True)) * (r5)) / DaysinYr)
                            ReDt += (((SVal * ToolModule.GetDayDiff(DT5, DT6, True)) * (r6)) / DaysinYr)
                            ReDt = ReDt + CalNewDiffInterest(SVal, D1, DT6, ToolModule.GetDayDiff(D2, DT6, True), ArryRate, DaysinYr)
                    End Select
                Case Is <= DT6
                    Select Case D1
                        Case Is <= DT6
                            ' Both dates fall after DT5 and no later than DT6, so the whole amount
                            ' comes from CalNewDiffInterest with a zero day count. The = replaces
                            ' ReDt, which is still 0 at this point.
                            ReDt = CalNewDiffInterest(SVal, D1, D2, 0, ArryRate, DaysinYr)
                        Case Else
                            ' D1 lies past DT6, so CalNewDiffInterest covers D2 to DT6, and the
                            ' days from DT6 to D1 are charged at ArryRate(8).
                            ReDt = CalNewDiffInterest(SVal, DT6, D2, 0, ArryRate, DaysinYr)
                            ReDt = ReDt + SVal * ToolModule.GetDayDiff(DT6, D1, True) * ArryRate(8) / DaysinYr
                    End Select
                Case Else
                    ' D2 already lies past DT6, so the whole span is charged at ArryRate(8).
                    ReDt += (((SVal * DiffDay) * ArryRate(8)) / DaysinYr)
            End Select
        End If
        ' Math.Round without a MidpointRounding argument rounds halves to even, so 360.5 gives 360
        ' and 361.5 gives 362.
        Return Math.Round(ReDt, 0)
    End Function

End Module
