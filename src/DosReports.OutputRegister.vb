' Prints an output service or reverse charge register to the text printer through PLine and
' collects the same rows as arrays of formatted strings for other output. PrnOputDet checks that
' OPUTDET has rows for the requested RCM value, then prints a title, a period line and column
' headings. It reads the rows in date order and keeps those whose month fits Flag. Each kept row
' is printed, added to the result list and added to ten running totals. The totals end either as a
' final array in the list when SpecPrnt is set, or as a printed total line.
Imports myNTOOL.ExcelTool
Imports myNTOOL.myReportClass
Imports myNTOOL.imsTools
Imports Microsoft.Office.Interop.Excel
Imports System.Runtime.InteropServices
Imports System.Drawing.Printing
Imports myNTOOL.imsTools.DateToWords
Imports myNTOOL.myReportClass.ReportClass
Imports System.Data.OleDb
Imports System.Data.SqlClient


Partial Module DosReports

	''' <summary>
	''' Any RCM other than 0 selects the narrower reverse charge layout. The result list starts with
	''' the period string, then holds one 14-element Object array of strings per kept row, plus a
	''' total array when SpecPrnt is True.
	''' </summary>
	Public Function PrnOputDet(ByVal RCM As Integer, ByVal Flag As Integer, Optional ByVal SpecPrnt As Boolean = False) As Object
		Dim OpArr As New ArrayList
		Dim IsItPrn As Boolean
		Dim PeriodS As String, ServNm As String
		Dim TRate, CESS, HCESS, TotalGtot, TSerTax, TInputs, Recno, PrnCnt, RvrsDX, PrnLine, Tot As Object
		'RvrsDX=TRUE for Pay what is Reversed
		If Val(Tool.GetValue(Tool.StructAss.con, "SELECT COUNT(TABID) FROM OPUTDET WHERE [RCM] = " & RCM, True)) <= 0 Then Return OpArr
		RvrsDX = False
		' The command is only built here; it runs at the ExecuteReader call below, after the
		' headings are printed.
		Tool.StructAss.cmd = New OleDbCommand("SELECT * FROM OPUTDET WHERE [RCM] = " & RCM & " ORDER BY DATE", Tool.StructAss.con)
		If RCM = 0 Then
			' With DwidthOn set, the title is centred in 39 columns instead of 78, half the normal
			' width.
			If Not Tool.empty(Tool.DwidthOn) Then
				Call PLine(Tool.DwidthOn & Tool.Boldon & Tool.padcentre("OUTPUT SERVICE DETAIL", 39) & Tool.BoldOff & Tool.DwidthOff, False)
			Else
				Call PLine(Tool.Boldon & Tool.padcentre("OUTPUT SERVICE DETAIL", 78) & Tool.BoldOff, False)
			End If
		Else
			If Not Tool.empty(Tool.DwidthOn) Then
				Call PLine(Tool.DwidthOn & Tool.Boldon & Tool.padcentre("REVERSE CHARGE DETAIL", 39) & Tool.BoldOff & Tool.DwidthOff, False)
			Else
				Call PLine(Tool.Boldon & Tool.padcentre("REVERSE CHARGE DETAIL", 78) & Tool.BoldOff, False)
			End If
		End If
		PeriodS = ""
		IsItPrn = True
		' The period comes from FinYear. For example, FinYear 2014 with Flag 3 gives "01/10/2014
		' To 31/03/2015". Flags other than 1 to 3 leave PeriodS empty, although the row filter
		' below still accepts Flag 4 and 5 in one case.
		Select Case Flag
			Case 1
				PeriodS = "01/04/" & Transform(Tool.FinYear, "9999") & " To 31/03/" & Transform(Tool.FinYear + 1, "9999")
			Case 2
				PeriodS = "01/04/" & Transform(Tool.FinYear, "9999") & " To 30/09/" & Transform(Tool.FinYear, "9999")
			Case 3
				PeriodS = "01/10/" & Transform(Tool.FinYear, "9999") & " To 31/03/" & Transform(Tool.FinYear + 1, "9999")
		End Select
		Call PLine(Tool.padcentre("(For the period from " & PeriodS & ")", 78) & Tool.BoldOff, False)
		' The period is always the first entry of the returned list, ahead of any row arrays.
		Call OpArr.Add(PeriodS)

		If RCM = 0 Then
			' The 146-character rules here and the 104-character rules in the other layout match
			' the widths used for the closing rules after the total line.
			Call PLine(Tool.CompOn & "==================================================================================================================================================" & Tool.CompOff, False)
			Call PLine(Tool.CompOn & "Sr  Date and Document  Party      Service         Total    Export  Exempted   Advance     Other |  Taxable | Service Education     Total   Advance" & Tool.CompOff, False)
			Call PLine(Tool.CompOn & "    No.                Name       Category       Amount                     (earlier)           |   Amount |     Tax +SHE Cess       Tax (current)" & Tool.CompOff, False)
			Call PLine(Tool.CompOn & "------------------------------------------------------------------------------------------------+----------+--------------------------------------" & Tool.CompOff, False)
		Else
			Call PLine(Tool.CompOn & "========================================================================================================" & Tool.CompOff, False)
			Call PLine(Tool.CompOn & "Sr  Date and Document  Party      Service         Total    % of |  Taxable | Service Education     Total" & Tool.CompOff, False)
			Call PLine(Tool.CompOn & "    No.                Name       Category       Amount     RCM |   Amount |     Tax +SHE Cess       Tax" & Tool.CompOff, False)
			Call PLine(Tool.CompOn & "----------------------------------------------------------------+----------+----------------------------" & Tool.CompOff, False)
		End If
		Recno = 0 : ServNm = ""
		' Tot starts as an Object, so ReDim Preserve turns it into an 11-slot array. Slot 0 stays
		' unused and slots 1 to 10 hold the column totals.
		ReDim Preserve Tot(10) : Call Tool.afill(Tot, 0, 0)
		Tool.StructAss.dr = Tool.StructAss.cmd.ExecuteReader
		While Tool.StructAss.dr.Read
			' An exception anywhere in a row drops the rest of that row's work. Such a row can be
			' printed or listed without being counted in Recno or Tot.
			Try
				If Tool.FinYear = 2012 And Tool.SetupArr(3) <= 2 Then
					' Under this FinYear and SetupArr(3) condition, Flags 2, 3 and 4 pick the
					' April–June, July–September and October–December quarters, and Flag 5 picks
					' October–March. For example, an August row prints for Flag 3 here but for
					' Flag 2 under the half-year rule below.
					IsItPrn = (Flag = 1) Or (Flag = 2 And GetMon(Tool.StructAss.dr("Date"), True) >= 4 And GetMon(Tool.StructAss.dr("Date"), True) <= 6) Or (Flag = 3 And GetMon(Tool.StructAss.dr("Date"), True) >= 7 And GetMon(Tool.StructAss.dr("Date"), True) <= 9) Or (Flag = 4 And GetMon(Tool.StructAss.dr("Date"), True) >= 10 And GetMon(Tool.StructAss.dr("Date"), True) <= 12) Or (Flag = 5 And (GetMon(Tool.StructAss.dr("Date"), True) < 4 Or 9 < GetMon(Tool.StructAss.dr("Date"), True)))
				Else
					' Otherwise only three flags apply: 1 for the whole year, 2 for
					' April–September and 3 for October–March. Any other Flag prints no rows.
					IsItPrn = (Flag = 1) Or (Flag = 2 And GetMon(Tool.StructAss.dr("Date"), True) >= 4 And GetMon(Tool.StructAss.dr("Date"), True) <= 9) Or (Flag = 3 And (GetMon(Tool.StructAss.dr("Date"), True) < 4 Or 9 < GetMon(Tool.StructAss.dr("Date"), True)))
				End If
				If IsItPrn Then
					' Recno counts only kept rows, so serial numbers stay consecutive after
					' filtering.
					PrnLine = Tool.padright(Recno + 1, 4, " "c)
					PrnLine = PrnLine + (SetDateInShowFormat(Tool.StructAss.dr("Date")) & "-" & Tool.padright(Tool.StructAss.dr("DocNo"), 7, " "c) & " ")
					PrnLine = PrnLine + (Tool.padright(Tool.StructAss.dr("Name").ToString, 10, " "c) & " ")
					' The service name comes from PAY through the StructSM connection, not the
					' OPUTDET connection.
					ServNm = Tool.GetValue(Tool.StructSM.con, "SELECT NAME FROM PAY WHERE TABID = " & Tool.StructAss.dr("ISERV"), True)
					PrnLine = PrnLine + Tool.padright(ServNm, 10, " "c)
					' In the reverse charge layout, EXPORT fills the "% of RCM" column in a
					' percentage format. The exempted, advance and other-deduction columns are
					' left out.
					If RCM = 0 Then
						PrnLine = PrnLine + TrForm(Tool.StructAss.dr("TOTAMT"), "9999999999 ", 2)
						PrnLine = PrnLine + TrForm(Tool.StructAss.dr("EXPORT"), "999999999 ", 2)
						PrnLine = PrnLine + TrForm(Tool.StructAss.dr("EXEMPTED"), "999999999 ", 2)
						PrnLine = PrnLine + TrForm(Tool.StructAss.dr("ADVANCE"), "999999999 ", 2)
						PrnLine = PrnLine + TrForm(Tool.StructAss.dr("OTHRDED"), "999999999 ", 2)
					Else
						PrnLine = PrnLine + TrForm(Tool.StructAss.dr("TOTAMT"), "9999999999 ", 2)
						PrnLine = PrnLine + TrForm(Tool.StructAss.dr("EXPORT"), "   99.99", 2)
					End If
					PrnLine = PrnLine + TrForm(Tool.StructAss.dr("TAXABLEAMT"), "9999999999 ", 2)
					PrnLine = PrnLine + TrForm(Tool.StructAss.dr("TAXVAL"), "9999999999", 2) 'Service Tax Amount
					' From FinYear 2016 on, KCCVAL is added into the cess column as well.
					If Tool.FinYear >= 2016 Then
						PrnLine = PrnLine + TrForm(Tool.StructAss.dr("CESSVAL") + Tool.StructAss.dr("SHEVal") + Tool.StructAss.dr("CNCess") + Tool.StructAss.dr("KCCVAL"), "9999999999", 2) 'Education Cess Amount
					Else
						PrnLine = PrnLine + TrForm(Tool.StructAss.dr("CESSVAL") + Tool.StructAss.dr("SHEVal") + Tool.StructAss.dr("CNCess"), "9999999999", 2) 'Education Cess Amount
					End If
					PrnLine = PrnLine + TrForm(Tool.StructAss.dr("TOTTAX"), "9999999999", 2)
					PrnLine = PrnLine + TrForm(Tool.StructAss.dr("CURRADV"), "999999999", 2)
					Call PLine(Tool.CompOn + PrnLine + Tool.CompOff, False)
					If Tool.FinYear >= 2016 Then
						' The list entry always carries all 14 columns, deduction columns
						' included, even in the reverse charge layout. Its widths differ slightly
						' from the printed line.
						OpArr.Add(New Object() {Transform(Recno + 1, "999 "), SetDateInShowFormat(Tool.StructAss.dr("Date")) + "-" + Tool.StructAss.dr("DocNo"), Tool.StructAss.dr("Name").ToString,
						                 ServNm, TrForm(Tool.StructAss.dr("TOTAMT"), "999999999 ", 2), TrForm(Tool.StructAss.dr("EXPORT"), IIf(RCM = 0, "999999999 ", "   99.99"), 2),
						                 TrForm(Tool.StructAss.dr("Exempted"), "999999999 ", 2), TrForm(Tool.StructAss.dr("ADVANCE"), "999999999 ", 2), TrForm(Tool.StructAss.dr("OthrDed"), "999999999 ", 2),
						                 TrForm(Tool.StructAss.dr("TAXABLEAMT"), "999999999 ", 2), TrForm(Tool.StructAss.dr("TaxVal"), "9999999999", 2), TrForm(Tool.StructAss.dr("CessVal") + Tool.StructAss.dr("SHEVal") + Tool.StructAss.dr("CNCess") + Tool.StructAss.dr("KCCVAL"), "9999999999", 2),
						                 TrForm(Tool.StructAss.dr("TOTTAX"), "9999999999", 2), TrForm(Tool.StructAss.dr("CURRADV"), "999999999 ", 2)})
					Else
						OpArr.Add(New Object() {Transform(Recno + 1, "999 "), SetDateInShowFormat(Tool.StructAss.dr("Date")) + "-" + Tool.StructAss.dr("DocNo"), Tool.StructAss.dr("Name").ToString,
						                 ServNm, TrForm(Tool.StructAss.dr("TOTAMT"), "999999999 ", 2), TrForm(Tool.StructAss.dr("EXPORT"), IIf(RCM = 0, "999999999 ", "   99.99"), 2),
						                 TrForm(Tool.StructAss.dr("Exempted"), "999999999 ", 2), TrForm(Tool.StructAss.dr("ADVANCE"), "999999999 ", 2), TrForm(Tool.StructAss.dr("OthrDed"), "999999999 ", 2),
						                 TrForm(Tool.StructAss.dr("TAXABLEAMT"), "999999999 ", 2), TrForm(Tool.StructAss.dr("TaxVal"), "9999999999", 2), TrForm(Tool.StructAss.dr("CessVal") + Tool.StructAss.dr("SHEVal") + Tool.StructAss.dr("CNCess"), "9999999999", 2),
						                 TrForm(Tool.StructAss.dr("TOTTAX"), "9999999999", 2), TrForm(Tool.StructAss.dr("CURRADV"), "999999999", 2)})
					End If
					' Recno is incremented only after the row is printed and listed, so its value
					' before the increment gives the row number.
					Recno = Recno + 1
					Tot(1) += Tool.StructAss.dr("TOTAMT")
					Tot(2) += Tool.StructAss.dr("EXPORT")
					Tot(3) += Tool.StructAss.dr("Exempted")
					Tot(4) += Tool.StructAss.dr("ADVANCE")
					Tot(5) += Tool.StructAss.dr("OthrDed")
					Tot(6) += Tool.StructAss.dr("TAXABLEAMT")
					Tot(7) += Tool.StructAss.dr("TaxVal")
					' The base cess sum excludes KCCVAL. That value is added under its own Try, so
					' a failure on it only leaves it out of the total.
					Tot(8) += Tool.StructAss.dr("CessVal") + Tool.StructAss.dr("SHEVal") + Tool.StructAss.dr("CNCess")
					Tot(9) += Tool.StructAss.dr("TOTTAX")
					Tot(10) += Tool.StructAss.dr("CURRADV")
					If Tool.FinYear >= 2016 Then
						Try : Tot(8) += Tool.StructAss.dr("KCCVAL") : Catch : End Try
					End If
				End If
			Catch : End Try
		End While
		' With SpecPrnt set, the total array is appended with "Total" in the service name slot.
		' The function then returns before printing the total line and closing rules.
		If SpecPrnt Then
			OpArr.Add(New Object() {"", "", "", "Total", TrForm(Tot(1), "9999999999 ", 2), TrForm(Tot(2), "999999999 ", 2),
			 TrForm(Tot(3), "999999999 ", 2), TrForm(Tot(4), "999999999 ", 2), TrForm(Tot(5), "999999999 ", 2),
			 TrForm(Tot(6), "9999999999 ", 2), TrForm(Tot(7), "99999999999", 2), TrForm(Tot(8), "9999999999", 2),
			 TrForm(Tot(9), "9999999999", 2), TrForm(Tot(10), "9999999999", 2)})
			Return OpArr
		End If
		Call PLine(Tool.CompOn & Tool.Replicate("-"c, IIf(RCM = 0, 146, 104)) & Tool.CompOff, False)
		' The label is padded with spaces so the first total falls under the amount columns.
		PrnLine = "    TOTAL " & Space(34)
		If RCM = 0 Then
			PrnLine = PrnLine + TrForm(Tot(1), "9999999999 ", 2) 'Gross Total
			PrnLine = PrnLine + TrForm(Tot(2), "999999999 ", 2)
			PrnLine = PrnLine + TrForm(Tot(3), "999999999 ", 2)
			PrnLine = PrnLine + TrForm(Tot(4), "999999999 ", 2)
			PrnLine = PrnLine + TrForm(Tot(5), "999999999 ", 2)
		Else
			PrnLine = PrnLine + TrForm(Tot(1), "9999999999 ", 2)
			' The percentage column is not summed, so eight blanks keep the following totals
			' aligned.
			PrnLine = PrnLine + Space(8)
		End If
		PrnLine = PrnLine + TrForm(Tot(6), "9999999999 ", 2) 'Taxable Amount
		PrnLine = PrnLine + TrForm(Tot(7), "999999999 ", 2) 'ST Amount
		PrnLine = PrnLine + TrForm(Tot(8), "999999999 ", 2) 'Cess Amount
		PrnLine = PrnLine + TrForm(Tot(9), "999999999 ", 2) 'Tax amount
		' The current advance total appears only in the output layout, matching its extra heading
		' column.
		If RCM = 0 Then PrnLine = PrnLine + TrForm(Tot(10), "999999999 ", 2) 'CurrentAdvance Amount
		Call PLine(Tool.CompOn + PrnLine + Tool.CompOff, False)

		Call PLine(Tool.CompOn & Tool.Replicate("="c, IIf(RCM = 0, 146, 104)) & Tool.CompOff, False)
		' A blank line ends the section.
		Call PLine("", False)
		Return OpArr
	End Function


End Module
