Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.io
Partial Module XMLFile

    ''' <summary>
    ''' Builds the PAID-SERVICE block of the XML and writes it line by line through PLine, in a
    ''' fixed tag order. It fetches the paid rows with PrntNewPaidDet and converts each row with
    ''' GetXMLAmtArr. It then writes the rows for each section and, in the newer layout, adds total
    ''' tags. The caller gets the second element of the PrntNewPaidDet result twice: through the
    ''' ByRef P4APaidArr and as the return value.
    ''' </summary>
    Function XMLSetPaidService(ByRef P4APaidArr As Object, ByVal xAssStatus As String) As Object
        Try
            Dim PaidArr As Object
            Dim xCnt As Integer
            Dim xCnt1 As Integer

            Dim PaidTStr() As Object

            Dim PaidAmtArr()() As Object
            ' Starts as an empty string and is handed to PrntNewPaidDet as its second argument;
            ' nothing else in this method reads it.
            Dim xPaidTArr As Object = ""

            Dim Q As Integer
            Dim xPaidArr As Object

            Q = 0
            Dim PType As Integer = 2 '1 For Paid 2 For Taxpaidasper
            ' PType, AssId and SetupArr(3) choose what PrntNewPaidDet gathers. Its result is
            ' indexed twice below: element 0 holds the paid rows for this method and element 1
            ' goes back to the caller.
            xPaidArr = PrntNewPaidDet(PType, xPaidTArr, AssId, SetupArr(3), 0, 0, True)

            ' Each element of PaidArr is one source row, and its index is the row number used in
            ' every PaidAmtArr(n) reference below.
            PaidArr = xPaidArr(0)
            ' Row 0 is never filled, because the loop below starts at 1. Rows up to 34 are read
            ' later, so PaidArr needs at least 35 entries. With fewer, the exception goes to the
            ' Catch block.
            ReDim PaidAmtArr(PaidArr.Length - 1)

            ' This is set before any XML is written, so the caller still receives this array when
            ' a later step fails and control jumps to the Catch block.
            P4APaidArr = xPaidArr(1)
            ' GetXMLAmtArr must leave an array in PaidAmtArr(xCnt1) for every row. Later code
            ' reads .Length and indexed slots from these rows, so a row left as Nothing raises an
            ' exception there.
            For xCnt1 = 1 To PaidArr.Length - 1
                ' The branch tests the module's AssStatus. Individuals, HUFs and firms pass True
                ' as the third argument of GetXMLAmtArr; every other status passes False.
                Select Case AssStatus
                    Case INDIVIDUAL, HUF_NORMAL, HUF_SPECIFIED, FIRM_NONPROFESSION, FIRM_PROFESSION, FIRM_UNREGISTERED
                        ' Only the third argument differs between the two branches; the row, the
                        ' target slot and "N"c are the same.
                        Call GetXMLAmtArr(PaidArr(xCnt1), PaidAmtArr(xCnt1), True, "N"c)
                    Case Else
                        Call GetXMLAmtArr(PaidArr(xCnt1), PaidAmtArr(xCnt1), False, "N"c)
                End Select
            Next

            ' Everything from here to the closing tag is emitted in document order, so the order
            ' of these calls is the order of tags in the file.
            PLine("    <PAID-SERVICE>")

            PLine("        <ST-PAID>")
            ' WriteAmountTags takes a row of amounts, the plural wrapper tag, the singular inner
            ' tag, an outer and inner indent, True, and extra attribute text. The last argument is
            ' empty everywhere except the older SPECIFIED-AMOUNT-PAID tag.
            Call WriteAmountTags(PaidAmtArr(1), "CASHS", "CASH", New String() {"        ", "            "}, True, "")
            Call WriteAmountTags(PaidAmtArr(2), "CENVAT-CRS", "CENVAT-CR", New String() {"        ", "            "}, True, "")
            Call WriteAmountTags(PaidAmtArr(24), "TAX-RULE-SIX-ONE-AS", "TAX-RULE-SIX-ONE-A", New String() {"        ", "            "}, True, "")
            Call WriteAmountTags(PaidAmtArr(3), "RULE-6-3-EXCESS-PAID-EARLIER-ADJS", "RULE-6-3-EXCESS-PAID-EARLIER-ADJ", New String() {"        ", "            "}, True, "")
            Call WriteAmountTags(PaidAmtArr(4), "RULE-6-4A-EXCESS-PAID-EARLIER-ADJS", "RULE-6-4A-EXCESS-PAID-EARLIER-ADJ", New String() {"        ", "            "}, True, "")
            ' There is one total slot for each entry in row 1, and slot 0 is skipped like the
            ' rows. Every later row is indexed over the same range, so each must be at least this
            ' long.
            ReDim PaidTStr(PaidAmtArr(1).Length - 1)
            ' Returns from FinYear 2012 with SetupArr(3) >= 2, and all later years, use the newer
            ' layout. It adds Rule 6(4C), book adjustment and total tags. Older returns get no
            ' TOTAL-TAX-PAID under ST-PAID.
            If (FinYear = 2012 And SetupArr(3) >= 2) Or FinYear > 2012 Then
                ' Rule 6(4C) and book adjustment rows 27 and 30 exist only in the newer layout, so
                ' older returns never write them.
                Call WriteAmountTags(PaidAmtArr(27), "RULE-6-4C-EXCESS-PAID-EARLIER-ADJS", "RULE-6-4C-EXCESS-PAID-EARLIER-ADJ", New String() {"        ", "            "}, True, "")
                Call WriteAmountTags(PaidAmtArr(30), "BOOK_GOVT_DEPT_ADJS", "BOOK_GOVT_DEPT_ADJ", New String() {"        ", "            "}, True, "")
                ' Slot 0 is skipped here, in the same way as the rows themselves, so slot 0 of the
                ' total stays empty.
                For xCnt = 1 To PaidTStr.Length - 1
                    ' Seven rows make up the service tax total: 1, 2, 24, 3, 4, 27 and 30. Any new
                    ' ST-PAID row must be added here as well as written above.
                    PaidTStr(xCnt) += PaidAmtArr(1)(xCnt) + PaidAmtArr(2)(xCnt) + PaidAmtArr(24)(xCnt) + PaidAmtArr(3)(xCnt) + PaidAmtArr(4)(xCnt) + PaidAmtArr(27)(xCnt) + PaidAmtArr(30)(xCnt)
                Next
                ' The total tag passes the same indent twice, so its inner tags sit one level
                ' shallower than the rows above it.
                Call WriteAmountTags(PaidTStr, "TOTAL-TAX-PAIDS", "TOTAL-TAX-PAID", New String() {"        ", "        "}, True, "")
            End If
            PLine("        </ST-PAID>")

            PLine("        <ED-CESS-PAID>")

            ' Cash and CENVAT credit rows 5 and 6 are written in both layouts. Only the rows that
            ' follow depend on the year test.
            Call WriteAmountTags(PaidAmtArr(5), "CASHS", "CASH", New String() {"        ", "            "}, True, "")
            Call WriteAmountTags(PaidAmtArr(6), "CENVAT-CRS", "CENVAT-CR", New String() {"        ", "            "}, True, "")
            ' ReDim without Preserve keeps the length but clears every slot. Without it, this cess
            ' total would start from the service tax total.
            ReDim PaidTStr(PaidTStr.Length - 1)
            ' The newer layout reuses the tag name TAX-RULE-SIX-ONE-A for cess row 25. It also
            ' adds rows 28 and 31 and a total.
            If (FinYear = 2012 And SetupArr(3) >= 2) Or FinYear > 2012 Then
                Call WriteAmountTags(PaidAmtArr(25), "TAX-RULE-SIX-ONE-AS", "TAX-RULE-SIX-ONE-A", New String() {"        ", "            "}, True, "")
                Call WriteAmountTags(PaidAmtArr(7), "RULE-6-3-EXCESS-PAID-EARLIER-ADJS", "RULE-6-3-EXCESS-PAID-EARLIER-ADJ", New String() {"        ", "            "}, True, "")
                Call WriteAmountTags(PaidAmtArr(8), "RULE-6-4A-EXCESS-PAID-EARLIER-ADJS", "RULE-6-4A-EXCESS-PAID-EARLIER-ADJ", New String() {"        ", "            "}, True, "")
                Call WriteAmountTags(PaidAmtArr(28), "RULE-6-4C-EXCESS-PAID-EARLIER-ADJS", "RULE-6-4C-EXCESS-PAID-EARLIER-ADJ", New String() {"        ", "            "}, True, "")
                Call WriteAmountTags(PaidAmtArr(31), "BOOK_GOVT_DEPT_ADJS", "BOOK_GOVT_DEPT_ADJ", New String() {"        ", "            "}, True, "")
                ' The cess total follows the same pattern as the service tax total, over rows 5,
                ' 6, 25, 7, 8, 28 and 31. With numeric amounts of 10 in slot 2 of each row, slot 2
                ' of the total becomes 70.
                For xCnt = 1 To PaidTStr.Length - 1
                    PaidTStr(xCnt) += PaidAmtArr(5)(xCnt) + PaidAmtArr(6)(xCnt) + PaidAmtArr(25)(xCnt) + PaidAmtArr(7)(xCnt) + PaidAmtArr(8)(xCnt) + PaidAmtArr(28)(xCnt) + PaidAmtArr(31)(xCnt)
                Next
                Call WriteAmountTags(PaidTStr, "TOTAL-TAX-PAIDS", "TOTAL-TAX-PAID", New String() {"        ", "        "}, True, "")
            Else
                ' The older layout names the same row 25 EDU-CESS-RULE-SIX-ONE-A and writes no
                ' cess total.
                Call WriteAmountTags(PaidAmtArr(25), "EDU-CESS-RULE-SIX-ONE-AS", "EDU-CESS-RULE-SIX-ONE-A", New String() {"        ", "            "}, True, "")
                Call WriteAmountTags(PaidAmtArr(7), "RULE-6-3-EXCESS-PAID-EARLIER-ADJS", "RULE-6-3-EXCESS-PAID-EARLIER-ADJ", New String() {"        ", "            "}, True, "")
                Call WriteAmountTags(PaidAmtArr(8), "RULE-6-4A-EXCESS-PAID-EARLIER-ADJS", "RULE-6-4A-EXCESS-PAID-EARLIER-ADJ", New String() {"        ", "            "}, True, "")
            End If
            PLine("        </ED-CESS-PAID>")

            PLine("        <HIGHER-ED-CESS-PAID>")

            Call WriteAmountTags(PaidAmtArr(9), "CASHS", "CASH", New String() {"        ", "            "}, True, "")
            Call WriteAmountTags(PaidAmtArr(10), "CENVAT-CRS", "CENVAT-CR", New String() {"        ", "            "}, True, "")
            ' This clears the totals again so the higher education cess sum starts empty.
            ReDim PaidTStr(PaidTStr.Length - 1)

            ' This is the higher education cess counterpart of the section above. It uses rows 26,
            ' 11, 12, 29 and 32, plus cash row 9 and credit row 10 for the total.
            If (FinYear = 2012 And SetupArr(3) >= 2) Or FinYear > 2012 Then
                Call WriteAmountTags(PaidAmtArr(26), "TAX-RULE-SIX-ONE-AS", "TAX-RULE-SIX-ONE-A", New String() {"        ", "            "}, True, "")
                Call WriteAmountTags(PaidAmtArr(11), "RULE-6-3-EXCESS-PAID-EARLIER-ADJS", "RULE-6-3-EXCESS-PAID-EARLIER-ADJ", New String() {"        ", "            "}, True, "")
                Call WriteAmountTags(PaidAmtArr(12), "RULE-6-4A-EXCESS-PAID-EARLIER-ADJS", "RULE-6-4A-EXCESS-PAID-EARLIER-ADJ", New String() {"        ", "            "}, True, "")
                Call WriteAmountTags(PaidAmtArr(29), "RULE-6-4C-EXCESS-PAID-EARLIER-ADJS", "RULE-6-4C-EXCESS-PAID-EARLIER-ADJ", New String() {"        ", "            "}, True, "")
                Call WriteAmountTags(PaidAmtArr(32), "BOOK_GOVT_DEPT_ADJS", "BOOK_GOVT_DEPT_ADJ", New String() {"        ", "            "}, True, "")
                For xCnt = 1 To PaidTStr.Length - 1
                    PaidTStr(xCnt) += PaidAmtArr(9)(xCnt) + PaidAmtArr(10)(xCnt) + PaidAmtArr(26)(xCnt) + PaidAmtArr(11)(xCnt) + PaidAmtArr(12)(xCnt) + PaidAmtArr(29)(xCnt) + PaidAmtArr(32)(xCnt)
                Next
                Call WriteAmountTags(PaidTStr, "TOTAL-TAX-PAIDS", "TOTAL-TAX-PAID", New String() {"        ", "        "}, True, "")
            Else
                ' The older layout names row 26 SEC-EDU-CESS-RULE-SIX-ONE-A and, as for the other
                ' cess, writes no total.
                Call WriteAmountTags(PaidAmtArr(26), "SEC-EDU-CESS-RULE-SIX-ONE-AS", "SEC-EDU-CESS-RULE-SIX-ONE-A", New String() {"        ", "            "}, True, "")
                Call WriteAmountTags(PaidAmtArr(11), "RULE-6-3-EXCESS-PAID-EARLIER-ADJS", "RULE-6-3-EXCESS-PAID-EARLIER-ADJ", New String() {"        ", "            "}, True, "")
                Call WriteAmountTags(PaidAmtArr(12), "RULE-6-4A-EXCESS-PAID-EARLIER-ADJS", "RULE-6-4A-EXCESS-PAID-EARLIER-ADJ", New String() {"        ", "            "}, True, "")
            End If
            PLine("        </HIGHER-ED-CESS-PAID>")

            PLine("        <OTHER-AMTS-PAID>")
            ' The six arrears rows, 14 to 19, are written in both layouts and in the same order.
            Call WriteAmountTags(PaidAmtArr(14), "REV-CASH-ARREARS", "REV-CASH-ARREAR", New String() {"        ", "            "}, True, "")
            Call WriteAmountTags(PaidAmtArr(15), "REV-CR-ARREARS", "REV-CR-ARREAR", New String() {"        ", "            "}, True, "")
            Call WriteAmountTags(PaidAmtArr(16), "ED-CESS-CASH-ARREARS", "ED-CESS-CASH-ARREAR", New String() {"        ", "            "}, True, "")
            Call WriteAmountTags(PaidAmtArr(17), "ED-CESS-CR-ARREARS", "ED-CESS-CR-ARREAR", New String() {"        ", "            "}, True, "")
            Call WriteAmountTags(PaidAmtArr(18), "HIGHER-ED-CESS-CASH-ARREARS", "HIGHER-ED-CESS-CASH-ARREAR", New String() {"        ", "            "}, True, "")
            Call WriteAmountTags(PaidAmtArr(19), "HIGHER-ED-CESS-CR-ARREARS", "HIGHER-ED-CESS-CR-ARREAR", New String() {"        ", "            "}, True, "")

            If (FinYear = 2012 And SetupArr(3) >= 2) Or FinYear > 2012 Then
                ' The newer layout writes the section 73A amount before interest and penalty; the
                ' older branch writes it after them. The late fee row 33 appears only here.
                Call WriteAmountTags(PaidAmtArr(22), "AMOUNT-73A-PAIDS", "AMOUNT-73A-PAID", New String() {"        ", "            "}, True, "")
                Call WriteAmountTags(PaidAmtArr(20), "INTEREST-PAIDS", "INTEREST-PAID", New String() {"        ", "            "}, True, "")
                Call WriteAmountTags(PaidAmtArr(21), "PENALTY-PAIDS", "PENALTY-PAID", New String() {"        ", "            "}, True, "")
                Call WriteAmountTags(PaidAmtArr(33), "AMOUNT-LATE-FEE-PAIDS", "AMOUNT-LATE-FEE-PAID", New String() {"        ", "            "}, True, "")
                ' Slot 3 of row 23 is copied over slot 3 of row 34 before the PLEASE-SPECIFY tag
                ' is written, whatever GetXMLAmtArr had put there. Both rows need at least four
                ' slots.
                PaidAmtArr(34)(3) = PaidAmtArr(23)(3)
                Call WriteAmountTags(PaidAmtArr(34), "PLEASE-SPECIFYS", "PLEASE-SPECIFY", New String() {"        ", "            "}, True, "")
                ' Row 23 is written after the PLEASE-SPECIFY tag and carries no Details attribute
                ' in this layout.
                Call WriteAmountTags(PaidAmtArr(23), "SPECIFIED-AMOUNT-PAIDS", "SPECIFIED-AMOUNT-PAID", New String() {"        ", "            "}, True, "")
                ' This clears the totals before the other-amounts sum, as in the earlier sections.
                ReDim PaidTStr(PaidTStr.Length - 1)
                ' Eleven rows are summed: 14, 15, 16, 17, 18, 19, 22, 20, 21, 33 and 23. Row 34 is
                ' written above but is not part of this total.
                For xCnt = 1 To PaidTStr.Length - 1
                    PaidTStr(xCnt) += PaidAmtArr(14)(xCnt) + PaidAmtArr(15)(xCnt) + PaidAmtArr(16)(xCnt) + PaidAmtArr(17)(xCnt) + PaidAmtArr(18)(xCnt) + PaidAmtArr(19)(xCnt) + PaidAmtArr(22)(xCnt) + PaidAmtArr(20)(xCnt) + PaidAmtArr(21)(xCnt) + PaidAmtArr(33)(xCnt) + PaidAmtArr(23)(xCnt)
                Next
                ' Unlike the tax totals, this total passes the deeper inner indent, so it is laid
                ' out like the amount rows.
                Call WriteAmountTags(PaidTStr, "TOTAL-OTH-PAIDS", "TOTAL-OTH-PAID", New String() {"        ", "            "}, True, "")
            Else
                ' The older layout has no late fee, no PLEASE-SPECIFY tags and no TOTAL-OTH-PAID
                ' tag.
                Call WriteAmountTags(PaidAmtArr(20), "INTEREST-PAIDS", "INTEREST-PAID", New String() {"        ", "            "}, True, "")
                Call WriteAmountTags(PaidAmtArr(21), "PENALTY-PAIDS", "PENALTY-PAID", New String() {"        ", "            "}, True, "")
                Call WriteAmountTags(PaidAmtArr(22), "AMOUNT-73A-PAIDS", "AMOUNT-73A-PAID", New String() {"        ", "            "}, True, "")
                ' The older layout puts Details="Others" on this tag, in place of the separate
                ' PLEASE-SPECIFY tags of the newer layout.
                Call WriteAmountTags(PaidAmtArr(23), "SPECIFIED-AMOUNT-PAIDS", "SPECIFIED-AMOUNT-PAID", New String() {"        ", "            "}, True, " Details=""Others""")
            End If
            PLine("        </OTHER-AMTS-PAID>")

            PLine("    </PAID-SERVICE>")
        Catch ex As Exception
            ' Any failure shows the error text and ends the block early. Lines already passed to
            ' PLine stay written, and the closing tags after the failure point are not written.
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
        ' This is the same array as the ByRef parameter. It holds element 1 of the PrntNewPaidDet
        ' result once that point was reached, otherwise the value the caller passed in.
        Return P4APaidArr
    End Function


End Module
