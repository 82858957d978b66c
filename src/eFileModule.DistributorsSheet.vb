' Fills a worksheet, passed in by reference, with figures and setup details, and picks one of
' three layouts from FinYear and SetupArr(3). Each block fetches a cdArr from PrntNCrDTADet and
' writes cdArr(1)(1) to a header cell. It then writes rows 2 to 4 of cdArr either one entry per
' column or summed, passing values through ChkZeroNRepl. The newer layout writes blocks at rows
' 40, 50, 60 and, from 2016, at row 71. It then places ContNm and SetupArr values below wherever
' the last block ended. The 2012 layout with SetupArr(3) = 2 replaces cdArr(1)(1) with a CaliDist
' result, and every other case writes two blocks at rows 8 and 16.
Imports Microsoft.Office.Interop
Partial Module eFileModule
    ''' <summary>
    ''' xAssStatus only matters in the row-8 layout, where it chooses between summed H and K columns
    ''' and one column per flag. An error not caught inside ends the method with a message box, and
    ''' cells already written stay in the sheet.
    ''' </summary>
    Public Sub SetDistributors(ByRef xApp As Excel.Application, ByRef WSPayService As Excel.Worksheet, ByVal DistributorsArr As Object, ByVal xAssStatus As String)
        Try
            ' i starts at 8 because the row-8 layout writes its first block without resetting i; m
            ' holds the header column, and n or k the column being filled.
            Dim i As Integer = 8, j As Integer = 1, k As String, l As String, cdArr As Object, m As String, n As String

            ' This first fetch (argument 1, kind "B") feeds the first block in every layout. The
            ' 2012 SetupArr(3) = 2 layout keeps its rows 2 to 4 and only replaces cdArr(1)(1).
            cdArr = PrntNCrDTADet("", AssId, SetupArr(3), 1, True, "B")

            ' 2012 with SetupArr(3) = 3 shares the newer layout, 2012 with 2 goes to the next
            ' branch, and any other combination falls to the row-8 layout.
            If (FinYear >= 2013) Or (FinYear = 2012 And SetupArr(3) = 3) Then
                ' The header column is AK when IseFileQrtrly is True and AJ otherwise.
                m = "A" & IIf(IseFileQrtrly, "K", "J")
                i = 40
                WSPayService.Cells(i, m).value = cdArr(1)(1)
                If IseFileQrtrly Then
                    ' Quarterly: the six cdArr entries fold into two cells, with j 1 to 3 adding
                    ' into AK and j 4 to 6 into AM. Val turns an empty cell into 0, so the first
                    ' addition starts from whatever the sheet already held. The per-j Try means a
                    ' bad entry skips only the remaining rows for that j.
                    For j = 1 To 6
                        Try
                            n = IIf(j <= 3, "AK", "AM")
                            WSPayService.Cells(i + 1, n).value = Val(WSPayService.Cells(i + 1, n).value) + cdArr(2)(j)
                            WSPayService.Cells(i + 2, n).value = Val(WSPayService.Cells(i + 2, n).value) + cdArr(3)(j)
                            WSPayService.Cells(i + 3, n).value = Val(WSPayService.Cells(i + 3, n).value) + cdArr(4)(j)
                        Catch

                        End Try
                    Next

                    ' ChkZeroNRepl runs only after all six additions, because the loop above reads
                    ' the cells back with Val and needs the plain numeric totals.
                    Try
                        n = "AK"
                        WSPayService.Cells(i + 1, n).value = ChkZeroNRepl(Val(WSPayService.Cells(i + 1, n).value))
                        WSPayService.Cells(i + 2, n).value = ChkZeroNRepl(Val(WSPayService.Cells(i + 2, n).value))
                        WSPayService.Cells(i + 3, n).value = ChkZeroNRepl(Val(WSPayService.Cells(i + 3, n).value))

                        n = "AM"
                        WSPayService.Cells(i + 1, n).value = ChkZeroNRepl(Val(WSPayService.Cells(i + 1, n).value))
                        WSPayService.Cells(i + 2, n).value = ChkZeroNRepl(Val(WSPayService.Cells(i + 2, n).value))
                        WSPayService.Cells(i + 3, n).value = ChkZeroNRepl(Val(WSPayService.Cells(i + 3, n).value))
                    Catch

                    End Try
                Else
                    ' Monthly: j maps to "A" followed by Chr(74 + j - 1), so j = 1 gives AJ and j
                    ' = 6 gives AO, with rows i+1 to i+3 taken from cdArr(2) to cdArr(4).
                    For j = 1 To 6
                        Try
                            n = "A" & Chr(74 + (j - 1))
                            WSPayService.Cells(i + 1, n).value = ChkZeroNRepl(cdArr(2)(j))
                            WSPayService.Cells(i + 2, n).value = ChkZeroNRepl(cdArr(3)(j))
                            WSPayService.Cells(i + 3, n).value = ChkZeroNRepl(cdArr(4)(j))
                        Catch

                        End Try
                    Next
                End If

                ' Second block: same pattern with argument 2 and kind "E", written at rows 50 to
                ' 53.
                cdArr = PrntNCrDTADet("", AssId, SetupArr(3), 2, True, "E")
                i = 50
                WSPayService.Cells(i, m).value = cdArr(1)(1)
                If IseFileQrtrly Then
                    For j = 1 To 6
                        Try
                            n = IIf(j <= 3, "AK", "AM")
                            WSPayService.Cells(i + 1, n).value = Val(WSPayService.Cells(i + 1, n).value) + cdArr(2)(j)
                            WSPayService.Cells(i + 2, n).value = Val(WSPayService.Cells(i + 2, n).value) + cdArr(3)(j)
                            WSPayService.Cells(i + 3, n).value = Val(WSPayService.Cells(i + 3, n).value) + cdArr(4)(j)
                        Catch ex As Exception
                        End Try
                    Next

                    Try
                        n = "AK"
                        WSPayService.Cells(i + 1, n).value = ChkZeroNRepl(Val(WSPayService.Cells(i + 1, n).value))
                        WSPayService.Cells(i + 2, n).value = ChkZeroNRepl(Val(WSPayService.Cells(i + 2, n).value))
                        WSPayService.Cells(i + 3, n).value = ChkZeroNRepl(Val(WSPayService.Cells(i + 3, n).value))

                        n = "AM"
                        WSPayService.Cells(i + 1, n).value = ChkZeroNRepl(Val(WSPayService.Cells(i + 1, n).value))
                        WSPayService.Cells(i + 2, n).value = ChkZeroNRepl(Val(WSPayService.Cells(i + 2, n).value))
                        WSPayService.Cells(i + 3, n).value = ChkZeroNRepl(Val(WSPayService.Cells(i + 3, n).value))
                    Catch

                    End Try
                Else
                    For j = 1 To 6
                        Try
                            n = "A" & Chr(74 + (j - 1))
                            WSPayService.Cells(i + 1, n).value = ChkZeroNRepl(cdArr(2)(j))
                            WSPayService.Cells(i + 2, n).value = ChkZeroNRepl(cdArr(3)(j))
                            WSPayService.Cells(i + 3, n).value = ChkZeroNRepl(cdArr(4)(j))
                        Catch

                        End Try
                    Next
                End If

                ' Third block at rows 60 to 63, using kind "S".
                cdArr = PrntNCrDTADet("", AssId, SetupArr(3), 2, True, "S")
                i = 60
                WSPayService.Cells(i, m).value = cdArr(1)(1)
                If IseFileQrtrly Then
                    For j = 1 To 6
                        Try
                            n = IIf(j <= 3, "AK", "AM")
                            WSPayService.Cells(i + 1, n).value = Val(WSPayService.Cells(i + 1, n).value) + cdArr(2)(j)
                            WSPayService.Cells(i + 2, n).value = Val(WSPayService.Cells(i + 2, n).value) + cdArr(3)(j)
                            WSPayService.Cells(i + 3, n).value = Val(WSPayService.Cells(i + 3, n).value) + cdArr(4)(j)
                        Catch ex As Exception
                        End Try
                    Next

                    Try
                        n = "AK"
                        WSPayService.Cells(i + 1, n).value = ChkZeroNRepl(Val(WSPayService.Cells(i + 1, n).value))
                        WSPayService.Cells(i + 2, n).value = ChkZeroNRepl(Val(WSPayService.Cells(i + 2, n).value))
                        WSPayService.Cells(i + 3, n).value = ChkZeroNRepl(Val(WSPayService.Cells(i + 3, n).value))

                        n = "AM"
                        WSPayService.Cells(i + 1, n).value = ChkZeroNRepl(Val(WSPayService.Cells(i + 1, n).value))
                        WSPayService.Cells(i + 2, n).value = ChkZeroNRepl(Val(WSPayService.Cells(i + 2, n).value))
                        WSPayService.Cells(i + 3, n).value = ChkZeroNRepl(Val(WSPayService.Cells(i + 3, n).value))
                    Catch

                    End Try
                Else
                    For j = 1 To 6
                        Try
                            n = "A" & Chr(74 + (j - 1))
                            WSPayService.Cells(i + 1, n).value = ChkZeroNRepl(cdArr(2)(j))
                            WSPayService.Cells(i + 2, n).value = ChkZeroNRepl(cdArr(3)(j))
                            WSPayService.Cells(i + 3, n).value = ChkZeroNRepl(cdArr(4)(j))
                        Catch

                        End Try
                    Next
                End If
                ' A fourth block, at row 71, exists only from 2016 on.
                If FinYear >= 2016 Then
                    cdArr = PrntNCrDTADet("", AssId, SetupArr(3), 2, True, "K")
                    i = 71
                    ' The header write is guarded, so a missing cdArr(1)(1) leaves the cell unset
                    ' and the block continues.
                    Try
                        WSPayService.Cells(i, m).value = cdArr(1)(1)

                    Catch

                    End Try
                    If IseFileQrtrly Then
                        ' This quarterly sum covers rows i+1 and i+2 only, and the later
                        ' ChkZeroNRepl pass likewise touches two rows per column.
                        For j = 1 To 6
                            Try
                                n = IIf(j <= 3, "AK", "AM")
                                WSPayService.Cells(i + 1, n).value = (Val(WSPayService.Cells(i + 1, n).value) + cdArr(2)(j))
                                WSPayService.Cells(i + 2, n).value = (Val(WSPayService.Cells(i + 2, n).value) + cdArr(3)(j))
                            Catch

                            End Try
                        Next

                        Try
                            n = "AK"
                            WSPayService.Cells(i + 1, n).value = ChkZeroNRepl(Val(WSPayService.Cells(i + 1, n).value))
                            WSPayService.Cells(i + 2, n).value = ChkZeroNRepl(Val(WSPayService.Cells(i + 2, n).value))

                            n = "AM"
                            WSPayService.Cells(i + 1, n).value = ChkZeroNRepl(Val(WSPayService.Cells(i + 1, n).value))
                            WSPayService.Cells(i + 2, n).value = ChkZeroNRepl(Val(WSPayService.Cells(i + 2, n).value))
                        Catch

                        End Try
                    Else

                        ' The monthly branch here still writes three rows per column, AJ to AO.
                        For j = 1 To 6
                            Try
                                n = "A" & Chr(74 + (j - 1))
                                WSPayService.Cells(i + 1, n).value = ChkZeroNRepl(cdArr(2)(j))
                                WSPayService.Cells(i + 2, n).value = ChkZeroNRepl(cdArr(3)(j))
                                WSPayService.Cells(i + 3, n).value = ChkZeroNRepl(cdArr(4)(j))
                            Catch

                            End Try
                        Next
                    End If
                    ' Moves i to the signature area: from 71 this gives 85 when quarterly or 84
                    ' when monthly.
                    i = i + IIf(IseFileQrtrly, 14, 13)
                Else
                    ' Without the fourth block the offset counts from 60, giving 77 when quarterly
                    ' or 76 when monthly.
                    i = i + IIf(IseFileQrtrly, 17, 16)
                End If
                ' Worked example, quarterly in 2016: ContNm goes to AG85, SetupArr(2) to AG86 and
                ' SetupArr(1) to AL86.
                WSPayService.Cells(i, "AG").value = ContNm
                WSPayService.Cells(i + 1, "AG").value = SetupArr(2)
                WSPayService.Cells(i + 1, "AL").value = SetupArr(1)
                ' Skipping three rows means that, in the same example, SetupArr(44) and
                ' SetupArr(45) land in AK89 and AK90.
                i = i + 3

                WSPayService.Cells(i + 1, "AK").value = SetupArr(44)
                WSPayService.Cells(i + 2, "AK").value = SetupArr(45)

                ' Checkboxes 1 and 2 are always ticked, and 3 to 5 are ticked when SetupArr(16),
                ' (17) and (18) equal 1. These are reached late-bound through the worksheet
                ' object.
                WSPayService.Checkbox1.Value = True
                WSPayService.Checkbox2.Value = True
                WSPayService.Checkbox3.Value = IIf(SetupArr(16) = 1, True, False)
                WSPayService.Checkbox4.Value = IIf(SetupArr(17) = 1, True, False)
                WSPayService.Checkbox5.Value = IIf(SetupArr(18) = 1, True, False)
            ElseIf FinYear = 2012 And SetupArr(3) = 2 Then
                m = "A" & IIf(IseFileQrtrly, "K", "J")
                i = 40
                Dim ResArr As New ArrayList
                ' Any failure calling CaliDist or indexing ResArr leaves cdArr(1)(1) as
                ' PrntNCrDTADet returned it.
                Try

                    ' Inside this branch SetupArr(3) is 2, so CaliDist(1, 1, False) is the call
                    ' taken. The Select below then resolves to Case 2 and reads ResArr(3)(3).
                    If SetupArr(3) <= 2 Then
                        ResArr = CaliDist(1, 1, False)
                    Else
                        ResArr = CaliDist(2, 1, False)
                    End If


                    Select Case SetupArr(3)
                        Case 1
                            cdArr(1)(1) = Val(ResArr(0)(1).ToString.Trim)
                        Case 2
                            cdArr(1)(1) = Val(ResArr(3)(3).ToString.Trim)
                        Case 3

                            cdArr(1)(1) = Val(ResArr(0)(1).ToString.Trim)

                        Case 4

                            cdArr(1)(1) = Val(ResArr(3)(3).ToString.Trim)

                    End Select
                Catch

                End Try
                WSPayService.Cells(i, m).value = cdArr(1)(1)
                ' Quarterly: the first three entries of each row are summed into column m, e.g. 10
                ' + 20 + 30 gives 60 before ChkZeroNRepl. Entries 4 to 6 are not used. These lines
                ' sit outside any inner Try, so a fault here ends the whole method.
                If IseFileQrtrly Then
                    WSPayService.Cells(i + 1, m).value = ChkZeroNRepl(cdArr(2)(1) + cdArr(2)(2) + cdArr(2)(3))
                    WSPayService.Cells(i + 2, m).value = ChkZeroNRepl(cdArr(3)(1) + cdArr(3)(2) + cdArr(3)(3))
                    WSPayService.Cells(i + 3, m).value = ChkZeroNRepl(cdArr(4)(1) + cdArr(4)(2) + cdArr(4)(3))
                Else
                    ' Monthly: j 1 to 3 fill AJ, AK and AL.
                    For j = 1 To 3
                        Try
                            k = "A" & Chr(74 + (j - 1))
                            WSPayService.Cells(i + 1, k).value = ChkZeroNRepl(cdArr(2)(j))
                            WSPayService.Cells(i + 2, k).value = ChkZeroNRepl(cdArr(3)(j))
                            WSPayService.Cells(i + 3, k).value = ChkZeroNRepl(cdArr(4)(j))
                        Catch

                        End Try
                    Next
                End If

                ' Second block (argument 2, kind "E") at row 50, again taking its header from
                ' CaliDist, this time with 2 as the second argument.
                cdArr = PrntNCrDTADet("", AssId, SetupArr(3), 2, True, "E")
                Try

                    If SetupArr(3) <= 2 Then
                        ResArr = CaliDist(1, 2, False)
                    Else
                        ResArr = CaliDist(2, 2, False)
                    End If
                    Select Case SetupArr(3)
                        Case 1
                            cdArr(1)(1) = Val(ResArr(0)(1).ToString.Trim)
                        Case 2
                            cdArr(1)(1) = Val(ResArr(3)(3).ToString.Trim)
                        Case 3
                            cdArr(1)(1) = Val(ResArr(0)(1).ToString.Trim)
                        Case 4
                            cdArr(1)(1) = Val(ResArr(3)(3).ToString.Trim)
                    End Select
                Catch

                End Try

                ' The header reuses m, so it lands in AK50 or AJ50.
                i = 50
                WSPayService.Cells(i, m).value = cdArr(1)(1)
                If IseFileQrtrly Then
                    WSPayService.Cells(i + 1, m).value = ChkZeroNRepl(cdArr(2)(1) + cdArr(2)(2) + cdArr(2)(3))
                    WSPayService.Cells(i + 2, m).value = ChkZeroNRepl(cdArr(3)(1) + cdArr(3)(2) + cdArr(3)(3))
                    WSPayService.Cells(i + 3, m).value = ChkZeroNRepl(cdArr(4)(1) + cdArr(4)(2) + cdArr(4)(3))
                Else
                    For j = 1 To 3
                        Try
                            k = "A" & Chr(74 + (j - 1))
                            WSPayService.Cells(i + 1, k).value = ChkZeroNRepl(cdArr(2)(j))
                            WSPayService.Cells(i + 2, k).value = ChkZeroNRepl(cdArr(3)(j))
                            WSPayService.Cells(i + 3, k).value = ChkZeroNRepl(cdArr(4)(j))
                        Catch

                        End Try
                    Next
                End If

                ' Third block: argument 3 with kind "S", and CaliDist's second argument is 3; it
                ' is written at row 60.
                cdArr = PrntNCrDTADet("", AssId, SetupArr(3), 3, True, "S")
                Try

                    If SetupArr(3) <= 2 Then
                        ResArr = CaliDist(1, 3, False)
                    Else
                        ResArr = CaliDist(2, 3, False)
                    End If
                    Select Case SetupArr(3)
                        Case 1
                            cdArr(1)(1) = Val(ResArr(0)(1).ToString.Trim)
                        Case 2
                            cdArr(1)(1) = Val(ResArr(3)(3).ToString.Trim)
                        Case 3
                            cdArr(1)(1) = Val(ResArr(0)(1).ToString.Trim)
                        Case 4
                            cdArr(1)(1) = Val(ResArr(3)(3).ToString.Trim)
                    End Select
                Catch

                End Try

                ''''''''''''''''''3rd quarter
                i = 60
                WSPayService.Cells(i, m).value = cdArr(1)(1)
                If IseFileQrtrly Then
                    WSPayService.Cells(i + 1, m).value = ChkZeroNRepl(cdArr(2)(1) + cdArr(2)(2) + cdArr(2)(3))
                    WSPayService.Cells(i + 2, m).value = ChkZeroNRepl(cdArr(3)(1) + cdArr(3)(2) + cdArr(3)(3))
                    WSPayService.Cells(i + 3, m).value = ChkZeroNRepl(cdArr(4)(1) + cdArr(4)(2) + cdArr(4)(3))
                Else
                    For j = 1 To 3
                        Try
                            k = "A" & Chr(74 + (j - 1))
                            WSPayService.Cells(i + 1, k).value = ChkZeroNRepl(cdArr(2)(j))
                            WSPayService.Cells(i + 2, k).value = ChkZeroNRepl(cdArr(3)(j))
                            WSPayService.Cells(i + 3, k).value = ChkZeroNRepl(cdArr(4)(j))
                        Catch

                        End Try
                    Next
                End If

                ' From row 60 this gives 77 when quarterly or 76 when monthly, the same rows the
                ' newer layout uses without a 2016 block.
                i = i + IIf(IseFileQrtrly, 17, 16)
                WSPayService.Cells(i, "AG").value = ContNm
                WSPayService.Cells(i + 1, "AG").value = SetupArr(2)
                WSPayService.Cells(i + 1, "AL").value = SetupArr(1)
                i = i + 3

                WSPayService.Cells(i + 1, "AK").value = SetupArr(44)
                WSPayService.Cells(i + 2, "AK").value = SetupArr(45)

                ' Same checkbox rule as the newer layout.
                WSPayService.Checkbox1.Value = True
                WSPayService.Checkbox2.Value = True
                WSPayService.Checkbox3.Value = IIf(SetupArr(16) = 1, True, False)
                WSPayService.Checkbox4.Value = IIf(SetupArr(17) = 1, True, False)
                WSPayService.Checkbox5.Value = IIf(SetupArr(18) = 1, True, False)
            Else

                ' Row-8 layout: i is still 8 from its declaration, and cdArr is the argument-1
                ' fetch from the top of the method.
                WSPayService.Cells(i, "H").value = cdArr(1)(1)
                k = ""
                Select Case xAssStatus
                    ' For these statuses only two columns are filled: H gets entries 1 to 3 summed
                    ' and K gets entries 4 to 6. Each is written only when GetValueFlag(3) or
                    ' GetValueFlag(6) is set.
                    Case INDIVIDUAL, HUF_NORMAL, HUF_SPECIFIED, FIRM_NONPROFESSION, FIRM_PROFESSION, FIRM_UNREGISTERED
                        If GetValueFlag(3) Then
                            k = "H"
                            WSPayService.Cells(i + 1, k).value = ChkZeroNRepl(cdArr(2)(1) + cdArr(2)(2) + cdArr(2)(3))
                            WSPayService.Cells(i + 2, k).value = ChkZeroNRepl(cdArr(3)(1) + cdArr(3)(2) + cdArr(3)(3))
                            WSPayService.Cells(i + 3, k).value = ChkZeroNRepl(cdArr(4)(1) + cdArr(4)(2) + cdArr(4)(3))
                        End If

                        If GetValueFlag(6) Then
                            k = "K"
                            WSPayService.Cells(i + 1, k).value = ChkZeroNRepl(cdArr(2)(4) + cdArr(2)(5) + cdArr(2)(6))
                            WSPayService.Cells(i + 2, k).value = ChkZeroNRepl(cdArr(3)(4) + cdArr(3)(5) + cdArr(3)(6))
                            WSPayService.Cells(i + 3, k).value = ChkZeroNRepl(cdArr(4)(4) + cdArr(4)(5) + cdArr(4)(6))
                        End If
                    Case Else
                        ' Other statuses get one column per entry whose GetValueFlag is set, with
                        ' Chr(72 + j - 1) running from H for j = 1 to M for j = 6.
                        For j = 1 To 6
                            If GetValueFlag(j) Then
                                k = Chr(72 + (j - 1))
                                WSPayService.Cells(i + 1, k).value = ChkZeroNRepl(cdArr(2)(j))
                                WSPayService.Cells(i + 2, k).value = ChkZeroNRepl(cdArr(3)(j))
                                WSPayService.Cells(i + 3, k).value = ChkZeroNRepl(cdArr(4)(j))
                            End If
                        Next
                End Select

                ' Second block at rows 16 to 19, using argument 2 with kind "B" and the same
                ' column rules.
                cdArr = PrntNCrDTADet("", AssId, SetupArr(3), 2, True, "B")
                i = 16
                WSPayService.Cells(i, "H").value = cdArr(1)(1)
                Select Case xAssStatus
                    Case INDIVIDUAL, HUF_NORMAL, HUF_SPECIFIED, FIRM_NONPROFESSION, FIRM_PROFESSION, FIRM_UNREGISTERED
                        If GetValueFlag(3) Then
                            WSPayService.Cells(i + 1, "H").value = ChkZeroNRepl(cdArr(2)(1) + cdArr(2)(2) + cdArr(2)(3))
                            WSPayService.Cells(i + 2, "H").value = ChkZeroNRepl(cdArr(3)(1) + cdArr(3)(2) + cdArr(3)(3))
                            WSPayService.Cells(i + 3, "H").value = ChkZeroNRepl(cdArr(4)(1) + cdArr(4)(2) + cdArr(4)(3))
                        End If

                        If GetValueFlag(6) Then
                            WSPayService.Cells(i + 1, "K").value = ChkZeroNRepl(cdArr(2)(4) + cdArr(2)(5) + cdArr(2)(6))
                            WSPayService.Cells(i + 2, "K").value = ChkZeroNRepl(cdArr(3)(4) + cdArr(3)(5) + cdArr(3)(6))
                            WSPayService.Cells(i + 3, "K").value = ChkZeroNRepl(cdArr(4)(4) + cdArr(4)(5) + cdArr(4)(6))
                        End If

                    Case Else
                        k = ""
                        For j = 1 To 6
                            If GetValueFlag(j) Then
                                k = Chr(72 + (j - 1))
                                WSPayService.Cells(i + 1, k).value = ChkZeroNRepl(cdArr(2)(j))
                                WSPayService.Cells(i + 2, k).value = ChkZeroNRepl(cdArr(3)(j))
                                WSPayService.Cells(i + 3, k).value = ChkZeroNRepl(cdArr(4)(j))
                            End If
                        Next
                End Select

                ' Fixed cells for this layout. SetupArr(1) goes to J27 from 2012 on and to K27 for
                ' earlier years, e.g. FinYear 2011 writes K27.
                WSPayService.Cells(24, "I").value = SetupArr(44)
                WSPayService.Cells(25, "I").value = SetupArr(45)
                WSPayService.Cells(26, "E").value = ContNm
                WSPayService.Cells(27, "E").value = SetupArr(2)
                WSPayService.Cells(27, IIf(FinYear >= 2012, "J", "K")).value = SetupArr(1)
                ' This tick is set on a sheet looked up by name on the application, not on
                ' WSPayService; if the sheet is absent, the error reaches the outer Catch.
                xApp.Worksheets("Distributor-Quarterly").checkbox1 = True
            End If
        Catch ex As Exception
            ' Err.Description reports the same failure as ex, and nothing written before the error
            ' is undone.
            MsgBox(Err.Description, MsgBoxStyle.Critical)

        End Try
    End Sub

End Module
