' Fills a paid-services worksheet with amounts returned by DosReports.PrntNewPaidDet for the
' current assessee in Tool.AssId. SetPaidService takes a jagged array of amounts from that call
' and walks its rows. Tool.FinYear and Tool.SetupArr(3) choose one of three layouts, and each
' layout maps a source row to a sheet row and each source column to a sheet column. Every amount
' is added to the value already in its target cell, so a second call on a sheet that already holds
' values adds to them rather than replacing them. The call's second result is handed back through
' the ByRef P4APaidArr and also as the return value.
Partial Module eFileModule

    Function SetPaidService(ByRef xApp As Microsoft.Office.Interop.Excel.Application, ByRef WSPayService As Microsoft.Office.Interop.Excel.Worksheet, ByRef P4APaidArr As Object, ByVal xAssStatus As String) As Object

        Dim P4By As Object
        Dim P4Rsn As Object
        Dim P4AArr As Object
        Dim DRowCnt As Integer
        Dim DColCnt As Integer
        Dim DRowUbnd As Integer
        Dim DColUbnd As Integer
        Dim MaxProUbnd As Integer
        Dim RR As Integer ' Row
        Dim CC As Integer ' Col 

        Dim PaidYr As Integer
        Dim DatAftr30Jun13 As Boolean
        Dim PaidOn As Integer
        Dim ValAmt As Double
        Dim Res As Object()
        Dim RowCol As Integer

        Dim R As Integer
        Dim C As Integer
        Dim x As Integer
        Dim y As Integer
        Dim objId As Object

        Try
            MaxProUbnd = 10

            'A. Get the paid data
            PaidYr = 1
            DColCnt = 0
            ' Res(0) is read below as P4By(row)(column), a jagged array; the loops start at 1, so
            ' index 0 at either level is never read. Res(1) passes back to the caller unchanged.
            Res = DosReports.PrntNewPaidDet(2, "", Tool.AssId, Tool.SetupArr(3), Nothing, 0, True)
            P4By = Res(0)
            P4APaidArr = Res(1)
            ' MaxProUbnd is the sheet row cursor. The last branch keeps this start of 9, so its
            ' first source row lands on sheet row 10. The two newer branches reset it to 41.
            MaxProUbnd = 9
            CC = 0
            ' VB's Or evaluates both sides. The first branch covers 2013 and later, plus 2012 when
            ' SetupArr(3) is 3. The second covers 2012 with SetupArr(3) = 2, and the last covers
            ' everything else.
            If Tool.FinYear >= 2013 Or (Tool.FinYear = 2012 And Tool.SetupArr(3) = 3) Then
                MaxProUbnd = 41
                DRowUbnd = P4By.Length - 1
                ' Each pass first moves the row cursor down one, and then the Select may push it
                ' further. CC picks which source row feeds that sheet row, so source rows are read
                ' out of order. For example, PaidYr 1 and 2 write rows 42 and 43 from P4By(1) and
                ' P4By(2), and PaidYr 3 writes row 44 from P4By(24).
                For PaidYr = 1 To DRowUbnd
                    CC = PaidYr
                    MaxProUbnd = MaxProUbnd + 1
                    ' The 2016-and-later layout runs to PaidYr 50. Its tail from PaidYr 36 onward
                    ' sets absolute rows instead of relative jumps.
                    If Tool.FinYear >= 2016 Then
                        Select Case PaidYr
                            Case 3 : CC = 24
                            Case 4, 5 : CC = PaidYr - 1
                            Case 6 : CC = 27
                            Case 7 : CC = 30
                            ' At PaidYr 8 the cursor goes from 49 to 79, so PaidYr 9 writes row
                            ' 80.
                            Case 8 : CC = 5 : MaxProUbnd = MaxProUbnd + 30
                            Case 9 : CC = 6
                            Case 10 : CC = 25
                            Case 11 : CC = 7
                            Case 12 : CC = 8
                            Case 13 : CC = 28
                            Case 14 : CC = 31
                            Case 15 : CC = 9 : MaxProUbnd = MaxProUbnd + 9
                            Case 16 : CC = 10
                            Case 17 : CC = 26
                            Case 18 : CC = 11
                            Case 19 : CC = 12
                            Case 20 : CC = 29
                            Case 21 : CC = 32
                            Case 22 : CC = 14 : MaxProUbnd = MaxProUbnd + 11
                            Case 23 : CC = 15
                            Case 24 : CC = 16
                            Case 25 : CC = 17
                            Case 26 : CC = 18
                            Case 27 : CC = 19
                            Case 28 : CC = 22
                            Case 29 : CC = 20
                            Case 30 : CC = 21
                            Case 31 : CC = 33
                            Case 32 : CC = 23
                            Case 33 : CC = 40 : MaxProUbnd = MaxProUbnd + 2
                            Case 34 : CC = 41
                            Case 35 : CC = 42
                            ' PaidYr 36 goes straight to row 60 after that pass's increment, and
                            ' PaidYr 37 to 40 then fill rows 61 to 64.
                            Case 36 : CC = 35 : MaxProUbnd = 60
                            Case 37 : CC = 36
                            Case 38 : CC = 37
                            Case 39 : CC = 38
                            Case 40 : CC = 39
                            ' PaidYr 41 writes row 130, and 42 to 44 write rows 131 to 133.
                            Case 41 : CC = 49 : MaxProUbnd = 130
                            Case 42 : CC = 52
                            Case 43 : CC = 50
                            Case 44 : CC = 51
                            ' PaidYr 45 writes row 69, and 46 to 49 write rows 70 to 73. PaidYr 50
                            ' reaches 74 and is then pushed to 75.
                            Case 45 : CC = 43 : MaxProUbnd = 69
                            Case 46 : CC = 44
                            Case 47 : CC = 45
                            Case 48 : CC = 46
                            Case 49 : CC = 47
                            Case 50 : CC = 48 : MaxProUbnd = MaxProUbnd + 1
                            ' The loop stops here even when P4By has more rows. The cursor has
                            ' already advanced for that pass, but nothing is written.
                            Case Is > 50 : Exit For
                        End Select
                    Else
                        ' This variant for 2015 with SetupArr(3) = 2 differs from the one below
                        ' only at PaidYr 8, where it jumps 19 rows (49 to 68), and in continuing
                        ' to PaidYr 40.
                        If Tool.FinYear = 2015 And Tool.SetupArr(3) = 2 Then
                            Select Case PaidYr
                                Case 3 : CC = 24
                                Case 4, 5 : CC = PaidYr - 1
                                Case 6 : CC = 27
                                Case 7 : CC = 30
                                Case 8 : CC = 5 : MaxProUbnd = MaxProUbnd + 19
                                Case 9 : CC = 6
                                Case 10 : CC = 25
                                Case 11 : CC = 7
                                Case 12 : CC = 8
                                Case 13 : CC = 28
                                Case 14 : CC = 31
                                Case 15 : CC = 9 : MaxProUbnd = MaxProUbnd + 9
                                Case 16 : CC = 10
                                Case 17 : CC = 26
                                Case 18 : CC = 11
                                Case 19 : CC = 12
                                Case 20 : CC = 29
                                Case 21 : CC = 32
                                Case 22 : CC = 14 : MaxProUbnd = MaxProUbnd + 11
                                Case 23 : CC = 15
                                Case 24 : CC = 16
                                Case 25 : CC = 17
                                Case 26 : CC = 18
                                Case 27 : CC = 19
                                Case 28 : CC = 22
                                Case 29 : CC = 20
                                Case 30 : CC = 21
                                Case 31 : CC = 33
                                Case 32 : CC = 23
                                Case 33 : CC = 40 : MaxProUbnd = MaxProUbnd + 2
                                Case 34 : CC = 41
                                Case 35 : CC = 42
                                Case 36 : CC = 35 : MaxProUbnd = 60
                                Case 37 : CC = 36
                                Case 38 : CC = 37
                                Case 39 : CC = 38
                                Case 40 : CC = 39
                                Case Is > 40 : Exit For
                            End Select
                        Else

                            ' The remaining years in this branch use a jump of 11 at PaidYr 8 (49
                            ' to 60) and stop after PaidYr 32.
                            Select Case PaidYr
                                Case 3 : CC = 24
                                Case 4, 5 : CC = PaidYr - 1
                                Case 6 : CC = 27
                                Case 7 : CC = 30
                                Case 8 : CC = 5 : MaxProUbnd = MaxProUbnd + 11
                                Case 9 : CC = 6
                                Case 10 : CC = 25
                                Case 11 : CC = 7
                                Case 12 : CC = 8
                                Case 13 : CC = 28
                                Case 14 : CC = 31
                                Case 15 : CC = 9 : MaxProUbnd = MaxProUbnd + 9
                                Case 16 : CC = 10
                                Case 17 : CC = 26
                                Case 18 : CC = 11
                                Case 19 : CC = 12
                                Case 20 : CC = 29
                                Case 21 : CC = 32
                                Case 22 : CC = 14 : MaxProUbnd = MaxProUbnd + 11
                                Case 23 : CC = 15
                                Case 24 : CC = 16
                                Case 25 : CC = 17
                                Case 26 : CC = 18
                                Case 27 : CC = 19
                                Case 28 : CC = 22
                                Case 29 : CC = 20
                                Case 30 : CC = 21
                                Case 31 : CC = 33
                                Case 32 : CC = 23
                                Case Is > 32 : Exit For
                            End Select
                        End If
                    End If

                    ' The sheet row reached by PaidYr 32 gets ColorIndex 35 on the same columns
                    ' the amounts are written to. The sheet is unprotected first so the formatting
                    ' can change. The empty Catch lets a formatting failure pass without stopping
                    ' the fill.
                    If PaidYr = 32 Then
                        WSPayService.Unprotect("extrema")
                        Try
                            If IseFileQrtrly Then
                                WSPayService.Cells(MaxProUbnd, "AI").Interior.ColorIndex = 35
                                WSPayService.Cells(MaxProUbnd, "AK").Interior.ColorIndex = 35
                            Else
                                WSPayService.Cells(MaxProUbnd, "AH").Interior.ColorIndex = 35
                                WSPayService.Cells(MaxProUbnd, "AI").Interior.ColorIndex = 35
                                WSPayService.Cells(MaxProUbnd, "AJ").Interior.ColorIndex = 35
                                WSPayService.Cells(MaxProUbnd, "AK").Interior.ColorIndex = 35
                                WSPayService.Cells(MaxProUbnd, "AL").Interior.ColorIndex = 35
                                WSPayService.Cells(MaxProUbnd, "AM").Interior.ColorIndex = 35
                            End If
                        Catch
                        End Try
                    End If

                    ' Zero amounts are skipped, so a cell with nothing to add keeps whatever it
                    ' held before.
                    For DColCnt = 1 To P4By(CC).Length - 1


                        If P4By(CC)(DColCnt) <> 0 Then
                            If PaidYr = 32 Then
                                ' For PaidYr 32, column AF of that row also receives the matching
                                ' column of source row 34. This overwrites AF rather than adding
                                ' to it.
                                WSPayService.Cells(MaxProUbnd, "AF").value = P4By(34)(DColCnt)
                                WSPayService.Unprotect("extrema")
                            End If
                            ' In quarterly mode, columns 1 to 3 are summed into AI and columns 4
                            ' and up into AK. For example, values 100, 0, 50 and 20 add 150 to AI
                            ' and 20 to AK. Otherwise columns 1 to 6 go one-to-one into AH to AM,
                            ' and higher columns are dropped.
                            If IseFileQrtrly = True Then
                                Select Case DColCnt
                                    Case Is <= 3
                                        WSPayService.Cells(MaxProUbnd, "AI").value = Val(WSPayService.Cells(MaxProUbnd, "AI").value) + P4By(CC)(DColCnt)
                                    Case Is >= 4
                                        WSPayService.Cells(MaxProUbnd, "AK").value = Val(WSPayService.Cells(MaxProUbnd, "AK").value) + P4By(CC)(DColCnt)
                                End Select
                            Else
                                Select Case DColCnt
                                    Case 1 : WSPayService.Cells(MaxProUbnd, "AH").value = Val(WSPayService.Cells(MaxProUbnd, "AH").value) + P4By(CC)(DColCnt)
                                    Case 2 : WSPayService.Cells(MaxProUbnd, "AI").value = Val(WSPayService.Cells(MaxProUbnd, "AI").value) + P4By(CC)(DColCnt)
                                    Case 3 : WSPayService.Cells(MaxProUbnd, "AJ").value = Val(WSPayService.Cells(MaxProUbnd, "AJ").value) + P4By(CC)(DColCnt)
                                    Case 4 : WSPayService.Cells(MaxProUbnd, "AK").value = Val(WSPayService.Cells(MaxProUbnd, "AK").value) + P4By(CC)(DColCnt)
                                    Case 5 : WSPayService.Cells(MaxProUbnd, "AL").value = Val(WSPayService.Cells(MaxProUbnd, "AL").value) + P4By(CC)(DColCnt)
                                    Case 6
                                        WSPayService.Cells(MaxProUbnd, "AM").value = Val(WSPayService.Cells(MaxProUbnd, "AM").value) + P4By(CC)(DColCnt)
                                End Select
                            End If
                        End If
                    Next
                Next
            ElseIf Tool.FinYear = 2012 And Tool.SetupArr(3) = 2 Then

                ' The row and source mapping here matches the default table above. In quarterly
                ' mode every column goes into AI, and otherwise only columns 1 to 3 are written.
                ' No cells are coloured in this branch.
                MaxProUbnd = 41
                DRowUbnd = P4By.Length - 1
                For PaidYr = 1 To DRowUbnd
                    CC = PaidYr
                    MaxProUbnd = MaxProUbnd + 1
                    Select Case PaidYr
                        Case 3 : CC = 24
                        Case 4, 5 : CC = PaidYr - 1
                        Case 6 : CC = 27
                        Case 7 : CC = 30
                        Case 8 : CC = 5 : MaxProUbnd = MaxProUbnd + 11
                        Case 9 : CC = 6
                        Case 10 : CC = 25
                        Case 11 : CC = 7
                        Case 12 : CC = 8
                        Case 13 : CC = 28
                        Case 14 : CC = 31
                        Case 15 : CC = 9 : MaxProUbnd = MaxProUbnd + 9
                        Case 16 : CC = 10
                        Case 17 : CC = 26
                        Case 18 : CC = 11
                        Case 19 : CC = 12
                        Case 20 : CC = 29
                        Case 21 : CC = 32
                        Case 22 : CC = 14 : MaxProUbnd = MaxProUbnd + 11
                        Case 23 : CC = 15
                        Case 24 : CC = 16
                        Case 25 : CC = 17
                        Case 26 : CC = 18
                        Case 27 : CC = 19
                        Case 28 : CC = 22
                        Case 29 : CC = 20
                        Case 30 : CC = 21
                        Case 31 : CC = 33
                        Case 32 : CC = 23
                        Case Is > 32 : Exit For
                    End Select
                    For DColCnt = 1 To P4By(CC).Length - 1
                        If P4By(CC)(DColCnt) <> 0 Then
                            ' AF is set by assignment, as in the branch above.
                            If PaidYr = 32 Then WSPayService.Cells(MaxProUbnd, "AF").value = P4By(34)(DColCnt)
                            If IseFileQrtrly = True Then
                                WSPayService.Cells(MaxProUbnd, "AI").value = Val(WSPayService.Cells(MaxProUbnd, "AI").value) + P4By(CC)(DColCnt)
                            Else
                                Select Case DColCnt
                                    Case 1 : WSPayService.Cells(MaxProUbnd, "AH").value = Val(WSPayService.Cells(MaxProUbnd, "AH").value) + P4By(CC)(DColCnt)
                                    Case 2 : WSPayService.Cells(MaxProUbnd, "AI").value = Val(WSPayService.Cells(MaxProUbnd, "AI").value) + P4By(CC)(DColCnt)
                                    Case 3 : WSPayService.Cells(MaxProUbnd, "AJ").value = Val(WSPayService.Cells(MaxProUbnd, "AJ").value) + P4By(CC)(DColCnt)
                                End Select
                            End If
                        End If
                    Next
                Next

            Else
                ' The oldest layout writes into columns H to M starting at row 10, and it has no
                ' upper stop on PaidYr.
                DRowUbnd = P4By.Length - 1
                For PaidYr = 1 To DRowUbnd
                    CC = PaidYr
                    ' CC mapping: PaidYr 3 reads row 24, 4 to 7 read rows 3 to 6, 8 reads 25, 9 to
                    ' 12 read 7 to 10, and 13 reads 26. PaidYr 14 and 15 read rows 11 and 12, and
                    ' 16 to 25 read rows 14 to 23. Any other PaidYr reads its own row.
                    If PaidYr = 3 Then CC = 24
                    If PaidYr = 8 Then CC = 25
                    If PaidYr = 13 Then CC = 26
                    If PaidYr >= 4 And PaidYr <= 7 Then CC = PaidYr - 1
                    If PaidYr >= 9 And PaidYr <= 12 Then CC = PaidYr - 2
                    If PaidYr >= 14 And PaidYr <= 15 Then CC = PaidYr - 3
                    If PaidYr >= 16 And PaidYr <= 25 Then CC = PaidYr - 2
                    MaxProUbnd = MaxProUbnd + 1
                    ' One blank sheet row is left before PaidYr 6, 11 and 16. So PaidYr 5 writes
                    ' row 14, PaidYr 6 writes row 16, PaidYr 10 writes row 20, PaidYr 11 writes
                    ' row 22, and PaidYr 16 writes row 28.
                    If PaidYr = 6 Or PaidYr = 11 Or PaidYr = 16 Then MaxProUbnd = MaxProUbnd + 1

                    ' The column bound is taken from row PaidYr while values are read from row CC.
                    ' The inner Try turns any failing cell into a skip of that cell only, and the
                    ' loop goes on.
                    DColUbnd = P4By(PaidYr).Length - 1
                    For DColCnt = 1 To DColUbnd

                        Try
                            If P4By(CC)(DColCnt) <> 0 Then
                                ' Only columns for which GetValueFlag returns True are written.
                                If GetValueFlag(DColCnt) = True Then

                                    Dim IndID As String
                                    IndID = xAssStatus
                                    ' For these status values, columns 1 to 3 are summed into H
                                    ' and columns 4 and up into K. Every other status spreads
                                    ' columns 1 to 6 over H to M and drops higher columns.
                                    If IndID = Tool.INDIVIDUAL OrElse IndID = Tool.HUF_NORMAL OrElse IndID = Tool.HUF_SPECIFIED OrElse IndID = Tool.FIRM_NONPROFESSION OrElse IndID = Tool.FIRM_PROFESSION OrElse IndID = Tool.FIRM_UNREGISTERED Then
                                        If DColCnt <= 3 Then WSPayService.Cells(MaxProUbnd, "H").value = Val(WSPayService.Cells(MaxProUbnd, "H").value) + P4By(CC)(DColCnt)
                                        If DColCnt >= 4 Then WSPayService.Cells(MaxProUbnd, "K").value = Val(WSPayService.Cells(MaxProUbnd, "K").value) + P4By(CC)(DColCnt)
                                    Else
                                        If DColCnt = 1 Then
                                            WSPayService.Cells(MaxProUbnd, "H").value = Val(WSPayService.Cells(MaxProUbnd, "H").value) + P4By(CC)(DColCnt)
                                        ElseIf DColCnt = 2 Then
                                            WSPayService.Cells(MaxProUbnd, "I").value = Val(WSPayService.Cells(MaxProUbnd, "I").value) + P4By(CC)(DColCnt)
                                        ElseIf DColCnt = 3 Then
                                            WSPayService.Cells(MaxProUbnd, "J").value = Val(WSPayService.Cells(MaxProUbnd, "J").value) + P4By(CC)(DColCnt)
                                        ElseIf DColCnt = 4 Then
                                            WSPayService.Cells(MaxProUbnd, "K").value = Val(WSPayService.Cells(MaxProUbnd, "K").value) + P4By(CC)(DColCnt)
                                        ElseIf DColCnt = 5 Then
                                            WSPayService.Cells(MaxProUbnd, "L").value = Val(WSPayService.Cells(MaxProUbnd, "L").value) + P4By(CC)(DColCnt)
                                        ElseIf DColCnt = 6 Then
                                            WSPayService.Cells(MaxProUbnd, "M").value = Val(WSPayService.Cells(MaxProUbnd, "M").value) + P4By(CC)(DColCnt)
                                        End If
                                    End If

                                End If
                            End If


                        Catch

                        End Try
                    Next
                Next
            End If

        Catch ex As Exception
            ' Any error outside the inner Try blocks ends the fill at that point, with the rows
            ' written so far left in the sheet, and shows Err.Description. The function still
            ' returns normally. If the failure came before Res(1) was stored, the caller's own
            ' P4APaidArr comes back unchanged.
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try

        ' This is the same object the caller also receives through the ByRef parameter.
        Return P4APaidArr

    End Function


End Module
