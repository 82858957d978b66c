' Builds and prints a service tax return in the Form ST-3 layout, followed by optional annexures,
' as text lines carrying printer control codes. ST3NewPrint reads flags and values by index from
' Tool.SetupArr, mostly through the SetAry alias, to choose which parts to print. It builds the
' main form in the PymntAry buffer through aadd, with helper routines appending per-service
' figures, credit rows and payment rows to the same buffer, then sends the lines from index 1
' onward to PLine. The annexure printers write straight to the output. After each forced page
' break the shared Crow and Page counters are reset, and the output file name is set last.
Partial Module DosReports
    Sub ST3NewPrint()
        Dim Atmp As Object = Nothing
        ' Rows of the payment listing, read from index 1 after GetOST3Detail. If it is still
        ' Nothing at that point, the listing prints only its header.
        Dim A2Ary As Object = Nothing
        ' Line buffer for everything routed through PLine. Every print loop starts at index 1, so
        ' slot 0 is never printed. Each annexure section resets the buffer to a single slot before
        ' reusing it.
        Dim PymntAry As Object = Nothing
        ' Assigned only by PreIntArr when SetAry(22) or SetAry(14) is on, and later passed to
        ' GetOST3Detail. When neither flag is on, it reaches that call as Nothing.
        Dim SerArr As Object = Nothing
        ' Passed to PreIntArr and printed line by line near the end when SetAry(14) is on.
        ' PreIntArr is always called under that same flag, so it runs before the printout.
        Dim DocAry() As Object = Nothing
        ' Receives the payment totals from GetOST3Detail. The totals row of the payment listing
        ' reads its slots 6, 7, 1, 2, 3, 8, 9 and 4, in that order.
        Dim Atmp3 As Object = Nothing
        ' Reused as the index for every print loop below; the starting value is overwritten by the
        ' first For.
        Dim Row As Integer = -1
        Dim OAbt As Boolean = False
        ' Flags and values are read from here by numeric index throughout. Some later lines read
        ' the same settings through Tool.SetupArr or SetupArr instead.
        Dim SetAry As Object = Tool.SetupArr
        Dim Quarter As Double
        ' Slots 1 to 7 hold the tick marks for constitution rows (i) to (vii) of item 2D. Slot 0
        ' is not printed.
        Dim AnnAry(7) As Object
        ' A two-space blank is the same width as the two-character tick "\/". This keeps every "(
        ' .. )" box the same width whether ticked or not.
        afill(AnnAry, "  ", 0)
        ' Individual and both HUF statuses share row (i). The firm statuses below share row (ii)
        ' in the same way.
        AnnAry(1) = IIf(Tool.AssStatus = Tool.INDIVIDUAL Or
            Tool.AssStatus = Tool.HUF_NORMAL Or
            Tool.AssStatus = Tool.HUF_SPECIFIED, "\/", "  ")
        AnnAry(2) = IIf(Tool.AssStatus = Tool.FIRM_NONPROFESSION Or
            Tool.AssStatus = Tool.FIRM_PROFESSION Or
            Tool.AssStatus = Tool.FIRM_UNREGISTERED, "\/", "  ")
        ' For a domestic company, CompType 2 ticks row (iii), public, and CompType 1 ticks row
        ' (iv), private. A domestic company with any other CompType ticks none of the seven rows,
        ' because the Other test below also excludes COMPANY_DOMESTIC.
        AnnAry(3) = IIf(Tool.AssStatus = Tool.COMPANY_DOMESTIC And
            Tool.CompType = 2, "\/", "  ")
        AnnAry(4) = IIf(Tool.AssStatus = Tool.COMPANY_DOMESTIC And
            Tool.CompType = 1, "\/", "  ")
        AnnAry(5) = IIf(Tool.AssStatus = Tool.TRUST, "\/", "  ")
        AnnAry(6) = IIf(Tool.AssStatus = Tool.CO_OPERATIVE, "\/", "  ")
        Dim TmpAry(2) As Object
        TmpAry(1) = IIf(Tool.ServType = True, "\/", "  ")
        TmpAry(2) = IIf(Tool.ServType = False, "\/", "  ")
        Dim tmpStr As String
        Dim FnDte As String
        Dim Tmp1() As Object
        ' Row (vii) Other is ticked only for a status outside all nine statuses tested above. An
        ' unlisted status therefore gets exactly one tick, and a listed status never reaches this
        ' row.
        If Tool.AssStatus <> Tool.INDIVIDUAL And
            Tool.AssStatus <> Tool.HUF_NORMAL And
            Tool.AssStatus <> Tool.HUF_SPECIFIED And
            Tool.AssStatus <> Tool.FIRM_NONPROFESSION And
            Tool.AssStatus <> Tool.FIRM_PROFESSION And
            Tool.AssStatus <> Tool.FIRM_UNREGISTERED And
            Tool.AssStatus <> Tool.COMPANY_DOMESTIC And
            Tool.AssStatus <> Tool.TRUST And
            Tool.AssStatus <> Tool.CO_OPERATIVE Then AnnAry(7) = "\/"
        ' Val turns the stored period setting into a number, so "2" gives 2. Non-numeric text
        ' gives 0: no period box is ticked, and every six-month table header falls to the
        ' October-March branch because Quarter = 1 is false.
        Quarter = Val(SetAry(3))
        ' ASrvArr and ASrvTxt are passed here before section 3. The loop there reads them as
        ' parallel arrays from index 1 upward.
        GetCatgNameCls(ASrvArr, ASrvTxt)
        ' Everything up to the final print loop of this block builds and prints the main ST-3
        ' form. The annexure sections after it are governed by their own flags and run even when
        ' this one is off.
        If SetAry(4) Then
            FnDte =
                IIf(SetAry(3) = 1, "01/04/", "01/10/") +
                Transform(Tool.FinYear, "9999")
            tmpStr =
                IIf(SetAry(3) = 1, "30/09/" + Transform(Tool.FinYear, "9999"),
                "31/03/" + Transform(Tool.FinYear + 1, "9999"))
            aadd(PymntAry, "")
            ' A double-width line holds half as many characters. The title is therefore centred in
            ' 39 columns when a double-width code exists, which fills the same 78-column line as
            ' plain centring.
            If Not empty(DwidthOn) Then
                aadd(PymntAry, Tool.Boldon + DwidthOn +
                padcentre("FORM ST-3", 39) +
                Tool.BoldOff + Tool.DwidthOff)
            Else
                aadd(PymntAry, Tool.Boldon + padcentre("FORM ST-3", 78) +
                Tool.BoldOff)

            End If
            aadd(PymntAry, padleft("(IN TRIPLICATE)", 78, " "))
            aadd(PymntAry, Tool.Boldon + padcentre("(Return under section 70 of Finance Act, 1994)", 78) +
            Tool.BoldOff)
            aadd(PymntAry, padcentre("(Please see the instructions carefully before filling the Form)", 78))
            ' A 78-character rule matching the 78-column width used for centring above.
            aadd(PymntAry, "------------------------------------------------------------------------------")
            aadd(PymntAry, "")
            ' Space(52) pushes the label toward the right margin. For FinYear 2012 the Transform
            ' picture "9999" prints "2012-2013".
            aadd(PymntAry, Space(52) +
                "FINANCIAL YEAR  " +
                 Tool.Boldon + Transform(Tool.FinYear, "9999") + "-" + Transform(Tool.FinYear + 1, "9999") +
                 Tool.BoldOff)
            aadd(PymntAry, "")
            aadd(PymntAry, "ORIGINAL/REVISED RETURN")
            aadd(PymntAry, Tool.CompOn + "(Strike whichever is NOT applicable)" + Tool.CompOff)
            aadd(PymntAry, "")
            ' A SetupArr(34) value of "Y" prints REVISED; any other value, including empty, prints
            ' ORIGINAL.
            aadd(PymntAry,
                "     " + Tool.Boldon + Tool.DwidthOn +
                IIf(Tool.SetupArr(34) = "Y", "REVISED", "ORIGINAL") + Tool.DwidthOff + Tool.BoldOff)
            aadd(PymntAry, "")
            aadd(PymntAry, "FOR THE PERIOD " + Tool.CompOn + "(Please tick the appropriate period)" + Tool.CompOff)
            aadd(PymntAry, "")
            ' Chooses the period boxes. From 2013 on, or in 2012 when SetupArr(3) is 3, two
            ' half-year boxes are shown and any Quarter of 2 or more ticks October-March. For
            ' example, 2012 with a setting of 3 ticks that second box. Otherwise 2012 shows four
            ' quarter boxes, and earlier years show two half-year boxes matched exactly on 1 or 2.
            If Tool.FinYear >= 2012 Then
                If Tool.FinYear >= 2013 Or Tool.SetupArr(3) = 3 Then
                    aadd(PymntAry, "     ( " + IIf(Quarter = 1, "\/", "  ") +
                         " )  April-September")
                    aadd(PymntAry, "     ( " + IIf(Quarter >= 2, "\/", "  ") +
                         " )  October-March")
                Else
                    aadd(PymntAry, "     ( " + IIf(Quarter = 1, "\/", "  ") +
                     " )  April-June")
                    aadd(PymntAry, "     ( " + IIf(Quarter = 2, "\/", "  ") +
                     " )  July-September")
                    aadd(PymntAry, "     ( " + IIf(Quarter = 3, "\/", "  ") +
                     " )  October-December")
                    aadd(PymntAry, "     ( " + IIf(Quarter = 4, "\/", "  ") +
                     " )  January-March")
                End If
            Else
                aadd(PymntAry, "     ( " + IIf(Quarter = 1, "\/", "  ") +
                 " )  April-September")
                aadd(PymntAry, "     ( " + IIf(Quarter = 2, "\/", "  ") +
                 " )  October-March")
            End If
            aadd(PymntAry, "")
            aadd(PymntAry, "1A.  Has the assessee opted to operate as Large Tax Payer (Y/N)")
            aadd(PymntAry,
                "     " + Tool.CompOn +
                "(As defined under Rule 2(ea) of ther Central excise rules, " +
                    "2002 read with rule 2(1)(cccc) of the Service tax rules, 1994)" + Tool.CompOff)
            aadd(PymntAry, "")
            ' The LastTaxPayer flag prints as a single Y or N under item 1A.
            aadd(PymntAry,
                "     " + Tool.UnderOn + Tool.Boldon +
                         IIf(Tool.LastTaxPayer, "Y", "N") + Tool.BoldOff + Tool.UnderOff)
            aadd(PymntAry, "")
            aadd(PymntAry,
                "1B.  " + Tool.CompOn + "if reply to column '1A' is 'Yes', " +
                "name of Large Tax payer Unit (LTU) opted for (name of city)" + Tool.CompOff)
            aadd(PymntAry, "")
            aadd(PymntAry,
                 "     " + Tool.UnderOn + Tool.Boldon +
                 Tool.LTUName + Tool.BoldOff + Tool.UnderOff)
            aadd(PymntAry, "")
            aadd(PymntAry, "2A.  NAME OF THE ASSESSEE")
            aadd(PymntAry, "")
            aadd(PymntAry,
                "     " + Tool.Boldon + Tool.UnderOn + Tool.AssName + Tool.UnderOff + Tool.BoldOff)
            aadd(PymntAry, "     EMail  " + Tool.AssEmail)
            aadd(PymntAry, "2B.  STC NO.")
            aadd(PymntAry, "")
            ' RTrim drops trailing blanks before the closing codes, so the underline stops at the
            ' last printed character of the registration number.
            aadd(PymntAry,
                "     " + Tool.UnderOn + Tool.Boldon + Tool.DwidthOn +
                RTrim(STAXRegNo) + Tool.DwidthOff + Tool.BoldOff + Tool.UnderOff)
            aadd(PymntAry, "")
            aadd(PymntAry, "2C.  PREMISES CODE NO.    ")
            aadd(PymntAry, "")
            aadd(PymntAry,
                "     " + Tool.Boldon + Tool.UnderOn + Tool.PremCode +
                Tool.UnderOff + Tool.BoldOff)
            aadd(PymntAry, "")
            aadd(PymntAry, "2D.  CONSTITUTION OF ASSESSEE")
            aadd(PymntAry, "     " + CompOn + "(Please tick the appropriate category)" + CompOff)
            aadd(PymntAry, "")
            ' Each row embeds the tick or blank from AnnAry, so at most one row carries "\/" for
            ' any status.
            aadd(PymntAry, "     (i)    Individual / Proprietary          ( " + AnnAry(1) + " )  ")
            aadd(PymntAry, "     (ii)   Partnership                       ( " + AnnAry(2) + " )  ")
            aadd(PymntAry, "     (iii)  Registered Public Ltd. Company    ( " + AnnAry(3) + " )  ")
            aadd(PymntAry, "     (iv)   Registered Private Ltd. Company   ( " + AnnAry(4) + " )  ")
            aadd(PymntAry, "     (v)    Registered Trust                  ( " + AnnAry(5) + " )  ")
            aadd(PymntAry, "     (vi)   Society/Co-op. Society            ( " + AnnAry(6) + " )  ")
            aadd(PymntAry, "     (vii)  Other                             ( " + AnnAry(7) + " )  ")
            aadd(PymntAry, "------------------------------------------------------------------------------")
            ' Ends the first page: the header and items 1 to 2D always sit together on one page.
            aadd(PymntAry, PageBrk)
            ' SetAry(14) is part of this test, so the interest worksheet printed at the end under
            ' that flag always has PreIntArr run before it.
            If SetAry(22) Or SetAry(14) Then
                SerArr = PreIntArr(DocAry, SetAry, True, False)
            End If
            'SERVICE DETAIL EXCLUDING PAYMENT DETAIL
            If Not IsNothing(ASrvArr) Then
                aadd(PymntAry, "3.   " + Tool.Boldon + "COMPUTATION OF SERVICE TAX" + Tool.BoldOff)
                aadd(PymntAry, "     " + CompOn + "(To be filled by a person liable to pay service/Not to be filled by input service distributor)" + CompOff)
                aadd(PymntAry,
                "     " + CompOn + "(To be repeated for every category of taxable service on which service tax is payable by the assessee)" + CompOff)
                aadd(PymntAry, "------------------------------------------------------------------------------")
                Dim I As Double = 0
                ' The loop starts at 1, so ASrvArr(0) and ASrvTxt(0) are never printed. Each pass
                ' emits a full block for one service: items A1 to E2, then the tables for sections
                ' 3, 4 and 4A, each ending in a page break.
                For I = 1 To ASrvArr.Length - 1
                    ' A fresh ten-slot array (0 to 9) per service, filled with empty strings
                    ' before GetNotDet. Slots it leaves unset then concatenate as empty text
                    ' instead of failing.
                    Tmp1 = New Object(9) {}
                    afill(Tmp1, "", 0)
                    ' The slots are read below by position. Slots 6 and 7 are the A2 ticks, 1 is
                    ' the C1 answer, 2, 8 and 9 are the C2 notification numbers, 3 is the D entry,
                    ' and 4 and 5 are E1 and E2.
                    GetNotDet(Tool.AssId, Quarter, ASrvArr(I), Tmp1, False)
                    aadd(PymntAry,
                        "A1.  Name of the Taxable Service ")
                    ' Length - 1 > 65 means a name of 67 or more characters. For example, a
                    ' 70-character name prints in compressed type so it fits the line, while a
                    ' 60-character name prints bold.
                    aadd(PymntAry,
                        "     " + IIf(ASrvTxt(I)(1).Length - 1 > 65, CompOn + ASrvTxt(I)(1) + CompOff,
                        Boldon + ASrvTxt(I)(1) + BoldOff))
                    aadd(PymntAry,
                        "A2.  Assessee is liable to pay service tax on this taxable service as ")
                    aadd(PymntAry, "     (i)  (" + Tmp1(6) + ") a service provider; or")
                    aadd(PymntAry,
                            "     (ii) (" + Tmp1(7) + ") a service receiver liable to make payment of service tax")
                    ' The second text slot of each service supplies its sub-clause number, printed
                    ' after a fixed label.
                    aadd(PymntAry,
                        "B.   Sub-clause No. of clause (105) of section 65  " + ASrvTxt(I)(2))
                    aadd(PymntAry, "C1.  Has the asseessee availed benefit of any exemption notification Y/N  " + Tmp1(1))
                    ' Builds a comma-separated list without leading commas. For example, slots 2,
                    ' 8 and 9 holding "", "A" and "B" give "A,B"; holding "X", "A" and "B" they
                    ' give "X,A,B". Blank or all-space slots 8 and 9 are skipped.
                    tmpStr = Tmp1(2)
                    If Tmp1(8).ToString.Trim <> "" Then tmpStr += IIf(tmpStr.Trim <> "", ",", "") & Tmp1(8).ToString.Trim
                    If Tmp1(9).ToString.Trim <> "" Then tmpStr += IIf(tmpStr.Trim <> "", ",", "") & Tmp1(9).ToString.Trim
                    aadd(PymntAry,
                        "C2.  " + CompOn +
                        "If reply to column 'C1' is 'Yes', please furnish notification Nos.  " +
                        tmpStr + CompOff)
                    aadd(PymntAry,
                        "D.   " + CompOn +
                        "if abatement is claimed as per notification No. 1/2006-ST, please furnish Sr.No. in the notification under which such" +
                    Tool.CompOff)
                    aadd(PymntAry, "     " + CompOn +
                        "abatement is claimed  " +
                    Tool.CompOff + Tmp1(3))
                    aadd(PymntAry, "E1.  Whether provisionally assessed (Y/N)      " + Tmp1(4))
                    aadd(PymntAry, "E2.  Prov. Assessment Order No (if any)        " + Tmp1(5))
                    aadd(PymntAry, "3    " + Tool.Boldon + "VALUE OF TAXABLE SERVICE, SERVICE TAX PAYABLE AND GROSS AMOUNT CHARGED" + Tool.BoldOff)
                    ' FinYear 2012 with a period setting of 1 or 2 uses three monthly columns, (2)
                    ' to (4), chosen per quarter. Every other case uses six columns, (2) to (7):
                    ' April-September when Quarter is 1, October-March otherwise. The same test
                    ' picks the layout of every table that follows.
                    If FinYear = 2012 And SetupArr(3) <= 2 Then
                        aadd(PymntAry, CompOn + "-------------------------------------------------------------------------------------------------------" + CompOff)

                        ' Quarter values outside 1 to 4 match no Case, so no month header line is
                        ' written in the three-column layout.
                        Select Case Quarter
                            Case 1
                                aadd(PymntAry, CompOn + "Month/Quarter                                                               APRIL        MAY       JUNE" + CompOff)
                            Case 2
                                aadd(PymntAry, CompOn + "Month/Quarter                                                                JULY     AUGUST  SEPTEMBER" + CompOff)
                            Case 3
                                aadd(PymntAry, CompOn + "Month/Quarter                                                             OCTOBER   NOVEMBER   DECEMBER" + CompOff)
                            Case 4
                                aadd(PymntAry, CompOn + "Month/Quarter                                                             JANUARY   FEBRUARY      MARCH" + CompOff)
                        End Select
                        aadd(PymntAry, CompOn + "(1)                                                                           (2)        (3)        (4)" + CompOff)
                        aadd(PymntAry, CompOn + "=======================================================================================================" + CompOff)
                    Else
                        aadd(PymntAry, CompOn + "----------------------------------------------------------------------------------------------------------------------------------------" + CompOff)

                        If Quarter = 1 Then
                            aadd(PymntAry, CompOn + "Month/Quarter                                                               APRIL        MAY       JUNE       JULY     AUGUST  SEPTEMBER" + CompOff)
                        Else
                            aadd(PymntAry, CompOn + "Month/Quarter                                                             OCTOBER   NOVEMBER   DECEMBER    JANUARY   FEBRUARY      MARCH" + CompOff)
                        End If
                        aadd(PymntAry, CompOn + "(1)                                                                           (2)        (3)        (4)        (5)        (6)        (7)" + CompOff)
                        aadd(PymntAry, CompOn + "========================================================================================================================================" + CompOff)
                    End If
                    ' Both calls write rows under the single header just printed. Their order
                    ' fixes the row order within the section 3 table.
                    PrntNewPayDet(PymntAry, AssId, Quarter, ASrvArr(I), 0, 1, False)
                    PrntNewPayDet(PymntAry, AssId, Quarter, ASrvArr(I), 0, 2, False)

                    ' Starts section 4 on a new page for every service.
                    aadd(PymntAry, PageBrk)
                    aadd(PymntAry, "4    " + Tool.Boldon + "AMOUNT OF SERVICE TAX PAID IN ADVANCE UNDER SUB-RULE (1A) OF RULE 6" + Tool.BoldOff)

                    If FinYear = 2012 And SetupArr(3) <= 2 Then
                        Select Case Quarter
                            Case 1
                                aadd(PymntAry, CompOn + "Month/Quarter                                                               APRIL        MAY       JUNE" + CompOff)
                            Case 2
                                aadd(PymntAry, CompOn + "Month/Quarter                                                                JULY     AUGUST  SEPTEMBER" + CompOff)
                            Case 3
                                aadd(PymntAry, CompOn + "Month/Quarter                                                             OCTOBER   NOVEMBER   DECEMBER" + CompOff)
                            Case 4
                                aadd(PymntAry, CompOn + "Month/Quarter                                                             JANUARY   FEBRUARY      MARCH" + CompOff)
                        End Select
                        aadd(PymntAry, CompOn + "(1)                                                                           (2)        (3)        (4)" + CompOff)
                        aadd(PymntAry, CompOn + "=======================================================================================================" + CompOff)
                    Else
                        If Quarter = 1 Then
                            aadd(PymntAry, CompOn + "Month/Quarter                                                               APRIL        MAY       JUNE       JULY     AUGUST  SEPTEMBER" + CompOff)
                        Else
                            aadd(PymntAry, CompOn + "Month/Quarter                                                             OCTOBER   NOVEMBER   DECEMBER    JANUARY   FEBRUARY      MARCH" + CompOff)
                        End If
                        aadd(PymntAry, CompOn + "(1)                                                                           (2)        (3)        (4)        (5)        (6)        (7)" + CompOff)
                        aadd(PymntAry, CompOn + "========================================================================================================================================" + CompOff)
                    End If
                    ' Mode 1 writes the section 4 rows. The same routine with mode 2 writes the
                    ' section 4A rows after the 4A header below.
                    PrntNewPaidDet(1, PymntAry, AssId, Quarter, ASrvArr(I), 0, False)
                    aadd(PymntAry, "4A   " + Tool.Boldon + "SERVICE TAX, EDUCATION CESS AND OTHER AMOUNTS PAID" + Tool.BoldOff)
                    aadd(PymntAry, "     " + Tool.CompOn + "(To be filled by a person liable to pay service tax/Not to be filled by input service distributor" + CompOff)
                    ' The service name is repeated in brackets, using the same 67-character
                    ' threshold for compressed type, so each 4A page names its service.
                    aadd(PymntAry, "     (" + IIf(ASrvTxt(I)(1).Length - 1 > 65, CompOn + ASrvTxt(I)(1) + CompOff,
                        Boldon + ASrvTxt(I)(1) + BoldOff) + ")")
                    If FinYear = 2012 And SetupArr(3) <= 2 Then
                        Select Case Quarter
                            Case 1
                                aadd(PymntAry, CompOn + "Month/Quarter                                                               APRIL        MAY       JUNE" + CompOff)
                            Case 2
                                aadd(PymntAry, CompOn + "Month/Quarter                                                                JULY     AUGUST  SEPTEMBER" + CompOff)
                            Case 3
                                aadd(PymntAry, CompOn + "Month/Quarter                                                             OCTOBER   NOVEMBER   DECEMBER" + CompOff)
                            Case 4
                                aadd(PymntAry, CompOn + "Month/Quarter                                                             JANUARY   FEBRUARY      MARCH" + CompOff)
                        End Select
                        aadd(PymntAry, CompOn + "(1)                                                                           (2)        (3)        (4)" + CompOff)
                        aadd(PymntAry, CompOn + "=======================================================================================================" + CompOff)
                    Else
                        If Quarter = 1 Then
                            aadd(PymntAry, CompOn + "Month/Quarter                                                               APRIL        MAY       JUNE       JULY     AUGUST  SEPTEMBER" + CompOff)
                        Else
                            aadd(PymntAry, CompOn + "Month/Quarter                                                             OCTOBER   NOVEMBER   DECEMBER    JANUARY   FEBRUARY      MARCH" + CompOff)
                        End If
                        aadd(PymntAry, CompOn + "(1)                                                                           (2)        (3)        (4)        (5)        (6)        (7)" + CompOff)
                        aadd(PymntAry, CompOn + "========================================================================================================================================" + CompOff)
                    End If

                    PrntNewPaidDet(2, PymntAry, AssId, Quarter, ASrvArr(I), 0, False)
                    ' Ends each service's block, so the next service, or item 4B, starts on a
                    ' fresh page.
                    aadd(PymntAry, PageBrk)
                Next
                ' Item 4B is emitted once after all services, not per service.
                aadd(PymntAry, "4B   " + Tool.Boldon + "SOURCE DOCUMENTS DETAILS for entries at column 4A(I)(a)(iii)," + Tool.BoldOff)
                aadd(PymntAry, "     " + Tool.Boldon + "4A(I)(a)(iv), 4A(I)(b)(iii), 4A(I)(b)(iv), 4A(I)(c)(iii), 4A(I)(c)(iv)," + Tool.BoldOff)
                aadd(PymntAry, "     " + Tool.Boldon + "4A(I)(d)(i) to (vii)" + Tool.BoldOff)
                aadd(PymntAry, "     " + Tool.CompOn + "(To be filled only if any entry is made against column 4A(I)(a)(iii),4A(I)(a)(iv)," + Tool.CompOff)
                aadd(PymntAry, "     " + Tool.CompOn + "4A(I)(b)(iii), 4A(I)(b)(iv), 4A(I)(c)(iii), 4A(I)(c)(iv),4A(I)(d)(i) to (vii))" + Tool.CompOff)
                aadd(PymntAry, "     " + Tool.CompOn + "-----------------------------------------------------------------------------------------------------------------------" + Tool.CompOff)
                aadd(PymntAry, "     " + Tool.CompOn + "Reference to adjustment and other Payment Head              ---------------------- Source Documents -------------------" + Tool.CompOff)

                aadd(PymntAry, "     " + Tool.CompOn + "Payment Type                                   Month/Quarter   Number/Period                                 Date      " + Tool.CompOff)

                aadd(PymntAry, "     " + Tool.CompOn + "-----------------------------------------------------------------------------------------------------------------------" + Tool.CompOff)
                ' Called with only the assessee and Quarter, so the source document rows cover the
                ' whole period rather than one service.
                PrntNewDocDet(PymntAry, AssId, Quarter)
                aadd(PymntAry, "     " + Tool.CompOn + "-----------------------------------------------------------------------------------------------------------------------" + Tool.CompOff)
                aadd(PymntAry, "")
                aadd(PymntAry, "4C   Details of amount of Service Tax payable but not  paid as on the last day")
                ' SetupArr(35) is formatted with a 13-digit picture and printed bold as the unpaid
                ' amount.
                aadd(PymntAry, "     of the period for which the return is filed  " + Tool.Boldon + Transform(Tool.SetupArr(35), "9999999999999") + BoldOff)
                aadd(PymntAry, "")
                aadd(PymntAry, "5.   " + Tool.Boldon + "Details of input stage CENVAT Credit" + Tool.BoldOff)
                aadd(PymntAry, "     " + Tool.CompOn + "(To be filled by a taxable service provider only/Not to be filled by service receiver liable to pay service tax" + CompOff)
                aadd(PymntAry, "     " + Tool.CompOn + "or input service distributor)" + Tool.CompOff)
                aadd(PymntAry, "")
                aadd(PymntAry, "5A.  " + Tool.Boldon + "Whether Assessee providing exempted/non taxable service or exempted goods" + Tool.BoldOff)
                aadd(PymntAry, "")
                ' The "+" in the rules marks the boundary between the question text, column (1),
                ' and the answer, column (2).
                aadd(PymntAry, "     -------------------------------------------------------------------------")
                aadd(PymntAry, "                    (1)                                                   (2) ")
                aadd(PymntAry, "     -------------------------------------------------------------------+-----")

                ' Each question is padded to 123 compressed characters before the compressed code
                ' is switched off, so the Y/N value from SetupArr(39), (40) or (41) lands in the
                ' same answer column on every row.
                aadd(PymntAry,
                     "     " + Tool.CompOn + padright("(a)  Whether Providing any exempted or non taxable services (Y/N)   ", 123, " "c) + CompOff + Tool.SetupArr(39))
                aadd(PymntAry,
                    "     " + Tool.CompOn + padright("(b)  Whether manufacturing any exempted goods (Y/N)                 ", 123, " "c) + CompOff + Tool.SetupArr(40))
                aadd(PymntAry,
                     "     " + Tool.CompOn + padright("(c)  if any one of the above is yes, whether maintaing seperate account for receipt or consumption of input service and     ", 123, " "c) + Tool.CompOff + Tool.SetupArr(41))
                ' A continuation line of question (c), padded the same way but with no answer
                ' value.
                aadd(PymntAry,
                    "     " + Tool.CompOn + padright("     input goods (refer to rule 6(2) of CENVAT credit Rule, 2004)", 123, " "c) + Tool.CompOff)
                ' Question (d) has no answer of its own; its two options below carry the values
                ' from SetupArr(42) and SetupArr(43).
                aadd(PymntAry, "     " + Tool.CompOn +
                    padright("(d)  if any one of the (a)&(b)is 'Yes', & (c)is 'No',which option is being availed under rule 6(3) of CenVat Credit Rules, 2004 ", 123, " "c) + Tool.CompOff)
                aadd(PymntAry,
                    "     " + Tool.CompOn + padright(" 1.  Opted to pay an amount equal to 10% of the value of exempted goods and 8% of the value of exempted service (Y/N); or   ", 123, " "c) + Tool.CompOff + Tool.SetupArr(42))
                aadd(PymntAry, "     " + Tool.CompOn +
                    padright(" 2.  Opted to pay an amount equivalent to CENVAT Credit attributable to inputs and input services used in or in relation    ", 123, " "c) + Tool.CompOff + Tool.SetupArr(43))
                aadd(PymntAry, "     " + Tool.CompOn +
                    padright("     to manufacture of exempted goods or provision of exempted service (Y/N)                                                ", 123, " "c) + Tool.CompOff)
                aadd(PymntAry, "     -------------------------------------------------------------------+-----")
                aadd(PymntAry, PageBrk)

                ' The 5AA table uses the same three- or six-column test as section 3, but indents
                ' five spaces and separates the label column with "|".
                aadd(PymntAry, "5AA. " + Tool.Boldon + "AMOUNT PAYABLE UNDER RULE 6(3) OF THE CENVAT CREDIT RULES, 2004" + Tool.BoldOff)
                If FinYear = 2012 And SetupArr(3) <= 2 Then
                    aadd(PymntAry, "     " + Tool.CompOn + "----------------------------------------------------------+---------------------------------" + CompOff)
                    Select Case Quarter
                        Case 1
                            aadd(PymntAry, "     " + CompOn + "Month/Quarter                                             |      APRIL        MAY       JUNE" + CompOff)
                        Case 2
                            aadd(PymntAry, "     " + CompOn + "Month/Quarter                                             |       JULY     AUGUST  SEPTEMBER" + CompOff)
                        Case 3
                            aadd(PymntAry, "     " + CompOn + "Month/Quarter                                             |    OCTOBER   NOVEMBER   DECEMBER" + CompOff)
                        Case 4
                            aadd(PymntAry, "     " + CompOn + "Month/Quarter                                             |    JANUARY   FEBRUARY      MARCH" + CompOff)
                    End Select
                    aadd(PymntAry, "     " + CompOn + "(1)                                                       |        (2)        (3)        (4)" + CompOff)
                    aadd(PymntAry, "     " + CompOn + "----------------------------------------------------------+---------------------------------" + CompOff)
                Else
                    aadd(PymntAry, "     " + CompOn + "----------------------------------------------------------+------------------------------------------------------------------" + CompOff)
                    If Quarter = 1 Then
                        aadd(PymntAry, "     " + CompOn + "Month/Quarter                                             |      APRIL        MAY       JUNE       JULY     AUGUST  SEPTEMBER" + CompOff)
                    Else
                        aadd(PymntAry, "     " + CompOn + "Month/Quarter                                             |    OCTOBER   NOVEMBER   DECEMBER    JANUARY   FEBRUARY      MARCH" + CompOff)
                    End If
                    aadd(PymntAry, "     " + CompOn + "(1)                                                       |        (2)        (3)        (4)        (5)        (6)        (7)" + CompOff)
                    aadd(PymntAry, "     " + CompOn + "----------------------------------------------------------+------------------------------------------------------------------" + CompOff)
                End If
                ' Mode 3 writes the 5AA rows. Modes 1 and 2 of the same routine write the two 5B
                ' sub-tables below.
                PrntNCredADet(PymntAry, AssId, Quarter, 3, False, "B")
                aadd(PymntAry, "5B.  " + Tool.Boldon + "CENVAT CREDIT TAKEN AND UTILIZED" + Tool.BoldOff)
                If FinYear = 2012 And SetupArr(3) <= 2 Then
                    aadd(PymntAry, "     " + Tool.CompOn + "----------------------------------------------------------+---------------------------------" + CompOff)
                    Select Case Quarter
                        Case 1
                            aadd(PymntAry, "     " + CompOn + "Month/Quarter                                             |      APRIL        MAY       JUNE" + CompOff)
                        Case 2
                            aadd(PymntAry, "     " + CompOn + "Month/Quarter                                             |       JULY     AUGUST  SEPTEMBER" + CompOff)
                        Case 3
                            aadd(PymntAry, "     " + CompOn + "Month/Quarter                                             |    OCTOBER   NOVEMBER   DECEMBER" + CompOff)
                        Case 4
                            aadd(PymntAry, "     " + CompOn + "Month/Quarter                                             |    JANUARY   FEBRUARY      MARCH" + CompOff)
                    End Select
                    aadd(PymntAry, "     " + CompOn + "(1)                                                       |        (2)        (3)        (4)" + CompOff)
                    aadd(PymntAry, "     " + CompOn + "----------------------------------------------------------+---------------------------------" + CompOff)
                    ' Sub-table (I) gets its own rule and rows from mode 1 inside each branch.
                    ' Sub-table (II) has only its heading here, and its rows come from the mode 2
                    ' call shared after the branches.
                    aadd(PymntAry, "     (I)  CENVAT Credit of Service Tax and Central Excise Duty")
                    aadd(PymntAry, "     " + CompOn + "----------------------------------------------------------+---------------------------------" + CompOff)
                    PrntNCredADet(PymntAry, AssId, Quarter, 1, False, "B")
                    aadd(PymntAry, "     (II) CENVAT Credit of Education Cess and " + Tool.CompOn + "Secondary and Higher Education Cess" + CompOff)
                    aadd(PymntAry, "     " + CompOn +
                        "----------------------------------------------------------+---------------------------------" + CompOff)
                Else
                    aadd(PymntAry, "     " + CompOn + "----------------------------------------------------------+------------------------------------------------------------------" + CompOff)
                    If Quarter = 1 Then
                        aadd(PymntAry, "     " + CompOn + "Month/Quarter                                             |      APRIL        MAY       JUNE       JULY     AUGUST  SEPTEMBER" + CompOff)
                    Else
                        aadd(PymntAry, "     " + CompOn + "Month/Quarter                                             |    OCTOBER   NOVEMBER   DECEMBER    JANUARY   FEBRUARY      MARCH" + CompOff)
                    End If
                    aadd(PymntAry, "     " + CompOn + "(1)                                                       |        (2)        (3)        (4)        (5)        (6)        (7)" + CompOff)
                    aadd(PymntAry, "     " + CompOn + "----------------------------------------------------------+------------------------------------------------------------------" + CompOff)
                    aadd(PymntAry, "     (I)  CENVAT Credit of Service Tax and Central Excise Duty")
                    aadd(PymntAry, "     " + CompOn + "----------------------------------------------------------+------------------------------------------------------------------" + CompOff)
                    PrntNCredADet(PymntAry, AssId, Quarter, 1, False, "B")
                    aadd(PymntAry, "     (II) CENVAT Credit of Education Cess and " + Tool.CompOn + "Secondary and Higher Education Cess" + CompOff)
                    aadd(PymntAry, "     " + CompOn +
                        "----------------------------------------------------------+------------------------------------------------------------------" + CompOff)
                End If
                ' A single call serves both layouts, placed after End If so the (II) rows follow
                ' whichever header was printed.
                PrntNCredADet(PymntAry, AssId, Quarter, 2, False, "B")
                aadd(PymntAry, PageBrk)
            End If

            aadd(PymntAry, "")
            ' Section 6 sits outside the service test, so it prints even when there are no service
            ' categories.
            aadd(PymntAry, "6.   " + Tool.Boldon + "Credit details for Input Service Distributor" + Tool.BoldOff)
            aadd(PymntAry, "     " + Tool.CompOn + "(To be filled only by an input service distributor)" + Tool.CompOff)


            If FinYear = 2012 And SetupArr(3) <= 2 Then
                aadd(PymntAry, "     " + Tool.CompOn + "----------------------------------------------------------+---------------------------------" + CompOff)
                Select Case Quarter
                    Case 1
                        aadd(PymntAry, "     " + CompOn + "                                                          |      APRIL        MAY       JUNE" + CompOff)
                    Case 2
                        aadd(PymntAry, "     " + CompOn + "                                                          |       JULY     AUGUST  SEPTEMBER" + CompOff)
                    Case 3
                        aadd(PymntAry, "     " + CompOn + "                                                          |    OCTOBER   NOVEMBER   DECEMBER" + CompOff)
                    Case 4
                        aadd(PymntAry, "     " + CompOn + "                                                          |    JANUARY   FEBRUARY      MARCH" + CompOff)
                End Select
                aadd(PymntAry, "     " + CompOn + "(1)                                                       |        (2)        (3)        (4)" + CompOff)
                aadd(PymntAry, "     " + CompOn + "----------------------------------------------------------+---------------------------------" + CompOff)
                aadd(PymntAry, "     (I)  CENVAT Credit of Service Tax and Central Excise Duty")
                aadd(PymntAry, "     " + CompOn + "----------------------------------------------------------+---------------------------------" + CompOff)
                ' Mode 1 fills the (I) rows and mode 2 the (II) rows. A blank line separates the
                ' two sub-tables in both layouts.
                PrntNCrDTADet(PymntAry, AssId, Quarter, 1, False, "B")
                aadd(PymntAry, " ")
                aadd(PymntAry, "     (II) CENVAT Credit of Education Cess and " + Tool.CompOn + "Secondary and Higher Education Cess" + CompOff)
                aadd(PymntAry, "     " + CompOn +
                "----------------------------------------------------------+---------------------------------" + CompOff)
                PrntNCrDTADet(PymntAry, AssId, Quarter, 2, False, "B")
            Else

                aadd(PymntAry, "     " + CompOn + "----------------------------------------------------------+------------------------------------------------------------------" + CompOff)
                If Quarter = 1 Then
                    aadd(PymntAry, "     " + CompOn + "                                                          |      APRIL        MAY       JUNE       JULY     AUGUST  SEPTEMBER" + CompOff)
                Else
                    aadd(PymntAry, "     " + CompOn + "                                                          |    OCTOBER   NOVEMBER   DECEMBER    JANUARY   FEBRUARY      MARCH" + CompOff)
                End If
                aadd(PymntAry, "     " + CompOn + "(1)                                                       |        (2)        (3)        (4)        (5)        (6)        (7)" + CompOff)
                aadd(PymntAry, "     " + CompOn + "----------------------------------------------------------+------------------------------------------------------------------" + CompOff)
                aadd(PymntAry, "     (I)  CENVAT Credit of Service Tax and Central Excise Duty")
                aadd(PymntAry, "     " + CompOn + "----------------------------------------------------------+------------------------------------------------------------------" + CompOff)
                PrntNCrDTADet(PymntAry, AssId, Quarter, 1, False, "B")
                aadd(PymntAry, " ")
                aadd(PymntAry, "     (II) CENVAT Credit of Education Cess and " + Tool.CompOn + "Secondary and Higher Education Cess" + CompOff)
                aadd(PymntAry, "     " + CompOn +
            "----------------------------------------------------------+------------------------------------------------------------------" + CompOff)
                PrntNCrDTADet(PymntAry, AssId, Quarter, 2, False, "B")
            End If
            aadd(PymntAry, " ")
            ' The memorandum and declaration lines are fixed text.
            aadd(PymntAry, "7.   " + Tool.Boldon + "Self-Assessment Memorandum" + Tool.BoldOff)
            aadd(PymntAry, "     (a) I/We  declare  that the above particulars are in accordance with the")
            aadd(PymntAry, "         records and books maintained by me/us and are correctly stated.")
            aadd(PymntAry, "     (b) I/We have assessed  and  paid the service tax  and / or availed  and")
            aadd(PymntAry, "         distributed CENVAT credit correctly  as  per the  provisions  of the")
            aadd(PymntAry, "         Finance Act, 1994 and the rules made thereunder.")
            aadd(PymntAry, "     (c) I/We  have  paid duty within the specified time limit and in case of")
            aadd(PymntAry, "         delay, I/We deposited the interest leviable thereon.")
            aadd(PymntAry, "8.   If the return has been prepared by a Service Tax Return Preparer (STRP),")
            aadd(PymntAry, "     furnish further details as below")
            ' The STRP identification number and name come from SetupArr(44) and SetupArr(45),
            ' printed as stored.
            aadd(PymntAry, "     (a) Identification No. of STRP  " + SetupArr(44))
            aadd(PymntAry, "     (b) Name of STRP  " + SetupArr(45))
            aadd(PymntAry, "                                   (Signature of Service Tax Return Preparer)")
            ' This note appears only when the interest worksheet (DocAry) is also printed later
            ' under the same flag.
            If SetAry(14) Then
                aadd(PymntAry, "         (Worksheet of interest calculation is attached).")
            End If
            aadd(PymntAry, "")
            aadd(PymntAry, "")
            aadd(PymntAry, "                                       --------------------------------------")
            ' The contact name is centred in 40 columns after 38 spaces, placing it under the
            ' dashed signature rule above.
            aadd(PymntAry, "                                      " +
                Tool.Boldon + padcentre(RTrim(Tool.ContNm), 40) + Tool.BoldOff)
            ' Padding the place to 25 columns and the date to 10 keeps the right-hand signature
            ' captions in fixed columns whatever the stored lengths.
            aadd(PymntAry, "Place " + padright(Tool.SetupArr(2), 25, " "c) + "            Name and Signature of Assessee or")
            aadd(PymntAry, "Date  " + padright(Tool.SetupArr(1), 10, " "c) + "                                        Authorised Signatory")
            aadd(PymntAry, Space(31) + Boldon + UnderOn + "ACKNOWLEDGEMENT" + UnderOff + BoldOff)
            aadd(PymntAry, "I hereby acknowledge the receipt of your ST-3 return for the period ")
            ' The period text follows the same layout test as the tables. For example, Quarter 3
            ' gives OCTOBER-DECEMBER in the quarterly layout, while the half-year layout prints
            ' OCTOBER-MARCH for any Quarter other than 1.
            If FinYear = 2012 And SetupArr(3) <= 2 Then
                aadd(PymntAry, IIf(Quarter = 1, "APRIL-JUNE",
                IIf(Quarter = 2, "JULY-SEPTEMBER",
                IIf(Quarter = 3, "OCTOBER-DECEMBER", "JANUARY-MARCH"))))
            Else
                aadd(PymntAry, IIf(Quarter = 1, "APRIL-SEPTEMBER", "OCTOBER-MARCH"))
            End If
            aadd(PymntAry, "")
            aadd(PymntAry, "")
            aadd(PymntAry, "                     --------------------------------------------------------")
            aadd(PymntAry, "                     Signature of the Officer of Central Excise & Service Tax")
            aadd(PymntAry, "                                                (With Name and Official Seal)")
            aadd(PymntAry, "Date  ")
            aadd(PymntAry, "Place ")
            aadd(PymntAry, "-----------------------------------------------------------------------------")
            ' Each printed part may end with a free-text note taken from its own setting. Here
            ' SetupArr(25) follows the main form; later parts use SetupArr(26) to (30), (33), (50)
            ' and (51) the same way.
            If Not empty(Tool.SetupArr(25)) Then
                aadd(PymntAry, "")
                PrntSRetNote(PymntAry, Tool.SetupArr(25))
            End If
            ' Called whether or not the payment listing is printed. It receives the service list
            ' and SerArr, and is the point where A2Ary and Atmp3 are supplied to the listing
            ' below.
            GetOST3Detail(SetAry, ASrvArr, SerArr, A2Ary, Atmp3, False)
            ' The payment listing is appended to the main form buffer, so it prints in the same
            ' pass. A page break is inserted before it only when SetAry(10) is "Y".
            If SetAry(13) Then
                If UCase(SetAry(10)) = "Y" Then aadd(PymntAry, PageBrk)
                aadd(PymntAry, "")

                aadd(PymntAry, Tool.Boldon + "DETAIL OF PAYMENTS MADE TO THE GOVERNMENT CREDIT " + BoldOff)
                aadd(PymntAry, Tool.CompOn + "---------------------------------------------------------------------------------------------------------------------------------------" + Tool.CompOff)
                aadd(PymntAry, Tool.CompOn + "Date of     Challan Number/             Service    Education        Total  Interest    Any other      Service  Educ. + SHE        Total" + Tool.CompOff)
                aadd(PymntAry, Tool.CompOn + "Challan     Journal Slip No.                Tax    +SHE Cess     Tax Paid      Paid  Amount Paid   Tax Credit  Cess Credit   Tax Credit" + Tool.CompOff)
                aadd(PymntAry, Tool.CompOn + "---------------------------------------------------------------------------------------------------------------------------------------" + Tool.CompOff)

                ' A2Ary being Nothing leaves the header with no body. An array holding only slot 0
                ' prints NOT APPLICABLE.
                If Not IsNothing(A2Ary) Then
                    If A2Ary.Length - 1 > 0 Then
                        For I As Integer = 1 To A2Ary.Length - 1
                            aadd(PymntAry, Tool.CompOn + A2Ary(I) + Tool.CompOff)
                        Next
                        aadd(PymntAry, Tool.CompOn + Replicate("=", 135) + Tool.CompOff)
                        ' The totals row mirrors the header columns: a 32-character label, then
                        ' Atmp3 slots 6, 7, 1, 2, 3, 8, 9 and 4 left to right. The differing
                        ' picture lengths and the one extra space keep each total under its
                        ' header.
                        Atmp = padright("TOTAL ", 32, " "c)
                        Atmp += TrForm(Atmp3(6), "999999999999999", 2)
                        Atmp += TrForm(Atmp3(7), "9999999999999", 2)
                        Atmp += TrForm(Atmp3(1), "9999999999999", 2)
                        Atmp += TrForm(Atmp3(2), "9999999999", 2) + " "
                        Atmp += TrForm(Atmp3(3), "999999999999", 2)
                        Atmp += TrForm(Atmp3(8), "9999999999999", 2)
                        Atmp += TrForm(Atmp3(9), "9999999999999", 2)
                        Atmp += TrForm(Atmp3(4), "9999999999999", 2)
                        aadd(PymntAry, Tool.CompOn + Atmp + Tool.CompOff)
                        aadd(PymntAry, Tool.CompOn + Replicate("=", 135) + Tool.CompOff)
                        aadd(PymntAry, Tool.CompOn + "* Challan for arrears of service tax" + Tool.CompOff)
                    Else
                        aadd(PymntAry, "NOT APPLICABLE")
                        aadd(PymntAry, Tool.CompOn + Replicate("=", 135) + Tool.CompOff)
                    End If
                End If
                If Not empty(Tool.SetupArr(26)) Then
                    aadd(PymntAry, "")
                    PrntSRetNote(PymntAry, Tool.SetupArr(26))
                End If
            End If
            ' The worksheet lines in DocAry are appended from index 1, optionally on a new page
            ' when SetAry(15) is "Y".
            If SetAry(14) Then
                If UCase(SetAry(15)) = "Y" Then aadd(PymntAry, PageBrk)
                If Not IsNothing(DocAry) Then
                    For Row = 1 To DocAry.Length - 1
                        aadd(PymntAry, DocAry(Row))
                    Next
                End If
                If Not empty(Tool.SetupArr(27)) Then
                    aadd(PymntAry, "")
                    PrntSRetNote(PymntAry, Tool.SetupArr(27))
                End If
            End If
            ' No line of the main form reaches PLine until every section above has been appended,
            ' so the whole form is sent in one ordered pass.
            For Row = 1 To PymntAry.Length - 1
                PLine(PymntAry(Row), False)
            Next
        End If
        ' The next annexure is printed by PrnAst2 directly. A page break before it is forced only
        ' when the main form was printed and SetAry(11) is "Y".
        If SetAry(5) Then
            If SetAry(4) Then
                If UCase(SetAry(11)) = "Y" Then
                    PLine(PageBrk, False)
                    ' Crow and Page are reset by hand after each forced break, so the shared row
                    ' and page counts restart at the top of the new page.
                    Crow = 0
                    Page += 1
                End If
            End If
            PrnAst2(SetAry(3))
            PymntAry = Nothing
            ' Resets the buffer to one unprinted slot, so only the note lines appended next are
            ' printed by the loop below.
            ReDim Preserve PymntAry(0)
            If Not empty(Tool.SetupArr(28)) Then
                aadd(PymntAry, "")
                PrntSRetNote(PymntAry, Tool.SetupArr(28))
            End If
            For Row = 1 To PymntAry.Length - 1
                PLine(PymntAry(Row), False)
            Next
        End If
        ' Breaks before the next part when either earlier part was printed and SetAry(12) is "Y".
        If SetAry(6) Then
            If SetAry(4) Or SetAry(5) Then
                If UCase(SetAry(12)) = "Y" Then
                    PLine(PageBrk, False)
                    Crow = 0
                    Page += 1
                End If
            End If
            PLine("", False)
            ' SetAry(3) + 1 is passed rather than Quarter, so a stored setting of 1 arrives as 2.
            ' The same offset is used for the later annexure printers.
            PrnCrForm(SetAry(7), SetAry(3) + 1, False)
            PLine("", False)
            PymntAry = Nothing
            ReDim Preserve PymntAry(0)
            If Not empty(Tool.SetupArr(29)) Then
                aadd(PymntAry, "")
                PrntSRetNote(PymntAry, Tool.SetupArr(29))
            End If
            For Row = 1 To PymntAry.Length - 1
                PLine(PymntAry(Row), False)
            Next
        End If
        ' This part and the next decide their page break from their own Y flag alone, without
        ' checking whether anything printed before them.
        If SetAry(23) Then
            If UCase(SetAry(24)) = "Y" Then
                PLine(PageBrk, False)
                Crow = 0
                Page += 1
            End If
            PymntAry = Nothing
            ReDim Preserve PymntAry(0)
            ' AnxAbate appends into the freshly reset buffer, and the optional note is added after
            ' its lines.
            AnxAbate(PymntAry, SetAry, False)
            If Not empty(Tool.SetupArr(30)) Then
                aadd(PymntAry, "")
                PrntSRetNote(PymntAry, Tool.SetupArr(30))
            End If
            For Row = 1 To PymntAry.Length - 1
                PLine(PymntAry(Row), False)
            Next
        End If
        If SetAry(31) Then
            If UCase(SetAry(32)) = "Y" Then
                PLine(PageBrk, False)
                Crow = 0
                Page += 1
            End If
            ' Here the offset is applied to Quarter, the Val of the setting, rather than to
            ' SetAry(3) itself.
            PrnIDistDet(Quarter + 1)
            PymntAry = Nothing
            ReDim Preserve PymntAry(0)
            If Not empty(Tool.SetupArr(33)) Then
                aadd(PymntAry, "")
                PrntSRetNote(PymntAry, Tool.SetupArr(33))
            End If
            For Row = 1 To PymntAry.Length - 1
                PLine(PymntAry(Row), False)
            Next
        End If
        If SetAry(46) Then
            ' The section prints only when the OPUTDET row count, converted by Val, is above zero.
            ' An empty table skips both the page break and the note.
            If Val(GetValue(StructAss.con, "SELECT COUNT(TABID) FROM OPUTDET", True)) > 0 Then
                If UCase(SetAry(47)) = "Y" Then
                    PLine(PageBrk, False)
                    Crow = 0
                    Page += 1
                End If
                ' Two calls, with modes 0 and 1, print in that order under one page break.
                PrnOputDet(0, SetAry(3) + 1, False)
                PrnOputDet(1, SetAry(3) + 1, False)
                PymntAry = Nothing
                ReDim Preserve PymntAry(0)
                If Not empty(Tool.SetupArr(50)) Then
                    aadd(PymntAry, "")
                    PrntSRetNote(PymntAry, Tool.SetupArr(50))
                End If
                For Row = 1 To PymntAry.Length - 1
                    PLine(PymntAry(Row), False)
                Next
            End If
        End If
        If SetAry(48) Then
            ' Gated on the RULE6CHL row count in the same way as the section above.
            If Val(GetValue(StructAss.con, "SELECT COUNT(TABID) FROM RULE6CHL", True)) > 0 Then
                If UCase(SetAry(49)) = "Y" Then
                    PLine(PageBrk, False)
                    Crow = 0
                    Page += 1
                End If
                ' The three rule types are printed one after another in a fixed order, each with
                ' the offset period value.
                PrnRule6Det(FrmRule6Chl.RULE63, SetAry(3) + 1, False)
                PrnRule6Det(FrmRule6Chl.RULE64A, SetAry(3) + 1, False)
                PrnRule6Det(FrmRule6Chl.RULE64C, SetAry(3) + 1, False)
                PymntAry = Nothing
                ReDim Preserve PymntAry(0)
                If Not empty(Tool.SetupArr(51)) Then
                    aadd(PymntAry, "")
                    PrntSRetNote(PymntAry, Tool.SetupArr(51))
                End If
                For Row = 1 To PymntAry.Length - 1
                    PLine(PymntAry(Row), False)
                Next
            End If
        End If
        ' Set after all output. For AssId 17 the name is "ecs17.st3".
        PrntFlName = "ecs" + AssId.ToString + ".st3"
    End Sub


End Module
