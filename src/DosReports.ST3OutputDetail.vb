' Builds the challan detail section of a service tax report from the CHAL table for the chosen
' period. Rows are grouped by month or by service, depending on the print form's radio button.
' Each challan row adds to a running group subtotal and to grand totals returned through T. When
' the group key changes, the finished group's subtotal is written and a bold, underlined heading
' opens the next group. In normal mode the output is fixed-width text lines appended to ChDetArr;
' with SpecPrnt the same content is collected as headings and value arrays in the returned
' ArrayList. OPUT is read and its reader closed before CHAL is queried, because both use the
' shared StructAss command, reader and connection.
#Region " IMPORTS "
Imports System
Imports System.Data.OleDb
Imports Microsoft.VisualBasic
Imports Excel = Microsoft.Office.Interop.Excel
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports myNTOOL.imsTools.ToolModule
#End Region

Partial Module DosReports

    ''' <summary>
    ''' MArr(3) selects the period and MArr(22) switches on the service lookup against IPMArr.
    ''' ChDetArr and T are rebuilt here and come back through ByRef. The return value is the
    ''' SpecPrnt list, which stays empty when SpecPrnt is False.
    ''' </summary>
    Function GetOST3Detail(ByVal MArr As Object, ByVal ASrvArr As Object, ByRef IPMArr As Object, ByRef ChDetArr As Object, ByRef T As Object, Optional ByVal SpecPrnt As Boolean = False)
        Dim Ch_Det, Xarr, Quer, ChCnt, Cnt1, mon
        Dim PayRow, Le, ChMon, PMon As Integer
        Dim qtr_mon As ArrayList, LastMonSer As Object  'SERVICE - new variable

        LastMonSer = Nothing
        mon = Nothing
        ' -1 marks that no service or month has been seen yet, so the first row read always counts
        ' as a change.
        ChMon = -1
        PayRow = -1
        ChMon = -1

        ' In FinYear 2012 with SetupArr(3) of 2 or less, MArr(3) is a quarter number: 2 gives
        ' MONTH 4 to 6, and 4 or more gives 10 to 12. Otherwise MArr(3) = 1 means MONTH 1 to 6,
        ' and any other value means MONTH 7 onward.
        If FinYear = 2012 And (SetupArr(3) <= 2) Then
            StructAss.cmd = New OleDbCommand("SELECT * FROM OPUT WHERE [MONTH] >= " & IIf(MArr(3) = 1, "1", IIf(MArr(3) = 2, "4", IIf(MArr(3) = 3, "7", "10"))) & " AND [MONTH] <= " & IIf(MArr(3) = 1, "3", IIf(MArr(3) = 2, "6", IIf(MArr(3) = 3, "9", "12"))), StructAss.con)
        Else
            StructAss.cmd = New OleDbCommand("SELECT * FROM OPUT WHERE [MONTH] " & IIf(MArr(3) = 1, "<=", ">") & " 6", StructAss.con)
        End If

        StructAss.dr = StructAss.cmd.ExecuteReader
        While StructAss.dr.Read
            Try
                ' The lookup below runs once per run of consecutive rows with the same Serv, not
                ' once per row.
                If PayRow <> StructAss.dr("Serv") Then
                    PayRow = StructAss.dr("Serv")
                    ChMon = -1
                    If MArr(22) Then
                        Le = 1
                        ' Finds the first IPMArr slot from 1 up to ASrvArr.Length - 1 whose
                        ' element (1) equals the service; Le stays 1 when none matches. The bound
                        ' comes from ASrvArr, so an index error from a shorter IPMArr is swallowed
                        ' by the Catch below and only that row is skipped.
                        For PMon = 1 To ASrvArr.Length - 1
                            If IPMArr(PMon)(1) = StructAss.dr("Serv") Then
                                Le = PMon
                                Exit For
                            End If
                        Next
                    End If
                End If
            Catch
            End Try
        End While
        StructAss.dr.Close()
        ' The grouping loop starts a new group whenever the key differs from the previous row, so
        ' the first ORDER BY column must be that key. That is SERV for service grouping and MONTH
        ' when RdMonChl is checked. Otherwise one service or month would appear as several groups
        ' with split subtotals.
        Dim OrdStr As String = " ORDER BY SERV,MONTH,ChalDate"
        If FrmPrntDet.RdMonChl.Checked Then OrdStr = " ORDER BY MONTH,SERV,ChalDate"
        ' Uses the same quarter rule as the OPUT query when AssRetType is 1. For other return
        ' types in 2012, only the single month equal to MArr(3) is taken, passed as an OleDb
        ' positional parameter.
        If FinYear = 2012 And (SetupArr(3) <= 2) Then
            If AssRetType = 1 Then
                StructAss.cmd = New OleDbCommand("SELECT * FROM CHAL WHERE [MONTH] >= " & IIf(MArr(3) = 1, "1", IIf(MArr(3) = 2, "4", IIf(MArr(3) = 3, "7", "10"))) & " AND [MONTH] <= " & IIf(MArr(3) = 1, "3", IIf(MArr(3) = 2, "6", IIf(MArr(3) = 3, "9", "12"))) & OrdStr, StructAss.con)
            Else
                StructAss.cmd = New OleDbCommand("SELECT * FROM CHAL WHERE [MONTH] = ?" & OrdStr, StructAss.con)
                StructAss.cmd.Parameters.AddWithValue("@MONTH", MArr(3))
            End If
        Else
            ' Outside the 2012 case, AssRetType 1 splits at month 6 like OPUT, while other types
            ' split at 2. So MArr(3) = 1 takes MONTH 1 and 2, and any other value takes MONTH 3
            ' onward.
            If AssRetType = 1 Then
                StructAss.cmd = New OleDbCommand("SELECT * FROM CHAL WHERE [MONTH] " & IIf(MArr(3) = 1, "<=", ">") & " 6 " & OrdStr, StructAss.con)
            Else
                StructAss.cmd = New OleDbCommand("SELECT * FROM CHAL WHERE [MONTH] " & IIf(MArr(3) = 1, "<=", ">") & " 2 " & OrdStr, StructAss.con)
            End If
        End If
        StructAss.dr = StructAss.cmd.ExecuteReader
        ChDetArr = Nothing
        ' ChCnt holds the current group key (month or service), or -1 before the first row. Cnt1
        ' counts groups whose subtotal has already been written.
        ChCnt = -1
        Cnt1 = 0
        ' T receives grand totals and Xarr the current group's subtotals, slot for slot: 1 STPaid,
        ' 2 all interest, 3 OthPaid, 4 StCr, 5 STPaid plus StCr, 6 TaxPaid, 7 cess and HSE, 8
        ' TaxCred, 9 cess and HSE credits.
        ReDim Preserve T(9)
        afill(T, 0, 0)

        ReDim Preserve Xarr(9)
        afill(Xarr, 0, 0)

        qtr_mon = New ArrayList()

        While StructAss.dr.Read()
            ' Any exception inside a row, such as a null field, ends that row's processing at that
            ' point with no message. Totals added before the failing step stay counted.
            Try
                If FrmPrntDet.RdMonChl.Checked = True Then      'ADDITDION ON CONTY BASIS
                    If StructAss.dr("MONTH") <> ChCnt Then
                        ' Closing a group prints slots 6, 7, 1, 2, 3, 8, 9, 4, so the columns
                        ' match the challan line order: TaxPaid, cess, STPaid, interest, other,
                        ' tax credit, cess credit, StCr. In SpecPrnt mode the two leading blanks
                        ' stand for the date and challan number columns.
                        If ChCnt <> -1 Then
                            aadd(ChDetArr, Space(27) + Replicate("-", 108))
                            Ch_Det = Space(27)
                            Ch_Det += TrForm(Xarr(6), "999999999999999", 2)
                            Ch_Det += TrForm(Xarr(7), "9999999999999", 2)
                            Ch_Det += TrForm(Xarr(1), "9999999999999", 2)
                            Ch_Det += TrForm(Xarr(2), "99999999999", 2) + " "
                            Ch_Det += TrForm(Xarr(3), "9999999999999", 2)
                            Ch_Det += TrForm(Xarr(8), "99999999999999", 2)
                            Ch_Det += TrForm(Xarr(9), "99999999999999", 2)
                            Ch_Det += TrForm(Xarr(4), "99999999999999", 2)

                            If SpecPrnt Then
                                Dim m As Object = {"", "", Xarr(6), Xarr(7), Xarr(1), Xarr(2), Xarr(3), Xarr(8), Xarr(9), Xarr(4)}
                                qtr_mon.Add(m)
                            Else
                                aadd(ChDetArr, Ch_Det)
                                aadd(ChDetArr, Space(27) + Replicate("-", 108))
                            End If

                            ' Only the printed slots are reset; slot 5 keeps accumulating across
                            ' groups.
                            Xarr(1) = 0
                            Xarr(2) = 0
                            Xarr(3) = 0
                            Xarr(4) = 0
                            Xarr(6) = 0
                            Xarr(7) = 0
                            Xarr(8) = 0
                            Xarr(9) = 0
                            Cnt1 += 1
                        End If
                        ChCnt = StructAss.dr("MONTH")
                        If AssRetType = 2 Then
                            ' Month headings come from QtrArr for return type 2 and from MonArr
                            ' otherwise, indexed from zero, so MONTH 4 reads element 3.
                            Ch_Det = QtrArr(StructAss.dr("MONTH") - 1)
                        Else
                            Ch_Det = MonArr(StructAss.dr("MONTH") - 1)
                        End If
                        If SpecPrnt Then
                            qtr_mon.Add(Ch_Det)
                        Else
                            aadd(ChDetArr, Boldon + UnderOn + Ch_Det + UnderOff + BoldOff)
                        End If
                    End If
                Else
                    ' Service grouping closes groups exactly as the month branch does; only the
                    ' heading differs.
                    If StructAss.dr("Serv") <> ChCnt Then
                        If ChCnt <> -1 Then
                            aadd(ChDetArr, Space(27) + Replicate("-", 108))
                            Ch_Det = Space(27)
                            Ch_Det += TrForm(Xarr(6), "999999999999999", 2)
                            Ch_Det += TrForm(Xarr(7), "9999999999999", 2)
                            Ch_Det += TrForm(Xarr(1), "9999999999999", 2)
                            Ch_Det += TrForm(Xarr(2), "99999999999", 2) + " "
                            Ch_Det += TrForm(Xarr(3), "9999999999999", 2)
                            Ch_Det += TrForm(Xarr(8), "99999999999999", 2)
                            Ch_Det += TrForm(Xarr(9), "99999999999999", 2)
                            Ch_Det += TrForm(Xarr(4), "99999999999999", 2)

                            If SpecPrnt Then
                                Dim m As Object = {"", "", Xarr(6), Xarr(7), Xarr(1), Xarr(2), Xarr(3), Xarr(8), Xarr(9), Xarr(4)}
                                qtr_mon.Add(m)
                            Else
                                aadd(ChDetArr, Ch_Det)
                                aadd(ChDetArr, Space(27) + Replicate("-", 108))
                            End If

                            Xarr(1) = 0
                            Xarr(2) = 0
                            Xarr(3) = 0
                            Xarr(4) = 0
                            Xarr(6) = 0
                            Xarr(7) = 0
                            Xarr(8) = 0
                            Xarr(9) = 0
                            Cnt1 += 1
                        End If
                        ChCnt = StructAss.dr("Serv")
                        ' The heading is the PAY table NAME whose TABID equals the numeric value
                        ' of SERV, read through the StructSM connection rather than StructAss.
                        Ch_Det = Trim(GetValue(StructSM.con, "SELECT NAME FROM PAY WHERE TABID = " & Val(StructAss.dr("SERV").ToString()), True))

                        If SpecPrnt Then
                            qtr_mon.Add(Ch_Det)
                        Else
                            aadd(ChDetArr, Boldon + UnderOn + Ch_Det + UnderOff + BoldOff)
                        End If
                    End If
                End If
                Xarr(1) = Xarr(1) + StructAss.dr("STPaid")
                Xarr(2) = Xarr(2) + StructAss.dr("IntPaid") + StructAss.dr("IntPaidEC") + StructAss.dr("IntPaidSHE")
                Xarr(3) = Xarr(3) + StructAss.dr("OthPaid")
                Xarr(4) = Xarr(4) + StructAss.dr("StCr")
                Xarr(5) = Xarr(5) + StructAss.dr("STPaid") + StructAss.dr("StCr")
                Xarr(6) = Xarr(6) + StructAss.dr("TaxPaid")
                Xarr(7) = Xarr(7) + StructAss.dr("CessPaid") + StructAss.dr("HSE")
                Xarr(8) = Xarr(8) + StructAss.dr("TaxCred")
                Xarr(9) = Xarr(9) + StructAss.dr("CessCred") + StructAss.dr("HSECred")

                ' CCPAID, INTPAIDCC and the KCC columns may be absent from CHAL, and reading a
                ' missing column from the reader throws. These small Try blocks keep that
                ' exception from reaching the row-level Catch. If the first column of a group
                ' exists and a later one does not, the earlier additions are kept.
                Try : Xarr(7) = Xarr(7) + StructAss.dr("CCPAID") : Xarr(2) = Xarr(2) + StructAss.dr("INTPAIDCC") : Catch : End Try
                Try : Xarr(7) = Xarr(7) + StructAss.dr("KCCPAID") : Xarr(2) = Xarr(2) + StructAss.dr("KCCINTPAID") : Xarr(9) = Xarr(9) + StructAss.dr("KCCCRED") : Catch : End Try

                T(1) = T(1) + StructAss.dr("STPaid")
                T(2) = T(2) + StructAss.dr("IntPaid") + StructAss.dr("IntPaidEC") + StructAss.dr("IntPaidSHE")
                T(3) = T(3) + StructAss.dr("OthPaid")
                T(4) = T(4) + StructAss.dr("StCr")
                T(5) = T(5) + StructAss.dr("STPaid") + StructAss.dr("StCr")
                T(6) = T(6) + StructAss.dr("TaxPaid")
                T(7) = T(7) + StructAss.dr("CessPaid") + StructAss.dr("HSE")
                T(8) = T(8) + StructAss.dr("TaxCred")
                T(9) = T(9) + StructAss.dr("CessCred") + StructAss.dr("HSECred")


                Try : T(7) = T(7) + StructAss.dr("CCPAID") : T(2) = T(2) + StructAss.dr("INTPAIDCC") : Catch : End Try
                Try : T(7) = T(7) + StructAss.dr("KCCPAID") : T(2) = T(2) + StructAss.dr("KCCINTPAID") : T(9) = T(9) + StructAss.dr("KCCCRED") : Catch : End Try

                If SpecPrnt Then
                    If FinYear >= 2016 Then
                        ' From FinYear 2016 the KCC amounts are added to cess, interest and cess
                        ' credit. These reads sit outside the guarded blocks, so a row lacking any
                        ' of them is left out of the output by the outer Catch, after its totals
                        ' were already added.
                        Quer = {SetDateInShowFormat(StructAss.dr("ChalDate")), StructAss.dr("ChalNo") + IIf(StructAss.dr("CType") = 2, "*", " "), StructAss.dr("TaxPaid"), StructAss.dr("CessPaid") + StructAss.dr("HSE") + StructAss.dr("CCPAID") + StructAss.dr("KCCPAID"), StructAss.dr("STPaid"), StructAss.dr("IntPaid") + StructAss.dr("IntPaidEC") + StructAss.dr("IntPaidSHE") + StructAss.dr("INTPAIDCC") + StructAss.dr("KCCINTPAID"), StructAss.dr("OthPaid"), StructAss.dr("TaxCred"), StructAss.dr("CessCred") + StructAss.dr("HSECred") + StructAss.dr("KCCCred"), StructAss.dr("StCr")}
                    Else
                        Quer = {SetDateInShowFormat(StructAss.dr("ChalDate")), StructAss.dr("ChalNo") + IIf(StructAss.dr("CType") = 2, "*", " "), StructAss.dr("TaxPaid"), StructAss.dr("CessPaid") + StructAss.dr("HSE") + StructAss.dr("CCPAID"), StructAss.dr("STPaid"), StructAss.dr("IntPaid") + StructAss.dr("IntPaidEC") + StructAss.dr("IntPaidSHE") + StructAss.dr("INTPAIDCC"), StructAss.dr("OthPaid"), StructAss.dr("TaxCred"), StructAss.dr("CessCred") + StructAss.dr("HSECred"), StructAss.dr("StCr")}
                    End If
                    qtr_mon.Add(Quer)
                Else
                    ' Fixed-width challan line: the date is padded to 10 plus 2 spaces, then the
                    ' challan number is padded to 21 plus 1 space. The number carries "*" when
                    ' CType is 2 and a space otherwise, keeping the width fixed. The amounts
                    ' follow through TrForm with 2 decimals.
                    Ch_Det = padright(SetDateInShowFormat(StructAss.dr("ChalDate")), 10, " "c) + Space(2)
                    Ch_Det += padright(StructAss.dr("ChalNo") + IIf(StructAss.dr("CType") = 2, "*", " "), 21, " "c) + Space(1)
                    Ch_Det += TrForm(StructAss.dr("TaxPaid"), "9999999999999", 2)
                    If FinYear >= 2016 Then
                        Ch_Det += TrForm(StructAss.dr("CessPaid") + StructAss.dr("HSE") + StructAss.dr("CCPAID") + StructAss.dr("KCCPAID"), "9999999999999", 2)
                        Ch_Det += TrForm(StructAss.dr("STPaid"), "9999999999999", 2)
                        Ch_Det += TrForm(StructAss.dr("IntPaid") + StructAss.dr("IntPaidEC") + StructAss.dr("IntPaidSHE") + StructAss.dr("INTPAIDCC") + StructAss.dr("KCCINTPAID"), "9999999999", 2) + " "
                        Ch_Det += TrForm(StructAss.dr("OthPaid"), "999999999999", 2)
                        Ch_Det += TrForm(StructAss.dr("TaxCred"), "9999999999999", 2)
                        Ch_Det += TrForm(StructAss.dr("CessCred") + StructAss.dr("HSECred") + StructAss.dr("KCCCred"), "9999999999999", 2)
                    Else
                        Ch_Det += TrForm(StructAss.dr("CessPaid") + StructAss.dr("HSE") + StructAss.dr("CCPAID"), "9999999999999", 2)
                        Ch_Det += TrForm(StructAss.dr("STPaid"), "9999999999999", 2)
                        Ch_Det += TrForm(StructAss.dr("IntPaid") + StructAss.dr("IntPaidEC") + StructAss.dr("IntPaidSHE") + StructAss.dr("INTPAIDCC"), "9999999999", 2) + " "
                        Ch_Det += TrForm(StructAss.dr("OthPaid"), "999999999999", 2)
                        Ch_Det += TrForm(StructAss.dr("TaxCred"), "9999999999999", 2)
                        Ch_Det += TrForm(StructAss.dr("CessCred") + StructAss.dr("HSECred"), "9999999999999", 2)
                    End If
                    Ch_Det += TrForm(StructAss.dr("StCr"), "9999999999999", 2)
                    aadd(ChDetArr, Ch_Det)
                End If
            Catch
            End Try
        End While


        ' Writes the last group's subtotal, since no key change closes it. Cnt1 > 0 means an
        ' earlier group was already closed, so with a single month or service in the period no
        ' trailing subtotal is written. ChCnt > 0 also excludes the -1 left by an empty result. In
        ' SpecPrnt mode no separator lines are added here.
        If ChCnt > 0 And Cnt1 > 0 Then
            If SpecPrnt Then
                Quer = {"", "", Xarr(6), Xarr(7), Xarr(1), Xarr(2), Xarr(3), Xarr(8), Xarr(9), Xarr(4)}
                qtr_mon.Add(Quer)
            Else
                aadd(ChDetArr, Space(27) + Replicate("-", 108))
                Ch_Det = Space(27)
                Ch_Det += TrForm(Xarr(6), "999999999999999", 2)
                Ch_Det += TrForm(Xarr(7), "9999999999999", 2)
                Ch_Det += TrForm(Xarr(1), "9999999999999", 2)
                Ch_Det += TrForm(Xarr(2), "99999999999", 2) + " "
                Ch_Det += TrForm(Xarr(3), "9999999999999", 2)
                Ch_Det += TrForm(Xarr(8), "99999999999999", 2)
                Ch_Det += TrForm(Xarr(9), "99999999999999", 2)
                Ch_Det += TrForm(Xarr(4), "99999999999999", 2)
                aadd(ChDetArr, Ch_Det)
            End If
            Cnt1 += 1
        End If
        ' In SpecPrnt mode the list holds heading strings, one 10-element array per challan and
        ' one per subtotal, in output order.
        Return qtr_mon
    End Function

End Module
