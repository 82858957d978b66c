' Prints two service-tax return attachments line by line through PLine, using the report's bold,
' double-width and compressed control codes. PrnAst2 prints only the heading and column-header
' block of the additional-information sheet, with the return period worked out from Flag and
' Tool.FinYear. PrnCrForm prints the input-service credit form. It reads IPUT rows in date order,
' keeps those whose month falls in the period Flag selects, prints each row with its provider
' details, and adds up the amount columns. When SpecPrnt is true it returns an ArrayList of the
' period, the row arrays and a total row, and prints no total lines.
Imports myNTOOL.imsTools

Partial Module DosReports

    ''' <summary>
    ''' Flag 1 selects 01/04/FinYear to 30/09/FinYear. Any other value below 3 selects 01/10/FinYear
    ''' to 31/03/FinYear+1. Flag 3 or more selects the full year. Example: FinYear 2015 with Flag 2
    ''' gives 01/10/2015 to 31/03/2016.
    ''' </summary>
    Sub PrnAst2(ByVal Flag)
        Dim Pstr As String
        Dim TotalP As Object = Nothing
        Pstr = ""
        Dim Pe As String = ""
        If Flag < 3 Then
            Pstr = IIf(Flag = 1, "01/04/", "01/10/") + Transform(Tool.FinYear, "9999")
            Pe = IIf(Flag = 1, "30/09/" + Transform(Tool.FinYear, "9999"), "31/03/" + Transform(Tool.FinYear + 1, "9999"))
        Else
            Pstr = "01/04/" + Transform(Tool.FinYear, "9999")
            Pe = "31/03/" + Transform(Tool.FinYear + 1, "9999")
        End If

        ' Only the header is printed here. Column (8) is the sum of columns (6) and (7), and no
        ' data rows or totals follow from this method.
        PLine(Tool.Boldon & "ADDITIONAL INFORMATION TO BE SUBMITTED", False)
        PLine("ALONG WITH SERVICE TAX RETURN" & Tool.BoldOff, False)
        PLine("", False)
        PLine("Name of the Assessee     : " + Tool.Boldon + Tool.AssName + Tool.BoldOff, False)
        PLine("PAN based STC No.        : " & Tool.Boldon + Tool.DwidthOn & RTrim(Tool.STAXNO) + Tool.DwidthOff & Tool.BoldOff, False)
        PLine("Return for the period    : " & Tool.Boldon & Pstr & Tool.BoldOff & " to " & Tool.Boldon & Pe & Tool.BoldOff, False)
        PLine("", False)
        PLine("------------------------------------------------------------------------------", False)
        PLine("Sr  Month/     No. of   No. of       Total      Amount      Amount       Total", False)
        PLine("No. Year      Clients    Bills      Amount    Realised    Realised      Amount", False)
        PLine("               Served   Raised          of      out of      out of    Realised", False)
        PLine("                                     Bills   Amount at    Previous       (6+7)", False)
        PLine("                                              col. (5)       Bills            ", False)
        PLine("------------------------------------------------------------------------------", False)
        PLine("(1) (2)           (3)      (4)         (5)         (6)         (7)         (8)", False)
        PLine("------------------------------------------------------------------------------", False)
    End Sub

    ''' <summary>
    ''' The Boolean ret is reused as the per-row period filter. The result is an ArrayList when
    ''' SpecPrnt is true and an empty string otherwise.
    ''' </summary>
    Function PrnCrForm(ByVal CatV As Integer, ByVal Flag As Integer, Optional ByVal SpecPrnt As Boolean = False)
        Dim ret As Boolean
        Dim RetArr As New System.Collections.ArrayList
        Dim Avbl As Object = False
        Dim PArr As Object
        Dim PArr1(), TotArr() As Object
        Dim clm As Object

        ' When Flag is 1 no query is built here, so the command already held in Tool.StructAss.cmd
        ' is executed as is. A positive CatV limits rows to that ISERV id. Both queries sort by
        ' DATE so serial numbers follow the calendar.
        If Flag > 1 Then
            If CatV > 0 Then
                Tool.StructAss.cmd = New OleDb.OleDbCommand("SELECT * FROM IPUT WHERE [ISERV] = " & CatV & "  ORDER BY DATE", Tool.StructAss.con)
            Else
                Tool.StructAss.cmd = New OleDb.OleDbCommand("SELECT * FROM IPUT ORDER BY DATE", Tool.StructAss.con)
            End If
        End If
        ' Double-width characters take two columns each, so the title is centred in 39 characters
        ' instead of 78.
        If Not empty(DwidthOn) Then
            PLine(DwidthOn & Boldon & padcentre("F O R M", 39) & BoldOff & DwidthOff, False)
        Else
            PLine(Boldon & padcentre("F O R M", 78) & BoldOff, False)
        End If
        PLine(padcentre("(See sub-rule (4) of rule 5)", 78), False)
        PLine(Boldon & padcentre("Return under rule 5 of the Service Tax Credit Rule, 2002", 78), False)
        Dim Period As String
        Period = ""
        ret = True
        ' FinYear 2012 with SetupArr(3) at most 2 uses quarters, where Flag 2 to 5 map to Apr–Jun,
        ' Jul–Sep, Oct–Dec and Jan–Mar. Any other Flag above 1 leaves Period empty. Example: Flag
        ' 5 gives 01/01/2013 To 31/03/2013. Otherwise Flag 2 is the first half-year and any other
        ' value is the second half-year.
        If FinYear = 2012 And SetupArr(3) <= 2 Then
            Select Case Flag
                Case 1
                    Period = "01/04/" + Transform(Tool.FinYear, "9999") + " To 31/03/" + Transform(Tool.FinYear + 1, "9999")
                Case 2
                    Period = "01/04/" + Transform(Tool.FinYear, "9999") + " To 30/06/" + Transform(Tool.FinYear, "9999")
                Case 3
                    Period = "01/07/" + Transform(Tool.FinYear, "9999") + " To 30/09/" + Transform(Tool.FinYear, "9999")
                Case 4
                    Period = "01/10/" + Transform(Tool.FinYear, "9999") + " To 31/12/" + Transform(Tool.FinYear, "9999")
                Case 5
                    Period = "01/01/" + Transform(Tool.FinYear + 1, "9999") + " To 31/03/" + Transform(Tool.FinYear + 1, "9999")
            End Select
        Else
            Select Case Flag
                Case 1
                    Period = "01/04/" + Transform(Tool.FinYear, "9999") + " To 31/03/" + Transform(Tool.FinYear + 1, "9999")
                Case 2
                    Period = "01/04/" + Transform(Tool.FinYear, "9999") + " To 30/09/" + Transform(Tool.FinYear, "9999")
                Case Else
                    Period = "01/10/" + Transform(Tool.FinYear, "9999") + " To 31/03/" + Transform(Tool.FinYear + 1, "9999")
            End Select
        End If
        PLine(padcentre("(For the period from " + Period + ")", 78) & BoldOff, False)
        ' The period string is always the first element of the returned list.
        RetArr.Add(Period)
        PLine("", False)
        PLine(Boldon & "INPUT SERVICE" & BoldOff, False)
        PLine(CompOn & "========================================================================================================================================" & CompOff, False)
        PLine(CompOn & "Sr  Date and No. of            Detail of input                  |  Detail of input service                                              " & CompOff, False)
        PLine(CompOn & "No. Document on which          service provider                 +-----------------------------+----------+---------- Credit Taken ------" & CompOff, False)
        PLine(CompOn & "    credit is availed          ST Reg. No./                     |  Description                |    Value |   Service Education     Total" & CompOff, False)
        PLine(CompOn & "                               Address                          |                             |          |       Tax +SHE Cess    Credit" & CompOff, False)
        PLine(CompOn & "----------------------------------------------------------------+-----------------------------+----------+------------------------------" & CompOff, False)
        Dim Sr As Object = 0
        Dim RegNo As String = ""
        Dim ServName As String = ""
        Dim GT As String = ""
        ' Slots 1 to 4 hold running totals of IVal, ICr, TaxVal and cess (CessVal + SHEVal, plus
        ' KCCVAL from 2016).
        ReDim Preserve clm(6)
        afill(clm, 0, 0)
        ' The reader is closed in the Finally block, so it is released even if the loop throws.
        StructAss.dr = StructAss.cmd.ExecuteReader
        Try
        While StructAss.dr.Read
            ' An exception while handling a row ends that row silently and the loop continues.
            ' Lines already printed for the row stay in the report.
            Try
                If FinYear = 2012 And SetupArr(3) <= 2 Then
                    ' Quarterly filter on the month number of Date. Example: a row dated
                    ' 15/08/2012 (month 8) passes only for Flag 1 or Flag 3.
                    ret = Flag = 1 Or (Flag = 2 And GetMon(StructAss.dr("Date"), True) >= 4 And GetMon(StructAss.dr("Date"), True) <= 6) Or _
                         (Flag = 3 And GetMon(StructAss.dr("Date"), True) >= 7 And GetMon(StructAss.dr("Date"), True) <= 9) Or _
                         (Flag = 4 And GetMon(StructAss.dr("Date"), True) >= 10 And GetMon(StructAss.dr("Date"), True) <= 12) Or _
                         (Flag = 5 And GetMon(StructAss.dr("Date"), True) < 4)

                Else
                    ' Half-yearly filter. Flag 2 keeps months 4–9. Flag above 2 keeps months 1–3
                    ' and 10–12. Flag 0 or below keeps nothing.
                    ret = Flag = 1 Or (Flag = 2 And GetMon(StructAss.dr("Date"), True) >= 4 And GetMon(StructAss.dr("Date"), True) <= 9) Or _
                          (Flag > 2 And (GetMon(StructAss.dr("Date"), True) < 4 Or GetMon(StructAss.dr("Date"), True) > 9))
                End If
                If ret Then
                    RegNo = StructAss.dr("RegNo")
                    ' The serial number counts only rows that passed the filter. The fixed pad
                    ' widths keep this line aligned with the compressed header columns.
                    PArr = padright(Sr + 1, 4, " "c)
                    PArr = PArr + (SetDateInShowFormat(StructAss.dr("Date")) + "-" + padright(StructAss.dr("DocNo"), 15, " "c) + " ")
                    PArr = PArr + (padright(RegNo, 35, " "c) + " ")

                    ' ServName is reset for each row and read inside a Try, so a missing ISERVNAME
                    ' column leaves it blank. A blank name with a positive ISERV falls back to the
                    ' NAME lookup in PAY on the StructSM connection.
                    ServName = ""
                    Try
                        ServName = StructAss.dr("ISERVNAME").ToString
                    Catch ex As Exception

                    End Try
                    If ServName.Trim = "" And StructAss.dr("ISERV") > 0 Then
                        ServName = GetValue(StructSM.con, "SELECT NAME FROM PAY WHERE TABID = " & StructAss.dr("ISERV"), True)
                    End If

                    PArr = PArr + padright(ServName, 29, " "c)
                    PArr = PArr + TrForm(StructAss.dr("IVal"), "999999999 ", 2)
                    PArr = PArr + TrForm(StructAss.dr("TaxVal"), "9999999999", 2)
                    ' From FinYear 2016 the cess column also includes KCCVAL.
                    If FinYear >= 2016 Then
                        PArr = PArr + TrForm(StructAss.dr("CessVal") + StructAss.dr("SHEVal") + StructAss.dr("KCCVAL"), "9999999999", 2)
                    Else
                        PArr = PArr + TrForm(StructAss.dr("CessVal") + StructAss.dr("SHEVal"), "9999999999", 2)
                    End If
                    PArr = PArr + TrForm(StructAss.dr("ICr"), "9999999999", 2)
                    PLine(CompOn + PArr + CompOff, False)
                    ' GT joins RegNo, Name, IAddr and Name1 with "<br>". A separator is added only
                    ' when both the text so far and the new part are non-blank. Example: blank
                    ' RegNo and Name "X" give "X". GT goes only into the returned array.
                    GT = RegNo
                    If Not empty(StructAss.dr("Name").ToString) Then GT = GT + (IIf(GT.Trim <> "" And StructAss.dr("Name").ToString.Trim() <> "", "<br>", "") & StructAss.dr("Name"))
                    If Not empty(StructAss.dr("IAddr").ToString) Then GT = GT + (IIf(GT.Trim <> "" And StructAss.dr("IAddr").ToString.Trim() <> "", "<br>", "") & StructAss.dr("IAddr"))
                    If Not empty(StructAss.dr("Name1").ToString) Then GT = GT + (IIf(GT.Trim <> "" And StructAss.dr("Name1").ToString.Trim() <> "", "<br>", "") & StructAss.dr("Name1"))
                    If FinYear >= 2016 Then
                        ' The eight entries match the printed columns: serial, date-document,
                        ' provider details, service, value, tax, cess and credit.
                        PArr1 = New String() {Transform(Sr + 1, "999 "), (SetDateInShowFormat(StructAss.dr("Date")) + "-") + StructAss.dr("DocNo"), GT, _
                              ServName, TrForm(StructAss.dr("IVal"), "999999999 ", 2), TrForm(StructAss.dr("TaxVal"), "9999999999", 2), _
                              TrForm(StructAss.dr("CessVal") + StructAss.dr("SHEVal") + StructAss.dr("KCCVAL"), "9999999999", 2), TrForm(StructAss.dr("ICr"), "9999999999", 2)}
                    Else
                        PArr1 = New String() {Transform(Sr + 1, "999 "), (SetDateInShowFormat(StructAss.dr("Date")) + "-") + StructAss.dr("DocNo"), GT, _
                              ServName, TrForm(StructAss.dr("IVal"), "999999999 ", 2), TrForm(StructAss.dr("TaxVal"), "9999999999", 2), _
                              TrForm(StructAss.dr("CessVal") + StructAss.dr("SHEVal"), "9999999999", 2), TrForm(StructAss.dr("ICr"), "9999999999", 2)}
                    End If
                    RetArr.Add(PArr1)
                    ' Provider details print on their own lines below the row, indented 31 spaces
                    ' to sit under the provider column. The address is split by NewGetLnArr with
                    ' 50 passed as the width.
                    If Not empty(StructAss.dr("Name").ToString) Then
                        PLine(CompOn & Space(31) + StructAss.dr("Name") + CompOff, False)
                    End If
                    If Not empty(StructAss.dr("IAddr").ToString) Then
                        Dim DBA() As Object = NewGetLnArr(StructAss.dr("IAddr"), 0, 50, True, False, False)
                        For i = 0 To DBA.Length - 1
                            PLine(CompOn & Space(31) + DBA(i) + CompOff, False)
                        Next
                    End If
                    If Not empty(StructAss.dr("Name1").ToString) Then
                        PLine(CompOn & Space(31) + StructAss.dr("Name1") + CompOff, False)
                    End If

                    ' Sr is advanced only after the row is printed, so the next kept row gets the
                    ' next number.
                    Sr = Sr + 1
                    clm(1) = clm(1) + StructAss.dr("IVal")
                    clm(2) = clm(2) + StructAss.dr("ICr")
                    clm(3) = clm(3) + StructAss.dr("TaxVal")
                    clm(4) = clm(4) + (StructAss.dr("CessVal") + StructAss.dr("SHEVal"))
                    ' KCCVAL is added in its own Try, so a failure there leaves the other totals
                    ' for the row already counted.
                    If FinYear >= 2016 Then
                        Try
                            clm(4) = clm(4) + StructAss.dr("KCCVAL")
                        Catch

                        End Try
                    End If
                End If
            Catch
            End Try
        End While
        Finally
            StructAss.dr.Close()
        End Try
        ' The total row follows the row-array column order, so totals are placed as clm(1),
        ' clm(3), clm(4), clm(2). The list returns before any total lines are printed.
        If SpecPrnt Then
            TotArr = New Object() {"", "", "", "Total", TrForm(clm(1), "999999999 ", 2), TrForm(clm(3), "99999999999", 2), TrForm(clm(4), "9999999999", 2), TrForm(clm(2), "9999999999", 2)}
            RetArr.Add(TotArr)
            Return RetArr
        End If
        PLine(CompOn + Replicate("-"c, 136) + CompOff, False)
        ' The 81 spaces plus wider number masks (13 and 11 digits) line the totals up under the
        ' value, tax, cess and credit columns.
        PArr = "    TOTAL " + Space(81)
        PArr = PArr + TrForm(clm(1), "9999999999999", 2)
        PArr = PArr + TrForm(clm(3), "99999999999", 2)
        PArr = PArr + TrForm(clm(4), "9999999999", 2)
        PArr = PArr + TrForm(clm(2), "9999999999", 2)
        PLine(CompOn + PArr + CompOff, False)
        PLine(CompOn + Replicate("="c, 136) + CompOff, False)
        PLine("", False)
        ' The printed path returns an empty string rather than the list.
        Return ""
    End Function
End Module
