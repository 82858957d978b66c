' Prints a Rule 6 detail report of RULE6CHL rows for one ENTFLG value through PLine: a title
' chosen from ENTFLG, a period line, a fixed-width column header, one line per row that falls in
' the chosen period followed by its name and address lines, and then a totals line. At the same
' time it fills RetArr with the period string first, then one string array per printed row. When
' SpecPrnt is set, it appends a total row and returns before printing the total. StructAss.cmd and
' StructAss.dr are shared module members that this function reuses, and the reader is closed
' before either return.
Imports myNTOOL.imsTools.ToolModule
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports Microsoft.Office.Interop
Imports System.Data.OleDb

Partial Module DosReports
    ''' <summary>
    ''' ENTFLG picks both the rows and the rule number in the title. Flag picks the period used for
    ''' the heading and for the row filter. SpecPrnt asks for the row arrays plus a total row
    ''' instead of the printed totals.
    ''' </summary>
    Public Function PrnRule6Det(ByVal ENTFLG As Integer, ByVal Flag As Integer, Optional ByVal SpecPrnt As Boolean = False)
        Dim TotArr
        Dim RetArr As New ArrayList
        ' A zero count skips all printing, so RetArr comes back empty with no period entry.
        If Val(GetValue(StructAss.con, "SELECT COUNT(TABID) FROM RULE6CHL WHERE [ENTFLG] = " & ENTFLG, True)) > 0 Then
            Dim DataFound As Boolean = False
            StructAss.cmd = New OleDbCommand("SELECT * FROM RULE6CHL WHERE [ENTFLG] = " & ENTFLG & " ORDER BY DATE", StructAss.con)
            ' With double width on, the title is centred in 39 columns, half the 78 used for the
            ' plain title. Any ENTFLG other than RULE63 or RULE64A gets the "6 (4C)" title.
            If Not empty(DwidthOn) Then
                PLine(DwidthOn & Boldon & _
                padcentre("RULE " & _
                    IIf(ENTFLG = frmRule6Chl.RULE63, "6 (3)", _
                        IIf(ENTFLG = frmRule6Chl.RULE64A, "6 (4A)", "6 (4C)")) & _
                    "  D E T A I L", 39) & _
                BoldOff & DwidthOff, False)
            Else
                PLine(Boldon & padcentre("RULE " & _
                    IIf(ENTFLG = frmRule6Chl.RULE63, "6 (3)", _
                        IIf(ENTFLG = frmRule6Chl.RULE64A, "6 (4A)", "6 (4C)")) & _
                    "   D E T A I L", 78) & BoldOff, False)
            End If
            Dim PerStr As String = ""
            Dim GoAhead As Boolean = True
            Select Case Flag
                Case 1
                    ' Flag 1 is the whole financial year. For example, FinYear 2015 gives
                    ' "01/04/2015 To 31/03/2016". Flag 2 is the first half and Flag 3 the second
                    ' half, or the first and second quarters for FinYear 2012 with SetupArr(3) at
                    ' 2 or less. Other flags leave the period text empty.
                    PerStr = "01/04/" & Transform(FinYear, "9999") & " To 31/03/" & Transform(FinYear + 1, "9999")
                Case 2
                    PerStr = "01/04/" & Transform(FinYear, "9999") & " To " & IIf(FinYear = 2012 And SetupArr(3) <= 2, "30/06/", "30/09/") & Transform(FinYear, "9999")
                Case 3
                    PerStr = IIf(FinYear = 2012 And SetupArr(3) <= 2, "01/07/" & Transform(FinYear, "9999") & " To 30/09/" & Transform(FinYear, "9999"), "01/10/" & Transform(FinYear, "9999") & " To 31/03/" & Transform(FinYear + 1, "9999"))
            End Select
            ' Flags 4 and 5 can select rows in the loop below, but they print an empty period here
            ' because the Select above has no case for them.
            PLine(padcentre("(For the period from " & PerStr & ")", 78) & BoldOff, False)
            ' RetArr(0) is always the period string, ahead of any row arrays.
            RetArr.Add(PerStr)
            ' The rules and header are 136 characters wide, the same width as the closing
            ' Replicate lines.
            PLine(CompOn & _
"========================================================================================================================================" & CompOff, False)
            PLine(CompOn & _
"Sr  Date and Document          Detail of input                  |  Detail of Tax                                                        " & CompOff, False)
            PLine(CompOn & _
"No. No.                        service provider                 +-----------------------------+----------+---------- Service Tax -------" & CompOff, False)
            PLine(CompOn & _
"                               ST Reg. No./                     |  Description                |    Value |   Service Education     Total" & CompOff, False)
            PLine(CompOn & _
"                               Address                          |                             |          |       Tax +SHE Cess       Tax" & CompOff, False)
            PLine(CompOn & _
"----------------------------------------------------------------+-----------------------------+----------+------------------------------" & CompOff, False)
            Dim j As Integer = 0
            Dim RegNo As String = ""
            Dim Servnam As String = ""
            Dim Sline As String = ""
            ' Slots 1 to 4 hold the running totals: 1 is value, 2 is ICr, 3 is TaxVal and 4 is
            ' cess. They are printed in the order 1, 3, 4, 2 to follow the column order.
            ReDim Preserve TotArr(6)
            afill(TotArr, 0, 0)
            StructAss.dr = StructAss.cmd.ExecuteReader
            While StructAss.dr.Read
                ' An exception anywhere in a row abandons the rest of that row without stopping
                ' the loop. Lines already printed and totals already added for that row stay as
                ' they are.
                Try
                    ' For FinYear 2012 with SetupArr(3) at 2 or less, flags 2 to 4 pick quarters
                    ' (Apr-Jun, Jul-Sep, Oct-Dec) and flag 5 picks Jan-Mar. Otherwise flag 2 is
                    ' Apr-Sep and flag 3 is Oct-Mar. Flag 1 always passes.
                    If FinYear = 2012 And SetupArr(3) <= 2 Then
                        GoAhead = (Flag = 1) Or (Flag = 2 And (GetMon(StructAss.dr!Date, True) >= 4 And GetMon(StructAss.dr!Date, True) <= 6)) Or _
                        (Flag = 3 And (GetMon(StructAss.dr!Date, True) >= 7 And GetMon(StructAss.dr!Date, True) <= 9)) Or _
                        (Flag = 4 And (GetMon(StructAss.dr!Date, True) >= 10 And GetMon(StructAss.dr!Date, True) <= 12)) Or _
                        (Flag = 5 And (GetMon(StructAss.dr!Date, True) < 4))
                    Else
                        GoAhead = (Flag = 1) Or (Flag = 2 And (GetMon(StructAss.dr!Date, True) >= 4 And GetMon(StructAss.dr!Date, True) <= 9)) Or _
                        (Flag = 3 And ((GetMon(StructAss.dr!Date, True) < 4 Or GetMon(StructAss.dr!Date, True) > 9)))
                    End If
                    If GoAhead Then
                        RegNo = StructAss.dr!RegNo
                        ' The serial is j + 1, so it counts only rows that passed the period
                        ' filter. The padding widths of 4, 15, 33 and 29 line the fields up under
                        ' the header columns.
                        Sline = padright(j + 1, 4, " ")
                        Sline = Sline & SetDateInShowFormat(StructAss.dr!Date) & "-" & padright(StructAss.dr!DocNo, 15, " ") & " "
                        Sline = Sline & padright(RegNo, 33, " ") & " "
                        ' The service name comes from the PAY table on StructSM.con, not on the
                        ' connection being read.
                        Servnam = GetValue(StructSM.con, "SELECT NAME FROM PAY WHERE TABID = " & StructAss.dr!ISERV, True)
                        Sline = Sline & padright(Servnam, 29, " ")
                        Sline = Sline & TrForm(StructAss.dr!IVal, "9999999999 ", 2)
                        Sline = Sline & TrForm(StructAss.dr!TaxVal, "99999999999", 2)
                        ' From FinYear 2016 the cess column also includes CNCess and KCCVAL,
                        ' matching the cess total added further down.
                        If FinYear >= 2016 Then
                            Sline = Sline & TrForm(StructAss.dr!CessVal + StructAss.dr!SHEVal + StructAss.dr!CNCess + StructAss.dr!KCCVAL, "9999999999", 2)
                        Else
                            Sline = Sline & TrForm(StructAss.dr!CessVal + StructAss.dr!SHEVal, "9999999999", 2)
                        End If
                        Sline = Sline & TrForm(StructAss.dr!ICr, "9999999999", 2)
                        PLine(CompOn & Sline & CompOff, False)
                        ' The reg no, name and address are joined with "<br>" only between
                        ' non-blank parts. For example, RegNo "AB1" with Name "X" and a blank
                        ' address gives "AB1<br>X".
                        Dim TeStr As String = RegNo
                        If Not empty(StructAss.dr!Name.ToString) Then
                            TeStr = TeStr + (IIf(TeStr.Trim <> "" And StructAss.dr!Name.ToString.Trim <> "", "<br>", "") & StructAss.dr!Name)
                        End If
                        If Not empty(StructAss.dr!IAddr.ToString) Then
                            TeStr = TeStr + (IIf(TeStr.Trim <> "" And StructAss.dr!IAddr.ToString.Trim <> "", "<br>", "") & StructAss.dr!IAddr)
                        End If
                        Dim TeArr()
                        If FinYear >= 2016 Then
                            ' Each row array follows the printed column order: serial, date-docno,
                            ' reg/name/address, service, value, service tax, cess, total tax.
                            TeArr = New String() _
                        {Transform(j + 1, "999 "), SetDateInShowFormat(StructAss.dr!Date) + "-" + StructAss.dr!DocNo, _
                         TeStr, Servnam, TrForm(StructAss.dr!IVal, "999999999 ", 2), TrForm(StructAss.dr!TaxVal, "9999999999", 2), _
                         TrForm(StructAss.dr!CessVal + StructAss.dr!SHEVal + StructAss.dr!CNCess + StructAss.dr!KCCVAL, "9999999999", 2), TrForm(StructAss.dr!ICr, "9999999999", 2)}
                        Else
                            TeArr = New String() _
                        {Transform(j + 1, "999 "), SetDateInShowFormat(StructAss.dr!Date) + "-" + StructAss.dr!DocNo, _
                         TeStr, Servnam, TrForm(StructAss.dr!IVal, "999999999 ", 2), TrForm(StructAss.dr!TaxVal, "9999999999", 2), _
                         TrForm(StructAss.dr!CessVal + StructAss.dr!SHEVal, "9999999999", 2), TrForm(StructAss.dr!ICr, "9999999999", 2)}
                        End If
                        RetArr.Add(TeArr)
                        If Not empty(StructAss.dr!Name.ToString) Then
                            ' The indent of 31 spaces is the width of "Sr  Date and Document" plus
                            ' its padding, so the name sits under the "Detail of input service
                            ' provider" column.
                            PLine(CompOn & Space(31) & StructAss.dr!Name & CompOff, False)
                        End If
                        If Not empty(StructAss.dr!IAddr.ToString) Then
                            Dim TeArray()
                            ' NewGetLnArr splits the address into lines, and each line is printed
                            ' at the same 31-space indent as the name.
                            TeArray = NewGetLnArr(StructAss.dr!IAddr, 0, 50, True, False, False)
                            For i = 0 To TeArray.Length - 1
                                PLine(CompOn & Space(31) & TeArray(i) & CompOff, False)
                            Next
                        End If
                        ' j and the totals advance only after the row's lines were printed and its
                        ' array added, so serials stay consecutive.
                        j = j + 1
                        TotArr(1) = TotArr(1) + StructAss.dr!IVal
                        TotArr(2) = TotArr(2) + StructAss.dr!ICr
                        TotArr(3) = TotArr(3) + StructAss.dr!TaxVal
                        ' Before 2016 the cess total is cess plus SHE only, the same sum printed
                        ' in the row's cess column.
                        TotArr(4) = TotArr(4) + (StructAss.dr!CessVal + StructAss.dr!SHEVal)
                        Try
                            ' From FinYear 2016, CNCess and KCCVAL are added whenever they can be
                            ' read. If the addition throws, the cess total keeps only cess
                            ' and SHE for that row.
                            If FinYear >= 2016 Then TotArr(4) = TotArr(4) + (StructAss.dr!CNCess + StructAss.dr!KCCVAL)
                        Catch
                        End Try
                    End If
                Catch
                End Try
            End While
            StructAss.dr.Close()
            ' In this mode the printed total line and closing rules are skipped. The caller gets
            ' RetArr with a total row laid out like the row arrays: blanks, "Total", then value,
            ' tax, cess and total tax.
            If SpecPrnt Then
                Dim TotRow() As Object = {"", "", "", "Total", TrForm(TotArr(1), "999999999 ", 2), TrForm(TotArr(3), "99999999999", 2), TrForm(TotArr(4), "9999999999", 2), TrForm(TotArr(2), "9999999999", 2)}
                RetArr.Add(TotRow)
                Return RetArr
            End If
            PLine(CompOn & Replicate("-", 136) & CompOff, False)
            ' "    TOTAL " is 10 characters, and 81 spaces bring the line to 91. The value total
            ' therefore starts 91 characters in and uses a wider picture than the row lines.
            Sline = "    TOTAL " & Space(81)
            Sline = Sline & TrForm(TotArr(1), "9999999999999 ", 2)
            Sline = Sline & TrForm(TotArr(3), "99999999999", 2)
            Sline = Sline & TrForm(TotArr(4), "9999999999", 2)
            Sline = Sline & TrForm(TotArr(2), "9999999999", 2)
            PLine(CompOn & Sline & CompOff, False)
            PLine(CompOn & Replicate("=", 136) & CompOff, False)
            PLine("", False)
        End If
        ' Without SpecPrnt, RetArr holds the period and the row arrays but no total row.
        Return RetArr
    End Function
End Module
