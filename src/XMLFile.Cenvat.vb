' Writes the CENVAT part of an XML return, one text line at a time through PLine, from the
' module-level SetupArr, FinYear, AssId and AssStatus. It first writes Yes/No flags taken from
' SetupArr. It then makes up to four PrntNCredADet calls; each returned row goes through
' GetXMLAmtArr into the jagged array A, and WriteAmountTags writes those rows in a fixed tag
' order. A test on FinYear and SetupArr(3), repeated four times, picks between a newer tag layout
' and an older one. The opening and closing tags are literal PLine calls, so the order of the
' calls is the order of the nesting in the output.
Partial Module XMLFile
    ''' <summary>
    ''' Of the parameters, the body reads only xAssStatus and xPeriod, and it uses them only to
    ''' label challan months through GetPeriodStr. All account data comes from module-level state.
    ''' The indent strings passed to WriteAmountTags set how deep each element sits, so they must
    ''' match the depth of the enclosing PLine tags.
    ''' </summary>
    Public Sub XMLSetCENVAT(ByVal CENVATArr As Object, ByVal xAssStatus As String, ByVal xPeriod As String)
        ' A is rebuilt for each PrntNCredADet result. A(j) holds the converted form of source row
        ' j, as filled by GetXMLAmtArr. A(0) is never filled, because every loop starts at 1.
        Dim arr As Object, rArr As Object, A()() As Object
        Dim j As Integer
        Dim xsArr As Object
        Dim rrArr As Object

        Try
            ' The mask has one "9" for each character of SetupArr(35)'s string form, then ".99".
            ' For example, a value whose text is "4500" gives the mask "9999.99". The mask
            ' therefore always grows with the value.
            PLine("    <ST-PAYABLE-NOT-PAID>" & Transform(SetupArr(35), "".PadRight(SetupArr(35).ToString.Length, "9"c) & ".99") & "</ST-PAYABLE-NOT-PAID>")
            PLine("    <CENVAT>")
            ' Only a value equal to "Y" yields "Yes". Any other value, including a lowercase "y"
            ' or an empty one, is written as "No". The same rule holds for every flag below.
            PLine("        <PROVIDING-EXEMPTED-NON-TAXABLE-SERVICE>" & _
                  IIf((SetupArr(39) = "Y"), "Yes", "No") & _
                  "</PROVIDING-EXEMPTED-NON-TAXABLE-SERVICE>")
            PLine("        <MANUFACTURING-EXEMPTED-GOODS>" & _
                  IIf((SetupArr(40) = "Y"), "Yes", "No") & "</MANUFACTURING-EXEMPTED-GOODS>")
            PLine("        <MNTNG-SEP-RECPT-CNSMPTN-ACCT>" & _
                  IIf((SetupArr(41) = "Y"), "Yes", "No") & _
                  "</MNTNG-SEP-RECPT-CNSMPTN-ACCT>")
            ' This selects the newer layout when FinYear is 2013 or later, or when FinYear is 2012
            ' and SetupArr(3) is at least 2. For example, FinYear 2012 with SetupArr(3) = 1 takes
            ' the older branch. Because And and Or do not short-circuit, SetupArr(3) is compared
            ' in every case. The same condition is repeated below, and all copies must stay the
            ' same or the tags will not match.
            If (((FinYear = 2012) And (SetupArr(3) >= 2)) Or (FinYear > 2012)) Then
                ' Both layouts write SetupArr(42) and SetupArr(43) under different tag names. Only
                ' the newer layout adds a third flag, taken from SetupArr(8).
                PLine("        <RULE-SIX-THREE-ONE>" & IIf((SetupArr(42) = "Y"), "Yes", "No") & _
                      "</RULE-SIX-THREE-ONE>")
                PLine("        <RULE-SIX-THREE-TWO>" & IIf((SetupArr(43) = "Y"), "Yes", "No") & _
                      "</RULE-SIX-THREE-TWO>")
                PLine("        <RULE-SIX-THREE-THREE>" & IIf((SetupArr(8) = "Y"), "Yes", "No") & _
                      "</RULE-SIX-THREE-THREE>")
            Else
                PLine("        <FIVE-A-D-ONE>" & IIf((SetupArr(42) = "Y"), "Yes", "No") & _
                      "</FIVE-A-D-ONE>")
                PLine("        <FIVE-A-D-TWO>" & IIf((SetupArr(43) = "Y"), "Yes", "No") & _
                      "</FIVE-A-D-TWO>")
            End If

            ' With mode 3, the result is a pair rather than a row list. Element 0 holds the amount
            ' rows for the 63A block, and element 1 holds the challan rows. Those challan rows are
            ' read only by the older layout below.
            rArr = PrntNCredADet("", AssId, SetupArr(3), 3, True, "B")
            arr = rArr(0)
            rrArr = rArr(1)
            ' A gets one slot for each source row, including the unused row 0. An empty result
            ' gives an empty A, and the first A(1) access then throws, which the Catch handles.
            ReDim A(arr.Length - 1)
            For j = 1 To arr.Length - 1
                ' The status test reads the module-level AssStatus, not the xAssStatus parameter.
                ' The six listed statuses pass True to GetXMLAmtArr, and every other status passes
                ' False.
                Select Case AssStatus
                    Case INDIVIDUAL, HUF_NORMAL, HUF_SPECIFIED, FIRM_NONPROFESSION, FIRM_PROFESSION, FIRM_UNREGISTERED
                        ' Every row of this block is marked "N". None of its rows is treated as an
                        ' opening or closing balance.
                        GetXMLAmtArr(arr(j), A(j), True, "N"c)
                    Case Else
                        GetXMLAmtArr(arr(j), A(j), False, "N"c)
                End Select
            Next j
            ' The source needs at least six rows here, because indices 1 to 5 are read. Row 4 is
            ' written before row 3, so the element order follows the tag sequence and not the row
            ' index.
            PLine("        <AMOUNT-PAYABLE-CENVAT-CREDIT-63A>")
            WriteAmountTags(A(1), "VALUE-EXEMPTED-GOODS-CLEAREDS", _
                                        "VALUE-EXEMPTED-GOODS-CLEARED", _
                                        New String() {"        ", "            "}, _
                                        False, "")
            WriteAmountTags(A(2), "VALUE-EXEMPTED-SERVICES-PROVIDEDS", _
                                        "VALUE-EXEMPTED-SERVICES-PROVIDED", _
                                        New String() {"        ", "            "}, _
                                        False, "")
            WriteAmountTags(A(4), "AMOUNT-PAID-RULE-SIX-CENVAT-CREDITS", _
                                        "AMOUNT-PAID-RULE-SIX-CENVAT-CREDIT", _
                                        New String() {"        ", "            "}, _
                                        False, "")
            WriteAmountTags(A(3), "AMOUNT-PAID-RULE-SIX-CASHS", _
                                        "AMOUNT-PAID-RULE-SIX-CASH", _
                                        New String() {"        ", "            "}, _
                                        False, "")
            WriteAmountTags(A(5), "TOTAL-AMOUNT-RULE-CENVATS", _
                                        "TOTAL-AMOUNT-RULE-CENVAT", _
                                        New String() {"        ", "            "}, _
                                        False, "")
            PLine("        </AMOUNT-PAYABLE-CENVAT-CREDIT-63A>")

            ' The empty Then branch means the challan list appears only in the older layout.
            If (((FinYear = 2012) And (SetupArr(3) >= 2)) Or (FinYear > 2012)) Then
            Else
                PLine("        <CENVAT-CHALLAN-NUMBERS>")
                ' Each rrArr(j) is one period's entry. Its element 0 is compared with zero and
                ' then written as the challan number.
                For j = 0 To rrArr.Length - 1
                    ' Entries whose number is zero are skipped, but j still advances. This keeps
                    ' each Month label tied to the position of its entry. If every entry is zero,
                    ' an empty CENVAT-CHALLAN-NUMBERS element is still written.
                    If (rrArr(j)(0) <> 0) Then
                        PLine("        <CHALLAN-NUMBER-CENVAT Month=""" & GetPeriodStr(xAssStatus, xPeriod, j, "") & """>" & rrArr(j)(0) & "</CHALLAN-NUMBER-CENVAT>")
                    End If
                Next j
                PLine("        </CENVAT-CHALLAN-NUMBERS>")
            End If

            ' Mode 1 returns the row list directly, with no pair wrapper. Rows 1 to 11 are read in
            ' both layouts, and rows 12 and 13 as well in the newer layout. The result must
            ' therefore hold at least 12 elements, or 14 in the newer layout.
            arr = PrntNCredADet("", AssId, SetupArr(3), 1, True, "B")
            ReDim A(arr.Length - 1)
            For j = 1 To arr.Length - 1
                Select Case AssStatus
                    Case INDIVIDUAL, HUF_NORMAL, HUF_SPECIFIED, FIRM_NONPROFESSION, FIRM_PROFESSION, FIRM_UNREGISTERED
                        ' Row 1 is marked "O" and row 8 "C"; every other row is "N". These match
                        ' the rows written below as the opening balance (A(1)) and the closing
                        ' balance (A(8)).
                        GetXMLAmtArr(arr(j), A(j), True, IIf((j = 1), "O", IIf((j = 8), "C", "N")))
                    Case Else
                        GetXMLAmtArr(arr(j), A(j), False, IIf((j = 1), "O", IIf((j = 8), "C", "N")))
                End Select
            Next j
            ' xsArr is a clone of row 9's converted array, so it has the same length. It is used
            ' as a blank amount row for elements that have no source row. It lives until the end
            ' of the method, so the EDU, SHEC and older blocks reuse this same shape.
            xsArr = A(9).Clone
            ' Array.Clear resets the clone's elements to their default values. Because Clone makes
            ' a separate array, A(9) itself still has its amounts when it is written as
            ' FIVE-B-PAYMENT-RULE-SIX.
            Array.Clear(xsArr, 0, xsArr.length)
            PLine("        <CENVAT-CR-ST-CE>")
            WriteAmountTags(A(1), "OPENING-BALANCES", _
                                        "OPENING-BALANCE", _
                                        New String() {"        ", "            "}, _
                                        False, "")
            PLine("        <CREDIT-TAKEN-ON>")
            WriteAmountTags(A(2), "INPUTS", _
                                        "INPUT", _
                                        New String() {"            ", "            "}, _
                                        False, "")
            WriteAmountTags(A(3), "CAPITAL-GOODS", _
                                        "CAPITAL-GOOD", _
                                        New String() {"            ", "            "}, _
                                        False, "")
            WriteAmountTags(A(4), "DIRECT-INPUT-SERVICES-RECDS", _
                                        "DIRECT-INPUT-SERVICES-RECD", _
                                        New String() {"            ", "            "}, _
                                        False, "")
            WriteAmountTags(A(5), "INPUT-SERVICE-DISTRIBUTOR-RECDS", _
                                        "INPUT-SERVICE-DISTRIBUTOR-RECD", _
                                        New String() {"            ", "            "}, _
                                        False, "")
            ' Row 11 is written last among the credit sources, after row 5. Rows 6 to 10 are
            ' written later as the total and the utilisation rows.
            WriteAmountTags(A(11), "LTU-INTER-UNIT-TRANSFERS", _
                                        "LTU-INTER-UNIT-TRANSFER", _
                                        New String() {"            ", "            "}, _
                                        False, "")

            If (((FinYear = 2012) And (SetupArr(3) >= 2)) Or (FinYear > 2012)) Then
                A(12)(3) = arr(12)(1)
                A(12)(1) = arr(12)(0)
                WriteAmountTags(A(12), "PLEASE-SPECIFYS", _
                                            "PLEASE-SPECIFY", _
                                            New String() {"            ", "            "}, _
                                            False, "")
                A(12)(1) = A(12)(3)
                WriteAmountTags(A(12), "CREDIT-TAKEN-OTHERS", _
                                           "CREDIT-TAKEN-OTHER", _
                                           New String() {"            ", "            "}, _
                                           False, "")

            End If

            ' Row 6 is written as the total of the credit taken. The code does not compute it from
            ' the rows above.
            WriteAmountTags(A(6), "TOTALS", _
                                        "TOTAL", _
                                        New String() {"            ", "            "}, _
                                        False, "")
            PLine("        </CREDIT-TAKEN-ON>")
            PLine("        <CREDIT-UTILIZED>")
            WriteAmountTags(A(7), "ST-PYMNTS", _
                                        "ST-PYMNT", _
                                        New String() {"            ", "            "}, _
                                        False, "")
            ' These four utilisation elements always get xsArr, which holds only default values.
            ' They therefore never carry amounts from any source row.
            WriteAmountTags(xsArr, "ED-CESS-PYMNTS", _
                           "ED-CESS-PYMNT", _
                           New String() {"            ", "            "}, _
                           False, "")
            WriteAmountTags(xsArr, "EXCISE-PYMNTS", _
                           "EXCISE-PYMNT", _
                           New String() {"            ", "            "}, _
                           False, "")
            WriteAmountTags(xsArr, "IP-CAPITAL-GOODS-REM-CLEARANCES", _
                           "IP-CAPITAL-GOODS-REM-CLEARANCE", _
                           New String() {"            ", "            "}, _
                           False, "")
            WriteAmountTags(xsArr, "INTER-UNIT-TRANSFER-LTUS", _
                           "INTER-UNIT-TRANSFER-LTU", _
                           New String() {"            ", "            "}, _
                           False, "")

            ' This is row 9 itself, with the amounts that were kept out of the cleared xsArr
            ' clone.
            WriteAmountTags(A(9), "FIVE-B-PAYMENT-RULE-SIXS", _
                                        "FIVE-B-PAYMENT-RULE-SIX", _
                                        New String() {"            ", "            "}, _
                                        False, "")

            If (((FinYear = 2012) And (SetupArr(3) >= 2)) Or (FinYear > 2012)) Then
                ' Unlike row 12, row 13 is first written exactly as GetXMLAmtArr built it. Then
                ' its converted slot 3 is copied into slot 1, so CENVAT-UTILISED-OTHER shows what
                ' PLEASE-SPECIFY had in slot 3. No raw source value is used here.
                WriteAmountTags(A(13), "PLEASE-SPECIFYS", _
                                            "PLEASE-SPECIFY", _
                                            New String() {"            ", "            "}, _
                                            False, "")
                A(13)(1) = A(13)(3)
                WriteAmountTags(A(13), "CENVAT-UTILISED-OTHERS", _
                                           "CENVAT-UTILISED-OTHER", _
                                           New String() {"            ", "            "}, _
                                           False, "")
            End If

            ' Row 10 is written as the total used. It is taken directly from the source and is not
            ' summed here.
            WriteAmountTags(A(10), "TOTAL-UT-CRS", _
                                        "TOTAL-UT-CR", _
                                        New String() {"            ", "            "}, _
                                        False, "")
            PLine("        </CREDIT-UTILIZED>")
            ' The closing balance is written after CREDIT-UTILIZED is closed, at the outer indent,
            ' so it is a direct child of CENVAT-CR-ST-CE.
            WriteAmountTags(A(8), "CENVAT-CLO-BALS", _
                                        "CENVAT-CLO-BAL", _
                                        New String() {"        ", "            "}, _
                                        False, "")
            PLine("        </CENVAT-CR-ST-CE>")

            If (((FinYear = 2012) And (SetupArr(3) >= 2)) Or (FinYear > 2012)) Then
                ' The "E" result feeds the EDU-cess block. It needs at least 13 rows, because rows
                ' 1 to 8, 11 and 12 are read, and row 12 is also read raw.
                arr = PrntNCredADet("", AssId, SetupArr(3), 2, True, "E")
                ' This ReDim throws away the previous A, including the changes to A(12) and A(13).
                ' xsArr is not affected.
                ReDim A(arr.Length - 1)
                For j = 1 To arr.Length - 1
                    Select Case AssStatus
                        Case INDIVIDUAL, HUF_NORMAL, HUF_SPECIFIED, FIRM_NONPROFESSION, FIRM_PROFESSION, FIRM_UNREGISTERED
                            GetXMLAmtArr(arr(j), A(j), True, IIf((j = 1), "O", IIf((j = 8), "C", "N")))
                        Case Else
                            GetXMLAmtArr(arr(j), A(j), False, IIf((j = 1), "O", IIf((j = 8), "C", "N")))
                    End Select
                Next j

                PLine("        <CENVAT-CR-EDU-CESS>")
                WriteAmountTags(A(1), "EDU-OPENING-BALANCES", _
                                            "EDU-OPENING-BALANCE", _
                                            New String() {"        ", "            "}, _
                                            False, "")
                PLine("        <EDU-CREDIT-TAKEN-ON>")
                ' The row-to-tag mapping differs from the first balance block. Here row 4 is
                ' written as the inputs, row 2 as capital goods and row 3 as direct input
                ' services.
                WriteAmountTags(A(4), "EDU-INPUTS", _
                                            "EDU-INPUT", _
                                            New String() {"            ", "            "}, _
                                            False, "")
                WriteAmountTags(A(2), "EDU-CAPITAL-GOODS", _
                                            "EDU-CAPITAL-GOOD", _
                                            New String() {"            ", "            "}, _
                                            False, "")
                WriteAmountTags(A(3), "EDU-DIRECT-INPUT-SERVICES-RECDS", _
                                            "EDU-DIRECT-INPUT-SERVICES-RECD", _
                                            New String() {"            ", "            "}, _
                                            False, "")
                WriteAmountTags(A(5), "EDU-INPUT-SERVICE-DISTRIBUTOR-RECDS", _
                                            "EDU-INPUT-SERVICE-DISTRIBUTOR-RECD", _
                                            New String() {"            ", "            "}, _
                                            False, "")
                WriteAmountTags(A(11), "EDU-LTU-INTER-UNIT-TRANSFERS", _
                                            "EDU-LTU-INTER-UNIT-TRANSFER", _
                                            New String() {"            ", "            "}, _
                                            False, "")
                ' This does the same raw-value swap as the first block. PLEASE-SPECIFY gets the
                ' raw arr(12)(0), and then EDU-CREDIT-TAKEN-OTHER gets the raw arr(12)(1).
                A(12)(3) = arr(12)(1)
                A(12)(1) = arr(12)(0)
                WriteAmountTags(A(12), "PLEASE-SPECIFYS", _
                                            "PLEASE-SPECIFY", _
                                            New String() {"            ", "            "}, _
                                            False, "")
                A(12)(1) = A(12)(3)
                WriteAmountTags(A(12), "EDU-CREDIT-TAKEN-OTHERS", _
                                           "EDU-CREDIT-TAKEN-OTHER", _
                                           New String() {"            ", "            "}, _
                                           False, "")
                WriteAmountTags(A(6), "EDU-TOTALS", _
                                            "EDU-TOTAL", _
                                            New String() {"            ", "            "}, _
                                            False, "")
                PLine("        </EDU-CREDIT-TAKEN-ON>")
                PLine("        <EDU-CREDIT-UTILIZED>")
                WriteAmountTags(A(7), "PYMNT-EDU-CESS-GOODS-SERVICES", _
                                            "PYMNT-EDU-CESS-GOODS-SERVICE", _
                                            New String() {"            ", "            "}, _
                                            False, "")
                ' All four of these EDU utilisation elements get the cleared xsArr. Its length
                ' comes from row 9 of the mode-1 result, not from this result.
                WriteAmountTags(xsArr, "EDU-IP-CAPITAL-GOODS-REM-CLEARANCES", _
                                                            "EDU-IP-CAPITAL-GOODS-REM-CLEARANCE", _
                                                            New String() {"            ", "            "}, _
                                                            False, "")
                WriteAmountTags(xsArr, "EDU-INTER-UNIT-TRANSFER-LTUS", _
                                           "EDU-INTER-UNIT-TRANSFER-LTU", _
                                           New String() {"            ", "            "}, _
                                           False, "")
                WriteAmountTags(xsArr, "PLEASE-SPECIFYS", _
                               "PLEASE-SPECIFY", _
                               New String() {"            ", "            "}, _
                               False, "")

                WriteAmountTags(xsArr, "EDU-CENVAT-UTILISED-OTHERS", _
                               "EDU-CENVAT-UTILISED-OTHER", _
                               New String() {"            ", "            "}, _
                               False, "")

                ' The total used is taken from row 7, which is the same row written above as
                ' PYMNT-EDU-CESS-GOODS-SERVICE.
                WriteAmountTags(A(7), "EDU-TOTAL-UT-CRS", _
                                            "EDU-TOTAL-UT-CR", _
                                            New String() {"            ", "            "}, _
                                            False, "")
                PLine("        </EDU-CREDIT-UTILIZED>")
                WriteAmountTags(A(8), "EDU-CENVAT-CLO-BALS", _
                                            "EDU-CENVAT-CLO-BAL", _
                                            New String() {"        ", "            "}, _
                                            False, "")
                PLine("        </CENVAT-CR-EDU-CESS>")

                ' The "S" result feeds the SHEC block. It needs at least 13 rows, for rows 1 to 8,
                ' 11 and 12.
                arr = PrntNCredADet("", AssId, SetupArr(3), 2, True, "S")
                ReDim A(arr.Length - 1)
                For j = 1 To arr.Length - 1
                    Select Case AssStatus
                        Case INDIVIDUAL, HUF_NORMAL, HUF_SPECIFIED, FIRM_NONPROFESSION, FIRM_PROFESSION, FIRM_UNREGISTERED
                            GetXMLAmtArr(arr(j), A(j), True, IIf((j = 1), "O", IIf((j = 8), "C", "N")))
                        Case Else
                            GetXMLAmtArr(arr(j), A(j), False, IIf((j = 1), "O", IIf((j = 8), "C", "N")))
                    End Select
                Next j
                PLine("        <CENVAT-CR-SHE-EDU-CESS>")
                WriteAmountTags(A(1), "SHEC-OPENING-BALANCES", _
                                            "SHEC-OPENING-BALANCE", _
                                            New String() {"        ", "            "}, _
                                            False, "")
                PLine("        <SHEC-CREDIT-TAKEN-ON>")
                WriteAmountTags(A(4), "SHEC-INPUTS", _
                                             "SHEC-INPUT", _
                                             New String() {"            ", "            "}, _
                                             False, "")
                WriteAmountTags(A(2), "SHEC-CAPITAL-GOODS", _
                                             "SHEC-CAPITAL-GOOD", _
                                             New String() {"            ", "            "}, _
                                             False, "")
                WriteAmountTags(A(3), "SHEC-DIRECT-INPUT-SERVICES-RECDS", _
                                             "SHEC-DIRECT-INPUT-SERVICES-RECD", _
                                             New String() {"            ", "            "}, _
                                             False, "")
                WriteAmountTags(A(5), "SHEC-INPUT-SERVICE-DISTRIBUTOR-RECDS", _
                                             "SHEC-INPUT-SERVICE-DISTRIBUTOR-RECD", _
                                             New String() {"            ", "            "}, _
                                             False, "")
                WriteAmountTags(A(11), "SHEC-LTU-INTER-UNIT-TRANSFERS", _
                                           "SHEC-LTU-INTER-UNIT-TRANSFER", _
                                           New String() {"            ", "            "}, _
                                           False, "")
                ' Unlike the other two blocks, row 12 is written twice here without any slot swap.
                ' Both elements therefore get the same converted values.
                WriteAmountTags(A(12), "PLEASE-SPECIFYS", _
                                            "PLEASE-SPECIFY", _
                                            New String() {"            ", "            "}, _
                                            False, "")
                WriteAmountTags(A(12), "SHEC-CREDIT-TAKEN-OTHERS", _
                                             "SHEC-CREDIT-TAKEN-OTHER", _
                                             New String() {"            ", "            "}, _
                                             False, "")

                WriteAmountTags(A(6), "SHEC-TOTALS", _
                                             "SHEC-TOTAL", _
                                             New String() {"            ", "            "}, _
                                             False, "")
                PLine("        </SHEC-CREDIT-TAKEN-ON>")
                PLine("        <SHEC-CREDIT-UTILIZED>")
                ' Only row 7 carries amounts in this utilisation group. The four elements after it
                ' get the cleared xsArr.
                WriteAmountTags(A(7), "PYMNT-SHEC-CESS-GOODS-SERVICES", _
                                            "PYMNT-SHEC-CESS-GOODS-SERVICE", _
                                            New String() {"            ", "            "}, _
                                            False, "")

                WriteAmountTags(xsArr, "SHEC-IP-CAPITAL-GOODS-REM-CLEARANCES", _
                               "SHEC-IP-CAPITAL-GOODS-REM-CLEARANCE", _
                               New String() {"            ", "            "}, _
                               False, "")
                WriteAmountTags(xsArr, "SHEC-INTER-UNIT-TRANSFER-LTUS", _
                               "SHEC-INTER-UNIT-TRANSFER-LTU", _
                               New String() {"            ", "            "}, _
                               False, "")
                WriteAmountTags(xsArr, "PLEASE-SPECIFYS", _
                               "PLEASE-SPECIFY", _
                               New String() {"            ", "            "}, _
                               False, "")
                WriteAmountTags(xsArr, "SHEC-CENVAT-UTILISED-OTHERS", _
                               "SHEC-CENVAT-UTILISED-OTHER", _
                               New String() {"            ", "            "}, _
                               False, "")

                ' As in the EDU block, the total used repeats row 7.
                WriteAmountTags(A(7), "SHEC-TOTAL-UT-CRS", _
                                             "SHEC-TOTAL-UT-CR", _
                                             New String() {"            ", "            "}, _
                                             False, "")
                PLine("        </SHEC-CREDIT-UTILIZED>")
                WriteAmountTags(A(8), "SHEC-CENVAT-CLO-BALS", _
                                           "SHEC-CENVAT-CLO-BAL", _
                                           New String() {"        ", "            "}, _
                                           False, "")
                PLine("        </CENVAT-CR-SHE-EDU-CESS>")
            Else
                ' The older layout uses a single mode-2 result, called with "B", for the combined
                ' education cess block in place of the separate EDU and SHEC blocks. It needs at
                ' least 12 rows.
                arr = PrntNCredADet("", AssId, SetupArr(3), 2, True, "B")
                ReDim A(arr.Length - 1)
                For j = 1 To arr.Length - 1
                    Select Case AssStatus
                        Case INDIVIDUAL, HUF_NORMAL, HUF_SPECIFIED, FIRM_NONPROFESSION, FIRM_PROFESSION, FIRM_UNREGISTERED
                            GetXMLAmtArr(arr(j), A(j), True, IIf((j = 1), "O", IIf((j = 8), "C", "N")))
                        Case Else
                            GetXMLAmtArr(arr(j), A(j), False, IIf((j = 1), "O", IIf((j = 8), "C", "N")))
                    End Select
                Next j
                PLine("        <CENVAT-CR-ED-HIGHED-CESS>")
                WriteAmountTags(A(1), "OPENING-BALANCES", _
                                            "OPENING-BALANCE", _
                                            New String() {"        ", "            "}, _
                                            False, "")
                PLine("        <CREDIT-TAKEN-ON>")
                ' This uses the same row order as the EDU block: rows 4, 2, 3, 5 and 11. There is
                ' no "please specify" pair here.
                WriteAmountTags(A(4), "INPUTS", _
                                            "INPUT", _
                                            New String() {"            ", "            "}, _
                                            False, "")
                WriteAmountTags(A(2), "CAPITAL-GOODS", _
                                            "CAPITAL-GOOD", _
                                            New String() {"            ", "            "}, _
                                            False, "")
                WriteAmountTags(A(3), "DIRECT-INPUT-SERVICES-RECDS", _
                                            "DIRECT-INPUT-SERVICES-RECD", _
                                            New String() {"            ", "            "}, _
                                            False, "")
                WriteAmountTags(A(5), "INPUT-SERVICE-DISTRIBUTOR-RECDS", _
                                            "INPUT-SERVICE-DISTRIBUTOR-RECD", _
                                            New String() {"            ", "            "}, _
                                            False, "")
                WriteAmountTags(A(11), "LTU-INTER-UNIT-TRANSFERS", _
                                            "LTU-INTER-UNIT-TRANSFER", _
                                            New String() {"            ", "            "}, _
                                            False, "")
                WriteAmountTags(A(6), "TOTALS", _
                                            "TOTAL", _
                                            New String() {"            ", "            "}, _
                                            False, "")
                PLine("        </CREDIT-TAKEN-ON>")
                PLine("        <CREDIT-UTILIZED>")
                WriteAmountTags(A(7), "PYMNT-ED-CESS-SERVICES", _
                                            "PYMNT-ED-CESS-SERVICE", _
                                            New String() {"            ", "            "}, _
                                            False, "")
                ' These three utilisation elements always get the cleared xsArr.
                WriteAmountTags(xsArr, "PYMNT-ED-CESS-GOODS", _
                               "PYMNT-ED-CESS-GOOD", _
                               New String() {"            ", "            "}, _
                               False, "")
                WriteAmountTags(xsArr, "IP-CAPITAL-GOODS-REM-CLEARANCES", _
                               "IP-CAPITAL-GOODS-REM-CLEARANCE", _
                               New String() {"            ", "            "}, _
                               False, "")
                WriteAmountTags(xsArr, "INTER-UNIT-TRANSFER-LTUS", _
                               "INTER-UNIT-TRANSFER-LTU", _
                               New String() {"            ", "            "}, _
                               False, "")
                ' The total used again repeats row 7, the same row written as
                ' PYMNT-ED-CESS-SERVICE.
                WriteAmountTags(A(7), "TOTAL-UT-CRS", _
                                            "TOTAL-UT-CR", _
                                            New String() {"            ", "            "}, _
                                            False, "")
                PLine("        </CREDIT-UTILIZED>")
                WriteAmountTags(A(8), "ED-HIGHED-CESS-CLO-BALS", _
                                            "ED-HIGHED-CESS-CLO-BAL", _
                                            New String() {"        ", "            "}, _
                                            False, "")
                PLine("        </CENVAT-CR-ED-HIGHED-CESS>")
            End If
            ' This closing tag is reached only if no earlier step threw an exception.
            PLine("    </CENVAT>")
        Catch
            ' Any exception, such as a result with too few rows, shows a message box and ends the
            ' method. Lines already sent through PLine stay written. The output can therefore hold
            ' opened tags that are never closed, and the caller is not told that the step failed.
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub
End Module
