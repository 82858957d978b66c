' Writes one XML block of period-wise amounts through PLine: an opening master tag, one child
' element for each non-blank period label, and a closing tag. Period labels are chosen from
' FinYear, SetupArr(3), the amount array's length and HasTotCol, and are matched to amounts by
' position. Element 0 of the amount array supplies optional rate and cess attributes for the
' master tag.
Partial Module XMLFile

    ''' <summary>
    ''' AmtArr(0) is either Nothing or rate details, and indexes 1 onward hold amounts aligned with
    ''' the label array. xSpaceArr(0) indents the master tag and xSpaceArr(1) indents the child
    ''' tags.
    ''' </summary>
    Private Sub WriteAmountTags(ByRef AmtArr As Object, _
             ByVal xMasterTag As String, ByVal xChildTag As String, _
             ByVal xSpaceArr As String(), _
             Optional ByVal HasTotCol As Boolean = True, _
             Optional ByVal ParamStr As String = "")

        Dim xTagArr As String()
        Dim xAmount As String = "", i As Integer
        ' Four-element arrays and years from 2013 onward get the short label sets. All other
        ' arrays get six rolling windows plus an optional Total.
        If AmtArr.Length = 4 Or FinYear >= 2013 Then
            If FinYear >= 2013 Or (FinYear = 2012 And SetupArr(3) >= 2) Then

                ' A blank label at index 2 makes the loop below write nothing for that amount.
                If (FinYear = 2012 And SetupArr(3) <= 2) Then
                    Select Case SetupArr(3)
                        Case 1
                            If HasTotCol Then
                                xTagArr = New String() {"", "Apr_Oct", "", "Total"}
                            Else
                                xTagArr = New String() {"", "Apr_Oct"}
                            End If
                        Case 2
                            If HasTotCol Then
                                xTagArr = New String() {"", "Jul-Jan", "", "Total"}
                            Else
                                xTagArr = New String() {"", "Jul-Jan"}
                            End If
                        Case 3
                            If HasTotCol Then
                                xTagArr = New String() {"", "Oct_Apr", "", "Total"}
                            Else
                                xTagArr = New String() {"", "Oct_Apr"}
                            End If
                        Case 4
                            If HasTotCol Then
                                xTagArr = New String() {"", "Jan_Mar", "", "Total"}
                            Else
                                xTagArr = New String() {"", "Jan_Mar"}
                            End If
                    End Select
                Else
                    If HasTotCol Then
                        xTagArr = New String() {"", "Apr-Oct", "Jul-Jan", "Total"}
                    Else
                        xTagArr = New String() {"", "Apr-Oct", "Jul-Jan"}
                    End If

                End If
            Else

                ' This branch handles four-element arrays before 2012, and 2012 when SetupArr(3)
                ' is below 2.
                If HasTotCol Then
                    xTagArr = New String() {"", "Apr_Oct", "Jul_Jan", "Total"}
                Else
                    xTagArr = New String() {"", "Apr_Oct", "Jul_Jan"}
                End If

            End If

        Else

            If HasTotCol Then
                xTagArr = New String() {"", "Apr_Oct", "May_Nov", "Jun_Dec", _
                "Jul_Jan", "Aug_Feb", "Sep_Mar", "Total"}
            Else
                xTagArr = New String() {"", "Apr_Oct", "May_Nov", "Jun_Dec", _
                "Jul_Jan", "Aug_Feb", "Sep_Mar"}
            End If

        End If


        If Not IsNothing(AmtArr(0)) Then
            ' A rate that evaluates to zero is written as an empty attribute value.
            ParamStr += " Rate=""" & IIf(Val(AmtArr(0)(0)) = 0, "", AmtArr(0)(0)) & """"
            ParamStr += " EduCess=""" & AmtArr(0)(1) & """"
            ParamStr += " SecEduCess=""" & AmtArr(0)(2) & """"
        End If

        PLine(xSpaceArr(0) & "<" & xMasterTag & ParamStr & ">")

        For i = 1 To AmtArr.Length - 1

            ' For 2012, amount 2 of a four-element array and amounts 4 to 6 of longer arrays are
            ' left out entirely.
            If FinYear = 2012 Then
                If AmtArr.Length = 4 Then
                    Select Case i
                        Case 2
                            Continue For
                    End Select
                Else
                    Select Case i
                        Case 4 To 6
                            Continue For
                    End Select
                End If
            End If

            Try

                ' Zero prints as an empty element. Other numbers get a mask with one 9 per
                ' character of the value plus two decimals, so 1250 gives "9999.99".
                If IsNumeric(AmtArr(i)) Then
                    If AmtArr(i) = 0 Then
                        xAmount = ""
                    Else
                        xAmount = Transform(AmtArr(i), "".PadRight(AmtArr(i).ToString.Length, "9"c) & ".99")
                    End If

                Else : xAmount = AmtArr(i)
                End If

                ' If the label array is shorter than the amount array, this index throws and the
                ' empty Catch drops only that element. A Total label becomes a Description
                ' attribute, and every other label becomes a Duration attribute.
                If xTagArr(i) <> "" Then
                    PLine(xSpaceArr(1) & "<" & xChildTag & " " & _
                        IIf(xTagArr(i) = "Total" And HasTotCol, "Description", "Duration") & "=""" & _
                        xTagArr(i) & """" & ">" & xAmount & "</" & xChildTag & ">")
                End If
            Catch
            End Try
        Next
        PLine(xSpaceArr(0) & "</" & xMasterTag & ">")
    End Sub


End Module
