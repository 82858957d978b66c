' Builds two HTML service-tax reports from the assessee's OPUT, CRED and Chal tables over the
' shared StructAss connection. Spec_SummaryReport asks for a half year and a monthly or quarterly
' layout. It sums table rows into a grid with one row per month and row 7 for totals, works out
' the balance columns, and fills ?name? placeholders in a template from BLANKRETPATH.
' Spec_STaxGlobalPrint writes a full-year table directly as HTML. Both reuse StructAss.cmd and
' StructAss.dr one query after another, disposing each reader before the next opens, and set
' PrntFlName on success.
Imports System.Data.OleDb
Imports myNTOOL.imsTools.ToolModule
Partial Module SpecialRep

    Public Function Spec_SummaryReport() As String
        Dim ResText As String = ""
        Try
            ' Rcr holds the challan text for each row. YrlyArr rows 1-6 are the six months of the
            ' chosen half and row 7 is the total; columns 1-32 are the figures written into the
            ' template, and index 0 is not used.
            Dim Rcr(,) As String, RepPeriod As Integer, Altmon As Integer, Which As String
            Dim TrnMon As String = ""
            Dim YrlyArr(7, 32) As Double, Col As Integer, CredDet As Object

            ReDim Rcr(6, 1)
            Altmon = 1 : Col = 1
            ' Any answer other than 2 is treated as April-September. This includes a cancelled
            ' box, where Val("") gives 0.
            RepPeriod = Val(InputBox("Period for Summary Report" & vbCrLf & "Enter '1' for April-September" & vbCrLf _
            & "Enter '2' for October-March", , 1))
            ' Which keeps Val's result as text, so typing 2 (or 2.0) gives "2", and any other
            ' entry picks the monthly template.
            Which = Val(InputBox("Report Type" & vbCrLf & "Enter '1' for Monthly Report" & vbCrLf _
            & "Enter '2' for Quarterly Report", , 1))
            ' Resets shared module state; none of these values is read again in this function.
            FileStr = ""
            Crow = 0 : Page = 1
            ' Shared by the OPUT and CRED queries. Period 2 selects MONTH 7-12 and any other
            ' period selects MONTH 1-6, so month positions run in financial-year order.
            TrnMon = " WHERE MONTH >=" & IIf(RepPeriod = 2, "7", "1") & " AND MONTH <=" & IIf(RepPeriod = 2, "12", "6") & " ORDER BY [MONTH]"
            StructAss.cmd = New OleDbCommand("SELECT * FROM OPUT" & TrnMon, StructAss.con)
            StructAss.dr = StructAss.cmd.ExecuteReader
            Try
            Do While StructAss.dr.Read
                ' Folds the selected months onto rows 1-6. For example, MONTH 9 gives 9 - 6 = 3,
                ' and MONTH 3 stays 3.
                Altmon = StructAss.dr("MONTH") - IIf(StructAss.dr("MONTH") > 6, 6, 0)
                YrlyArr(Altmon, 1) = YrlyArr(Altmon, 1) + Val(StructAss.dr("TAXSERV").ToString)
                YrlyArr(Altmon, 2) = YrlyArr(Altmon, 2) + Val(StructAss.dr("ABVAL").ToString)
                ' If the REVDED column cannot be read, the Try leaves column 32 unchanged and the
                ' loop goes on.
                Try : YrlyArr(Altmon, 32) = YrlyArr(Altmon, 32) + Val(StructAss.dr("REVDED").ToString) : Catch : End Try
                YrlyArr(Altmon, 3) = YrlyArr(Altmon, 3) + Val(StructAss.dr("NETRCV").ToString)
                YrlyArr(Altmon, 4) = YrlyArr(Altmon, 4) + Val(StructAss.dr("TPAY").ToString)
            Loop
            Finally
                DisposeCmd(StructAss.cmd, StructAss.dr)
            End Try

            StructAss.cmd = New OleDbCommand("SELECT * FROM CRED" & TrnMon, StructAss.con)
            StructAss.dr = StructAss.cmd.ExecuteReader
            Try
            Do While StructAss.dr.Read
                Altmon = StructAss.dr("MONTH") - IIf(StructAss.dr("MONTH") > 6, 6, 0)
                Try
                    ' Adds the four credit totals when KCCTOT exists. If that read throws, the
                    ' Catch adds only the first three.
                    YrlyArr(Altmon, 6) = YrlyArr(Altmon, 6) + (Val(StructAss.dr("CTot").ToString) + Val(StructAss.dr("ETot").ToString) + Val(StructAss.dr("SHETot").ToString) + Val(StructAss.dr("KCCTOT").ToString()))
                Catch
                    YrlyArr(Altmon, 6) = YrlyArr(Altmon, 6) + (Val(StructAss.dr("CTot").ToString) + Val(StructAss.dr("ETot").ToString) + Val(StructAss.dr("SHETot").ToString))
                End Try
                ' Adds the month's running column 6 to column 7 once per record. Both branches
                ' below later overwrite column 7 for the rows they print.
                YrlyArr(Altmon, 7) = YrlyArr(Altmon, 7) + YrlyArr(Altmon, 6)
            Loop
            Finally
                DisposeCmd(StructAss.cmd, StructAss.dr)
            End Try

            ' Runs only after the OPUT and CRED readers are done. From here on it changes the
            ' filter for Chal alone: a quarterly assessee's MONTH is a quarter number, so period 2
            ' takes quarters 3-4 and any other period takes quarters 1-2.
            If AssRetType = enm_AssRetType.Quarterly_Assessee Then TrnMon = " WHERE MONTH >=" & IIf(RepPeriod = 2, "3", "1") & " AND MONTH <=" & IIf(RepPeriod = 2, "4", "2") & " ORDER BY [MONTH]"
            UpdtDBNullField(StructAss.con, "Chal")
            Dim cmdds As New OleDbCommand("SELECT * FROM Chal " & TrnMon, StructAss.con), drrds As OleDbDataReader = cmdds.ExecuteReader
            Do While drrds.Read
                Try
                    ' A quarterly row goes to row 4 for quarter 2 or 4, and to row 1 otherwise.
                    ' These rows are the first months of the two quarters, which the quarterly
                    ' layout later sums as rows 1-3 and 4-6.
                    If AssRetType = enm_AssRetType.Quarterly_Assessee Then Altmon = IIf((drrds("MONTH") = 2) Or (drrds("MONTH") = 4), 4, 1) Else Altmon = drrds("MONTH") - IIf(drrds("MONTH") > 6, 6, 0)
                    ' Tries to include KCCCRED. If that field fails, it adds the sum of the three
                    ' older credit fields instead.
                    Try : YrlyArr(Altmon, 8) = YrlyArr(Altmon, 8) + Val(drrds("TAXCRED") + drrds("CESSCRED") + drrds("HSECRED") + drrds("KCCCRED")) : _
                    Catch : YrlyArr(Altmon, 8) = YrlyArr(Altmon, 8) + Val(drrds("TAXCRED") + drrds("CESSCRED") + drrds("HSECRED")) : End Try
                    YrlyArr(Altmon, 9) = YrlyArr(Altmon, 9) + Val(drrds("TAXCREDEC").ToString)
                    YrlyArr(Altmon, 10) = YrlyArr(Altmon, 10) + Val(drrds("TAXCREDSC").ToString)
                    YrlyArr(Altmon, 11) = YrlyArr(Altmon, 11) + Val(drrds("LTUST") + drrds("LTUEC") + drrds("LTUSHE"))
                    YrlyArr(Altmon, 12) = YrlyArr(Altmon, 12) + Val(drrds("INCGST") + drrds("INCGEC") + drrds("INCGSHE"))
                    YrlyArr(Altmon, 13) = YrlyArr(Altmon, 13) + Val(drrds("DUTYAMT").ToString)
                    YrlyArr(Altmon, 14) = YrlyArr(Altmon, 14) + Val(drrds("OTHPAIDST") + drrds("OTHPAIDEC") + drrds("OTHPAIDSHE"))
                    YrlyArr(Altmon, 31) = YrlyArr(Altmon, 31) + Val(drrds("R63STCR"))
                    ' Column 15 is reassigned, not added to, from the month's running totals.
                    ' After the month's last record it holds the sum of columns 8-14 and 31.
                    YrlyArr(Altmon, 15) = YrlyArr(Altmon, 8) + YrlyArr(Altmon, 9) + YrlyArr(Altmon, 10) + YrlyArr(Altmon, 11) + YrlyArr(Altmon, 12) _
                            + YrlyArr(Altmon, 13) + YrlyArr(Altmon, 14) + YrlyArr(Altmon, 31)
                    YrlyArr(Altmon, 17) = YrlyArr(Altmon, 17) + Val(drrds("ADVTAX") + drrds("ADVCESS") + drrds("ADVSHE"))
                    YrlyArr(Altmon, 18) = YrlyArr(Altmon, 18) + Val(drrds("ST63") + drrds("EC63") + drrds("HSE63"))
                    YrlyArr(Altmon, 19) = YrlyArr(Altmon, 19) + Val(drrds("ST63A") + drrds("EC63A") + drrds("HSE63A"))
                    YrlyArr(Altmon, 20) = YrlyArr(Altmon, 20) + Val(drrds("ST63C") + drrds("EDU63C") + drrds("SHE63C"))
                    YrlyArr(Altmon, 21) = YrlyArr(Altmon, 21) + Val(drrds("STBYBOOK") + drrds("EDUBYBOOK") + drrds("SHEBYBOOK"))
                    YrlyArr(Altmon, 23) = YrlyArr(Altmon, 23) + Val(drrds("TAXPAID") + drrds("CESSPAID") + drrds("HSE"))
                    YrlyArr(Altmon, 25) = YrlyArr(Altmon, 25) + Val(drrds("INTPAID") + drrds("INTPAIDEC") + drrds("INTPAIDSHE"))
                    YrlyArr(Altmon, 26) = YrlyArr(Altmon, 26) + Val(drrds("PENLAMT"))
                    YrlyArr(Altmon, 27) = YrlyArr(Altmon, 27) + Val(drrds("SEC73"))
                    YrlyArr(Altmon, 28) = YrlyArr(Altmon, 28) + Val(drrds("LATEFEE"))
                    YrlyArr(Altmon, 29) = YrlyArr(Altmon, 29) + Val(drrds("OTHPAID"))

                    ' The CC fields are optional. If one read fails, the additions before it in
                    ' this block stay and the rest are skipped.
                    Try
                        YrlyArr(Altmon, 17) = YrlyArr(Altmon, 17) + Val(drrds("CCADVTAX"))
                        YrlyArr(Altmon, 18) = YrlyArr(Altmon, 18) + Val(drrds("CC63"))
                        YrlyArr(Altmon, 19) = YrlyArr(Altmon, 19) + Val(drrds("CC63A"))
                        YrlyArr(Altmon, 21) = YrlyArr(Altmon, 21) + Val(drrds("CCBYBOOK"))
                        YrlyArr(Altmon, 23) = YrlyArr(Altmon, 23) + Val(drrds("CCPAID"))
                        YrlyArr(Altmon, 25) = YrlyArr(Altmon, 25) + Val(drrds("INTPAIDCC"))
                        YrlyArr(Altmon, 26) = YrlyArr(Altmon, 26) + Val(drrds("CCPENALTY"))
                    Catch
                    End Try

                    ' Works the same way for the KCC fields, independently of the CC block above.
                    Try
                        YrlyArr(Altmon, 17) = YrlyArr(Altmon, 17) + Val(drrds("KCCADVTAX"))
                        YrlyArr(Altmon, 18) = YrlyArr(Altmon, 18) + Val(drrds("KCC63"))
                        YrlyArr(Altmon, 19) = YrlyArr(Altmon, 19) + Val(drrds("KCC63A"))
                        YrlyArr(Altmon, 21) = YrlyArr(Altmon, 21) + Val(drrds("KCCBYBOOK"))
                        YrlyArr(Altmon, 23) = YrlyArr(Altmon, 23) + Val(drrds("KCCPAID"))
                        YrlyArr(Altmon, 25) = YrlyArr(Altmon, 25) + Val(drrds("KCCINTPAID"))
                        YrlyArr(Altmon, 26) = YrlyArr(Altmon, 26) + Val(drrds("KCCPENALTY"))
                    Catch
                    End Try
                    ' Takes characters 16-20 of CHALNO and the formatted challan date as one
                    ' "<br>"-terminated entry. Empty or "00000" numbers are left out.
                    If (Mid(drrds("CHALNO").ToString, 16, 5) <> "") And (Mid(drrds("CHALNO").ToString, 16, 5) <> "00000") Then _
                       Rcr(Altmon, 1) = Rcr(Altmon, 1) & Mid(drrds("CHALNO").ToString, 16, 5) & " " & _
                       SetDateInShowFormat(drrds("CHALDATE").ToString) & "<br>"
                Catch ex As Exception
                    ' An error on one Chal row shows a message and moves to the next row. Columns
                    ' already added for that row stay added.
                    MsgBox(Err.Description, MsgBoxStyle.Critical)
                End Try
            Loop
            DisposeCmd(cmdds, drrds)

            If Which = "2" Then
                ' The quarterly layout turns the six month rows into two quarter rows: row 1 for
                ' months 1-3, row 2 for months 4-6, plus the total row 7.
                ResText = My.Computer.FileSystem.ReadAllText(BLANKRETPATH & "\" & "QSUMMARY.Html")
                ' Period 2 spans two years, so March is labelled with FinYear + 1.
                ResText = ResText.Replace("?period?", IIf(RepPeriod = 2, "From October " & FinYear & " to March " & FinYear + 1, "From April " & FinYear & " to September " & FinYear))
                For Altmon = 1 To 6
                    ' Balance columns for each month are derived before the quarter sums, so the
                    ' quarter sums include them. Example: payable 1000 minus credit used 300 gives
                    ' 700 in column 16; less 100 of adjustments gives 600 in column 22; less 600
                    ' paid gives 0 in column 24.
                    YrlyArr(Altmon, 16) = YrlyArr(Altmon, 4) - YrlyArr(Altmon, 8)
                    YrlyArr(Altmon, 22) = YrlyArr(Altmon, 16) - (YrlyArr(Altmon, 17) + YrlyArr(Altmon, 18) + YrlyArr(Altmon, 19) + YrlyArr(Altmon, 20) + YrlyArr(Altmon, 21))
                    YrlyArr(Altmon, 24) = YrlyArr(Altmon, 22) - YrlyArr(Altmon, 23)
                    YrlyArr(Altmon, 30) = YrlyArr(Altmon, 24) + YrlyArr(Altmon, 25) - YrlyArr(Altmon, 26) - YrlyArr(Altmon, 27) - YrlyArr(Altmon, 28) - YrlyArr(Altmon, 29)
                Next
                For Col = 1 To 32
                    If Col = 5 Then
                        ' Column 5 comes from three PrntNCredADet calls (kinds "B", "E" and "S")
                        ' rather than from the tables. For each result, position 1 of its first
                        ' element goes to quarter row 1 and position 4 goes to row 2.
                        CredDet = PrntNCredADet(Nothing, AssId, IIf(RepPeriod = 2, 2, 1), 1, True, "B")
                        YrlyArr(1, 5) = CredDet(1)(1)
                        YrlyArr(2, 5) = CredDet(1)(4)

                        CredDet = PrntNCredADet(Nothing, AssId, IIf(RepPeriod = 2, 2, 1), 2, True, "E")
                        YrlyArr(1, 5) = YrlyArr(1, 5) + CredDet(1)(1)
                        YrlyArr(2, 5) = YrlyArr(2, 5) + CredDet(1)(4)
                        CredDet = PrntNCredADet(Nothing, AssId, IIf(RepPeriod = 2, 2, 1), 2, True, "S")
                        YrlyArr(1, 5) = YrlyArr(1, 5) + CredDet(1)(1)
                        YrlyArr(2, 5) = YrlyArr(2, 5) + CredDet(1)(4)
                        YrlyArr(7, Col) = YrlyArr(1, Col) + YrlyArr(2, Col)

                    ElseIf Col = 7 Then
                        ' Column 7 is column 5 plus column 6 for each quarter row and for the
                        ' total.
                        YrlyArr(1, Col) = YrlyArr(1, 5) + YrlyArr(1, 6)
                        YrlyArr(2, Col) = YrlyArr(2, 5) + YrlyArr(2, 6)
                        YrlyArr(7, Col) = YrlyArr(7, 5) + YrlyArr(7, 6)
                    Else
                        ' Row 1 must be summed before row 2 is overwritten, because row 1 reads
                        ' the old month-2 value.
                        YrlyArr(1, Col) = YrlyArr(1, Col) + YrlyArr(2, Col) + YrlyArr(3, Col)
                        YrlyArr(2, Col) = YrlyArr(4, Col) + YrlyArr(5, Col) + YrlyArr(6, Col)
                        YrlyArr(7, Col) = YrlyArr(1, Col) + YrlyArr(2, Col)
                    End If
                Next
                ' Joins each quarter's challan lists. "<br>" is added only in front of a month
                ' list that is not blank.
                Rcr(1, 1) = Rcr(1, 1) & IIf(Trim(Rcr(2, 1)) = "", "", "<br>") & Rcr(2, 1) & IIf(Trim(Rcr(3, 1)) = "", "", "<br>") & Rcr(3, 1)
                Rcr(2, 1) = Rcr(4, 1) & IIf(Trim(Rcr(5, 1)) = "", "", "<br>") & Rcr(5, 1) & IIf(Trim(Rcr(6, 1)) = "", "", "<br>") & Rcr(6, 1)
            Else
                ' The monthly layout keeps rows 1-6 as months and builds row 7 by adding each
                ' month into it.
                ResText = My.Computer.FileSystem.ReadAllText(BLANKRETPATH & "\" & "SUMMARY.Html")
                ResText = ResText.Replace("?period?", IIf(RepPeriod = 2, "From October " & FinYear & " to March " & FinYear + 1, "From April " & FinYear & " to September " & FinYear))
                For Altmon = 1 To 6
                    ' Derived the same way as in the quarterly branch. It runs before the column
                    ' loop, so these columns also reach the total row.
                    YrlyArr(Altmon, 16) = YrlyArr(Altmon, 4) - YrlyArr(Altmon, 8)
                    YrlyArr(Altmon, 22) = YrlyArr(Altmon, 16) - (YrlyArr(Altmon, 17) + YrlyArr(Altmon, 18) + YrlyArr(Altmon, 19) + YrlyArr(Altmon, 20) + YrlyArr(Altmon, 21))
                    YrlyArr(Altmon, 24) = YrlyArr(Altmon, 22) - YrlyArr(Altmon, 23)
                    YrlyArr(Altmon, 30) = YrlyArr(Altmon, 24) + YrlyArr(Altmon, 25) - YrlyArr(Altmon, 26) - YrlyArr(Altmon, 27) - YrlyArr(Altmon, 28) - YrlyArr(Altmon, 29)
                    For Col = 1 To 32
                        If Col = 5 Then
                            ' The three calls are repeated for each month, 18 calls in all, and
                            ' each month takes the result position equal to its row number.
                            CredDet = PrntNCredADet(Nothing, AssId, IIf(RepPeriod = 2, 2, 1), 1, True, "B")
                            YrlyArr(Altmon, 5) = CredDet(1)(Altmon)
                            CredDet = PrntNCredADet(Nothing, AssId, IIf(RepPeriod = 2, 2, 1), 2, True, "E")
                            YrlyArr(Altmon, 5) = YrlyArr(Altmon, 5) + CredDet(1)(Altmon)
                            CredDet = PrntNCredADet(Nothing, AssId, IIf(RepPeriod = 2, 2, 1), 2, True, "S")
                            YrlyArr(Altmon, 5) = YrlyArr(Altmon, 5) + CredDet(1)(Altmon)
                        ElseIf Col = 7 Then
                            YrlyArr(Altmon, Col) = YrlyArr(Altmon, 5) + YrlyArr(Altmon, 6)
                        Else
                            ' Columns 5 and 7 are not added into row 7 here. The line after the
                            ' branches sets them.
                            YrlyArr(7, Col) = YrlyArr(7, Col) + YrlyArr(Altmon, Col)
                        End If
                    Next
                Next
            End If

            ' In both layouts, the total's column 5 is taken from the first row, and its column 7
            ' is that value plus the total current credit.
            YrlyArr(7, 5) = YrlyArr(1, 5) : YrlyArr(7, 7) = YrlyArr(1, 5) + YrlyArr(7, 6)
            For Altmon = 1 To 7
                If Which = "2" Then
                    ' Period 2 adds 2; any other period gives Quarter-1 and 2.
                    ResText = ResText.Replace("?mon" & Altmon.ToString & "?", "Quarter-" & IIf(RepPeriod = 2, Altmon + 2, Altmon))
                ElseIf RepPeriod <> 2 Then
                    ' Period 1 row 1 gives MonthName(4), April, and row 6 gives September.
                    ResText = ResText.Replace("?mon" & Altmon.ToString & "?", MonthName(Altmon + 3))
                ElseIf Altmon > 3 Then
                    ' Period 2 rows 4-6 give January to March. For example, row 4 gives
                    ' MonthName(1).
                    ResText = ResText.Replace("?mon" & Altmon.ToString & "?", MonthName(Altmon - 3))
                Else
                    ' Period 2 rows 1-3 give October to December. For example, row 1 gives
                    ' MonthName(10).
                    ResText = ResText.Replace("?mon" & Altmon.ToString & "?", MonthName(Altmon + 9))
                End If
                ' Each placeholder is the row number wrapped in a column tag, such as ?ob3?. The
                ' Double value is written in its default text form.
                ResText = ResText.Replace("?ob" & Altmon & "?", YrlyArr(Altmon, 1))
                ResText = ResText.Replace("?oa" & Altmon & "?", YrlyArr(Altmon, 2))
                ResText = ResText.Replace("?ot" & Altmon & "?", YrlyArr(Altmon, 3))
                ResText = ResText.Replace("?otp" & Altmon & "?", YrlyArr(Altmon, 4))
                ResText = ResText.Replace("?ocr" & Altmon & "?", YrlyArr(Altmon, 5))
                ResText = ResText.Replace("?ccr" & Altmon & "?", YrlyArr(Altmon, 6))
                ResText = ResText.Replace("?tcr" & Altmon & "?", YrlyArr(Altmon, 7))
                ResText = ResText.Replace("?cu" & Altmon & "?", YrlyArr(Altmon, 8))
                ResText = ResText.Replace("?eu" & Altmon & "?", YrlyArr(Altmon, 9))
                ResText = ResText.Replace("?su" & Altmon & "?", YrlyArr(Altmon, 10))
                ResText = ResText.Replace("?ed" & Altmon & "?", YrlyArr(Altmon, 13))
                ResText = ResText.Replace("?il" & Altmon & "?", YrlyArr(Altmon, 11))
                ResText = ResText.Replace("?ic" & Altmon & "?", YrlyArr(Altmon, 12))
                ResText = ResText.Replace("?oc" & Altmon & "?", YrlyArr(Altmon, 14))
                ResText = ResText.Replace("?r6" & Altmon & "?", YrlyArr(Altmon, 31))
                ResText = ResText.Replace("?tcu" & Altmon & "?", YrlyArr(Altmon, 15))
                If Altmon = 7 Then
                    ' The balance columns 16, 22 and 24 are left blank in the total row.
                    ResText = ResText.Replace("?tu" & Altmon & "?", "")
                Else
                    ResText = ResText.Replace("?tu" & Altmon & "?", YrlyArr(Altmon, 16))
                End If
                ResText = ResText.Replace("?ac" & Altmon & "?", YrlyArr(Altmon, 17))
                ResText = ResText.Replace("?3a" & Altmon & "?", YrlyArr(Altmon, 18))
                ResText = ResText.Replace("?4a" & Altmon & "?", YrlyArr(Altmon, 19))
                ResText = ResText.Replace("?4c" & Altmon & "?", YrlyArr(Altmon, 20))
                ResText = ResText.Replace("?ba" & Altmon & "?", YrlyArr(Altmon, 21))
                If Altmon = 7 Then
                    ResText = ResText.Replace("?ta" & Altmon & "?", "")
                Else
                    ResText = ResText.Replace("?ta" & Altmon & "?", YrlyArr(Altmon, 22))
                End If
                ResText = ResText.Replace("?ca" & Altmon & "?", YrlyArr(Altmon, 23))
                If Altmon = 7 Then
                    ResText = ResText.Replace("?tc" & Altmon & "?", "")
                Else
                    ResText = ResText.Replace("?tc" & Altmon & "?", YrlyArr(Altmon, 24))
                End If
                ResText = ResText.Replace("?ip" & Altmon & "?", YrlyArr(Altmon, 25))
                ResText = ResText.Replace("?pa" & Altmon & "?", YrlyArr(Altmon, 26))
                ResText = ResText.Replace("?73a" & Altmon & "?", YrlyArr(Altmon, 27))
                ResText = ResText.Replace("?lf" & Altmon & "?", YrlyArr(Altmon, 28))
                ResText = ResText.Replace("?op" & Altmon & "?", YrlyArr(Altmon, 29))
                ResText = ResText.Replace("?ttp" & Altmon & "?", YrlyArr(Altmon, 30))
                ResText = ResText.Replace("?or" & Altmon & "?", YrlyArr(Altmon, 32))
                ' Rcr has no row 7, so the challan list is filled only for rows 1-6.
                If Altmon < 7 Then ResText = ResText.Replace("?chlnos" & Altmon & "?", Rcr(Altmon, 1))
            Next
            ' Only reached when no error occurred. After an error, the Catch shows the message,
            ' PrntFlName is not set, and ResText returns as far as it was built, possibly "".
            PrntFlName = "SummaryRep" & Trim(AssId.ToString)
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
        Return ResText
    End Function

    ''' <summary>
    ''' The global service-tax report: the whole year's output of all services (OPUT) and the tax paid (Chal), month by
    ''' month from April to March with a total row, as HTML. A quarterly assessee's Chal quarter goes to its first month.
    ''' </summary>
    Public Function Spec_STaxGlobalPrint() As String
        ' Rows 1-12 are the MONTH values and row 13 is the total. Columns 1-4 come from OPUT;
        ' column 5 is cash paid and column 6 is credit used, both from Chal.
        Dim ResText As String = "", Tot(13, 6) As Double, M, C As Integer
        ' Reads StructAss.dr at the time of each call, so the same helper serves both readers
        ' opened below.
        Dim V = Function(Fld As String) Val(StructAss.dr(Fld).ToString)
        Try
            StructAss.cmd = New OleDbCommand("SELECT * FROM OPUT", StructAss.con)
            StructAss.dr = StructAss.cmd.ExecuteReader
            Do While StructAss.dr.Read
                ' No WHERE clause is used, so every month of the year is summed.
                M = StructAss.dr("MONTH")
                Tot(M, 1) += V("TAXSERV") : Tot(M, 2) += V("ABVAL") : Tot(M, 3) += V("NETRCV") : Tot(M, 4) += V("TPAY")
            Loop
            DisposeCmd(StructAss.cmd, StructAss.dr)
            StructAss.cmd = New OleDbCommand("SELECT * FROM Chal", StructAss.con)
            StructAss.dr = StructAss.cmd.ExecuteReader
            Do While StructAss.dr.Read
                ' A quarter number q goes to row 3q - 2. For example, quarter 3 goes to row 7, the
                ' first month of that quarter.
                M = StructAss.dr("MONTH") : If AssRetType = enm_AssRetType.Quarterly_Assessee Then M = M * 3 - 2
                Tot(M, 5) += V("TAXPAID") + V("CESSPAID") + V("HSE") : Tot(M, 6) += V("TAXCRED") + V("CESSCRED") + V("HSECRED")
            Loop
            DisposeCmd(StructAss.cmd, StructAss.dr)
            ResText = "<html><body lang=EN-US><p align=center style='font-family:Arial'><b>GLOBAL SERVICE TAX REPORT</b><br>" & AssName & " (" & STAXRegNo & ")<br>Financial Year " & FinYear & "-" & FinYear + 1 & "</p>" _
                & "<table border=1 cellspacing=0 cellpadding=3 width=100% style='font-family:Arial;font-size:9pt'><tr><th>Month</th><th>Value of Taxable Services</th><th>Abatement</th>" _
                & "<th>Net Taxable Value</th><th>Service Tax Payable</th><th>Paid in Cash</th><th>Paid by Credit</th></tr>"
            For M = 1 To 13
                ' Converts the financial-year position to a calendar month. For example, M = 1
                ' gives (3 Mod 12) + 1 = 4, April, and M = 10 gives 0 + 1, January.
                ResText += "<tr><td>" & IIf(M = 13, "<b>Total</b>", MonthName((M + 2) Mod 12 + 1))
                For C = 1 To 6
                    ' The total row is built while rows 1-12 are printed, so it is complete when M
                    ' reaches 13. The condition keeps row 13 from adding to itself.
                    If M < 13 Then Tot(13, C) += Tot(M, C)
                    ResText += "</td><td align=right>" & Format(Tot(M, C), "0.00")
                Next
                ResText += "</td></tr>"
            Next
            ResText += "</table></body></html>"
            PrntFlName = "stglobal" & Trim(AssId.ToString)
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
        Return ResText
    End Function

End Module
