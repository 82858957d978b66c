' Prints a service tax payment challan for one CHAL record as plain printer text. It reads the
' challan row through StructAss, fetches names and codes from the CMAST and PAY lookup tables
' through StructSM, and collects the output lines in outPRN. The amount table is built once in W
' and copied twice: once into the tenderer's counterfoil and once into the receipt part below the
' tear line. Each line is then sent to PLine, and PrntFlName is set last.
Imports myNTOOL

Partial Module DosReports
    Sub ChalnPrint(ByVal ChlId As Integer)
        Dim i As Object
        Dim MonName As Object = ""
        With StructAss
            ' Only the first row for ChlId is read. The reader must stay open until every dr(...)
            ' use below has run, and it is closed at the end of the With block.
            .cmd = New OleDb.OleDbCommand("SELECT * FROM CHAL WHERE TABID = " & ChlId, .con)
            ' Read runs before HasRows is checked. If no row matches, nothing is printed, but
            ' PrntFlName is still set after the block.
            .dr = .cmd.ExecuteReader() : .dr.Read()
            If .dr.HasRows Then
                ' An AssRetType of 1 picks month names; any other value picks quarter names. Month
                ' is treated as 1-based, so a Month of 3 selects element 2 of the array.
                If AssRetType = 1 Then
                    MonName = MonArr(.dr("Month") - 1) & " (FY " & FinYear & "-" & FinYear + 1 & ")"
                Else
                    MonName = QtrArr(.dr("Month") - 1) & " (FY " & FinYear & "-" & FinYear + 1 & ")"
                End If
                ' outPRN starts as Nothing and is grown by aadd. The print and copy loops read
                ' from index 1 to Length-1, so nothing stored at index 0 is output.
                Dim outPRN As Object = Nothing
                ' If DwidthOn is non-empty, the heading words are printed in double width.
                ' Otherwise they are printed in bold.
                If Not empty(DwidthOn) Then
                    aadd(outPRN, Boldon & "G.A.R.-7" & BoldOff & " for " & DwidthOn & "Service Tax" & DwidthOff & "  payments (Receipts & Payments Rules 26)")
                Else
                    aadd(outPRN, Boldon & "G.A.R.-7" & BoldOff & " for " & Boldon & "Service Tax" & BoldOff & "  payments (Receipts & Payments Rules 26)")
                End If
                aadd(outPRN, Replicate("-"c, 78))
                aadd(outPRN, "Full Name               :    " & Boldon + AssName + BoldOff)
                aadd(outPRN, "")
                aadd(outPRN, "Complete Address        :    " & Boldon & PremAdd1 & BoldOff)
                aadd(outPRN, "                             " & Boldon & PremAdd2 & BoldOff)
                aadd(outPRN, "                             " & Boldon & PremArea & BoldOff)
                aadd(outPRN, "                             " & Boldon & PremCity & " " & PremPin & BoldOff)
                aadd(outPRN, "                             " & Boldon & PremAdd5 & BoldOff)
                aadd(outPRN, "Telephone No.           :    " & Boldon & RPhone & BoldOff)
                aadd(outPRN, "")
                aadd(outPRN, "Assessee Code No.       :    " & DwidthOn + STAXNO + DwidthOff) : aadd(outPRN, "")
                ' With True, GetValue is used here as an array of the selected columns: element 0
                ' is the name and element 1 is the code. The single-column lookups that follow
                ' reuse CName as a scalar. The key columns COLRT, Divsn and Range come from the
                ' open challan row.
                Dim CName As Object = GetValue(StructSM.con, "SELECT NAME,CODE FROM CMAST WHERE TABID = " & StructAss.dr("COLRT"), True)
                aadd(outPRN, "Commissionerate Name    :    " & Boldon + CName(0) + BoldOff)
                aadd(outPRN, "") : aadd(outPRN, "Commissionerate Code    :    " & Boldon + CName(1) + BoldOff)
                CName = GetValue(StructSM.con, "SELECT CODE FROM CMAST WHERE TABID = " & StructAss.dr("Divsn"), True)
                aadd(outPRN, "Division Code           :    " & Boldon + CName + BoldOff)
                CName = GetValue(StructSM.con, "SELECT CODE FROM CMAST WHERE TABID = " & StructAss.dr("Range"), True)
                aadd(outPRN, "Range Code              :    " & Boldon + CName + BoldOff)
                Dim e, v As Object
                Dim w1 As String
                aadd(outPRN, "")
                ' W holds the amount table with a bank-stamp box on its right. The w1 suffix
                ' continues that box on every amount row.
                Dim W As Object = Nothing
                aadd(W, "-------------------------------------   +------------------------------------+")
                aadd(W, "Accounting Code       Amount Tendered   |                                    |")
                aadd(W, "of Service                  in Rupees   |    RECEIVING BANK BRANCH STAMP     |")
                aadd(W, "-------------------------------------   |                                    |")
                w1 = "   |                                    |"
                Dim ci As Integer = 0
                ' v comes from the PAY row for the challan's SERV. v(0) is the category name
                ' printed at the bottom, v(1) to v(3) are account codes, and v(4) is the penalty
                ' code.
                v = GetValue(StructSM.con, "SELECT NAME,ACCODE1,ACCODE2,ACCODE3,PENACCD FROM PAY WHERE TABID = " & StructAss.dr("SERV"), True)
                ' Each non-empty amount adds one row: an account code, 14 spaces, and the amount
                ' formatted to the 15-digit picture with 2 decimals. ci counts these rows for the
                ' padding loop below.
                If Not empty(StructAss.dr("TaxPaid")) Then
                    e = v(1) + Space(14)
                    e = e + TrForm(StructAss.dr("TaxPaid"), "999999999999999", 2)
                    aadd(W, e + w1) : ci += 1
                End If
                If Not empty(StructAss.dr("CessPaid")) Then
                    e = padright("00440298", 8, " "c) & Space(14)
                    e = e + TrForm(StructAss.dr("CessPaid"), "999999999999999", 2)
                    aadd(W, e + w1) : ci += 1
                End If
                If Not empty(StructAss.dr("HSE")) Then
                    e = padright("00440426", 8, " "c) & Space(14)
                    e = e + TrForm(StructAss.dr("HSE"), "999999999999999", 2)
                    aadd(W, e + w1) : ci += 1
                End If
                If Not empty(StructAss.dr("IntPaid")) Then
                    e = v(2) + Space(14)
                    e = e + TrForm(StructAss.dr("IntPaid"), "999999999999999", 2)
                    aadd(W, e + w1) : ci += 1
                End If
                If Not empty(StructAss.dr("INTPAIDEC")) Then
                    e = padright("00440299", 8, " "c) & Space(14)
                    e = e + TrForm(StructAss.dr("INTPAIDEC"), "999999999999999", 2)
                    aadd(W, e + w1) : ci += 1
                End If
                If Not empty(StructAss.dr("INTPAIDSHE")) Then
                    e = padright("00440427", 8, " "c) & Space(14)
                    e = e + TrForm(StructAss.dr("INTPAIDSHE"), "999999999999999", 2)
                    aadd(W, e + w1) : ci += 1
                End If
                ' OthPaid uses v(2), the same account code as IntPaid.
                If Not empty(StructAss.dr("OthPaid")) Then
                    e = v(2) + Space(14)
                    e = e + TrForm(StructAss.dr("OthPaid"), "999999999999999", 2)
                    aadd(W, e + w1) : ci += 1
                End If
                If Not empty(StructAss.dr("PENLAMT")) Then
                    e = v(4) + Space(14)
                    e = e + TrForm(StructAss.dr("PENLAMT"), "999999999999999", 2)
                    aadd(W, e + w1) : ci += 1
                End If
                ' LateFee also uses v(2), so it can print under the same code as interest and
                ' other payments.
                If Not empty(StructAss.dr("LateFee")) Then
                    e = v(2) + Space(14)
                    e = e + TrForm(StructAss.dr("LateFee"), "999999999999999", 2)
                    aadd(W, e + w1) : ci += 1
                End If
                If Not empty(StructAss.dr("Deduct")) Then
                    e = v(3) + Space(14)
                    e = e + TrForm(StructAss.dr("Deduct"), "999999999999999", 2)
                    aadd(W, e + w1) : ci += 1
                End If
                If Not empty(StructAss.dr("CCPAID")) Then
                    e = "00441493" & Space(14)
                    e = e + TrForm(StructAss.dr("CCPAID"), "999999999999999", 2)
                    aadd(W, e + w1) : ci += 1
                End If
                If Not empty(StructAss.dr("INTPAIDCC")) Then
                    e = padright("00441494", 8, " "c) & Space(14)
                    e = e + TrForm(StructAss.dr("INTPAIDCC"), "999999999999999", 2)
                    aadd(W, e + w1) : ci += 1
                End If
                If Not empty(StructAss.dr("CCPENALTY")) Then
                    e = padright("00441496", 8, " "c) & Space(14)
                    e = e + TrForm(StructAss.dr("CCPENALTY"), "999999999999999", 2)
                    aadd(W, e + w1) : ci += 1
                End If
                ' The table is padded to at least seven amount rows so the stamp box keeps a fixed
                ' minimum height. With three amounts, four blank rows are added; with more than
                ' seven amounts, none are added.
                Do While ci < 7
                    aadd(W, Space(37) & w1) : ci += 1
                Loop
                e = Boldon & padleft("Total", 22, " "c)
                ' The total adds all thirteen amounts, including those skipped above as empty.
                ' Every column therefore has to combine under +, not just the printed ones.
                e = e + (TrForm(StructAss.dr("TaxPaid") + StructAss.dr("IntPaid") + StructAss.dr("OthPaid") + StructAss.dr("PENLAMT") + StructAss.dr("Deduct") + StructAss.dr("CessPaid") + StructAss.dr("HSE") + StructAss.dr("INTPAIDEC") + StructAss.dr("INTPAIDSHE") + StructAss.dr("LateFee") + StructAss.dr("CCPAID") + StructAss.dr("INTPAIDCC") + StructAss.dr("CCPENALTY"), "999999999999999", 2) + BoldOff)
                aadd(W, e + w1)
                aadd(W, "-------------------------------------   +------------------------------------+")
                ' The first copy of the table goes into the tenderer's counterfoil.
                For i = 1 To W.Length - 1
                    aadd(outPRN, W(i))
                Next
                ' w1 is reused here for the amount in words. It is the same thirteen-field sum as
                ' the printed total, only in a different order.
                w1 = ConvAmtText(.dr("TaxPaid") + .dr("IntPaid") + .dr("OthPaid") + .dr("Deduct") + .dr("CessPaid") + .dr("HSE") + .dr("IntPaidEC") + .dr("IntPaidSHE") + .dr("PENLAMT") + .dr("LateFee") + .dr("CCPAID") + .dr("INTPAIDCC") + .dr("CCPENALTY"))
                ' Text longer than 60 characters is wrapped in compressed-print codes so it fits
                ' on the line.
                aadd(outPRN, "(In words) Rupees " + IIf(w1.Length > 60, CompOn & w1 & CompOff, w1))
                aadd(outPRN, "Only Tendered by Cash/Cheque/Draft/Pay Order No. " + .dr("CheqNo") + " Dated " + imsTools.SetDateInShowFormat(.dr("ChalDate")))
                aadd(outPRN, "Drawn on " + .dr("BankName")) : aadd(outPRN, "") : aadd(outPRN, "")
                aadd(outPRN, "Signature of the tenderer with date")
                aadd(outPRN, "-  -  -  -  -  -  -  -  -  -  -  -  -  -  -  -  -  -  -  -  -  -  -  -  -  - -")
                aadd(outPRN, "")
                ' The same W lines are copied again for the receipt part under the tear line. Any
                ' change to W therefore shows in both parts.
                For i = 1 To W.Length - 1
                    aadd(outPRN, W(i))
                Next
                aadd(outPRN, "Received from Assessee Code :    " & DwidthOn + STAXNO + DwidthOff)
                aadd(outPRN, "(In words) Rupees " + IIf(Len(w1) > 60, CompOn & w1 & CompOff, w1))
                aadd(outPRN, "Only Tendered by Cash/Cheque/Draft/Pay Order No. " + .dr("CheqNo") + " Dated " + imsTools.SetDateInShowFormat(.dr("ChalDate")))
                aadd(outPRN, "Drawn on " + .dr("BankName"))
                aadd(outPRN, CompOn & "on account of Union Service Tax as detailed in this taxpayer's counterfoil and on stamp affized and signed therein" & CompOff)
                aadd(outPRN, "Assessee Name               :    " & Boldon + AssName + BoldOff)
                aadd(outPRN, "Challan for the Period      :    " & Boldon + MonName + BoldOff)
                aadd(outPRN, "Service Category            :    " & Boldon + v(0) + BoldOff)
                aadd(outPRN, Replicate("-"c, 78))
                ' Only from here are the lines sent to the printer output, one PLine call per
                ' collected line.
                For i = 1 To outPRN.Length - 1
                    PLine(outPRN(i), False)
                Next
            End If
            .dr.Close()
        End With
        ' The file name is built from AssId, not ChlId. It is assigned whether or not a challan
        ' row was found.
        PrntFlName = "ecs" & AssId.ToString & ".chl"
    End Sub
End Module
