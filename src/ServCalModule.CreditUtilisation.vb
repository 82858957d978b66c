' Builds the credit-utilisation ledger for a half year (fhalf 1 or 2) or a whole year (fhalf 3)
' from the CRED and CHAL tables. CRED credits are summed into column 1 and CHAL paid amounts into
' column 2 of a thirteen-row work table indexed by each record's Month value. The opening balance
' comes from GetOSet(1, 0, 0), and tFlag selects which duty or cess columns are read. The ledger
' rows are then built monthly or only at quarter ends, depending on Tool.AssRetType. The September
' closing may be offered back to GetOSet(3, ...) as the October opening.
Imports System.Data.OleDb

Partial Module ServCalModule

    ''' <summary>
    ''' Returns an ArrayList of four-slot rows: label, credit, paid, running balance. The first row
    ''' is the raw opening row with a numeric balance; the later rows hold strings formatted by
    ''' TrForm. If fhalf is not 1, 2 or 3, only the opening row is returned. CSrv filters CHAL by
    ''' service, and TrfMsgFlag = False suppresses the carry-forward prompt.
    ''' </summary>
    Public Function CalCrUt(ByVal fhalf As Integer, ByRef SArr As Object, ByVal MArr As Object, _
                    ByVal RLst As Object, ByVal CSrv As Double, ByVal tFlag As Integer, _
                    Optional ByVal TrfMsgFlag As Boolean = True) As ArrayList

        Dim tmMj As Object = 0
        Dim tmMf As Object = 0
        Dim Farr1(2) As Object
        Dim NewFlag As Object = False
        Dim tMflag As Object = False
        Dim UT As Object = ""
        Dim UT1 As Object = ""
        Dim tres(4) As Object
        Dim obj As Object
        ' The work table has thirteen rows, 0 to 12. Row 0 becomes the opening line, and rows 1 to
        ' 12 are indexed directly by the Month column of CRED and CHAL. Slot 1 accumulates credits
        ' and slot 2 accumulates payments.
        ReDim Preserve obj(12)

        Dim i As Object
        Dim a As Object
        Dim j As Object
        Dim k As Object
        Dim tecf As Double
        Dim tm As Double
        Dim tPaid As Object
        Dim tstr As String
        Dim Farr() As Object
        Dim RetArr As ArrayList

        ' Each row gets its own four-element array, so later additions to one month never touch
        ' another month.
        For i = 0 To obj.Length - 1
            Dim MonthRow(3) As Object
            obj(i) = MonthRow
            Tool.afill(obj(i), 0, 0)
        Next

        ' Tax codes "U" and 1 both mean every component; codes 2 to 5 each select a single
        ' component for the caption held in UT1.
        Select Case Valtype(tFlag)
            Case "U"
                UT1 = " (Both Service Tax & Cess)"
            Case 1
                UT1 = " (Both Service Tax & Cess)"
            Case 2
                UT1 = " (Service Tax only)"
            Case 3
                UT1 = " (Education Cess only)"
            Case 4
                UT1 = " (SHE Cess only)"
            Case 5
                UT1 = " (KKC only)"
        End Select

        Try
            ' Every CRED record is added into the credit slot of the row named by its Month value,
            ' so several records for one month simply add up.
            Tool.StructAss.cmd = New OleDbCommand("SELECT * FROM CRED", Tool.StructAss.con)
            Tool.StructAss.dr = Tool.StructAss.cmd.ExecuteReader
            Do While Tool.StructAss.dr.Read

                ' A record whose Month is outside 0 to 12, or whose columns cannot be added, is
                ' skipped by this empty Catch, and the loop moves on to the next record.
                Try
                    Select Case Valtype(tFlag)
                        Case "U"
                            ' Codes "U" and 1 add all four credit totals together; each of the
                            ' other codes adds only its own column.
                            obj(Tool.StructAss.dr("Month"))(1) = obj(Tool.StructAss.dr("Month"))(1) + (Tool.StructAss.dr("CTot") + Tool.StructAss.dr("ETot") + Tool.StructAss.dr("SHETot") + Tool.StructAss.dr("KCCTot"))
                        Case 1
                            obj(Tool.StructAss.dr("Month"))(1) = obj(Tool.StructAss.dr("Month"))(1) + (Tool.StructAss.dr("CTot") + Tool.StructAss.dr("ETot") + Tool.StructAss.dr("SHETot") + Tool.StructAss.dr("KCCTot"))
                        Case 2
                            obj(Tool.StructAss.dr("Month"))(1) = obj(Tool.StructAss.dr("Month"))(1) + Tool.StructAss.dr("CTot")
                        Case 3
                            obj(Tool.StructAss.dr("Month"))(1) = obj(Tool.StructAss.dr("Month"))(1) + Tool.StructAss.dr("ETot")
                        Case 4
                            obj(Tool.StructAss.dr("Month"))(1) = obj(Tool.StructAss.dr("Month"))(1) + Tool.StructAss.dr("SHETot")
                        Case 5
                            obj(Tool.StructAss.dr("Month"))(1) = obj(Tool.StructAss.dr("Month"))(1) + Tool.StructAss.dr("KCCTOT")
                    End Select

                Catch

                End Try
            Loop
        Catch

        End Try
        ' The shared command and reader are released here, before the same Tool.StructAss fields
        ' are reused for the CHAL query.
        Tool.DisposeCmd(Tool.StructAss.cmd, Tool.StructAss.dr, Nothing)

        Try
            ' From FinYear 2012 onward, a CSrv of zero or less reads challans for every service.
            ' For earlier years, the SERV filter is always applied, even when CSrv is zero.
            If Tool.FinYear >= 2012 Then
                'Service is Optional

                If CSrv > 0 Then

                    Tool.StructAss.cmd = New OleDbCommand("SELECT * FROM CHAL WHERE SERV = ?", Tool.StructAss.con)
                    ' OleDb binds "?" placeholders by position, so the order of AddWithValue calls
                    ' matters, not the "@SERV" name.
                    Tool.StructAss.cmd.Parameters.AddWithValue("@SERV", CSrv)

                Else

                    Tool.StructAss.cmd = New OleDbCommand("SELECT * FROM CHAL", Tool.StructAss.con)

                End If

            Else
                'Service is must for 2011 & before
                Tool.StructAss.cmd = New OleDbCommand("SELECT * FROM CHAL WHERE SERV = ?", Tool.StructAss.con)
                Tool.StructAss.cmd.Parameters.AddWithValue("@SERV", CSrv)

            End If

            Tool.StructAss.dr = Tool.StructAss.cmd.ExecuteReader

            Do While Tool.StructAss.dr.Read

                ' The month's paid total is saved before the additions begin, so the Catch can
                ' restore it if any column in this record fails. That way, a record is either
                ' added completely or not at all.
                tPaid = Nothing
                Try
                    tPaid = obj(Tool.StructAss.dr("Month"))(2)
                    Select Case Valtype(tFlag)
                        Case "U"
                            obj(Tool.StructAss.dr("Month"))(2) = obj(Tool.StructAss.dr("Month"))(2) + Tool.StructAss.dr("StCr")
                            obj(Tool.StructAss.dr("Month"))(2) = obj(Tool.StructAss.dr("Month"))(2) + Tool.StructAss.dr("LTUST")
                            obj(Tool.StructAss.dr("Month"))(2) = obj(Tool.StructAss.dr("Month"))(2) + Tool.StructAss.dr("LTUEC")
                            obj(Tool.StructAss.dr("Month"))(2) = obj(Tool.StructAss.dr("Month"))(2) + Tool.StructAss.dr("LTUSHE")
                            obj(Tool.StructAss.dr("Month"))(2) = obj(Tool.StructAss.dr("Month"))(2) + Tool.StructAss.dr("INCGST")
                            obj(Tool.StructAss.dr("Month"))(2) = obj(Tool.StructAss.dr("Month"))(2) + Tool.StructAss.dr("INCGEC")
                            obj(Tool.StructAss.dr("Month"))(2) = obj(Tool.StructAss.dr("Month"))(2) + Tool.StructAss.dr("INCGSHE")
                            obj(Tool.StructAss.dr("Month"))(2) = obj(Tool.StructAss.dr("Month"))(2) + Tool.StructAss.dr("OTHPAIDST")
                            obj(Tool.StructAss.dr("Month"))(2) = obj(Tool.StructAss.dr("Month"))(2) + Tool.StructAss.dr("OTHPAIDEC")
                            obj(Tool.StructAss.dr("Month"))(2) = obj(Tool.StructAss.dr("Month"))(2) + Tool.StructAss.dr("OTHPAIDSHE")
                            obj(Tool.StructAss.dr("Month"))(2) = obj(Tool.StructAss.dr("Month"))(2) + Tool.StructAss.dr("DUTYAMT")

                            ' KCCCRED has its own Try, so a failure on that single column keeps
                            ' the other additions for the record instead of rolling them all back.
                            Try
                                obj(Tool.StructAss.dr("Month"))(2) = obj(Tool.StructAss.dr("Month"))(2) + Tool.StructAss.dr("KCCCRED")
                            Catch
                            End Try

                        Case 1
                            obj(Tool.StructAss.dr("Month"))(2) = obj(Tool.StructAss.dr("Month"))(2) + Tool.StructAss.dr("StCr")
                            obj(Tool.StructAss.dr("Month"))(2) = obj(Tool.StructAss.dr("Month"))(2) + Tool.StructAss.dr("LTUST")
                            obj(Tool.StructAss.dr("Month"))(2) = obj(Tool.StructAss.dr("Month"))(2) + Tool.StructAss.dr("LTUEC")
                            obj(Tool.StructAss.dr("Month"))(2) = obj(Tool.StructAss.dr("Month"))(2) + Tool.StructAss.dr("LTUSHE")
                            obj(Tool.StructAss.dr("Month"))(2) = obj(Tool.StructAss.dr("Month"))(2) + Tool.StructAss.dr("INCGST")
                            obj(Tool.StructAss.dr("Month"))(2) = obj(Tool.StructAss.dr("Month"))(2) + Tool.StructAss.dr("INCGEC")
                            obj(Tool.StructAss.dr("Month"))(2) = obj(Tool.StructAss.dr("Month"))(2) + Tool.StructAss.dr("INCGSHE")
                            obj(Tool.StructAss.dr("Month"))(2) = obj(Tool.StructAss.dr("Month"))(2) + Tool.StructAss.dr("OTHPAIDST")
                            obj(Tool.StructAss.dr("Month"))(2) = obj(Tool.StructAss.dr("Month"))(2) + Tool.StructAss.dr("OTHPAIDEC")
                            obj(Tool.StructAss.dr("Month"))(2) = obj(Tool.StructAss.dr("Month"))(2) + Tool.StructAss.dr("OTHPAIDSHE")
                            obj(Tool.StructAss.dr("Month"))(2) = obj(Tool.StructAss.dr("Month"))(2) + Tool.StructAss.dr("DUTYAMT")

                            Try
                                obj(Tool.StructAss.dr("Month"))(2) = obj(Tool.StructAss.dr("Month"))(2) + Tool.StructAss.dr("KCCCRED")
                            Catch
                            End Try
                        ' Code 2 starts from TaxCred rather than StCr and, like code 1, includes
                        ' DUTYAMT. Codes 3 to 5 add only the columns of their own component.
                        Case 2
                            obj(Tool.StructAss.dr("Month"))(2) = obj(Tool.StructAss.dr("Month"))(2) + Tool.StructAss.dr("TaxCred")
                            obj(Tool.StructAss.dr("Month"))(2) = obj(Tool.StructAss.dr("Month"))(2) + Tool.StructAss.dr("LTUST")
                            obj(Tool.StructAss.dr("Month"))(2) = obj(Tool.StructAss.dr("Month"))(2) + Tool.StructAss.dr("INCGST")
                            obj(Tool.StructAss.dr("Month"))(2) = obj(Tool.StructAss.dr("Month"))(2) + Tool.StructAss.dr("OTHPAIDST")
                            obj(Tool.StructAss.dr("Month"))(2) = obj(Tool.StructAss.dr("Month"))(2) + Tool.StructAss.dr("DUTYAMT")
                        Case 3
                            obj(Tool.StructAss.dr("Month"))(2) = obj(Tool.StructAss.dr("Month"))(2) + Tool.StructAss.dr("CessCred")
                            obj(Tool.StructAss.dr("Month"))(2) = obj(Tool.StructAss.dr("Month"))(2) + Tool.StructAss.dr("LTUEC")
                            obj(Tool.StructAss.dr("Month"))(2) = obj(Tool.StructAss.dr("Month"))(2) + Tool.StructAss.dr("INCGEC")
                            obj(Tool.StructAss.dr("Month"))(2) = obj(Tool.StructAss.dr("Month"))(2) + Tool.StructAss.dr("OTHPAIDEC")
                        Case 4
                            obj(Tool.StructAss.dr("Month"))(2) = obj(Tool.StructAss.dr("Month"))(2) + Tool.StructAss.dr("HSECRED")
                            obj(Tool.StructAss.dr("Month"))(2) = obj(Tool.StructAss.dr("Month"))(2) + Tool.StructAss.dr("LTUSHE")
                            obj(Tool.StructAss.dr("Month"))(2) = obj(Tool.StructAss.dr("Month"))(2) + Tool.StructAss.dr("INCGSHE")
                            obj(Tool.StructAss.dr("Month"))(2) = obj(Tool.StructAss.dr("Month"))(2) + Tool.StructAss.dr("OTHPAIDSHE")
                        Case 5
                            obj(Tool.StructAss.dr("Month"))(2) = obj(Tool.StructAss.dr("Month"))(2) + Tool.StructAss.dr("KCCCRED")
                    End Select

                Catch
                    ' tPaid stays Nothing if the failure occurred while reading the saved value
                    ' itself, and in that case nothing is restored.
                    If tPaid IsNot Nothing Then obj(Tool.StructAss.dr("Month"))(2) = tPaid
                End Try
            Loop
        Catch

        End Try
        Tool.DisposeCmd(Tool.StructAss.cmd, Tool.StructAss.dr, Nothing)

        j = 0
        k = 0
        ' The code treats the odd slots of GetOSet's result as the first-half opening per
        ' component and the even slots as the second-half opening. They are summed, or picked
        ' singly, in the same way tFlag chose the credit columns.
        tres = GetOSet(1, 0, 0)

        Select Case Valtype(tFlag)
            Case "U"
                j = tres(1) + tres(3) + tres(5) + tres(7)
                k = tres(2) + tres(4) + tres(6) + tres(8)
            Case 1
                j = tres(1) + tres(3) + tres(5) + tres(7)
                k = tres(2) + tres(4) + tres(6) + tres(8)
            Case 2
                j = tres(1)
                k = tres(2)
            Case 3
                j = tres(3)
                k = tres(4)
            Case 4
                j = tres(5)
                k = tres(6)
            Case 5
                j = tres(7)
                k = tres(8)
        End Select

        RetArr = New ArrayList
        tstr = ""

        ' The opening row uses k only for the second half (fhalf = 2). Both the first half and the
        ' whole year open from j.
        obj(0)(0) = "Opening"
        If fhalf = 2 Then
            obj(0)(1) = k
        Else
            obj(0)(1) = j
        End If
        obj(0)(2) = ""
        obj(0)(3) = ""

        ' obj(0) is added as-is, so the opening balance stays numeric, while every later row holds
        ' formatted strings.
        RetArr.Add(obj(0))

        Select Case fhalf
            Case 1

                'Passing Entries

                If Tool.AssRetType = 1 Then
                    tstr = ""
                    tecf = 0
                    ' The monthly return keeps a running balance: the opening is added once at the
                    ' first month, then each month adds its credit and subtracts its payment. For
                    ' example, with an opening of 100, April credit 50 and paid 30, the balance is
                    ' 120. With May credit 20 and paid 40, it becomes 100.
                    For i = 1 To 6
                        ' Month numbers are shifted by three so that row 1 is APRIL and row 6 is
                        ' SEPTEMBER.
                        tstr = UCase(MonthName(i + 3, False))
                        If i = 1 Then
                            tecf = tecf + (obj(0)(1) + obj(i)(1))
                        Else
                            tecf = tecf + obj(i)(1)
                        End If
                        tecf = tecf - obj(i)(2)
                        Farr = New Object() {tstr, TrForm(obj(i)(1), "999999999999", 2), TrForm(obj(i)(2), "999999999999", 2), TrForm(tecf, "999999999999", 2)}
                        RetArr.Add(Farr)

                    Next
                Else
                    tstr = ""
                    tecf = 0
                    ' In quarterly mode, the balance moves only at quarter ends. Three months of
                    ' credit are added, and the payment is taken from row i/3, so rows 1 to 4
                    ' serve as the paid figures for quarters 1 to 4. For example, with an opening
                    ' of 100, credits of 10, 20 and 30, and obj(1)(2) = 50, the June balance is
                    ' 110.
                    For i = 1 To 6
                        tstr = UCase(MonthName(i + 3, False))
                        If i = 3 Then
                            tecf = tecf + (obj(0)(1) + obj(i - 2)(1) + obj(i - 1)(1) + obj(i)(1))
                            tecf = tecf - obj(1)(2)
                        ElseIf i = 6 Then
                            tecf = tecf + (obj(i - 2)(1) + obj(i - 1)(1) + obj(i)(1))
                            tecf = tecf - obj(2)(2)
                        End If
                        ' Months that are not quarter ends show their credit, with blank paid and
                        ' balance cells.
                        Farr = New Object() {tstr, TrForm(obj(i)(1), "999999999999", 2), "", ""}
                        If i = 3 Or i = 6 Then
                            ' i/3 gives 1 for June (i = 3) and 2 for September (i = 6), which
                            ' selects that quarter's paid figure.
                            Farr(2) = TrForm(obj(i / 3)(2), "999999999999", 2)
                            Farr(3) = TrForm(tecf, "999999999999", 2)
                        End If
                        RetArr.Add(Farr)

                    Next
                End If
                ' The prompt appears only for tax codes 2 to 5, only when the stored second-half
                ' opening k differs from the September closing, and only when TrfMsgFlag is True.
                ' The second argument to GetOSet(3, ...) is tFlag minus one.
                If tFlag = 2 Then
                    If k <> tecf Then
                        If TrfMsgFlag = True Then
                            If MsgBox("Want to update" & vbCrLf & "Closing Balance of September" & vbCrLf & "as opening of October ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                                GetOSet(3, 1, tecf)
                            End If
                        End If
                    End If
                ElseIf tFlag = 3 Then
                    If k <> tecf Then
                        If TrfMsgFlag = True Then
                            If MsgBox("Want to update" & vbCrLf & "Closing Balance of September" & vbCrLf & "as opening of October ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                                GetOSet(3, 2, tecf)
                            End If
                        End If
                    End If
                ElseIf tFlag = 4 Then
                    If k <> tecf Then
                        If TrfMsgFlag = True Then
                            If MsgBox("Want to update" & vbCrLf & "Closing Balance of September" & vbCrLf & "as opening of October ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                                GetOSet(3, 3, tecf)
                            End If
                        End If
                    End If
                ElseIf tFlag = 5 Then
                    If k <> tecf Then
                        If TrfMsgFlag = True Then
                            If MsgBox("Want to update" & vbCrLf & "Closing Balance of September" & vbCrLf & "as opening of October ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                                GetOSet(3, 4, tecf)
                            End If
                        End If
                    End If
                End If

                'Totals for the half year
                tmMj = 0
                tmMf = 0
                ' The total credit column includes the opening balance j plus six months of
                ' credit. The balance column repeats the September closing held in tecf.
                If Tool.AssRetType = 1 Then
                    tmMj = tmMj + j
                    For a = 1 To 6
                        tmMj = tmMj + obj(a)(1)
                        tmMf = tmMf + obj(a)(2)
                    Next
                Else
                    tmMj = tmMj + j
                    For a = 1 To 6
                        tmMj = tmMj + obj(a)(1)
                    Next
                    ' In quarterly mode, only the two first-half quarter payments, in rows 1 and
                    ' 2, make up the paid total.
                    tmMf = tmMf + (obj(1)(2) + obj(2)(2))
                End If

                Farr = New Object() {"Total", TrForm(tmMj, "999999999999", 2), TrForm(tmMf, "999999999999", 2), TrForm(tecf, "999999999999", 2)}
                RetArr.Add(Farr)

                Farr1(0) = tmMj
                Farr1(1) = tmMf

            Case 2

                'Passing Entries

                If Tool.AssRetType = 1 Then

                    tstr = ""
                    tecf = 0
                    ' The second half covers rows 7 to 12. Row 7 is OCTOBER through MonthName(10),
                    ' and rows 10 to 12 wrap to JANUARY to MARCH through i - 9.
                    For i = 7 To 12
                        If i > 9 Then
                            tstr = UCase(MonthName(i - 9, False))
                        Else
                            tstr = UCase(MonthName(i + 3, False))
                        End If

                        If i = 7 Then
                            ' The running balance starts again from the second-half opening (k in
                            ' row 0), added only at October.
                            tecf = tecf + (obj(0)(1) + obj(i)(1))
                        Else
                            tecf = tecf + obj(i)(1)
                        End If
                        tecf = tecf - obj(i)(2)
                        Farr = New Object() {tstr, TrForm(obj(i)(1), "999999999999", 2), TrForm(obj(i)(2), "999999999999", 2), TrForm(tecf, "999999999999", 2)}
                        RetArr.Add(Farr)

                    Next
                Else
                    tstr = ""
                    tecf = 0
                    For i = 7 To 12
                        If i > 9 Then
                            tstr = UCase(MonthName(i - 9, False))
                        Else
                            tstr = UCase(MonthName(i + 3, False))
                        End If

                        ' December (i = 9) adds the opening plus October to December credit, less
                        ' quarter 3's payment from row 3. March (i = 12) adds January to March
                        ' credit, less row 4's payment.
                        If i = 9 Then
                            tecf = tecf + (obj(0)(1) + obj(i - 2)(1) + obj(i - 1)(1) + obj(i)(1))
                            tecf = tecf - obj(3)(2)
                        ElseIf i = 12 Then
                            tecf = tecf + (obj(i - 2)(1) + obj(i - 1)(1) + obj(i)(1))
                            tecf = tecf - obj(4)(2)
                        End If

                        Farr = New Object() {tstr, TrForm(obj(i)(1), "999999999999", 2), "", ""}

                        If i = 9 Or i = 12 Then
                            ' i/3 maps 9 to row 3 and 12 to row 4, which matches the payments
                            ' subtracted above.
                            Farr(2) = TrForm(obj(i / 3)(2), "999999999999", 2)
                            Farr(3) = TrForm(tecf, "999999999999", 2)
                        End If

                        RetArr.Add(Farr)

                    Next
                End If

                'Totals for the half year
                tmMj = 0
                tmMf = 0
                If Tool.AssRetType = 1 Then
                    ' The second-half totals start from k, and in quarterly mode the paid total
                    ' comes from rows 3 and 4 only.
                    tmMj = tmMj + k
                    For a = 7 To 12
                        tmMj = tmMj + obj(a)(1)
                        tmMf = tmMf + obj(a)(2)
                    Next
                Else
                    tmMj = tmMj + k
                    For a = 7 To 12
                        tmMj = tmMj + obj(a)(1)
                    Next
                    tmMf = tmMf + (obj(3)(2) + obj(4)(2))
                End If

                Farr = New Object() {"Total", TrForm(tmMj, "999999999999", 2), TrForm(tmMf, "999999999999", 2), TrForm(tecf, "999999999999", 2)}
                RetArr.Add(Farr)

                Farr1(0) = tmMj
                Farr1(1) = tmMf

            Case 3

                'Passing Entries for Quaterly or Annual Reports
                If Tool.AssRetType = 1 Then
                    tstr = ""
                    tecf = 0
                    ' The whole-year monthly ledger runs one balance across all twelve rows, from
                    ' APRIL to MARCH, adding the opening j once at April.
                    For i = 1 To 12
                        tstr = ""
                        If i > 9 Then
                            tstr = UCase(MonthName(i - 9, False))
                        Else
                            tstr = UCase(MonthName(i + 3, False))
                        End If

                        If i = 1 Then
                            tecf = tecf + (obj(0)(1) + obj(i)(1))
                        Else
                            tecf = tecf + obj(i)(1)
                        End If
                        tecf = tecf - obj(i)(2)
                        ' tm keeps the September closing, so the carry-forward check below can
                        ' compare it with k after the loop has moved past September.
                        If i = 6 Then tm = tecf
                        Farr = New Object() {tstr, TrForm(obj(i)(1), "999999999999", 2), TrForm(obj(i)(2), "999999999999", 2), TrForm(tecf, "999999999999", 2)}
                        RetArr.Add(Farr)

                    Next
                Else
                    ' tecf still holds its starting value of 0 here, because no earlier branch of
                    ' this path has assigned it. Quarter ends 3, 6, 9 and 12 subtract the payments
                    ' from rows 1, 2, 3 and 4 respectively.
                    For i = 1 To 12
                        If i > 9 Then
                            tstr = UCase(MonthName(i - 9, False))
                        Else
                            tstr = UCase(MonthName(i + 3, False))
                        End If

                        If i = 3 Then
                            tecf = tecf + (obj(0)(1) + obj(i - 2)(1) + obj(i - 1)(1) + obj(i)(1))
                            tecf = tecf - obj(1)(2)
                        ElseIf i = 6 Or i = 9 Or i = 12 Then
                            tecf = tecf + (obj(i - 2)(1) + obj(i - 1)(1) + obj(i)(1))
                            tecf = tecf - obj(i / 3)(2)
                        End If
                        If i = 6 Then tm = tecf
                        Farr = New Object() {tstr, TrForm(obj(i)(1), "999999999999", 2), "", ""}

                        If i = 3 Or i = 6 Or i = 9 Or i = 12 Then
                            Farr(2) = TrForm(obj(i / 3)(2), "999999999999", 2)
                            Farr(3) = TrForm(tecf, "999999999999", 2)
                        End If

                        RetArr.Add(Farr)

                    Next
                End If

                ' This is the same carry-forward offer as in the first half, but it uses tm (the
                ' September closing) rather than the year-end balance held in tecf.
                If tFlag = 2 Then
                    If k <> tm Then
                        If TrfMsgFlag = True Then
                            If MsgBox("Want to update" & vbCrLf & "Closing Balance of September" & vbCrLf & "as opening of October ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                                GetOSet(3, 1, tm)
                            End If
                        End If
                    End If
                ElseIf tFlag = 3 Then
                    If k <> tm Then
                        If TrfMsgFlag = True Then
                            If MsgBox("Want to update" & vbCrLf & "Closing Balance of September" & vbCrLf & "as opening of October ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                                GetOSet(3, 2, tm)
                            End If
                        End If
                    End If
                ElseIf tFlag = 4 Then
                    If k <> tm Then
                        If TrfMsgFlag = True Then
                            If MsgBox("Want to update" & vbCrLf & "Closing Balance of September" & vbCrLf & "as opening of October ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                                GetOSet(3, 3, tm)
                            End If
                        End If
                    End If
                ElseIf tFlag = 5 Then
                    If k <> tm Then
                        If TrfMsgFlag = True Then
                            If MsgBox("Want to update" & vbCrLf & "Closing Balance of September" & vbCrLf & "as opening of October ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                                GetOSet(3, 4, tm)
                            End If
                        End If
                    End If
                End If

                'Totals for the year
                tmMj = 0
                tmMf = 0
                tmMj = tmMj + j
                ' The yearly paid total sums the paid slot of all twelve rows in both return
                ' types. The balance column shows the March closing.
                For a = 1 To 12
                    tmMj = tmMj + obj(a)(1)
                    tmMf = tmMf + obj(a)(2)
                Next

                Farr = New Object() {"Total", TrForm(tmMj, "999999999999", 2), TrForm(tmMf, "999999999999", 2), TrForm(tecf, "999999999999", 2)}
                RetArr.Add(Farr)

                Farr1(0) = tmMj
                Farr1(1) = tmMf

        End Select
        ' The caller receives the opening row, one row per month, and a Total row; when fhalf is
        ' outside 1 to 3, only the opening row is returned.
        Return RetArr

    End Function

End Module
