' Builds a distribution report from the IDIST table for one type. Each matching record is printed
' as a fixed-width line through PLine, and the same data is collected as string arrays in an
' ArrayList that is returned to the caller. Flag picks a whole year, half-year or quarter, and
' records are filtered by the month of their Date column. Running totals kept in Tmp end both the
' printed report and the list. A second routine expands macros in a note, wraps it to 76 columns
' and appends the lines to an output array.
Imports myNTOOL.imsTools.ToolModule
Imports myNTOOL.imsTools
Imports myNTOOL.DbTools.ToolModule
Imports myNTOOL.DbTools

Imports System.Data.OleDb

Partial Module DosReports
    ''' <summary>
    ''' Module-level, so PrnIdstRU and PrntSRetNote share this counter instead of each declaring its
    ''' own.
    ''' </summary>
    Dim i% 'Loop variable

    ''' <summary>
    ''' The list returns, in order: an optional period heading string, one seven-column String array
    ''' per matching record (serial, date-docno, reg/name/address, service name, tax, cess, total),
    ''' and a final totals row. If no record matches, only the heading and a totals row of zeros are
    ''' returned.
    ''' </summary>
    Public Function PrnIdstRU(ByVal Flag As Integer, ByVal CBlock As Object, Optional ByVal SpecPrnt As Boolean = False) As Object
        Dim AL As New ArrayList
        Dim CL As String = ""
        ' Bl is the running serial number, starting at 1 and incremented only for records that
        ' pass the Flag filter.
        Dim Bl As Object = 1, PrnSt As Object, Flg As Boolean = True
        Dim Tmp As Object, Itm As Object, Line As String, ar() As Object, ScrApr As Integer

        ' Tmp is sized to slots 0 to 6 and passed to afill before accumulation; slot 1 sums IVal,
        ' 2 the combined amount, 3 tax and 4 cess.
        ReDim Preserve Tmp(6)
        afill(Tmp, 0, 0)

        ' The heading's range matches the month filter below, e.g. FinYear 2015 with Flag 3 gives
        ' "01/10/2015 To 31/03/2016"; a Flag with no matching case adds no heading.
        If SpecPrnt = True Then
            If FinYear = 2012 And SetupArr(3) <= 2 Then
                Select Case Flag
                    Case 1
                        AL.Add("01/04/" + Transform(FinYear, "9999") + " To " + "31/03/" + Transform(FinYear + 1, "9999"))
                    Case 2
                        AL.Add("01/04/" + Transform(FinYear, "9999") + " To " + "30/06/" + Transform(FinYear, "9999"))
                    Case 3
                        AL.Add("01/07/" + Transform(FinYear, "9999") + " To " + "30/09/" + Transform(FinYear, "9999"))
                    Case 4
                        AL.Add("01/10/" + Transform(FinYear, "9999") + " To " + "31/12/" + Transform(FinYear, "9999"))
                    Case 5
                        AL.Add("01/01/" + Transform(FinYear + 1, "9999") + " To " + "31/03/" + Transform(FinYear + 1, "9999"))
                End Select
            Else
                Select Case Flag
                    Case 1
                        AL.Add("01/04/" + Transform(FinYear, "9999") + " To " + "31/03/" + Transform(FinYear + 1, "9999"))
                    Case 2
                        AL.Add("01/04/" + Transform(FinYear, "9999") + " To " + "30/09/" + Transform(FinYear, "9999"))
                    Case 3
                        AL.Add("01/10/" + Transform(FinYear, "9999") + " To " + "31/03/" + Transform(FinYear + 1, "9999"))
                End Select
            End If
        End If
        ' OleDb binds parameters by position, so the "?" takes CBlock whatever name is given to
        ' AddWithValue.
        StructAss.cmd = New OleDbCommand("SELECT * FROM IDIST WHERE [TYPE] = ?", StructAss.con)
        StructAss.cmd.Parameters.AddWithValue("@TYPE", CBlock)

        StructAss.dr = StructAss.cmd.ExecuteReader


        While StructAss.dr.Read
            ' Any error in a record skips the rest of that record silently, possibly after its
            ' line was already printed or its row added.
            Try
                If FinYear = 2012 And SetupArr(3) <= 2 Then
                    ' For 2012 with SetupArr(3) at 2 or less, Flag 1 is the whole year and Flag 2
                    ' to 5 are calendar quarters by month. Any other Flag value matches no record,
                    ' leaving only a zero totals row.
                    Flg = (Flag = 1) Or (Flag = 2 And GetMon(StructAss.dr("Date"), True) >= 4 And GetMon(StructAss.dr("Date"), True) <= 6) Or (Flag = 3 And GetMon(StructAss.dr("Date"), True) >= 7 And GetMon(StructAss.dr("Date"), True) <= 9) Or (Flag = 4 And GetMon(StructAss.dr("Date"), True) >= 10 And GetMon(StructAss.dr("Date"), True) <= 12) Or (Flag = 5 And GetMon(StructAss.dr("Date"), True) < 4)
                Else

                    ' In this scheme Flag 2 is April to September and Flag 3 the rest; e.g. a
                    ' November record gives month 11 > 9, so it matches Flag 3 but not Flag 2.
                    Flg = (Flag = 1) Or (Flag = 2 And GetMon(StructAss.dr("Date"), True) >= 4 And GetMon(StructAss.dr("Date"), True) <= 9) Or (Flag = 3 And (GetMon(StructAss.dr("Date"), True) < 4 Or GetMon(StructAss.dr("Date"), True) > 9))
                End If

                If Flg Then
                    Itm = StructAss.dr("RegNo")
                    PrnSt = Transform(Bl, "999") & " "

                    PrnSt += SetDateInShowFormat(StructAss.dr("Date")) & "-" & padright(StructAss.dr("DocNo"), 15, " "c) & " "
                    PrnSt += padright(Itm, 35, " "c) & " "
                    ' The service name comes from PAY on a separate connection, keyed by the
                    ' record's ISERV value.
                    CL = GetValue(StructSM.con, "SELECT NAME FROM PAY WHERE TABID = " & StructAss.dr("ISERV"), True)

                    PrnSt += padright(CL, 39, " "c)
                    ' Net tax is TaxCr minus NTax; e.g. TaxCr 1000, NTax 200, CessCr 50, NCess 10
                    ' print 800, 40 and 840 before 2016.
                    PrnSt += TrForm(StructAss.dr("TaxCr") - StructAss.dr("NTax"), "9999999999", 2)
                    ' From 2016 the cess column also folds in SHECessCr minus NSHE and KCCCRED
                    ' minus KCCDIST, and the total column adds the same amounts.
                    If FinYear >= 2016 Then
                        PrnSt += TrForm(StructAss.dr("CessCr") - StructAss.dr("NCess") + StructAss.dr("SHECessCr") - StructAss.dr("NSHE") + StructAss.dr("KCCCRED") - StructAss.dr("KCCDIST"), "9999999999", 2)
                        PrnSt += TrForm(StructAss.dr("TaxCr") - StructAss.dr("NTax") + StructAss.dr("CessCr") - StructAss.dr("NCess") + StructAss.dr("SHECessCr") - StructAss.dr("NSHE") + StructAss.dr("KCCCRED") - StructAss.dr("KCCDIST"), "9999999999", 2)



                    Else
                        PrnSt += TrForm(StructAss.dr("CessCr") - StructAss.dr("NCess"), "9999999999", 2)

                        PrnSt += TrForm(StructAss.dr("TaxCr") - StructAss.dr("NTax") + StructAss.dr("CessCr") - StructAss.dr("NCess"), "9999999999", 2)
                    End If

                    PLine(CompOn + PrnSt + CompOff, False)

                    ' The list column joins RegNo, Name and IAddr, putting "<br>" between them
                    ' only when both the text so far and the new part are non-blank.
                    Line = CStr(Itm)

                    If Not empty(StructAss.dr("Name").ToString) Then
                        Line += (IIf(Not (Line.Trim = "") And Not (StructAss.dr("Name").ToString.Trim = ""), "<br>", "") & StructAss.dr("Name"))
                    End If

                    If Not empty(StructAss.dr("IAddr").ToString) Then
                        Line += (IIf(Not (Line.Trim = "") And Not (StructAss.dr("IAddr").ToString.Trim = ""), "<br>", "") & StructAss.dr("IAddr"))
                    End If

                    If FinYear >= 2016 Then
                        AL.Add(New String() {Transform(Bl, "999 "), SetDateInShowFormat(StructAss.dr("Date")) + "-" + StructAss.dr("DocNo"), Line, CL, TrForm((StructAss.dr("TaxCr") - StructAss.dr("NTax")), "9999999999", 2), TrForm((StructAss.dr("CessCr") - StructAss.dr("NCess")) + StructAss.dr("SHECessCr") - StructAss.dr("NSHE") + StructAss.dr("KCCCRED") - StructAss.dr("KCCDIST"), "9999999999", 2), TrForm((StructAss.dr("TaxCr") - StructAss.dr("NTax")) + StructAss.dr("CessCr") - StructAss.dr("NCess") + StructAss.dr("SHECessCr") - StructAss.dr("NSHE") + StructAss.dr("KCCCRED") - StructAss.dr("KCCDIST"), "9999999999", 2)})

                    Else
                        AL.Add(New String() {Transform(Bl, "999 "), SetDateInShowFormat(StructAss.dr("Date")) + "-" + StructAss.dr("DocNo"), Line, CL, TrForm((StructAss.dr("TaxCr") - StructAss.dr("NTax")), "9999999999", 2), TrForm((StructAss.dr("CessCr") - StructAss.dr("NCess")), "9999999999", 2), TrForm((StructAss.dr("TaxCr") - StructAss.dr("NTax")) + StructAss.dr("CessCr") - StructAss.dr("NCess"), "9999999999", 2)})

                    End If
                    Bl += 1

                    ' Continuation lines are indented 31 spaces; IAddr is wrapped to 50 columns,
                    ' and IAddr1 is printed but not added to the list row.
                    If Not empty(StructAss.dr("Name").ToString) Then
                        PLine(CompOn + Space(31) + StructAss.dr("Name") + CompOff, False)
                    End If

                    If Not empty(StructAss.dr("IAddr").ToString) Then
                        ar = NewGetLnArr(StructAss.dr("IAddr"), 0, 50, True, False, False)
                        For i = 0 To ar.Length - 1
                            PLine(CompOn + Space(31) + ar(i) + CompOff, False)
                        Next
                    End If

                    If Not empty(StructAss.dr("IAddr1").ToString) Then
                        PLine(CompOn + Space(31) + StructAss.dr("IAddr1") + CompOff, False)
                    End If

                    ' Only slots 2 to 4 appear in the totals below.
                    Tmp(1) += (StructAss.dr("IVal"))
                    Tmp(2) += (StructAss.dr("TaxCr") - StructAss.dr("NTax") + StructAss.dr("CessCr") - StructAss.dr("NCess"))
                    Tmp(3) += (StructAss.dr("TaxCr") - StructAss.dr("NTax"))
                    Tmp(4) += (StructAss.dr("CessCr") - StructAss.dr("NCess"))

                    ' If the post-2016 columns fail, the amounts already added to Tmp for this
                    ' record stay in the totals.
                    Try
                        If FinYear >= 2016 Then
                            Tmp(2) += (StructAss.dr("SHECessCr") - StructAss.dr("NSHE") + StructAss.dr("KCCCRED") - StructAss.dr("KCCDIST"))
                            Tmp(4) += (StructAss.dr("SHECessCr") - StructAss.dr("NSHE") + StructAss.dr("KCCCRED") - StructAss.dr("KCCDIST"))
                        End If
                    Catch
                    End Try
                End If
            Catch
            End Try
        End While

        PLine(CompOn + Replicate("-"c, 136) + CompOff, False)
        ' The label plus 81 and 13 spaces pad the totals under the amount columns; the tax total
        ' uses an 11-digit mask against 10 in the detail lines.
        PrnSt = "    TOTAL :" & Space(81)

        PrnSt += Space(13)
        PrnSt += TrForm(Tmp(3), "99999999999", 2)
        PrnSt += TrForm(Tmp(4), "9999999999", 2)  'CESS Amount

        PrnSt += TrForm(Tmp(2), "9999999999", 2)
        PLine(CompOn + PrnSt + CompOff, False)
        PLine(CompOn + Replicate("="c, 136) + CompOff, False)
        PLine("", False)
        ' The totals row keeps the seven-column shape of the detail rows, with "Total" in the
        ' service-name column.
        Dim T() As Object = New Object() {"", "", "", "Total", TrForm(Tmp(3), "99999999999", 2), TrForm(Tmp(4), "9999999999", 2), TrForm(Tmp(2), "9999999999", 2)}

        AL.Add(T)
        Return AL

    End Function

    ''' <summary>
    ''' RepMacro then Rep2Macro expand the note before it is wrapped at 76 columns; each wrapped
    ''' line is appended to OStr with aadd.
    ''' </summary>
    Public Sub PrntSRetNote(ByRef OStr As Object, ByVal aNote As Object)
        Dim arr As Object
        Dim Note As Object = RepMacro(aNote)
        Note = Rep2Macro(Note, False)
        arr = NewGetLnArr(Note, 0, 76, True, False, False)
        For i = 0 To arr.Length - 1
            aadd(OStr, arr(i))
        Next
    End Sub

 End Module
