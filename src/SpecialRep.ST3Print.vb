' Builds one HTML document for a service-tax return. It loads templates from BLANKRETPATH and
' replaces "?name?" placeholders with assessee data, status ticks and per-service rows supplied by
' DosReports. jag points at the same array as SetupArr, and its entries switch sections on or off:
' the main form, challan and interest tables, credit form, abatement, distribution, output details
' and Rule-6 tables. Each section can be preceded by a page break and followed by a note taken
' from SetupArr. FinYear together with SetupArr(3) chooses the template version and the month and
' period layout. The finished text is returned, and PrntFlName is set from AssId.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports FenraVo.ServCalModule
Imports FenraVo.Tool

Partial Module SpecialRep

#Region "Print New"

#Region "Form ST3"

    ''' <summary>
    ''' Each section appends to FormTx in a fixed order. Most sections run inside their own Try with
    ''' an empty Catch, so an exception ends only that section and the text gathered so far is still
    ''' returned.
    ''' </summary>
    Public Function Spec_ST3NewPrint() As String
        'Single Form Print

        Dim FormTx As String = ""
        ' ChlDtable holds the three-part result of GetHtmTableInfo, and it is reused for every
        ' table below. Item 1 is the repeatable row, and items 2 and 3 are the text before and
        ' after it. Output is always rebuilt as item 2, then the filled rows, then item 3.
        Dim ChlDtable As Object = Nothing
        Dim ChlData As Object = Nothing
        Dim ApplServ As Object = Nothing
        ' The interest section reads this list. It stays empty unless PreIntArr fills it, and an
        ' empty list gives an interest table with no rows.
        Dim Newpayarr As ArrayList = New ArrayList
        Dim Halfyear As Double
        Dim TmpArr() As Object
        Dim reobj As Object = Nothing
        Dim mi As Integer = -1
        ' jag is assigned the SetupArr reference, so jag(n) and SetupArr(n) read the same entry,
        ' and both spellings are used below.
        Dim jag As Object = SetupArr
        Dim StatArr() As Object
        Dim hlfrep, ayr, ChlDetTx As String
        Dim ServStr As String
        Dim SrvNo As Double
        Dim KArNo() As String
        Dim VasAry() As Object
        Dim VasSrv, VasSrv1 As String
        Dim OutputBody As String
        Dim intBody As Object
        Dim tot As String
        Dim AllIDs(), AllDoc(), AllDocCls() As Object
        Dim IntTb, NewOutTb, intbBody As String

        ' StatArr uses slots 1 to 13 for the status boxes, and slot 0 is not read. afill gives
        ' every slot a default before the boxes are set, so the unused boxes 8 to 13 of the older
        ' layout still hold text.
        ReDim StatArr(13)
        afill(StatArr, "  ", 0)

        ' On the older layout, statuses are grouped into boxes 1 to 6. For example, both HUF
        ' statuses tick box 1 together with individuals, and a domestic company ticks box 3 or box
        ' 4 according to CompType 2 or 1.
        StatArr(1) = IIf(AssStatus = INDIVIDUAL Or AssStatus = HUF_NORMAL Or AssStatus = HUF_SPECIFIED, TICK, HtmlSpace(2))
        StatArr(2) = IIf(AssStatus = FIRM_NONPROFESSION Or AssStatus = FIRM_PROFESSION Or AssStatus = FIRM_UNREGISTERED, TICK, HtmlSpace(2))
        StatArr(3) = IIf(AssStatus = COMPANY_DOMESTIC And CompType = 2, TICK, HtmlSpace(2))
        StatArr(4) = IIf(AssStatus = COMPANY_DOMESTIC And CompType = 1, TICK, HtmlSpace(2))
        StatArr(5) = IIf(AssStatus = TRUST, TICK, HtmlSpace(2))
        StatArr(6) = IIf(AssStatus = CO_OPERATIVE, TICK, HtmlSpace(2))

        ' The newer layout applies from 2013, or in 2012 when SetupArr(3) is 2 or more. It
        ' separates HUF into box 8 and LLP into box 9, and box 2 no longer ticks for an LLP firm.
        ' For example, FinYear 2012 with SetupArr(3)=1 keeps the older grouping, while
        ' SetupArr(3)=2 switches to the newer one.
        Dim NtIsV As Boolean = (FinYear >= 2013) Or ((FinYear = 2012) And (SetupArr(3) >= 2))
        If NtIsV = True Then
            StatArr(1) = IIf(AssStatus = INDIVIDUAL, TICK, HtmlSpace(2))
            StatArr(2) = IIf(IsLLP = False And (AssStatus = FIRM_NONPROFESSION Or AssStatus = FIRM_PROFESSION Or AssStatus = FIRM_UNREGISTERED), TICK, HtmlSpace(2))
            StatArr(8) = IIf(AssStatus = HUF_NORMAL Or AssStatus = HUF_SPECIFIED, TICK, HtmlSpace(2))
            StatArr(9) = IIf(IsLLP, TICK, HtmlSpace(2))
            StatArr(10) = HtmlSpace(2)
            StatArr(11) = IIf(AssStatus = AOP Or AssStatus = BOI, TICK, HtmlSpace(2))
            StatArr(12) = IIf(AssStatus = L_AUTHORITY, TICK, HtmlSpace(2))
            StatArr(13) = IIf(AssStatus = AJP, TICK, HtmlSpace(2))
        End If
        ReDim TmpArr(2)
        TmpArr(1) = IIf(ServType = True, TICK, HtmlSpace(2))
        TmpArr(2) = IIf(ServType = False, TICK, HtmlSpace(2))

        ' Box 7 starts blank and is ticked only by the catch-all test below.
        StatArr(7) = HtmlSpace(2)

        ' Box 7 is ticked for any status outside this list; on the newer layout, AOP, BOI and AJP
        ' also have their own boxes and are excluded.
        If AssStatus <> INDIVIDUAL And AssStatus <> HUF_NORMAL And AssStatus <> HUF_SPECIFIED And AssStatus <> FIRM_NONPROFESSION And AssStatus <> FIRM_PROFESSION And AssStatus <> FIRM_UNREGISTERED And AssStatus <> COMPANY_DOMESTIC And AssStatus <> TRUST And AssStatus _
                <> CO_OPERATIVE And AssStatus <> L_AUTHORITY And Not (NtIsV And (AssStatus = AOP Or AssStatus = BOI Or AssStatus = AJP)) Then StatArr(7) = TICK


        ' Halfyear is the numeric form of jag(3). Later it chooses period ticks, month names and
        ' the return-period text, and it is passed to every detail routine.
        Halfyear = Val(jag(3))

        ' This fills DosReports.ASrvArr and ASrvTxt, which the per-service loop reads. It must run
        ' before that loop and before GetOST3Detail.
        DosReports.GetCatgNameCls(DosReports.ASrvArr, DosReports.ASrvTxt)
        ' The whole main form is built only when jag(4) is set. Otherwise FormTx stays empty, and
        ' any later sections are appended to an empty string.
        If jag(4) Then
            ' Template choice by year works as follows. Before 2012 the form is FORMST3, and from
            ' 2016 it is NHFORMST4. From 2012 to 2015 it is NHFORMST3 when the year is 2013 or
            ' later or SetupArr(3) is 3. Otherwise it is NFORMST3 when SetupArr(3) is 2, or
            ' FORMST3QTR when SetupArr(3) is below 2.
            If FinYear >= 2012 Then
                If FinYear >= 2016 Then
                    FormTx = My.Computer.FileSystem.ReadAllText(BLANKRETPATH & "\NHFORMST4.Html")
                Else

                    If SetupArr(3) = 3 Or FinYear >= 2013 Then
                        FormTx = My.Computer.FileSystem.ReadAllText(BLANKRETPATH & "\NHFORMST3.Html")
                    Else
                        FormTx = My.Computer.FileSystem.ReadAllText(BLANKRETPATH & "\" & IIf(SetupArr(3) >= 2, "NFORMST3", "FORMST3QTR") & ".Html")
                    End If

                End If
            Else
                FormTx = My.Computer.FileSystem.ReadAllText(BLANKRETPATH & "\FORMST3.Html")
            End If

            ' The 2012 three-month layout fills ?mon1? to ?mon3? with the period's months:
            ' jag(3)=2 gives July, August and September, and 4 gives January to March. The
            ' six-month layout fills ?mon1? to ?mon6?. With jag(3)=1 these are April to September.
            ' Any other value gives October to December for slots 1 to 3 and, through MonNo-3,
            ' January to March for slots 4 to 6.
            If FinYear = 2012 And SetupArr(3) <= 2 Then
                For MonNo As Integer = 1 To 3
                    Select Case jag(3)
                        Case 1
                            FormTx = FormTx.Replace("?mon" & MonNo.ToString & "?", MonthName(MonNo + 3))
                        Case 2
                            FormTx = FormTx.Replace("?mon" & MonNo.ToString & "?", MonthName(MonNo + 6))
                        Case 3
                            FormTx = FormTx.Replace("?mon" & MonNo.ToString & "?", MonthName(MonNo + 9))
                        Case 4
                            FormTx = FormTx.Replace("?mon" & MonNo.ToString & "?", MonthName(MonNo))
                    End Select
                Next

            Else
                For MonNo As Integer = 1 To 6
                    If jag(3) = 1 Then
                        FormTx = FormTx.Replace("?mon" & MonNo.ToString & "?", MonthName(MonNo + 3))
                    Else
                        If MonNo > 3 Then
                            FormTx = FormTx.Replace("?mon" & MonNo.ToString & "?", MonthName(MonNo - 3))
                        Else
                            FormTx = FormTx.Replace("?mon" & MonNo.ToString & "?", MonthName(MonNo + 9))
                        End If
                    End If
                Next
            End If

            ' These are the start and end dates of the period. With FinYear 2014 and jag(3)=2,
            ' they become "01/10/" and "31/03/" followed by the years 2014 and 2015 as formatted
            ' by Transform.
            hlfrep = IIf(jag(3) = 1, "01/04/", "01/10/") + Transform(FinYear, "9999")

            ayr = IIf(jag(3) = 1, "30/09/" & Transform(FinYear, "9999"), "31/03/" & Transform(FinYear + 1, "9999"))

            ' The financial year prints as the year and the next year joined by a hyphen. The
            ' original-return box is ticked unless SetupArr(34) is "Y", and the revised-return box
            ' is ticked only when it is "Y".
            FormTx = FormTx.Replace("?finyear?", Transform(FinYear, "9999") & "-" & Transform(FinYear + 1, "9999"))
            FormTx = FormTx.Replace("?orgret?", IIf(SetupArr(34) <> "Y", TICK, HtmlSpace(2)))
            FormTx = FormTx.Replace("?revsret?", IIf(SetupArr(34) = "Y", TICK, HtmlSpace(2)))

            ' Half-year boxes are used from 2013, or in 2012 when SetupArr(3) is 3. Any Halfyear
            ' of 2 or more ticks the October to March box. The other 2012 layouts use quarter
            ' boxes, and only Halfyear values 1 and 2 are matched there, so for other values those
            ' four placeholders are left as they are.
            If FinYear >= 2012 Then

                If FinYear >= 2013 Or (FinYear = 2012 And SetupArr(3) = 3) Then

                    FormTx = FormTx.Replace("?prdaprsep?", IIf(Halfyear = 1, TICK, HtmlSpace(2)))
                    FormTx = FormTx.Replace("?prdoctmar?", IIf(Halfyear >= 2, TICK, HtmlSpace(2)))

                Else

                    Select Case Halfyear

                        Case 1
                            FormTx = FormTx.Replace("?prdaprjun?", TICK)
                            FormTx = FormTx.Replace("?prdjulsep?", HtmlSpace(2))
                            FormTx = FormTx.Replace("?prdoctdec?", HtmlSpace(2))
                            FormTx = FormTx.Replace("?prdjanmar?", HtmlSpace(2))
                        Case 2
                            FormTx = FormTx.Replace("?prdaprjun?", HtmlSpace(2))
                            FormTx = FormTx.Replace("?prdjulsep?", TICK)
                            FormTx = FormTx.Replace("?prdoctdec?", HtmlSpace(2))
                            FormTx = FormTx.Replace("?prdjanmar?", HtmlSpace(2))
                    End Select

                End If
            Else

                ' Before 2012 only a Halfyear of exactly 2 ticks the October to March box, which
                ' differs from the ">= 2" test used for the newer years.
                FormTx = FormTx.Replace("?prdaprsep?", IIf(Halfyear = 1, TICK, HtmlSpace(2)))
                FormTx = FormTx.Replace("?prdoctmar?", IIf(Halfyear = 2, TICK, HtmlSpace(2)))
            End If

            ' The LTU flag prints as the words YES or NO, not as a tick.
            FormTx = FormTx.Replace("?ltuyn?", IIf(LastTaxPayer = True, "YES", "NO"))
            FormTx = FormTx.Replace("?ltuname?", LTUName)
            FormTx = FormTx.Replace("?assname?", AssName)
            FormTx = FormTx.Replace("?assemail?", AssEmail)
            FormTx = FormTx.Replace("?regno?", STAXRegNo)
            FormTx = FormTx.Replace("?premcode?", PremCode)
            FormTx = FormTx.Replace("?stat1?", StatArr(1))
            FormTx = FormTx.Replace("?stat2?", StatArr(2))
            FormTx = FormTx.Replace("?stat3?", StatArr(3))
            FormTx = FormTx.Replace("?stat4?", StatArr(4))
            FormTx = FormTx.Replace("?stat5?", StatArr(5))
            FormTx = FormTx.Replace("?stat6?", StatArr(6))
            FormTx = FormTx.Replace("?stat7?", StatArr(7))

            ' This uses the same test as NtIsV. Boxes 8 to 13 and the ka to ke answers exist only
            ' on the newer templates. ka and kb are always "Y", and kc, kd and ke are "Y" only
            ' when SetupArr(16), (17) and (18) equal 1.
            If (FinYear = 2012 And SetupArr(3) >= 2) Or FinYear > 2012 Then
                FormTx = FormTx.Replace("?stat8?", StatArr(8))
                FormTx = FormTx.Replace("?stat9?", StatArr(9))
                FormTx = FormTx.Replace("?stat10?", StatArr(10))
                FormTx = FormTx.Replace("?stat11?", StatArr(11))
                FormTx = FormTx.Replace("?stat12?", StatArr(12))
                FormTx = FormTx.Replace("?stat13?", StatArr(13))
                FormTx = FormTx.Replace("?ka?", "Y")
                FormTx = FormTx.Replace("?kb?", "Y")
                FormTx = FormTx.Replace("?kc?", IIf(SetupArr(16) = 1, "Y", "N"))
                FormTx = FormTx.Replace("?kd?", IIf(SetupArr(17) = 1, "Y", "N"))
                FormTx = FormTx.Replace("?ke?", IIf(SetupArr(18) = 1, "Y", "N"))

            End If

            '        Detail of Service Recipent Payment

            If jag(22) Or jag(14) Then
                ' Newpayarr is a fresh ArrayList passed into PreIntArr, which can add rows to it
                ' because ArrayList is a reference type. The returned value is kept in ApplServ
                ' and handed to GetOST3Detail later.
                Newpayarr = New ArrayList
                ApplServ = DosReports.PreIntArr(Newpayarr, jag, True, True)
            End If
            '   Apl & Exm Gross & Excmption
            If IsNothing(DosReports.ASrvArr) Then
                ' With no service list, the form is split at the point3to5 tags. If either outer
                ' part comes back as Nothing, the outputtable tags are tried instead. ServStr then
                ' stays empty, so the rebuilt form loses the text between the tags.
                ChlDtable = GetHtmTableInfo("<point3to5>", "</point3to5>", FormTx)
                If IsNothing(ChlDtable(2)) Or IsNothing(ChlDtable(3)) Then ChlDtable = GetHtmTableInfo("<outputtable>", "</outputtable>", FormTx)
            End If
            ServStr = ""
            If Not IsNothing(DosReports.ASrvArr) Then
                ' For each service, a fresh copy of the row template is appended to ServStr and
                ' its placeholders are filled. Replace runs over the whole of ServStr, but earlier
                ' copies no longer contain those placeholders, so only the newest copy changes.
                ChlDtable = GetHtmTableInfo("<outputtable>", "</outputtable>", FormTx)
                SrvNo = 0.0
                ' These marker tags stay in the newest service block while its detail calls run.
                ' The loop below then strips all of them, so only the next appended block carries
                ' them.
                KArNo = New String() {"<taxpaidtable1>", "</taxpaidtable1>", "<chlno1>", "</chlno1>", _
                                      "<chldate1>", "</chldate1>", "<taxpaidtable2>", "</taxpaidtable2>", "<chlno2>", _
                                        "</chlno2>", "<chldate2>", "</chldate2>", "<chlamt2>", "</chlamt2>", "<chlamt1>", "</chlamt1>", "<provider>", _
                                        "</provider>", "<recepient>", "</recepient>"}
                ' Services are read from index 1, so entry 0 of ASrvArr is not printed.
                ' ASrvTxt(SrvNo)(1) is the service name and ASrvTxt(SrvNo)(2) is its class.
                For SrvNo = 1 To DosReports.ASrvArr.Length - 1
                    ' VasAry is recreated for each service, so values from the previous service
                    ' cannot leak into this row before GetNotDet fills it.
                    ReDim VasAry(9)
                    afill(VasAry, "", 0)
                    DosReports.GetNotDet(AssId, Halfyear, DosReports.ASrvArr(SrvNo), VasAry, True)
                    ServStr += ChlDtable(1)
                    ServStr = ServStr.Replace("?servname?", DosReports.ASrvTxt(SrvNo)(1))
                    ServStr = ServStr.Replace("?serprv?", VasAry(6))
                    ServStr = ServStr.Replace("?serrecp?", VasAry(7))
                    ServStr = ServStr.Replace("?servcls?", DosReports.ASrvTxt(SrvNo)(2))
                    ServStr = ServStr.Replace("?servexmpyn?", VasAry(1))
                    VasSrv = VasAry(2)


                    ' Exemption numbers from VasAry(2), (8) and (9) are joined with commas, and
                    ' blanks are skipped. For example, "12", "" and "25" give "12,25", while "",
                    ' "7" and "" give "7".
                    If VasAry(8).ToString.Trim <> "" Then VasSrv += IIf(VasSrv.Trim <> "", ",", "") & VasAry(8).ToString.Trim
                    If VasAry(9).ToString.Trim <> "" Then VasSrv += IIf(VasSrv.Trim <> "", ",", "") & VasAry(9).ToString.Trim
                    ServStr = ServStr.Replace("?exmpno?", VasSrv)
                    ServStr = ServStr.Replace("?abatnotfno?", VasAry(3))
                    ServStr = ServStr.Replace("?provassyn?", VasAry(4))
                    ServStr = ServStr.Replace("?provassno?", VasAry(5))

                    ' The extra provider and recipient columns exist only on the newer layout.
                    ' Their exemption list joins VasAry(16), (17) and (18) with the same comma
                    ' rule.
                    If (FinYear = 2012 And SetupArr(3) >= 2) Or FinYear > 2012 Then
                        ServStr = ServStr.Replace("?serprv1?", VasAry(10))
                        ServStr = ServStr.Replace("?serrecp1?", VasAry(11))
                        ServStr = ServStr.Replace("?sprperc?", VasAry(12))
                        ServStr = ServStr.Replace("?srcperc?", VasAry(13))

                        VasSrv1 = VasAry(16)


                        If VasAry(17).ToString.Trim <> "" Then VasSrv1 += IIf(VasSrv1.Trim <> "", ",", "") & VasAry(17).ToString.Trim
                        If VasAry(18).ToString.Trim <> "" Then VasSrv1 += IIf(VasSrv1.Trim <> "", ",", "") & VasAry(18).ToString.Trim
                        ServStr = ServStr.Replace("?exmsno?", VasSrv1)
                        ' A VasAry(15) value of "\/", after trimming, prints as Y, and anything
                        ' else prints as N.
                        ServStr = ServStr.Replace("?servabatyn?", IIf(Trim(VasAry(15)) = "\/", "Y", "N"))
                        ServStr = ServStr.Replace("?provadate?", VasAry(14))
                    End If

                    ' The payment-detail routine runs twice, with 1 and then 2 as its last
                    ' argument, and the paid-detail routine runs twice, with 1 and then 2 as its
                    ' first argument. All four write into ServStr for this service while its
                    ' marker tags are still present.
                    Spec_PrntNewPayDet(ServStr, AssId, Halfyear, DosReports.ASrvArr(SrvNo), 0, 1)

                    Spec_PrntNewPayDet(ServStr, AssId, Halfyear, DosReports.ASrvArr(SrvNo), 0, 2)

                    Spec_PrntNewPaidDet(1, ServStr, AssId, Halfyear, DosReports.ASrvArr(SrvNo), 0)

                    Spec_PrntNewPaidDet(2, ServStr, AssId, Halfyear, DosReports.ASrvArr(SrvNo), 0)

                    For TagNo As Integer = 0 To KArNo.Length - 1
                        ServStr = ServStr.Replace(KArNo(TagNo), "")
                    Next
                Next

            End If

            ''    Doc Entry
            FormTx = ChlDtable(2) & ServStr & ChlDtable(3)
            ' The form is now the text around the row template plus the filled service blocks, so
            ' the bare template row no longer appears. Document details are then filled into the
            ' whole form.
            Spec_PrntNewDocDet(FormTx, AssId, Halfyear)
            ' SetupArr(35) is formatted through Transform. The 5a placeholders take SetupArr(39)
            ' to (43) and SetupArr(8) directly.
            FormTx = FormTx.Replace("?staxnotpaid?", Transform(SetupArr(35), "9999999999999"))

            FormTx = FormTx.Replace("?5aa?", SetupArr(39))
            FormTx = FormTx.Replace("?5ab?", SetupArr(40))
            FormTx = FormTx.Replace("?5ac?", SetupArr(41))
            FormTx = FormTx.Replace("?5ad1?", SetupArr(42))
            FormTx = FormTx.Replace("?5ad2?", SetupArr(43))
            FormTx = FormTx.Replace("?5ad3?", SetupArr(8))

            ' For 2016 and later, these value and ca to ctc placeholders, numbered 1 to 6, are
            ' replaced with empty text.
            If FinYear >= 2016 Then
                FormTx = FormTx.Replace("?val1.4?", "")
                FormTx = FormTx.Replace("?val1.5?", "")
                FormTx = FormTx.Replace("?val1.6?", "")
                FormTx = FormTx.Replace("?val1.7?", "")
                FormTx = FormTx.Replace("?val1.8?", "")
                FormTx = FormTx.Replace("?val1.9?", "")
                FormTx = FormTx.Replace("?val1.4?", "")
                FormTx = FormTx.Replace("?val1.10?", "")
                Dim HainAchi As Integer = 0
                For HainAchi = 1 To 6
                    FormTx = FormTx.Replace("?ca" & HainAchi & "?", "")
                    FormTx = FormTx.Replace("?cb" & HainAchi & "?", "")
                    FormTx = FormTx.Replace("?cc" & HainAchi & "?", "")
                    FormTx = FormTx.Replace("?cd" & HainAchi & "?", "")
                    FormTx = FormTx.Replace("?cta" & HainAchi & "?", "")
                    FormTx = FormTx.Replace("?ctb" & HainAchi & "?", "")
                    FormTx = FormTx.Replace("?ctc" & HainAchi & "?", "")
                Next
            End If

            ' The credit routine always runs with 3 and "B". After that, the newer layout adds 1
            ' "B", 2 "E" and 2 "S" for both credit routines, and the older layout adds 1 "B" and 2
            ' "B". All of this must happen before the certificate placeholders are filled.
            SpecialRep.Spec_PrntNCredADet(FormTx, AssId, Halfyear, 3, "B")

            If (FinYear = 2012 And SetupArr(3) >= 2) Or FinYear > 2012 Then

                SpecialRep.Spec_PrntNCredADet(FormTx, AssId, Halfyear, 1, "B")

                SpecialRep.Spec_PrntNCredADet(FormTx, AssId, Halfyear, 2, "E")

                SpecialRep.Spec_PrntNCredADet(FormTx, AssId, Halfyear, 2, "S")

                SpecialRep.Spec_PrntNCrDTADet(FormTx, AssId, Halfyear, 1, "B")

                SpecialRep.Spec_PrntNCrDTADet(FormTx, AssId, Halfyear, 2, "E")

                SpecialRep.Spec_PrntNCrDTADet(FormTx, AssId, Halfyear, 2, "S")

            Else

                SpecialRep.Spec_PrntNCredADet(FormTx, AssId, Halfyear, 1, "B")

                SpecialRep.Spec_PrntNCredADet(FormTx, AssId, Halfyear, 2, "B")

                SpecialRep.Spec_PrntNCrDTADet(FormTx, AssId, Halfyear, 1, "B")

                SpecialRep.Spec_PrntNCrDTADet(FormTx, AssId, Halfyear, 2, "B")

            End If

            If FinYear >= 2016 Then

                ' From 2016, both credit routines also run with 2 "K".
                SpecialRep.Spec_PrntNCredADet(FormTx, AssId, Halfyear, 2, "K")
                SpecialRep.Spec_PrntNCrDTADet(FormTx, AssId, Halfyear, 2, "K")

            End If

            ''        Certificate Table
            FormTx = FormTx.Replace("?strpno?", SetupArr(44))
            ' The certificate takes the preparer from SetupArr(44) and (45), the place from
            ' SetupArr(2), the date from SetupArr(1), and the signatory from ContNm.
            FormTx = FormTx.Replace("?strpname?", SetupArr(45))
            FormTx = FormTx.Replace("?authname?", ContNm)
            FormTx = FormTx.Replace("?place?", SetupArr(2))
            FormTx = FormTx.Replace("?date?", SetupArr(1))

            ' In the 2012 three-month layout, Halfyear 1 to 4 map to quarter names, and any other
            ' value gives JANUARY-MARCH. Otherwise only 1 gives APRIL-SEPTEMBER, and every other
            ' value gives OCTOBER-MARCH. For example, Halfyear 3 gives OCTOBER-DECEMBER in the
            ' first case and OCTOBER-MARCH in the second.
            If (FinYear = 2012 And SetupArr(3) <= 2) Then
                FormTx = FormTx.Replace("?retprd?", IIf(Halfyear = 1, "APRIL-JUNE", IIf(Halfyear = 2, "JULY-SEPTEMBER", IIf(Halfyear = 3, "OCTOBER-DECEMBER", "JANUARY-MARCH"))))
            Else
                FormTx = FormTx.Replace("?retprd?", IIf(Halfyear = 1, "APRIL-SEPTEMBER", "OCTOBER-MARCH"))
            End If

            ' Each section ends with an optional note. This one uses SetupArr(25), and later
            ' sections use 26 to 30, 33, 50 and 51 in turn.
            If Not empty(SetupArr(25)) Then FormTx &= vbCrLf & Spec_PrntSRetNote(SetupArr(25))
            ' The challan template is read, and GetOST3Detail is called even when jag(13) is off.
            ' ChlData then holds entries that are either ten-value arrays or single values.
            ChlDetTx = My.Computer.FileSystem.ReadAllText(BLANKRETPATH & "\CHALDET.Html")
            ChlData = DosReports.GetOST3Detail(jag, DosReports.ASrvArr, ApplServ, ChlData, reobj, True)
            ' The challan table is added only when jag(13) is set. A page break comes first when
            ' jag(10) is "y" or "Y".
            If jag(13) Then
                Try
                    If UCase(jag(10)) = "Y" Then
                        FormTx &= vbCrLf & PAGEBREAK() & vbCrLf
                    End If

                    If Not IsNothing(ChlData) Then

                        ' A heading-row template is built from the full row by removing the span
                        ' between the ?chldate? cell and the ?edushe? cell, through a second
                        ' GetHtmTableInfo split. Each bordercolordark cell in the result is given
                        ' Colspan=4, so a heading fills one wide cell.
                        ChlDtable = GetHtmTableInfo("<rowstart>", "<rowend>", ChlDetTx)
                        tot = ""

                        OutputBody = ChlDtable(1).ToString
                        intBody = GetHtmTableInfo("?chldate?</td>", "?edushe?</td>", OutputBody)
                        OutputBody = intBody(2) & intBody(3).ToString.Substring(1)

                        OutputBody = OutputBody.Replace("bordercolordark=""#C0C0C0"">", "bordercolordark=""#C0C0C0"" Colspan=4;")

                        ' Rows are written only when ChlData has two or more entries. With one
                        ' entry, nothing is appended, and the challan note below still follows.
                        If ChlData.Count - 1 > 0 Then
                            Try
                                AllIDs = New Object() {"?chldate?", "?chlno?", "?stax?", "?edushe?", "?tottax?", "?int?", _
               "?othr?", "?staxcr?", "?edushecr?", "?totcr?"}

                                ' A single value becomes a heading row with its text placed in
                                ' both ?chldate? and ?edushe?. An array fills the ten placeholders
                                ' in AllIDs order. ReplaceVar's last argument is True for headings
                                ' and for arrays whose first value is blank.
                                For j As Integer = 0 To ChlData.Count - 1
                                    Try
                                        If Not IsArray(ChlData(j)) Then
                                            tot &= OutputBody
                                            AllDoc = New Object() {ChlData(j).ToString, "", "", ChlData(j).ToString, "", "", "", "", "", ""}
                                            ReplaceVar(tot, AllIDs, AllDoc, True)
                                        Else
                                            tot += ChlDtable(1)

                                            AllDocCls = New Object() {ChlData(j)(0), ChlData(j)(1), ChlData(j)(2), ChlData(j)(3), ChlData(j)(4), _
                      ChlData(j)(5), ChlData(j)(6), ChlData(j)(7), ChlData(j)(8), ChlData(j)(9)}

                                            ReplaceVar(tot, AllIDs, AllDocCls, IIf(ChlData(j)(0).ToString.Trim = "", True, False))
                                        End If
                                    Catch ex As Exception
                                    End Try
                                Next
                                ' The totals row reuses the row template with a grey background.
                                ' ?chlno? shows "Total", and reobj supplies the sums: ?stax? from
                                ' 6, ?edushe? from 7, ?tottax? from 1, ?int? from 2, ?othr? from
                                ' 3, ?staxcr? from 8, ?edushecr? from 9 and ?totcr? from 4.
                                tot &= ChlDtable(1).ToString.Replace("bordercolordark=""#C0C0C0""", "bordercolordark=""#C0C0C0""  bgcolor=""#C0C0C0""")
                                AllDocCls = New Object() {"", "Total", reobj(6), reobj(7), reobj(1), reobj(2), _
            reobj(3), reobj(8), reobj(9), reobj(4)}

                                ReplaceVar(tot, AllIDs, AllDocCls, True)
                                ChlDetTx = ChlDtable(2) & tot & ChlDtable(3)
                            Catch ex As Exception
                            End Try

                            FormTx = FormTx & vbCrLf & ChlDetTx
                        End If
                    End If
                    If Not empty(SetupArr(26)) Then FormTx &= vbCrLf & Spec_PrntSRetNote(SetupArr(26))
                Catch ex As Exception
                End Try
            End If


            'Interest

            If jag(14) Then
                Try
                    ' The interest table is added only when jag(14) is set, which is also one of
                    ' the conditions that made PreIntArr fill Newpayarr. A page break comes first
                    ' when jag(15) is "Y".
                    If UCase(jag(15)) = "Y" Then
                        FormTx &= vbCrLf & PAGEBREAK() & vbCrLf
                    End If
                    IntTb = My.Computer.FileSystem.ReadAllText(BLANKRETPATH & "\INTDET.Html")
                    ChlDtable = GetHtmTableInfo("<rowstart>", "<rowend>", IntTb)
                    ' NewOutTb is the heading row, with the ?forprd? to ?paydate? span cut out and
                    ' Colspan=4. OutputBody is the amount row, with the ?forprd? to ?daydiff? span
                    ' cut out, Colspan=9, and left alignment changed to right.
                    NewOutTb = ChlDtable(1).ToString
                    intBody = GetHtmTableInfo("?forprd?</td>", "?paydate?</td>", NewOutTb)
                    NewOutTb = intBody(2) & intBody(3).ToString.Substring(1)

                    NewOutTb = NewOutTb.Replace("bordercolordark=""#C0C0C0"">", "bordercolordark=""#C0C0C0"" Colspan=4;")
                    OutputBody = ChlDtable(1).ToString
                    Try
                        intBody = GetHtmTableInfo("?forprd?</td>", "?daydiff?</td>", OutputBody)
                        OutputBody = intBody(2) & intBody(3).ToString.Substring(1)
                        OutputBody = OutputBody.Replace("bordercolordark=""#C0C0C0"">", "bordercolordark=""#C0C0C0"" Colspan=9;")
                        OutputBody = OutputBody.Replace("align=""left""", "align=""Right""")
                        AllIDs = New Object() {"?forprd?", "?staxpyb?", "?staxcr?", "?paydate?", "?staxpaid?", "?diffamt?", _
                                               "?duedate?", "?intdueamt?", "?daydiff?", "?intpayb?"}

                        intbBody = ""
                        ' Array entries fill a full row. Numeric or "NIL" values fill an amount
                        ' row, with a label in ?daydiff? and the value in ?intpayb?. The label
                        ' depends on position: the third-last entry is the total, the second-last
                        ' the amount paid, the last the net amount, and earlier ones plain
                        ' interest. For example, with 10 entries, j=7, 8 and 9 take those three
                        ' labels. Any other single value becomes a heading.
                        For j As Integer = 0 To Newpayarr.Count - 1
                            Try
                                If Not IsArray(Newpayarr(j)) Then

                                    If IsNumeric(Newpayarr(j)) Or UCase(Trim(Newpayarr(j))) = "NIL" Then
                                        intbBody = intbBody & OutputBody

                                        AllDoc = New Object() {"", "", "", "", "", "", "", "", "Interest Payable", Newpayarr(j).ToString}
                                        If j = Newpayarr.Count - 3 Then
                                            AllDoc(8) = "Total Interest Payable"
                                        ElseIf j = Newpayarr.Count - 2 Then
                                            AllDoc(8) = "Interest Paid"
                                        ElseIf j = Newpayarr.Count - 1 Then
                                            AllDoc(8) = "Net Payable"
                                        End If
                                        ReplaceVar(intbBody, AllIDs, AllDoc, True)
                                    Else

                                        intbBody = intbBody & NewOutTb

                                        AllDoc = New Object() {Newpayarr(j).ToString, "", "", Newpayarr(j).ToString, "", "", "", "", "", ""}
                                        ReplaceVar(intbBody, AllIDs, AllDoc, True)
                                    End If
                                Else
                                    intbBody += ChlDtable(1)

                                    AllDocCls = New Object() {Newpayarr(j)(0), Newpayarr(j)(1), Newpayarr(j)(2), Newpayarr(j)(3), Newpayarr(j)(4), _
                           Newpayarr(j)(5), Newpayarr(j)(6), Newpayarr(j)(7), Newpayarr(j)(8), Newpayarr(j)(9)}
                                    ReplaceVar(intbBody, AllIDs, AllDocCls, False)
                                End If
                            Catch ex As Exception
                            End Try
                        Next
                        IntTb = ChlDtable(2) & intbBody & ChlDtable(3)
                    Catch ex As Exception
                    End Try
                    FormTx &= vbCrLf & IntTb
                    If Not empty(SetupArr(27)) Then FormTx &= vbCrLf & Spec_PrntSRetNote(SetupArr(27))
                Catch ex As Exception
                End Try
            End If

        End If

        '    Cheque Details

        If jag(5) Then
            ' The cheque section adds only its page break, when jag(11) is "Y", and its note.
            If UCase(jag(11)) = "Y" Then FormTx &= vbCrLf & PAGEBREAK() & vbCrLf

            If Not empty(SetupArr(28)) Then FormTx &= vbCrLf & Spec_PrntSRetNote(SetupArr(28))
        End If
        'Cr Ex
        If jag(6) Then
            Try
                ' The credit form's page break is considered only when the main form or the cheque
                ' section was switched on, so it never opens an otherwise empty document.
                If jag(4) Or jag(5) Then
                    If UCase(jag(12)) = "Y" Then FormTx &= vbCrLf & PAGEBREAK() & vbCrLf

                End If
                Dim ReciDeta As ArrayList
                Dim CrIDs, CrDoc As String()
                ' ReciDeta(0) supplies the period text, and rows start at index 1. Only array rows
                ' are filled, and the last row passes True to ReplaceVar.
                ReciDeta = DosReports.PrnCrForm(jag(7), jag(3) + 1, True)
                Dim FormTx1 As String
                FormTx1 = My.Computer.FileSystem.ReadAllText(BLANKRETPATH & "\CRFORM.Html")
                FormTx1 = FormTx1.Replace("?prdfrmto?", ReciDeta(0))
                Try
                    ChlDtable = GetHtmTableInfo("<rowstart>", "<rowend>", FormTx1)
                    OutputBody = ""

                    CrIDs = New String() {"?srno?", "?docdateno?", "?prvdet?", "?servdesc?", "?servval?", "?stax?", "?edshe?", "?totcr?"}
                    For j As Integer = 1 To ReciDeta.Count - 1
                        Try
                            OutputBody += ChlDtable(1)
                            If IsArray(ReciDeta(j)) Then
                                CrDoc = New String() {ReciDeta(j)(0), ReciDeta(j)(1), ReciDeta(j)(2), ReciDeta(j)(3), ReciDeta(j)(4), ReciDeta(j)(5), ReciDeta(j)(6), ReciDeta(j)(7)}

                                ReplaceVar(OutputBody, CrIDs, CrDoc, IIf(j = ReciDeta.Count - 1, True, False))
                            End If
                        Catch ex As Exception
                        End Try

                    Next
                    FormTx1 = ChlDtable(2) & OutputBody & ChlDtable(3)
                Catch ex As Exception

                End Try

                FormTx &= vbCrLf & FormTx1

                If Not empty(SetupArr(29)) Then FormTx &= vbCrLf & Spec_PrntSRetNote(SetupArr(29))
            Catch ex As Exception
            End Try
        End If
        'Adjusment of Abatement
        If jag(23) Then
            Try
                ' The abatement table is added only when jag(23) is set, with a page break first
                ' when jag(24) is "Y".
                If UCase(jag(24)) = "Y" Then FormTx &= vbCrLf & PAGEBREAK() & vbCrLf

                Dim AbatDetail As String
                Dim arrmonths As Object
                Dim AbatArr As ArrayList
                Dim AbatDoc As String
                Dim AbatIDs, AbatRow As String()

                arrmonths = Nothing
                ' Each abatement row carries nine values in AbatIDs order. ReplaceVar receives
                ' True for the last row and for any row whose month column reads "Total".
                AbatArr = DosReports.AnxAbate(arrmonths, jag, True)
                AbatDetail = My.Computer.FileSystem.ReadAllText(BLANKRETPATH & "\ABATDET.Html")
                ChlDtable = GetHtmTableInfo("<rowstart>", "<rowend>", AbatDetail)

                Try
                    AbatDoc = ""

                    AbatIDs = New String() {"?servdesc?", "?monname?", "?taxchrg?", "?taxrel?", "?abatm?", "?abatrel?", "?stax?", "?edshe?", "?tottax?"}
                    For j As Integer = 0 To AbatArr.Count - 1
                        Try
                            AbatDoc += ChlDtable(1)
                            If IsArray(AbatArr(j)) Then
                                AbatRow = New String() {AbatArr(j)(0), AbatArr(j)(1), AbatArr(j)(2), AbatArr(j)(3), AbatArr(j)(4), AbatArr(j)(5), AbatArr(j)(6), AbatArr(j)(7), AbatArr(j)(8)}

                                ReplaceVar(AbatDoc, AbatIDs, AbatRow, IIf(j = AbatArr.Count - 1 Or AbatArr(j)(1) = "Total", True, False))
                            End If
                        Catch ex As Exception
                        End Try
                    Next
                    AbatDetail = ChlDtable(2) & AbatDoc & ChlDtable(3)
                Catch ex As Exception

                End Try

                FormTx &= vbCrLf & AbatDetail

                If Not empty(SetupArr(30)) Then FormTx &= vbCrLf & Spec_PrntSRetNote(SetupArr(30))
            Catch ex As Exception
            End Try
        End If
        'Prescribed Goods

        If jag(31) Then
            Try
                ' The distribution section is added only when jag(31) is set, with a page break
                ' first when jag(32) is "Y".
                If UCase(jag(32)) = "Y" Then
                    FormTx &= vbCrLf & PAGEBREAK() & vbCrLf
                End If
                Dim IntArr As ArrayList
                Dim intarr2 As String
                IntArr = New ArrayList
                intarr2 = ""
                Try
                    ' Received credit, requested with 2 as its first argument, and distributed
                    ' credit, requested with 2 as its second argument, are fetched and rendered in
                    ' separate Try blocks. A failure in the first table therefore does not stop
                    ' the second. The centred div opened here is closed at the end of the second
                    ' block.
                    IntArr = DosReports.PrnIdstRU(Halfyear + 1, 1, True)
                    intarr2 = Spec_DistrbDet(IntArr)
                    intarr2 = intarr2.Replace("?headstr?", "INPUT SERVICE CREDIT RECEIVED")
                    intarr2 = intarr2.Replace("?enttype?", "Received")
                    FormTx &= vbCrLf & "<div align=center>"
                    FormTx &= vbCrLf & intarr2 & vbCrLf & "<br><br>"
                Catch ex As Exception
                End Try


                Try

                    IntArr = New ArrayList
                    IntArr = DosReports.PrnIdstRU(Halfyear + 1, 2, True)
                    intarr2 = Spec_DistrbDet(IntArr)
                    intarr2 = intarr2.Replace("?headstr?", "SERVICE CREDIT DISTRIBUTED")
                    intarr2 = intarr2.Replace("?enttype?", "Distributed")
                    FormTx &= vbCrLf & intarr2
                    FormTx &= vbCrLf & "</div>"

                Catch ex As Exception
                End Try

                If Not empty(SetupArr(33)) Then FormTx &= vbCrLf & Spec_PrntSRetNote(SetupArr(33))
            Catch ex As Exception
            End Try
        End If
        Try
            If jag(46) Then
                Dim arr1, arr2 As ArrayList
                arr1 = New ArrayList
                arr2 = New ArrayList
                ' Both output lists are fetched first. The page break, both tables and the note
                ' are added only when at least one list has entries, and each table has its own
                ' Try.
                arr1 = DosReports.PrnOputDet(0, Halfyear + 1, True)
                arr2 = DosReports.PrnOputDet(1, Halfyear + 1, True)

                If arr1.Count > 0 Or arr2.Count > 0 Then
                    If UCase(jag(47)) = "Y" Then FormTx &= vbCrLf & PAGEBREAK() & vbCrLf

                    Try
                        FormTx &= vbCrLf & "<br>" & vbCrLf & Spec_OutputDet(arr1)
                    Catch ex As Exception
                    End Try

                    Try
                        FormTx &= vbCrLf & "<br>" & Spec_ReverseCharge(arr2)
                    Catch ex As Exception
                    End Try

                    If Not empty(SetupArr(50)) Then FormTx &= vbCrLf & Spec_PrntSRetNote(SetupArr(50))
                End If
            End If
        Catch ex As Exception
        End Try
        '    Rule-6 Adjustment

        Try
            If jag(48) Then
                Dim r63, r64a, r64c As ArrayList
                r63 = New ArrayList
                r64a = New ArrayList
                r64c = New ArrayList
                ' Each of the three Rule-6 lists is fetched with Halfyear+1. When any of them has
                ' entries, all three tables are written, so an empty list still produces its table
                ' through Spec_Rule6.
                r63 = DosReports.PrnRule6Det(FrmRule6Chl.RULE63, Halfyear + 1, True)
                r64a = DosReports.PrnRule6Det(FrmRule6Chl.RULE64A, Halfyear + 1, True)
                r64c = DosReports.PrnRule6Det(FrmRule6Chl.RULE64C, Halfyear + 1, True)

                If r63.Count > 0 Or r64a.Count > 0 Or r64c.Count > 0 Then
                    If UCase(jag(49)) = "Y" Then FormTx &= vbCrLf & PAGEBREAK() & vbCrLf

                    FormTx &= vbCrLf & "<br>" & vbCrLf & Spec_Rule6(r63, FrmRule6Chl.RULE63) 'Rule-6(3)
                    FormTx &= vbCrLf & "<br>" & vbCrLf & Spec_Rule6(r64a, FrmRule6Chl.RULE64A) 'Rule-6(4)(a)
                    FormTx &= vbCrLf & "<br>" & vbCrLf & Spec_Rule6(r64c, FrmRule6Chl.RULE64C) 'Rule-6(4)(c)

                    If Not empty(SetupArr(51)) Then FormTx &= vbCrLf & Spec_PrntSRetNote(SetupArr(51))
                End If
            End If
        Catch ex As Exception
        End Try

        ' The file name is set after every section, whatever ran. For example, an AssId of 15
        ' gives "st315".
        PrntFlName = "st3" & AssId.ToString
        Return FormTx
    End Function

#End Region

#End Region

End Module
