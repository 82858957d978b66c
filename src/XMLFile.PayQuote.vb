' Writes the taxable-services section of the XML return through PLine, with one TAXABLE-SERVICE
' element for each entry of SCatgArr. For each category it reads the service code from the PAY
' table and loads its notification settings into SetupInfo through GetNotDet. FinYear and
' SetupArr(3) then select either the rule 6(8) layout or the older layout. For the provider, and
' also for the recipient when ServType is True, PrntNewPayDet returns an array of amount rows.
' Each row is converted into cArr by GetXMLAmtArr, rows 25 to 31 get a rate triple, and
' WriteAmountTags writes the rows along with the totals computed here.
Partial Module XMLFile
    Public Sub XMLSetPayQuote()
        ' Runs once before the loop. ASrvTxt is read later, in the older layout, for the
        ' sub-clause number.
        GetCatgNameCls(ASrvArr, ASrvTxt)
        PLine("    <TAXABLE-SERVICES>")
        ' The loop starts at 1, so element 0 of SCatgArr is never written.
        For ctr As Integer = 1 To SCatgArr.Length - 1
            Dim SetupInfo(9) As Object, sContent, sPayMent As String, IndArr(), cArr() As Object
            Dim Helparr() As Object
            ' The service code is written unchanged as the ServiceProvided attribute on the
            ' opening tag below.
            sContent = GetValue(StructSM.con, "SELECT SERVCODE FROM PAY WHERE TABID = " & SCatgArr(ctr), True)
            sPayMent = ""
            afill(SetupInfo, "", 0)
            ' Later lines read SetupInfo slots 1 through 19. The array GetNotDet leaves in
            ' SetupInfo must therefore hold at least 20 elements, because those reads sit outside
            ' any Try.
            GetNotDet(AssId, SetupArr(3), SCatgArr(ctr), SetupInfo, False)

            PLine("        <TAXABLE-SERVICE ServiceProvided=""" & sContent & """>")
            PLine("        <PAYABLE-SERVICE>")
            ' The sub-clause test needs SetupArr(3) >= 3 in 2012, while the layout test below
            ' needs only >= 2. For example, FinYear 2012 with SetupArr(3) = 2 gives the newer
            ' layout without a SUB-CLAUSE-NUMBER element. Any FinYear from 2013 on gets both.
            If FinYear >= 2013 Or (FinYear = 2012 And SetupArr(3) >= 3) Then
                ' In this layout the sub-clause comes from the CLAUSE65 column of PAY. The older
                ' layout takes it from ASrvTxt instead.
                sPayMent = GetValue(StructSM.con, "SELECT CLAUSE65 FROM PAY WHERE TABID = " & SCatgArr(ctr), True)
                PLine("            <SUB-CLAUSE-NUMBER>" & sPayMent & "</SUB-CLAUSE-NUMBER>")
            End If
            If FinYear >= 2013 Or (FinYear = 2012 And SetupArr(3) >= 2) Then
                ' The provider flag is "Yes" when slot 6 holds "\/", and also when neither slot 6
                ' nor slot 7 holds it. For example, slots 6 and 7 both blank give provider "Yes"
                ' and receiver "No". Only a tick in slot 7 alone gives provider "No".
                PLine("            <SERVICE-PROVIDER-RULE-6-8-FLG>" & IIf(SetupInfo(6) = "\/" Or (SetupInfo(6) <> "\/" And SetupInfo(7) <> "\/"), "Yes", "No") & "</SERVICE-PROVIDER-RULE-6-8-FLG>")
                PLine("            <SERVICE-PROVIDER-RULE-6-8-PARTIAL-FLG>" & IIf(SetupInfo(10) = "\/", "Yes", "No") & "</SERVICE-PROVIDER-RULE-6-8-PARTIAL-FLG>")
                PLine("            <SERVICE-PROVIDER-RULE-6-8-PERCENT>" & SetupInfo(12) & "</SERVICE-PROVIDER-RULE-6-8-PERCENT>")
                PLine("            <SERVICE-RECIEVER-RULE-6-8-FLG>" & IIf(SetupInfo(7) = "\/", "Yes", "No") & "</SERVICE-RECIEVER-RULE-6-8-FLG>")
                PLine("            <SERVICE-RECIEVER-RULE-6-8-PARTIAL-FLG>" & IIf(SetupInfo(11) = "\/", "Yes", "No") & "</SERVICE-RECIEVER-RULE-6-8-PARTIAL-FLG>")
                PLine("            <SERVICE-RECIEVER-RULE-6-8-PERCENT>" & SetupInfo(13) & "</SERVICE-RECIEVER-RULE-6-8-PERCENT>")
                PLine("            <BENEFIT-EXEMPTION-NOTIFICATION>" & IIf(SetupInfo(1) = "Y", "Yes", "No") & "</BENEFIT-EXEMPTION-NOTIFICATION>")
                PLine("            <NOTIFICATION-NUMBERS>")
                PLine("             <E-NOTIFICATION-NUMBER-DET>")
                ' The first notification entry is always written, even when slot 2 is blank. The
                ' second and third are written only when slots 8 and 9 are non-blank after
                ' trimming.
                PLine("                 <NOTIFICATION-NUMBER>" & SetupInfo(2) & "</NOTIFICATION-NUMBER>")
                PLine("                 <NOTIFICATION-SNO>" & SetupInfo(16) & "</NOTIFICATION-SNO>")
                PLine("             </E-NOTIFICATION-NUMBER-DET>")
                If SetupInfo(8).ToString.Trim <> "" Then
                    PLine("             <E-NOTIFICATION-NUMBER-DET>")
                    PLine("                 <NOTIFICATION-NUMBER>" & SetupInfo(8) & "</NOTIFICATION-NUMBER>")
                    PLine("                 <NOTIFICATION-SNO>" & SetupInfo(17) & "</NOTIFICATION-SNO>")
                    PLine("             </E-NOTIFICATION-NUMBER-DET>")
                End If
                If SetupInfo(9).ToString.Trim <> "" Then
                    PLine("             <E-NOTIFICATION-NUMBER-DET>")
                    PLine("                 <NOTIFICATION-NUMBER>" & SetupInfo(9) & "</NOTIFICATION-NUMBER>")
                    PLine("                 <NOTIFICATION-SNO>" & SetupInfo(18) & "</NOTIFICATION-SNO>")
                    PLine("             </E-NOTIFICATION-NUMBER-DET>")
                End If
                PLine("            </NOTIFICATION-NUMBERS>")

                ' Only one abatement notification entry is written, and it is built from slots 19
                ' and 3.
                PLine("            <ABATEMENT-CLAIMED-NOTIFICATION>" & IIf(SetupInfo(15) = "Y", "Yes", "No") & "</ABATEMENT-CLAIMED-NOTIFICATION>")
                PLine("            <NOTIFICATION-ABT-NUMBERS>")
                PLine("             <ABT-NOTIFICATION-NUMBER-DET>")
                PLine("                 <NOTIFICATION-ABT-NUMBER>" & SetupInfo(19) & "</NOTIFICATION-ABT-NUMBER>")
                PLine("                 <NOTIFICATION-ABT-SNO>" & SetupInfo(3) & "</NOTIFICATION-ABT-SNO>")
                PLine("             </ABT-NOTIFICATION-NUMBER-DET>")
                PLine("            </NOTIFICATION-ABT-NUMBERS>")

                PLine("            <PROVISIONALLY-ASSESSED>" & IIf(SetupInfo(4) = "Y", "Yes", "No") & "</PROVISIONALLY-ASSESSED>")
                PLine("            <PA-ORDER-NOS>")
                PLine("             <PA-ORDER-NO>" & SetupInfo(5) & "</PA-ORDER-NO>")
                PLine("             <PA-ORDER-DATE>" & SetupInfo(14) & "</PA-ORDER-DATE>")
                PLine("            </PA-ORDER-NOS>")
                ' MeCtr is 2 when ServType is True, which gives a provider pass (rp = 1) and a
                ' recipient pass (rp = 2). Otherwise only the provider pass runs.
                Dim MeCtr As Integer = IIf(ServType = True, 2, 1), RecpText As String = ""
                For rp = 1 To MeCtr
                    ' rp is passed on, so PrntNewPayDet returns separate rows for the provider and
                    ' the recipient.
                    Helparr = PrntNewPayDet("", AssId, SetupArr(3), SCatgArr(ctr), 0, rp, True)
                    Erase IndArr
                    ' If anything in this block throws, the empty Catch below drops the exception
                    ' and the loop goes on to the next rp. Lines already written for this party
                    ' stay in the output.
                    Try
                        ' cArr gets Length - 1 slots, and rows 1 to Length - 2 are converted.
                        ' Because cArr(43) is read later, Helparr needs at least 45 rows, and
                        ' index 44 is also read directly.
                        ReDim cArr(Helparr.Length - 2)
                        Dim b As Integer = 0
                        For a = 1 To Helparr.Length - 2
                            ' IndArr is cleared for every row, so only a rate row that passes the
                            ' test below receives a rate array in slot 0.
                            Erase IndArr
                            Select Case a
                                ' Row 12 is skipped, so cArr(12) is left unset. Nothing later in
                                ' this layout reads it.
                                Case 12
                                    Continue For
                                ' Rows 25 to 31 are the rate-wise breakup rows. Each one takes its
                                ' rate identifiers from the row seven places further on, so row 25
                                ' pairs with row 32 and row 31 with row 38.
                                Case 25 To 31
                                    Dim GrpSerTotal As Double = 0
                                    ' This sums every element, starting at 0.
                                    For b = 0 To Helparr(a).Length - 1 '' calculating group serial
                                        GrpSerTotal += Helparr(a)(b)
                                    Next b
                                    ' A rate row whose elements sum to zero gets no rate array,
                                    ' which leaves it out of the breakup list written further
                                    ' down.
                                    If GrpSerTotal <> 0 Then
                                        Dim AdvTaxArr() = New Object() {0.0, 0.0, 0.0}
                                        IndArr = AdvTaxArr
                                        Dim ss As Integer = 0
                                        For Cl As Integer = 1 To Helparr(a + 7).Length - 1
                                            ' The last positive entry from index 1 onward wins.
                                            ' For example, identifiers {x, 0, 5, 0, 7} give ss =
                                            ' 7, and all zeros give ss = 0.
                                            If Helparr(a + 7)(Cl) > 0 Then ss = Helparr(a + 7)(Cl)
                                        Next Cl
                                        ' With no identifier, the three rates come from the
                                        ' category's PAY row. Otherwise they come from the
                                        ' STAXRATE row whose TABID is ss. Either branch replaces
                                        ' the zero triple set just above.
                                        If ss = 0 Then
                                            IndArr = GetValue(StructSM.con, "SELECT STRATE,ECRATE,SHERATE FROM PAY WHERE TABID = " & SCatgArr(ctr), True)
                                        Else
                                            IndArr = GetValue(StructSM.con, "SELECT STRATE,ECRATE,SHERATE FROM STAXRATE WHERE TABID = " & ss, True)
                                        End If
                                    End If
                            End Select
                            '' To get amount from text & array to validate
                            If (AssStatus <> INDIVIDUAL And AssStatus <> HUF_NORMAL And AssStatus <> HUF_SPECIFIED And _
                                 AssStatus <> FIRM_NONPROFESSION And AssStatus <> FIRM_PROFESSION And AssStatus <> FIRM_UNREGISTERED) Then
                                ' The third argument is False for every assessee status other than
                                ' the six individual, HUF and firm constants, and True for those
                                ' six. The older layout below makes the same split.
                                GetXMLAmtArr(Helparr(a), cArr(a), False, "N")
                            Else
                                GetXMLAmtArr(Helparr(a), cArr(a), True, "N")
                            End If

                            ' Each rate row gets its own clone of the rate array in slot 0. The
                            ' breakup loop tests that slot to decide whether to write the row.
                            If Not IsNothing(IndArr) Then cArr(a)(0) = IndArr.Clone
                        Next a
                        ' ServArr1 is sized like cArr(1). Its slots begin empty, and the loops
                        ' below fill it from index 1, leaving slot 0 untouched.
                        Dim ServArr1(cArr(1).Length - 1)
                        Dim f As String = IIf(rp = 1, "PROVIDER", "RECEPIENT")
                        PLine("            <SERVICE-" & f & ">")
                        ' Only the recipient pass adds a suffix to this tag and to the gross and
                        ' exemption wrappers. For example, rp = 2 opens
                        ' SERVICE-TAX-PAYABLE-RECEPIENT and GR-AMT-RECD-MNY-RECEPIENT.
                        PLine("            <SERVICE-TAX-PAYABLE" & IIf(rp = 2, "-RECEPIENT", "") & ">")
                        PLine("                <GR-AMT-RECD-MNY" & IIf(rp = 1, "", "-" & f) & ">")
                        '' Amount Received For Performance of taxable service  excluding Sales Tax or Service Tax or VAT charged Or collected
                        WriteAmountTags(cArr(1), "SRV-PROVIDEDS", "SRV-PROVIDED", New String() {"                ", "                    "}, True, "") '' Providing
                        WriteAmountTags(cArr(2), "SRV-TOBE-PROVIDEDS", "SRV-TOBE-PROVIDED", New String() {"                ", "                    "}, True, "") ''Agreeing
                        WriteAmountTags(cArr(39), "AMT-TAX-PROVISO-RULE-SIX-ONE-SERVICES", "AMT-TAX-PROVISO-RULE-SIX-ONE-SERVICE", New String() {"                ", "                    "}, True, "")
                        If f = "PROVIDER" Then
                            WriteAmountTags(cArr(42), "AMT-TAX-PROVIDED-SERVICES", "AMT-TAX-PROVIDED-SERVICE", New String() {"                ", "                    "}, True, "")
                            WriteAmountTags(cArr(3), "MNY-EQUIV-CONS-RECVD-OTH-THAN-MNYS", "MNY-EQUIV-CONS-RECVD-OTH-THAN-MNY", New String() {"                ", "                    "}, True, "")
                            WriteAmountTags(cArr(40), "AMT-ST-PAYBL-PRCS", "AMT-ST-PAYBL-PRC", New String() {"                ", "                    "}, True, "")
                            ' The provider's gross taxable value for each slot is the sum of rows
                            ' 1, 2, 39, 42, 3 and 40, which are exactly the rows written above.
                            ' For example, 100, 0, 20, 0, 30 and 0 give 150.
                            For a = 1 To ServArr1.Length - 1
                                ServArr1(a) += cArr(1)(a) + cArr(2)(a) + cArr(39)(a) + cArr(42)(a) + cArr(3)(a) + cArr(40)(a)
                            Next
                        Else
                            WriteAmountTags(cArr(3), "MNY-EQUIV-CONS-RECVD-OTH-THAN-MNYS", "MNY-EQUIV-CONS-RECVD-OTH-THAN-MNY", New String() {"                ", "                    "}, True, "")
                            WriteAmountTags(cArr(4), "AMT-CHRD-RECVD-NON-TAX-TERITRYS", "AMT-CHRD-RECVD-NON-TAX-TERITRY", New String() {"                ", "                    "}, True, "")
                            WriteAmountTags(cArr(42), "AMT-CHRD-RECVD-NON-TAX-OTHR-TERITRYS", "AMT-CHRD-RECVD-NON-TAX-OTHR-TERITRY", New String() {"                ", "                    "}, True, "")
                            WriteAmountTags(cArr(40), "AMT-ST-PAYBL-PRCS", "AMT-ST-PAYBL-PRC", New String() {"                ", "                    "}, True, "")
                            ' The recipient's gross also adds row 4, written above as the
                            ' non-taxable-territory amount. It therefore sums rows 1, 2, 39, 3, 4,
                            ' 42 and 40.
                            For a = 1 To ServArr1.Length - 1
                                ServArr1(a) += cArr(1)(a) + cArr(2)(a) + cArr(39)(a) + cArr(3)(a) + cArr(4)(a) + cArr(42)(a) + cArr(40)(a)
                            Next
                        End If
                        WriteAmountTags(ServArr1, "GR-TAXABLE-VALUES", "GR-TAXABLE-VALUE", New String() {"                ", "                    "}, True, "")
                        PLine("                </GR-AMT-RECD-MNY" & IIf(rp = 1, "", "-" & f) & ">")
                        PLine("                <VAL-ST-EXEMPT" & IIf(rp = 1, "", "-" & f) & ">")

                        If f = "PROVIDER" Then
                            ' The provider writes row 4 as export receipts here. The recipient has
                            ' already written row 4 in its gross block, so its exemption list
                            ' starts at row 5.
                            WriteAmountTags(cArr(4), "AMT-RECD-EXP-SRVS", "AMT-RECD-EXP-SRV", New String() {"                ", "                    "}, True, "")
                            WriteAmountTags(cArr(5), "AMT-RECD-EXEMPT-SRVS", "AMT-RECD-EXEMPT-SRV", New String() {"                ", "                    "}, True, "")
                            WriteAmountTags(cArr(6), "AMT-RECD-PURE-AGENTS", "AMT-RECD-PURE-AGENT", New String() {"                ", "                    "}, True, "")
                        Else
                            WriteAmountTags(cArr(5), "AMT-RECD-EXP-SRVS", "AMT-RECD-EXP-SRV", New String() {"                ", "                    "}, True, "")
                            WriteAmountTags(cArr(6), "AMT-PAID-PURE-AGENTS", "AMT-PAID-PURE-AGENT", New String() {"                ", "                    "}, True, "")
                        End If
                        WriteAmountTags(cArr(7), "ABTMT-AMT-CLAIMEDS", "ABTMT-AMT-CLAIMED", New String() {"                ", "                "}, True, "")
                        ' This reads raw row 44 of Helparr, so it has to come before the ReDim
                        ' below, which discards those rows.
                        If Trim(Helparr(44)(1)) <> "" Then
                            PLine("                <SPECIFIC-CLAMD-DETAILS>")
                            PLine("                     <SPECIFIC-CLAMD-DETAIL>" & Trim(Helparr(44)(1)) & "</SPECIFIC-CLAMD-DETAIL>")
                            PLine("                </SPECIFIC-CLAMD-DETAILS>")
                        End If
                        WriteAmountTags(cArr(41), "SPECIFIC-CLAMD-AMOUNTS", "SPECIFIC-CLAMD-AMOUNT", New String() {"                ", "                "}, True, "")
                        ' Helparr is reused as a scratch array sized like cArr(4). ReDim without
                        ' Preserve leaves its slots empty before the sums start.
                        ReDim Helparr(cArr(4).Length - 1)
                        ' Total deductions for each slot are rows 4, 5, 6, 7 and 41, for both
                        ' parties. For example, 10, 5, 0, 20 and 5 give 40.
                        For a = 1 To Helparr.Length - 1
                            Helparr(a) += cArr(4)(a) + cArr(5)(a) + cArr(6)(a) + cArr(7)(a) + cArr(41)(a)
                        Next a
                        WriteAmountTags(Helparr, "TOTAL-AMOUNT-CLAMD-DEDUCTNS", "TOTAL-AMOUNT-CLAMD-DEDUCTN", New String() {"                ", "                "}, True, "")
                        PLine("                </VAL-ST-EXEMPT" & IIf(rp = 1, "", "-" & f) & ">")
                        For a = 1 To Helparr.Length - 1
                            ' Net taxable value is gross minus deductions, slot by slot. For
                            ' example, gross 150 and deductions 40 give 110.
                            Helparr(a) = ServArr1(a) - Helparr(a)
                        Next
                        WriteAmountTags(Helparr, "NET-TAXABLE-VALUES", "NET-TAXABLE-VALUE", New String() {"                ", "                "}, True, "")
                        PLine("                <ST-ADVLRM-RATEWISE-BREAKUPS>")
                        ' Only rate rows 25 to 31 that received a rate array in slot 0 are written
                        ' as breakup entries.
                        For j = 25 To 31
                            If Not IsNothing(cArr(j)(0)) Then WriteAmountTags(cArr(j), "ST-ADVLRM-RATEWISE-BREAKUP", "VALUE", New String() {"                ", "                "}, True, "")
                        Next j
                        PLine("                </ST-ADVLRM-RATEWISE-BREAKUPS>")
                        PLine("                <ST-SPEC-RATEWISE-BREAKUPS>")
                        ' The specific-rate breakup is always written as an empty element.
                        PLine("                </ST-SPEC-RATEWISE-BREAKUPS>")
                        WriteAmountTags(cArr(14), "TAX-PAYABLES", "TAX-PAYABLE", New String() {"                ", "                "}, True, "")
                        ' When the exemption-notification flag is not "Y", slots 1 to 3 of row 43
                        ' are zeroed before writing. Other slots keep their values.
                        If SetupInfo(1) <> "Y" Then
                            cArr(43)(1) = 0 : cArr(43)(2) = 0 : cArr(43)(3) = 0
                        End If
                        WriteAmountTags(cArr(43), "LESS-RD-CESS-PAYABLES", "LESS-RD-CESS-PAYABLE", New String() {"                ", "                "}, True, "")
                        ' Net tax payable is row 14 minus row 43, slot by slot. For example, 500
                        ' and 50 give 450 when the flag is "Y", and 500 otherwise.
                        For a = 1 To Helparr.Length - 1
                            Helparr(a) = cArr(14)(a) - cArr(43)(a)
                        Next
                        WriteAmountTags(Helparr, "NET-TAX-PAYABLES", "NET-TAX-PAYABLE", New String() {"                ", "                "}, True, "")

                        ' The education cess rows 15 and 16 are written as they come, with no
                        ' deduction applied to them.
                        WriteAmountTags(cArr(15), "ED-CESS-PAYABLES", "ED-CESS-PAYABLE", New String() {"                ", "                "}, True, "")
                        WriteAmountTags(cArr(16), "HIGHER-ED-CESS-PAYABLES", "HIGHER-ED-CESS-PAYABLE", New String() {"                ", "                "}, True, "")
                        PLine("            </SERVICE-TAX-PAYABLE" & IIf(rp = 2, "-RECEPIENT", "") & ">")
                        PLine("            </SERVICE-" & f & ">")
                    Catch ex As Exception
                    End Try
                Next rp
            Else
                ' The older layout carries the same provider/receiver rule without the rule 6(8)
                ' tags or percentages.
                PLine("            <SERVICE-PROVIDER-FLG>" & IIf(SetupInfo(6) = "\/" Or (SetupInfo(6) <> "\/" And SetupInfo(7) <> "\/"), "Yes", "No") & "</SERVICE-PROVIDER-FLG>")
                PLine("            <SERVICE-RECIEVER-FLG>" & IIf(SetupInfo(7) = "\/", "Yes", "No") & "</SERVICE-RECIEVER-FLG>")
                ' The sub-clause here comes from ASrvTxt for this category, not from the PAY
                ' table.
                PLine("            <SUB-CLAUSE-NUMBER>" & ASrvTxt(ctr)(2) & "</SUB-CLAUSE-NUMBER>")
                PLine("            <BENEFIT-EXEMPTION-NOTIFICATION>" & IIf(SetupInfo(1) = "Y", "Yes", "No") & "</BENEFIT-EXEMPTION-NOTIFICATION>")
                PLine("            <NOTIFICATION-NUMBERS>")
                ' Notification numbers are written flat, with no per-entry serial number. A single
                ' serial from slot 3 follows after the list.
                PLine("            <NOTIFICATION-NUMBER>" & SetupInfo(2) & "</NOTIFICATION-NUMBER>")
                If SetupInfo(8).ToString.Trim <> "" Then PLine("            <NOTIFICATION-NUMBER>" & SetupInfo(8) & "</NOTIFICATION-NUMBER>")
                If SetupInfo(9).ToString.Trim <> "" Then PLine("            <NOTIFICATION-NUMBER>" & SetupInfo(9) & "</NOTIFICATION-NUMBER>")
                PLine("            </NOTIFICATION-NUMBERS>")
                PLine("            <NOTIFICATION-SNO>" & SetupInfo(3) & "</NOTIFICATION-SNO>")
                PLine("            <PROVISIONALLY-ASSESSED>" & IIf(SetupInfo(4) = "Y", "Yes", "No") & "</PROVISIONALLY-ASSESSED>")
                PLine("            <PA-ORDER-NO>" & SetupInfo(5) & "</PA-ORDER-NO>")
                Dim MeCtr As Integer = IIf(ServType = True, 2, 1), RecpText As String = ""
                For rp = 1 To MeCtr ''' for Provider and Recipent
                    ' The same per-party fetch and conversion as the newer layout, though the set
                    ' of skipped rows is different.
                    Helparr = PrntNewPayDet("", AssId, SetupArr(3), SCatgArr(ctr), 0, rp, True)
                    Erase IndArr
                    Try
                        ' cArr is read up to index 31 and the rate rows reach index 38, so Helparr
                        ' needs at least 39 rows here.
                        ReDim cArr(Helparr.Length - 2)
                        For a = 1 To Helparr.Length - 2
                            Erase IndArr
                            Dim GrpSerTotal As Double = 0
                            Select Case a
                                ' Rows 9 to 13 are skipped, so their cArr slots stay unset.
                                ' Nothing later in this layout reads them.
                                Case 9 To 13
                                    Continue For
                                Case 25 To 31
                                    ' Every element is added, as in the newer layout, so a
                                    ' quarter's three months are summed as well as a half's six.
                                    For b As Integer = 0 To Helparr(a).Length - 1
                                        GrpSerTotal += Helparr(a)(b)
                                    Next b
                                    If GrpSerTotal <> 0 Then
                                        Dim AdvTaxArr() = New Object() {0.0, 0.0, 0.0}
                                        IndArr = AdvTaxArr
                                        Dim ss As Integer = 0
                                        For Cl As Integer = 1 To Helparr(a + 7).Length - 1
                                            If Helparr(a + 7)(Cl) > 0 Then ss = Helparr(a + 7)(Cl)
                                        Next Cl
                                        If ss = 0 Then
                                            IndArr = GetValue(StructSM.con, "SELECT STRATE,ECRATE,SHERATE FROM PAY WHERE TABID = " & SCatgArr(ctr), True)
                                        Else
                                            IndArr = GetValue(StructSM.con, "SELECT STRATE,ECRATE,SHERATE FROM STAXRATE WHERE TABID = " & ss, True)
                                        End If
                                    End If
                            End Select
                            If (AssStatus <> INDIVIDUAL And AssStatus <> HUF_NORMAL And AssStatus <> HUF_SPECIFIED And _
                                   AssStatus <> FIRM_NONPROFESSION And AssStatus <> FIRM_PROFESSION And AssStatus <> FIRM_UNREGISTERED) Then
                                GetXMLAmtArr(Helparr(a), cArr(a), False, "N")
                            Else
                                GetXMLAmtArr(Helparr(a), cArr(a), True, "N")
                            End If
                            ' A rate row keeps its rate clone in slot 0, which the breakup loop
                            ' below tests before writing that row.
                            If Not IsNothing(IndArr) Then cArr(a)(0) = IndArr.Clone
                        Next a
                        Dim f As String = IIf(rp = 1, "PROVIDER", "RECEPIENT")
                        PLine("            <SERVICE-" & f & ">")
                        PLine("            <SERVICE-TAX-PAYABLE>")
                        ' In this layout the gross block holds only rows 1 and 2. Row 3 is written
                        ' after it, outside the block.
                        PLine("                <GR-AMT-RECD-MNY>")
                        WriteAmountTags(cArr(1), "SRV-PROVIDEDS", "SRV-PROVIDED", New String() {"                ", "                    "}, True, "") '' Providing
                        WriteAmountTags(cArr(2), "SRV-TOBE-PROVIDEDS", "SRV-TOBE-PROVIDED", New String() {"                ", "                    "}, True, "") '' Agreeing
                        PLine("                </GR-AMT-RECD-MNY>")
                        WriteAmountTags(cArr(3), "MNY-EQUIV-CONS-RECVD-OTH-THAN-MNYS", "MNY-EQUIV-CONS-RECVD-OTH-THAN-MNY", New String() {"                ", "                "}, True, "")
                        PLine("                <VAL-ST-EXEMPT>")
                        If f = "PROVIDER" Then
                            WriteAmountTags(cArr(4), "AMT-RECD-EXP-SRVS", "AMT-RECD-EXP-SRV", New String() {"                ", "                    "}, True, "")
                            WriteAmountTags(cArr(5), "AMT-RECD-EXEMPT-SRVS", "AMT-RECD-EXEMPT-SRV", New String() {"                ", "                    "}, True, "")
                            WriteAmountTags(cArr(6), "AMT-RECD-PURE-AGENTS", "AMT-RECD-PURE-AGENT", New String() {"                ", "                    "}, True, "")
                        Else
                            ' The recipient writes row 5 under a paid-exempt tag. Row 4 is not
                            ' written for the recipient in this layout.
                            WriteAmountTags(cArr(5), "AMT-PAID-EXEMPT-SRVS", "AMT-PAID-EXEMPT-SRV", New String() {"                ", "                    "}, True, "")
                            WriteAmountTags(cArr(6), "AMT-PAID-PURE-AGENTS", "AMT-PAID-PURE-AGENT", New String() {"                ", "                    "}, True, "")
                        End If
                        PLine("                </VAL-ST-EXEMPT>")
                        WriteAmountTags(cArr(7), "ABTMT-AMT-CLAIMEDS", "ABTMT-AMT-CLAIMED", New String() {"                ", "                "}, True, "")
                        ' The taxable value is taken directly from row 8 rather than computed from
                        ' gross and deductions.
                        WriteAmountTags(cArr(8), "TAXABLE-VALUES", "TAXABLE-VALUE", New String() {"                ", "                "}, True, "")
                        PLine("                <ST-RATEWISE-BREAKUPS>")
                        For j = 25 To 31
                            ' Rate rows without a rate array in slot 0 are skipped.
                            If Not IsNothing(cArr(j)(0)) Then WriteAmountTags(cArr(j), "ST-RATEWISE-BREAKUP", "VALUE", New String() {"                ", "                "}, True, "")
                        Next j
                        PLine("                </ST-RATEWISE-BREAKUPS>")
                        WriteAmountTags(cArr(14), "TAX-PAYABLES", "TAX-PAYABLE", New String() {"                ", "                "}, True, "")
                        WriteAmountTags(cArr(15), "ED-CESS-PAYABLES", "ED-CESS-PAYABLE", New String() {"                ", "                "}, True, "")
                        WriteAmountTags(cArr(16), "HIGHER-ED-CESS-PAYABLES", "HIGHER-ED-CESS-PAYABLE", New String() {"                ", "                "}, True, "")
                        PLine("            </SERVICE-TAX-PAYABLE>")
                        ' The provider's charged-tax block writes rows 17, 21, 19, 18, 22, 23 and
                        ' 24 in that order. The recipient's paid-tax block leaves out row 19.
                        If f = "PROVIDER" Then
                            PLine("            <TAX-AMT-CHGD>")
                            WriteAmountTags(cArr(17), "GR-AMT-SRV-PROVIDEDS", "GR-AMT-SRV-PROVIDED", New String() {"                ", "                "}, True, "")
                            WriteAmountTags(cArr(21), "MONEY-EQUIV-CHGD-AS-OTHR-MONEYS", "MONEY-EQUIV-CHGD-AS-OTHR-MONEY", New String() {"                ", "                "}, True, "")
                            WriteAmountTags(cArr(19), "AMT-CHGD-EXP-SRVCS-PROVIDEDS", "AMT-CHGD-EXP-SRVCS-PROVIDED", New String() {"                ", "                "}, True, "")
                            WriteAmountTags(cArr(18), "AMT-CHGD-EXMPTD-SRVCS-PROVIDEDS", "AMT-CHGD-EXMPTD-SRVCS-PROVIDED", New String() {"                ", "                "}, True, "")
                            WriteAmountTags(cArr(22), "AMT-CHGD-PURE-AGENTS", "AMT-CHGD-PURE-AGENT", New String() {"                ", "                "}, True, "")
                            WriteAmountTags(cArr(23), "AMT-CLMD-ABTMNTS", "AMT-CLMD-ABTMNT", New String() {"                ", "                "}, True, "")
                            WriteAmountTags(cArr(24), "NET-TAX-AMT-CHGDS", "NET-TAX-AMT-CHGD", New String() {"                ", "                "}, True, "")
                            PLine("            </TAX-AMT-CHGD>")
                        Else
                            ' The recipient block has no export row, and row 18 follows row 21
                            ' directly.
                            PLine("            <TAX-AMT-PAID>")
                            WriteAmountTags(cArr(17), "GR-AMT-SRV-RECEIVEDS", "GR-AMT-SRV-RECEIVED", New String() {"                ", "                "}, True, "")
                            WriteAmountTags(cArr(21), "MONEY-EQUIV-PAID-AS-OTHR-MONEYS", "MONEY-EQUIV-PAID-AS-OTHR-MONEY", New String() {"                ", "                "}, True, "")
                            WriteAmountTags(cArr(18), "AMT-PAID-EXMPTD-SRVCS-RECEIVEDS", "AMT-PAID-EXMPTD-SRVCS-RECEIVED", New String() {"                ", "                "}, True, "")
                            WriteAmountTags(cArr(22), "AMT-PAID-PURE-AGENTS", "AMT-PAID-PURE-AGENT", New String() {"                ", "                "}, True, "")
                            WriteAmountTags(cArr(23), "AMT-CLMD-ABTMNTS", "AMT-CLMD-ABTMNT", New String() {"                ", "                "}, True, "")
                            WriteAmountTags(cArr(24), "NET-TAX-AMT-PAIDS", "NET-TAX-AMT-PAID", New String() {"                ", "                "}, True, "")
                            PLine("            </TAX-AMT-PAID>")
                        End If
                        PLine("            </SERVICE-" & f & ">")
                    Catch ex As Exception
                    End Try
                Next
            End If
            ' Both layouts close PAYABLE-SERVICE and TAXABLE-SERVICE here. A party whose block
            ' threw an exception does not get its inner closing tags.
            PLine("        </PAYABLE-SERVICE>")
            PLine("        </TAXABLE-SERVICE>")
        Next ctr
        ' The TAXABLE-SERVICES wrapper is closed once, after every category has been written.
        PLine("    </TAXABLE-SERVICES>")
    End Sub

End Module
