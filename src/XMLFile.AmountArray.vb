' Turns a per-period amount array into an output array, either copying each flagged period and
' adding it to slot 7, or building half-year slots 1 and 2 with their total in slot 3. Periods
' where GetValueFlag is False are skipped, and the outer Catch passes over any period that throws.
Partial Module XMLFile

    Public Sub GetXMLAmtArr(ByVal AmtArr As Object, ByRef XMLAmtArr As Object, Optional ByVal IsHalfY As Boolean = False, Optional ByVal OpClosing As Char = "N")

        ' Half-year output has indices 0 to 3; the loop starts at 1, so index 0 is never filled.
        ReDim XMLAmtArr(IIf(IsHalfY, 3, AmtArr.Length))
        For i As Integer = 1 To AmtArr.Length - 1

            Try
                If GetValueFlag(i) Then
                    If IsHalfY Then


                        ' "N" sums periods 1 to 3 into slot 1, period 4 onward into slot 2, and
                        ' every period into slot 3.
                        If OpClosing = "N" Then
                            Try
                                If i <= 3 Then

                                    XMLAmtArr(1) += AmtArr(i)
                                ElseIf i >= 4 Then

                                    XMLAmtArr(2) += AmtArr(i)

                                End If
                                XMLAmtArr(3) += AmtArr(i)
                            Catch
                                ' If the addition throws, any slot still Nothing or DBNull takes
                                ' the amount directly.
                                If i <= 3 And (IsNothing(XMLAmtArr(1)) OrElse IsDBNull(XMLAmtArr(1))) Then
                                    XMLAmtArr(1) = AmtArr(i)
                                ElseIf i >= 4 And (IsNothing(XMLAmtArr(2)) OrElse IsDBNull(XMLAmtArr(2))) Then
                                    XMLAmtArr(2) = AmtArr(i)
                                End If
                                If IsNothing(XMLAmtArr(3)) OrElse IsDBNull(XMLAmtArr(3)) Then XMLAmtArr(3) = AmtArr(i)
                            End Try

                        Else
                            ' "O" picks periods 1 and 4; any other value picks periods 3 and 6.
                            If i = IIf(OpClosing = "O", 1, 3) Then
                                XMLAmtArr(1) = AmtArr(i)
                                XMLAmtArr(3) += AmtArr(i)
                            ElseIf i = IIf(OpClosing = "O", 4, 6) Then
                                XMLAmtArr(2) = AmtArr(i)
                                XMLAmtArr(3) += AmtArr(i)
                            End If
                        End If
                    Else
                        XMLAmtArr(i) = AmtArr(i)
                        XMLAmtArr(7) += AmtArr(i)
                    End If
                End If
            Catch
            End Try
        Next

    End Sub

End Module
