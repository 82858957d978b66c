' Writes the distributor section of an XML return through PLine. It writes a fixed sequence of
' tags and ends with the self-assessment memorandum. Each credit block follows the same steps:
' PrntNCrDTADet returns a row array, GetXMLAmtArr turns rows 1 to 5 into amount arrays, and
' WriteAmountTags writes them under a group tag. FinYear and SetupArr(3) choose the layout. Later
' periods get separate education cess and SHE cess blocks plus declaration flags. Earlier periods
' get one combined cess block.
Partial Module XMLFile

    ''' <summary>
    ''' The output depends on module-level state: AssId, AssStatus, FinYear, SetupArr and ContNm.
    ''' The blocks are written in a fixed order, so the caller must already have opened the
    ''' enclosing XML element.
    ''' </summary>
    Public Sub XMLSetDistributors(ByVal DistributorsArr As Object, ByVal xAssStatus As String)
        Try

            Dim intCount As Integer
            Dim intSCount As Integer = 8
            Dim IntOrgFrmt As Integer = 1
            Dim DArr As Object = ""
            Dim D1Arr As Object
            Dim DistArr()() As Object

            ' The first block is service tax credit. PrntNCrDTADet is called with 1 and "B", and
            ' its result sets how many rows exist.
            D1Arr = PrntNCrDTADet(DArr, AssId, SetupArr(3), 1, True, "B")
            ' DistArr matches D1Arr slot for slot. Slot 0 is never filled, because the loop below
            ' starts at 1.
            ReDim DistArr(D1Arr.Length() - 1)
            ' Rows 1 to 5 are read later, so D1Arr needs at least six elements. If it has fewer,
            ' DistArr(5) throws, and the Catch below ends the method.
            For intCount = 1 To D1Arr.Length() - 1
                ' This tests the module-level AssStatus, not the xAssStatus argument. The six
                ' individual, HUF and firm statuses pass True to GetXMLAmtArr; every other status
                ' passes False.
                If AssStatus = INDIVIDUAL OrElse AssStatus = HUF_NORMAL OrElse AssStatus = HUF_SPECIFIED OrElse AssStatus = FIRM_NONPROFESSION OrElse AssStatus = FIRM_PROFESSION OrElse AssStatus = FIRM_UNREGISTERED Then
                    ' Row 1 is flagged "O" and row 5 is flagged "C"; all other rows get "N". These
                    ' match the opening-balance and closing-balance tags written below.
                    GetXMLAmtArr(D1Arr(intCount), DistArr(intCount), True, IIf(intCount = 1, "O", IIf(intCount = 5, "C", "N")))
                Else
                    GetXMLAmtArr(D1Arr(intCount), DistArr(intCount), False, IIf(intCount = 1, "O", IIf(intCount = 5, "C", "N")))
                End If
            Next intCount

            ' The tag order is fixed: opening balance, input service credit, distributed credit,
            ' ineligible credit, closing balance. These are DistArr(1) to DistArr(5) in that
            ' order.
            PLine("    <DISTRIBUTOR>")
            PLine("        <ST-CE-CENVAT-CRS>")
            ' Each call gets a plural group tag and its singular item tag, plus a two-element
            ' indent array. The amounts come from the matching DistArr slot.
            WriteAmountTags(DistArr(1), "OP-BAL-CENVAT-CRS", "OP-BAL-CENVAT-CR", {"        ", "            "}, False, "")
            WriteAmountTags(DistArr(2), "INPUT-SERVICE-CRS", "INPUT-SERVICE-CR", {"            ", "            "}, False, "")
            WriteAmountTags(DistArr(3), "DITRIBUTED-CREDITS", "DITRIBUTED-CREDIT", {"            ", "            "}, False, "")
            WriteAmountTags(DistArr(4), "CREDIT-NOT-ELIGIBLE-DISTRIBUTIONS", "CREDIT-NOT-ELIGIBLE-DISTRIBUTION", {"            ", "            "}, False, "")
            WriteAmountTags(DistArr(5), "CLOSING-BALANCES", "CLOSING-BALANCE", {"            ", "            "}, False, "")
            PLine("        </ST-CE-CENVAT-CRS>")

            ' The split layout applies to FinYear 2012 with SetupArr(3) of 2 or more, and to any
            ' FinYear after 2012. For example, FinYear 2012 with SetupArr(3) = 1 falls through to
            ' the combined block in the Else branch.
            If ((FinYear = 2012 And SetupArr(3) >= 2) Or FinYear > 2012) Then

                DArr = ""
                ' DArr is reset to an empty string before each call. The same row-to-amount steps
                ' are then repeated with 2 and "E" for the education cess block.
                D1Arr = PrntNCrDTADet(DArr, AssId, SetupArr(3), 2, True, "E")
                ReDim DistArr(D1Arr.Length() - 1)
                For intCount = 1 To D1Arr.Length() - 1
                    If AssStatus = INDIVIDUAL OrElse AssStatus = HUF_NORMAL OrElse AssStatus = HUF_SPECIFIED OrElse AssStatus = FIRM_NONPROFESSION OrElse AssStatus = FIRM_PROFESSION OrElse AssStatus = FIRM_UNREGISTERED Then
                        GetXMLAmtArr(D1Arr(intCount), DistArr(intCount), True, IIf(intCount = 1, "O", IIf(intCount = 5, "C", "N")))
                    Else
                        GetXMLAmtArr(D1Arr(intCount), DistArr(intCount), False, IIf(intCount = 1, "O", IIf(intCount = 5, "C", "N")))
                    End If
                Next intCount

                PLine("        <EDU-CESS-CENVAT-CRS>")
                WriteAmountTags(DistArr(1), "OP-BAL-EDU-CESS-CRS", "OP-BAL-EDU-CESS-CR", {"        ", "            "}, False, "")
                WriteAmountTags(DistArr(2), "INPUT-SERVICE-EDU-CESS-CRS", "INPUT-SERVICE-EDU-CESS-CR", {"            ", "            "}, False, "")
                WriteAmountTags(DistArr(3), "EDU-CESS-DSTRBTD-CRS", "EDU-CESS-DSTRBTD-CR", {"            ", "            "}, False, "")
                WriteAmountTags(DistArr(4), "EDU-CESS-NO-DSTRBTD-CRS", "EDU-CESS-NO-DSTRBTD-CR", {"            ", "            "}, False, "")
                WriteAmountTags(DistArr(5), "EDU-CLOSING-BALANCES", "EDU-CLOSING-BALANCE", {"        ", "            "}, False, "")
                PLine("        </EDU-CESS-CENVAT-CRS>")

                DArr = ""
                ' The same steps run again with "S" for the SHE cess block. DistArr is rebuilt, so
                ' the education cess amounts are no longer held.
                D1Arr = PrntNCrDTADet(DArr, AssId, SetupArr(3), 2, True, "S")
                ReDim DistArr(D1Arr.Length() - 1)
                For intCount = 1 To D1Arr.Length() - 1
                    If AssStatus = INDIVIDUAL OrElse AssStatus = HUF_NORMAL OrElse AssStatus = HUF_SPECIFIED OrElse AssStatus = FIRM_NONPROFESSION OrElse AssStatus = FIRM_PROFESSION OrElse AssStatus = FIRM_UNREGISTERED Then
                        GetXMLAmtArr(D1Arr(intCount), DistArr(intCount), True, IIf(intCount = 1, "O", IIf(intCount = 5, "C", "N")))
                    Else
                        GetXMLAmtArr(D1Arr(intCount), DistArr(intCount), False, IIf(intCount = 1, "O", IIf(intCount = 5, "C", "N")))
                    End If
                Next intCount

                PLine("        <SHE-CESS-CENVAT-CRS>")
                WriteAmountTags(DistArr(1), "OP-BAL-SHE-CESS-CRS", "OP-BAL-SHE-CESS-CR", {"        ", "            "}, False, "")
                WriteAmountTags(DistArr(2), "INPUT-SERVICE-SHE-CESS-CRS", "INPUT-SERVICE-SHE-CESS-CR", {"            ", "            "}, False, "")
                WriteAmountTags(DistArr(3), "SHE-CESS-DSTRBTD-CRS", "SHE-CESS-DSTRBTD-CR", {"            ", "            "}, False, "")
                WriteAmountTags(DistArr(4), "SHE-CESS-NO-DSTRBTD-CRS", "SHE-CESS-NO-DSTRBTD-CR", {"            ", "            "}, False, "")
                WriteAmountTags(DistArr(5), "SHE-CLOSING-BALANCES", "SHE-CLOSING-BALANCE", {"        ", "            "}, False, "")
                PLine("        </SHE-CESS-CENVAT-CRS>")


                ' In this branch the memorandum is written before DISTRIBUTOR is closed, so it
                ' sits inside that element.
                PLine("    <SELF-ASSESSMENT-MEMORANDUM>")

                PLine("        <DECL-PARTICULAR>Y</DECL-PARTICULAR>")
                PLine("        <DECL-CENVAT>Y</DECL-CENVAT>")
                ' Each flag is "Y" only when its SetupArr value equals 1. For example,
                ' SetupArr(16) = 1 gives Y, while 0 or 2 gives N.
                PLine("        <DECL-INTRST-LVBL>" & IIf(SetupArr(16) = 1, "Y", "N") & "</DECL-INTRST-LVBL>")
                PLine("        <DECL-LATE-FILNG>" & IIf(SetupArr(17) = 1, "Y", "N") & "</DECL-LATE-FILNG>")
                PLine("        <DECL-AUTH>" & IIf(SetupArr(18) = 1, "Y", "N") & "</DECL-AUTH>")


                PLine("        <NAME>" & ContNm & "</NAME>")
                PLine("        <PLACE>" & SetupArr(2) & "</PLACE>")
                PLine("        <DATE>" & SetupArr(1) & "</DATE>")
                PLine("        <STRP-IDNO>" & SetupArr(44) & "</STRP-IDNO>")
                PLine("        <STRP-NAME>" & SetupArr(45) & "</STRP-NAME>")
                PLine("    </SELF-ASSESSMENT-MEMORANDUM>")
                ' DISTRIBUTOR closes here, after the memorandum, unlike in the Else branch.
                PLine("    </DISTRIBUTOR>")

            Else

                DArr = ""
                ' This is the combined education and higher education cess block, built with 2 and
                ' "B" as one credit group.
                D1Arr = PrntNCrDTADet(DArr, AssId, SetupArr(3), 2, True, "B")
                ReDim DistArr(D1Arr.Length() - 1)
                For intCount = 1 To D1Arr.Length() - 1
                    If AssStatus = INDIVIDUAL OrElse AssStatus = HUF_NORMAL OrElse AssStatus = HUF_SPECIFIED OrElse AssStatus = FIRM_NONPROFESSION OrElse AssStatus = FIRM_PROFESSION OrElse AssStatus = FIRM_UNREGISTERED Then
                        GetXMLAmtArr(D1Arr(intCount), DistArr(intCount), True, IIf(intCount = 1, "O", IIf(intCount = 5, "C", "N")))
                    Else
                        GetXMLAmtArr(D1Arr(intCount), DistArr(intCount), False, IIf(intCount = 1, "O", IIf(intCount = 5, "C", "N")))
                    End If
                Next intCount

                PLine("        <ED-CESS-HIGH-ED-CESS-CENVAT-CRS>")
                WriteAmountTags(DistArr(1), "OP-BAL-ED-CESS-CRS", "OP-BAL-ED-CESS-CR", {"        ", "            "}, False, "")
                WriteAmountTags(DistArr(2), "INPUT-SERVICE-ED-CESS-CRS", "INPUT-SERVICE-ED-CESS-CR", {"            ", "            "}, False, "")
                WriteAmountTags(DistArr(3), "ED-CESS-DSTRBTD-CRS", "ED-CESS-DSTRBTD-CR", {"            ", "            "}, False, "")
                WriteAmountTags(DistArr(4), "ED-CESS-NO-DSTRBTD-CRS", "ED-CESS-NO-DSTRBTD-CR", {"            ", "            "}, False, "")
                WriteAmountTags(DistArr(5), "CLOSING-BALANCES", "CLOSING-BALANCE", {"        ", "            "}, False, "")
                PLine("        </ED-CESS-HIGH-ED-CESS-CENVAT-CRS>")
                ' In this layout DISTRIBUTOR closes before the memorandum, so the memorandum
                ' follows it as a sibling. It has an empty DECLARATION element and no flags.
                PLine("    </DISTRIBUTOR>")

                PLine("    <SELF-ASSESSMENT-MEMORANDUM>")
                PLine("        <DECLARATION/>")
                PLine("        <NAME>" & ContNm & "</NAME>")
                PLine("        <PLACE>" & SetupArr(2) & "</PLACE>")
                PLine("        <DATE>" & SetupArr(1) & "</DATE>")
                PLine("        <STRP-IDNO>" & SetupArr(44) & "</STRP-IDNO>")
                PLine("        <STRP-NAME>" & SetupArr(45) & "</STRP-NAME>")
                PLine("    </SELF-ASSESSMENT-MEMORANDUM>")

            End If

        Catch ex As Exception
            ' Any exception stops output partway through. Lines already written by PLine stay in
            ' place, and the message box is the only report, since nothing is rethrown to the
            ' caller.
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub

End Module
