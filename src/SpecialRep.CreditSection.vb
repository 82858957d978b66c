' Builds one credit section of a report by filling numbered "?...?" placeholders in the OutStr
' template with monthly figures for one period. RHalf picks the period: a quarter (1 to 4) when
' FinYear is 2012 and SetupArr(3) is 2 or less, otherwise a half year (1 or 2). Rows from the CRED
' and CHAL tables are summed into Cred2, one row per month of the period, with Flag and OptCess
' choosing which columns are read. Flags 1 and 2 then build Cred3, a running credit account whose
' opening is carried forward month to month. Any other Flag instead reads OPUT and fills a simpler
' five-row table with challan numbers and dates. All queries reuse the shared StructAss command,
' reader and connection, so each reader is closed before the next query is built.
Imports System.Data.OleDb
Imports myNTOOL.imstools.ToolModule


Partial Module SpecialRep
    ''' <summary>
    ''' The result is returned only through the ByRef OutStr, rewritten by repeated Replace calls.
    ''' Flag 1 gives the "5b" placeholders and Flag 2 gives "5c", "5d" or "5e" depending on OptCess.
    ''' Any other Flag gives the "5a" to "5g" placeholders of the OPUT-based table.
    ''' </summary>
    Public Sub Spec_PrntNCredADet(ByRef OutStr As Object, ByVal AssVal As Object, ByVal RHalf As Object, ByVal Flag As Object, Optional ByVal OptCess As Object = "B")
        Dim Cred2() As Object
        Dim Cred3, CredT As Object
        Dim MthCnt, MthVal, Mth1 As Integer
        Dim OSet() As Object
        Dim GrandCredit8 As Object
        Dim TSch1 As Object


        Dim BoolFirst As Boolean
        BoolFirst = False

        ReDim OSet(4)
        BoolFirst = False

        ' MthCnt is the number of month columns: 3 for a 2012 quarter and 6 for a half year. Every
        ' month index below is normalised into the range 1 to MthCnt.
        MthCnt = IIf(FinYear = 2012 And SetupArr(3) <= 2, 3, 6)

        ' Slot 0 is never used. Each month row is built by AddBlankObjInArr with 21 and 0, and the
        ' "0" checks further down rely on its cells starting at 0.
        ReDim Cred2(MthCnt)
        For index As Integer = 1 To Cred2.Length - 1
            DosReports.AddBlankObjInArr(Cred2, 21, index, 0)
        Next

        If FinYear = 2012 And SetupArr(3) <= 2 Then
            ' Quarter ranges follow RHalf: 1 selects months 1-3, 2 selects 4-6, 3 selects 7-9, and
            ' any other value selects 10-12.
            StructAss.cmd = New OleDb.OleDbCommand("SELECT * FROM CRED WHERE [MONTH] >= " & IIf(RHalf = 1, "1", IIf(RHalf = 2, "4", IIf(RHalf = 3, "7", "10"))) & " AND [MONTH] <= " & IIf(RHalf = 1, "3", IIf(RHalf = 2, "6", IIf(RHalf = 3, "9", "12"))), StructAss.con)
        Else
            ' In half-year mode, RHalf 1 takes months up to 6 and any other RHalf takes months 7
            ' to 12.
            StructAss.cmd = New OleDb.OleDbCommand("SELECT * FROM CRED WHERE [MONTH] " & IIf(RHalf = 1, "<=", ">") & " 6", StructAss.con)
        End If

        StructAss.dr = StructAss.cmd.ExecuteReader()

        Do While StructAss.dr.Read
            BoolFirst = True

            Mth1 = StructAss.dr.Item("Month")

            If FinYear = 2012 And SetupArr(3) <= 2 Then
                ' This turns the stored month into a column number. For example, month 8 read for
                ' quarter 3 gives 8 - 6 = 2, the second column of the quarter.
                Mth1 = StructAss.dr.Item("Month") - IIf(RHalf = 2, 3, IIf(RHalf = 3, 6, IIf(RHalf = 4, 9, 0)))
            ElseIf RHalf <> 1 Then
                ' For the second half, month 9 becomes column 3.
                Mth1 = StructAss.dr.Item("Month") - 6
            End If

            ' Flag 1 reads the base credit columns. Slot 1 is the total taken, slots 4-7 are the
            ' parts, slot 11 is CVLTU, slot 12 is other credit, and slot 13 holds its text.
            If Flag = 1 Then
                Cred2(Mth1)(1) += StructAss.dr.Item("CTot")
                Cred2(Mth1)(4) += StructAss.dr.Item("Input")
                Cred2(Mth1)(5) += StructAss.dr.Item("CGood")
                Cred2(Mth1)(6) += StructAss.dr.Item("IServ")
                Cred2(Mth1)(7) += StructAss.dr.Item("IDist")
                Cred2(Mth1)(11) += StructAss.dr.Item("CVLTU")

                ' STOTH and OTHDESC may be absent from the table. Reading a missing column throws,
                ' and the empty Catch skips the rest of this block, so the description is also
                ' lost for that row.
                Try
                    Cred2(Mth1)(12) += StructAss.dr.Item("STOTH")
                    ' The 0 left by initialisation compares equal to "0" and is cleared, so the
                    ' joined text does not begin with a stray 0.
                    If Cred2(Mth1)(13) = "0" Then Cred2(Mth1)(13) = ""
                    Cred2(Mth1)(13) = Cred2(Mth1)(13) & " " & StructAss.dr.Item("OTHDESC").ToString
                    Cred2(Mth1)(13) = Cred2(Mth1)(13).ToString.Trim
                Catch

                End Try

            ElseIf Flag = 2 Then
                ' OptCess "B" adds both the E columns and the SHE columns into the same slots,
                ' while "E" or "S" adds only one of the two.
                If OptCess = "B" Or OptCess = "E" Then
                    Cred2(Mth1)(1) += StructAss.dr.Item("ETot")
                    Cred2(Mth1)(4) += StructAss.dr.Item("EGood")
                    Cred2(Mth1)(5) += StructAss.dr.Item("EServ")
                    Cred2(Mth1)(6) += StructAss.dr.Item("EDINPUT")
                    Cred2(Mth1)(7) += StructAss.dr.Item("EDIDIST")
                    Cred2(Mth1)(11) += StructAss.dr.Item("EDLTU")
                    Try
                        Cred2(Mth1)(12) += StructAss.dr.Item("EDUOTH")
                    Catch
                    End Try
                End If
                If OptCess = "B" Or OptCess = "S" Then
                    Cred2(Mth1)(1) += StructAss.dr.Item("SHETot")
                    Cred2(Mth1)(4) += StructAss.dr.Item("SHEGood")
                    Cred2(Mth1)(5) += StructAss.dr.Item("SHEServ")
                    Cred2(Mth1)(6) += StructAss.dr.Item("SHEINPUT")
                    Cred2(Mth1)(7) += StructAss.dr.Item("SHEIDIST")
                    Cred2(Mth1)(11) += StructAss.dr.Item("SHELTU")
                    Try
                        Cred2(Mth1)(12) += StructAss.dr.Item("SHEOTH")
                    Catch
                    End Try
                End If
                ' KCC columns are read only for OptCess "K". Any failure here, such as a missing
                ' column, leaves the partly added values in place.
                Try
                    If OptCess = "K" Then
                        Cred2(Mth1)(1) += StructAss.dr.Item("KCCTOT")
                        Cred2(Mth1)(4) += StructAss.dr.Item("KCCCGOOD")
                        Cred2(Mth1)(5) += StructAss.dr.Item("KCCISERV")
                        Cred2(Mth1)(6) += StructAss.dr.Item("KCCINPUT")
                        Cred2(Mth1)(7) += StructAss.dr.Item("KCCIDIST")
                        Cred2(Mth1)(11) += StructAss.dr.Item("KCCLTU")
                        Cred2(Mth1)(12) += StructAss.dr.Item("KCCOTH")
                    End If
                Catch
                End Try
                If Cred2(Mth1)(13) = "0" Then Cred2(Mth1)(13) = ""
                ' Text is appended only when other credit in slot 12 is non-zero after this row's
                ' sums, so rows with zero other credit add no text.
                If Cred2(Mth1)(12) <> 0 Then
                    Cred2(Mth1)(13) = Cred2(Mth1)(13) & " " & StructAss.dr.Item("OTHDESC").ToString
                End If

                Cred2(Mth1)(13) = Cred2(Mth1)(13).ToString.Trim

            ElseIf Flag = 4 Then
                ' Flag 4 sums only the KCC columns, into the same slots that Flag 2 uses.
                Cred2(Mth1)(1) += StructAss.dr.Item("KCCTOT")
                Cred2(Mth1)(4) += StructAss.dr.Item("KCCINPUT")
                Cred2(Mth1)(5) += StructAss.dr.Item("KCCCGOOD")
                Cred2(Mth1)(6) += StructAss.dr.Item("KCCISERV")
                Cred2(Mth1)(7) += StructAss.dr.Item("KCCIDIST")
                Cred2(Mth1)(11) += StructAss.dr.Item("KCCLTU")
                Cred2(Mth1)(12) += StructAss.dr.Item("KCCOTH")
            Else
                ' Any Flag other than 1, 2 or 4, including 3, takes only ExmGood into slot 1. The
                ' OPUT branch below later shows that slot as its first row.
                Cred2(Mth1)(1) += StructAss.dr.Item("ExmGood")
            End If

        Loop
        ' The reader must be closed here, before the shared command and reader fields are replaced
        ' for the CHAL query.
        StructAss.dr.Close()
        If FinYear = 2012 And SetupArr(3) <= 2 Then
            If AssRetType = 1 Then
                StructAss.cmd = New OleDb.OleDbCommand("SELECT * FROM CHAL WHERE [MONTH] >= " & IIf(RHalf = 1, "1", IIf(RHalf = 2, "4", IIf(RHalf = 3, "7", "10"))) & " AND [MONTH] <= " & IIf(RHalf = 1, "3", IIf(RHalf = 2, "6", IIf(RHalf = 3, "9", "12"))), StructAss.con)
            Else
                ' When AssRetType is not 1, only the single month equal to RHalf is read, so
                ' quarter 3 reads month 3.
                StructAss.cmd = New OleDb.OleDbCommand("SELECT * FROM CHAL WHERE [MONTH] = ?", StructAss.con)
                StructAss.cmd.Parameters.AddWithValue("?", CInt(RHalf))
            End If
        Else
            If AssRetType = 1 Then
                StructAss.cmd = New OleDb.OleDbCommand("SELECT * FROM CHAL WHERE [MONTH] " & IIf(RHalf = 1, "<=", ">") & " 6", StructAss.con)
            Else
                ' For a half year with AssRetType not 1, the first half takes months up to 2 and
                ' the second half takes months above 2.
                StructAss.cmd = New OleDb.OleDbCommand("SELECT * FROM CHAL WHERE [MONTH] " & IIf(RHalf = 1, "<=", ">") & " 2", StructAss.con)
            End If
        End If

        StructAss.dr = StructAss.cmd.ExecuteReader()
        Do While StructAss.dr.Read

            BoolFirst = True

            If FinYear = 2012 And SetupArr(3) <= 2 Then
                If AssRetType = 1 Then
                    MthVal = StructAss.dr.Item("Month") - IIf(RHalf = 2, 3, IIf(RHalf = 3, 6, IIf(RHalf = 4, 9, 0)))
                Else
                    ' With a single-month query the offsets 1, 2 and 3 always bring MONTH = RHalf
                    ' down to 1. For example, RHalf 3 reads month 3 and gives 3 - 2 = 1.
                    MthVal = StructAss.dr.Item("Month") - IIf(RHalf = 2, 1, IIf(RHalf = 3, 2, IIf(RHalf = 4, 3, 0)))
                End If
            Else
                If AssRetType = 1 Then
                    MthVal = IIf(RHalf = 1, StructAss.dr.Item("Month"), StructAss.dr.Item("Month") - 6)
                Else
                    ' In half-year mode, month 4 of the second half becomes 4 - 2 = 2. Rows 1 and
                    ' 2 are later shown in month columns 3 and 6 when AssRetType is 2.
                    MthVal = IIf(RHalf = 1, StructAss.dr.Item("Month"), StructAss.dr.Item("Month") - 2)
                End If
            End If

            If Flag = 1 Then
                ' Challans with CType 4 add their TaxCred to slot 9, which the other rows fill
                ' from R63STCR. Every other CType adds it to slot 2.
                If StructAss.dr.Item("CType") = 4 Then
                    Cred2(MthVal)(9) += StructAss.dr.Item("TaxCred")
                Else
                    Cred2(MthVal)(2) += StructAss.dr.Item("TaxCred")
                    Try
                        ' Val over ToString turns DBNull or blank values into 0, and the Try lets
                        ' tables without these columns still contribute the TaxCred already added.
                        Cred2(MthVal)(9) += Val(StructAss.dr.Item("R63STCR").ToString)
                        Cred2(MthVal)(15) += Val(StructAss.dr.Item("OTHPAIDST").ToString)
                        Cred2(MthVal)(16) += Val(StructAss.dr.Item("INCGST").ToString)
                        Cred2(MthVal)(17) += Val(StructAss.dr.Item("LTUST").ToString)

                        Cred2(MthVal)(18) += Val(StructAss.dr.Item("DUTYAMT").ToString)
                        Cred2(MthVal)(19) += Val(StructAss.dr.Item("TAXCREDEC").ToString)
                        Cred2(MthVal)(20) += Val(StructAss.dr.Item("TAXCREDSC").ToString)
                    Catch
                    End Try
                End If

                Try
                    ' OCRDESC text is gathered in slot 14, clearing the initial 0 first in the
                    ' same way as slot 13.
                    If Cred2(MthVal)(14) = "0" Then Cred2(MthVal)(14) = ""

                    Cred2(MthVal)(14) = Cred2(MthVal)(14) & " " & StructAss.dr.Item("OCRDESC").ToString

                    Cred2(MthVal)(14) = Cred2(MthVal)(14).ToString.Trim
                Catch

                End Try

            ElseIf Flag = 2 Then
                ' Flag 2 sums payments per cess: CessCred for education cess and HSECRED for SHE
                ' cess. KCCCRED is added for both "B" and "K".
                If OptCess = "B" Or OptCess = "E" Then
                    Cred2(MthVal)(2) += StructAss.dr.Item("CessCred")

                    Cred2(MthVal)(15) += Val(StructAss.dr.Item("OTHPAIDEC").ToString)
                    Cred2(MthVal)(16) += Val(StructAss.dr.Item("INCGEC").ToString)
                    Cred2(MthVal)(17) += Val(StructAss.dr.Item("LTUEC").ToString)

                End If

                If OptCess = "B" Or OptCess = "S" Then
                    Cred2(MthVal)(2) += StructAss.dr.Item("HSECRED")

                    Cred2(MthVal)(15) += Val(StructAss.dr.Item("OTHPAIDSHE").ToString)
                    Cred2(MthVal)(16) += Val(StructAss.dr.Item("INCGSHE").ToString)
                    Cred2(MthVal)(17) += Val(StructAss.dr.Item("LTUSHE").ToString)
                End If

                If OptCess = "B" Or OptCess = "K" Then
                    Cred2(MthVal)(2) += StructAss.dr.Item("KCCCRED")
                End If

                If Cred2(MthVal)(14) = "0" Then Cred2(MthVal)(14) = ""
                ' Payment text is appended only when slot 15 (other paid) is non-zero after this
                ' row.
                If Cred2(MthVal)(15) <> 0 Then
                    Cred2(MthVal)(14) = Cred2(MthVal)(14) & " " & StructAss.dr.Item("OCRDESC").ToString
                End If

                Cred2(MthVal)(14) = Cred2(MthVal)(14).ToString.Trim

            ElseIf Flag = 3 Then
                ' Flag 3 uses only CType 4 challans. Slot 3 sums the paid amounts and slot 4 sums
                ' the credits, both including KCC.
                If StructAss.dr.Item("CType") = 4 Then
                    Cred2(MthVal)(3) += (StructAss.dr.Item("TaxPaid") + StructAss.dr.Item("CessPaid") + StructAss.dr.Item("HSE"))
                    Cred2(MthVal)(4) += (StructAss.dr.Item("TaxCred") + StructAss.dr.Item("CessCred") + StructAss.dr.Item("HSECred"))
                    Cred2(MthVal)(3) += StructAss.dr.Item("KCCPAID")
                    Cred2(MthVal)(4) += StructAss.dr.Item("KCCCRED")
                    ' Challan number and date are overwritten rather than summed, so the last
                    ' CType 4 row read for a month is the one shown.
                    Cred2(MthVal)(5) = Tool.padleft(Trim(StructAss.dr.Item("ChalNo")), 11, " "c)
                    Cred2(MthVal)(6) = StructAss.dr.Item("ChalDate")
                End If

            End If

        Loop
        StructAss.dr.Close()


        ' Flags 1 and 2 build the running credit account in Cred3. Every other Flag goes to the
        ' OPUT branch.
        If Flag = 1 Or Flag = 2 Then

            ' Cred3 has rows 1 to 19, one per report line, and each row has a column for each of
            ' the MthCnt months.
            ReDim Preserve Cred3(19)

            For index As Integer = 1 To Cred3.Length - 1
                DosReports.AddBlankObjInArr(Cred3, MthCnt, index, 0)
            Next

            ' Column 0 of rows 12 and 13 is used as text, holding the gathered other-credit and
            ' payment descriptions.
            Cred3(12)(0) = ("")

            Cred3(13)(0) = ("")

            GrandCredit8 = 0

            Dim SchA3 As Object

            ' GetOSet supplies the opening balances. Index 1/2 is base credit, 3/4 education cess,
            ' 5/6 SHE cess and 7/8 KCC, each pair being first period and second period.
            OSet = GetOSet(1, 0, 0)

            If FinYear >= 2013 Then
                If Flag = 1 Then
                    GrandCredit8 = IIf(RHalf = 1, OSet(1), OSet(2))
                Else
                    ' For FinYear 2013 onward, OptCess "B" opens with education plus SHE cess. "S"
                    ' and "K" start from the 0 set above and add only their own pair.
                    If OptCess = "B" Or OptCess = "E" Then GrandCredit8 = IIf(RHalf = 1, OSet(3), OSet(4))
                    If OptCess = "B" Or OptCess = "S" Then GrandCredit8 += IIf(RHalf = 1, OSet(5), OSet(6))
                    If OptCess = "K" Then GrandCredit8 += IIf(RHalf = 1, OSet(7), OSet(8))
                End If

            ElseIf FinYear = 2012 Then
                If SetupArr(3) <= 2 Then
                    If RHalf = 1 Then
                        If Flag = 1 Then
                            ' Only RHalf 1 reaches here, so the RHalf <= 2 test always takes
                            ' OSet(1) or OSet(3)+OSet(5).
                            GrandCredit8 = IIf(RHalf <= 2, OSet(1), OSet(2))
                        Else

                            If OptCess = "B" Or OptCess = "E" Then GrandCredit8 = IIf(RHalf <= 2, OSet(3), OSet(4))
                            If OptCess = "B" Or OptCess = "S" Then GrandCredit8 += IIf(RHalf <= 2, OSet(5), OSet(6))

                        End If
                    Else
                        ' For later 2012 quarters, the opening is the sum of SchA3(8)(3), the closing balance, for each
                        ' earlier quarter from 1 to RHalf minus 1. When OutStr is Nothing, it
                        ' stays 0.
                        If Not IsNothing(OutStr) Then
                            SchA3 = Nothing
                            For index As Integer = 1 To RHalf - 1
                                TSch1 = Nothing
                                SchA3 = DosReports.PrntNCredADet(TSch1, AssId, index, Flag, True, OptCess)
                                GrandCredit8 += SchA3(8)(3)
                            Next
                        End If
                    End If

                Else
                    If Flag = 1 Then
                        GrandCredit8 = IIf(RHalf = 1, OSet(1), OSet(2))
                    Else

                        If OptCess = "B" Or OptCess = "E" Then GrandCredit8 = IIf(RHalf = 1, OSet(3), OSet(4))
                        If OptCess = "B" Or OptCess = "S" Then GrandCredit8 += IIf(RHalf = 1, OSet(5), OSet(6))

                    End If
                End If

            Else
                If Flag = 1 Then
                    GrandCredit8 = IIf(RHalf = 1, OSet(1), OSet(2))
                Else
                    ' Years before 2012 always open Flag 2 with education plus SHE cess, whatever
                    ' OptCess is.
                    GrandCredit8 = IIf(RHalf = 1, OSet(3) + OSet(5), OSet(4) + OSet(6))
                End If

            End If

            ' Each pass fills one month column of Cred3 from the matching Cred2 row. Rows 2-5 are
            ' the credit parts and row 12 is other credit.
            For index As Integer = 1 To Cred2.Length - 1

                Cred3(2)(index) = Cred2(index)(4)
                Cred3(3)(index) = Cred2(index)(5)
                Cred3(4)(index) = Cred2(index)(6)
                Cred3(5)(index) = Cred2(index)(7)

                Cred3(12)(index) = Cred2(index)(12)
                ' Descriptions from every month are joined into Cred3(12)(0) with single spaces.
                If Cred2(index)(13) <> "0" Then
                    Cred3(12)(0) = Trim(Cred3(12)(0) & " " & Cred2(index)(13))
                ElseIf Cred3(12)(0) = "0" Then
                    Cred3(12)(0) += ""
                End If

                ' The opening of month 1 is the period opening, and each later month opens with
                ' the previous month's closing from row 8. For example, a closing of 1200 in
                ' column 2 becomes the opening of column 3.
                Cred3(1)(index) = IIf(index = 1, GrandCredit8, Cred3(8)(index - 1))

                If index = 1 Then
                    ' For 2012 with SetupArr(3) equal to 2, the first month's opening is replaced
                    ' by a figure from CalCrUt. The sixth argument is 2 for Flag 1, 3 for cess "E"
                    ' and 4 for cess "S".
                    If FinYear = 2012 And SetupArr(3) = 2 Then
                        Dim CrList As ArrayList
                        CrList = New ArrayList
                        Try
                            If Flag = 1 Then
                                If SetupArr(3) <= 2 Then
                                    CrList = ServCalModule.CalCrUt(1, Nothing, Nothing, Nothing, 0, 2, False)
                                Else
                                    CrList = ServCalModule.CalCrUt(2, Nothing, Nothing, Nothing, 0, 2, False)
                                End If
                            ElseIf Flag = 2 And OptCess = "E" Then
                                If SetupArr(3) <= 2 Then
                                    CrList = ServCalModule.CalCrUt(1, Nothing, Nothing, Nothing, 0, 3, False)
                                Else
                                    CrList = ServCalModule.CalCrUt(2, Nothing, Nothing, Nothing, 0, 3, False)
                                End If
                            ElseIf Flag = 2 And OptCess = "S" Then
                                If SetupArr(3) <= 2 Then
                                    CrList = ServCalModule.CalCrUt(1, Nothing, Nothing, Nothing, 0, 4, False)
                                Else
                                    CrList = ServCalModule.CalCrUt(2, Nothing, Nothing, Nothing, 0, 4, False)
                                End If
                            End If

                            ' With SetupArr(3) equal to 2 the opening is read from CrList(3)(3).
                            ' If CrList was left empty, for example Flag 2 with OptCess "B" or
                            ' "K", the index throws and the Catch keeps the GetOSet opening.
                            Select Case SetupArr(3)
                                Case 1
                                    Cred3(1)(1) = Val(CrList(0)(1).ToString.Trim)
                                Case 2
                                    Cred3(1)(1) = Val(CrList(3)(3).ToString.Trim)
                                Case 3
                                    Cred3(1)(1) = Val(CrList(0)(1).ToString.Trim)
                                Case 4
                                    Cred3(1)(1) = Val(CrList(3)(3).ToString.Trim)
                            End Select
                        Catch
                        End Try
                    End If
                End If

                Cred3(6)(index) = Cred2(index)(1)

                ' When AssRetType is 2, payments appear only in month columns 3 and 6, taken from
                ' Cred2 rows 1 and 2, and all other months show 0 utilised.
                If AssRetType = 2 Then
                    If index = 3 Or index = 6 Then
                        Cred3(7)(index) = Cred2(IIf(index = 3, 1, 2))(2)
                        Cred3(9)(index) = Cred2(IIf(index = 3, 1, 2))(9)
                        Cred3(14)(index) = Cred2(IIf(index = 3, 1, 2))(15)
                        Cred3(15)(index) = Cred2(IIf(index = 3, 1, 2))(16)
                        Cred3(16)(index) = Cred2(IIf(index = 3, 1, 2))(17)
                        Cred3(17)(index) = Cred2(IIf(index = 3, 1, 2))(18)
                        Cred3(18)(index) = Cred2(IIf(index = 3, 1, 2))(19)
                        Cred3(19)(index) = Cred2(IIf(index = 3, 1, 2))(20)
                    Else
                        Cred3(7)(index) = 0
                        Cred3(9)(index) = 0
                        Cred3(14)(index) = 0
                        Cred3(15)(index) = 0
                        Cred3(16)(index) = 0
                        Cred3(17)(index) = 0
                        Cred3(18)(index) = 0
                        Cred3(19)(index) = 0
                    End If
                Else
                    Cred3(7)(index) = Cred2(index)(2)
                    Cred3(9)(index) = Cred2(index)(9)
                    Cred3(14)(index) = Cred2(index)(15)
                    Cred3(15)(index) = Cred2(index)(16)
                    Cred3(16)(index) = Cred2(index)(17)
                    Cred3(17)(index) = Cred2(index)(18)
                    Cred3(18)(index) = Cred2(index)(19)
                    Cred3(19)(index) = Cred2(index)(20)
                End If

                Try
                    ' Payment descriptions from slot 14 are gathered into Cred3(13)(0). The Try
                    ' stops a failing text join from aborting the month.
                    If Cred2(index)(14) <> "0" Then
                        Cred3(13)(0) += Trim(Cred3(13)(0) & " " & Cred2(index)(14))
                    ElseIf Cred3(13)(0) = "0" Then
                        Cred3(13)(0) += ""
                    End If
                Catch
                End Try

                Cred3(11)(index) = Cred2(index)(11)

                ' Row 10 is total utilised. It is row 7 (paid) plus row 9 and rows 14-19, and does
                ' not include the LTU value in row 11.
                Cred3(10)(index) = Cred3(7)(index) + Cred3(9)(index)
                Cred3(10)(index) += Cred3(14)(index) + Cred3(15)(index) + Cred3(16)(index) + Cred3(17)(index) + Cred3(18)(index) + Cred3(19)(index)

                ' Closing equals opening plus credit taken minus utilised. For example, 1000 + 500
                ' - 300 = 1200.
                Cred3(8)(index) = Cred3(1)(index) + Cred3(6)(index) - Cred3(10)(index)

            Next

            ReDim Preserve CredT(19)

            Dim TotCal As Double
            TotCal = 0
            ' Each Cred3 cell is written into a placeholder named from column then row. For
            ' example, column 2 of row 8 fills "?5b28?" for Flag 1. A zero cell shows as "-".
            For index As Integer = 1 To Cred3.Length - 1
                CredT(index) = ""
                TotCal = 0
                For index2 As Integer = 1 To Cred3(index).Length - 1
                    If Flag = 1 Then
                        If Cred3(index)(index2) <> 0 Then
                            OutStr = OutStr.ToString.Replace("?5b" & index2 & index & "?", ServCalModule.Transform(Cred3(index)(index2), "99999999999"))
                        Else
                            OutStr = OutStr.ToString.Replace("?5b" & index2 & index & "?", "-")
                        End If
                    ElseIf Flag = 2 Then
                        If Cred3(index)(index2) <> 0 Then
                            ' For Flag 2 the letter after "5" is "c" for OptCess "B" or "E", "e"
                            ' for "K", and "d" for anything else, such as "S".
                            OutStr = OutStr.ToString.Replace("?5" & IIf(OptCess = "B" Or OptCess = "E", "c", IIf(OptCess = "K", "e", "d")) & index2 & index & "?", ServCalModule.Transform(Cred3(index)(index2), "99999999999"))
                        Else
                            OutStr = OutStr.ToString.Replace("?5" & IIf(OptCess = "B" Or OptCess = "E", "c", IIf(OptCess = "K", "e", "d")) & index2 & index & "?", "-")
                        End If
                    End If
                    TotCal += Cred3(index)(index2)
                Next

                ' Balances must not be summed across months. Row 1's total is the period opening
                ' in column 1, and row 8's total is the closing in column 3 even when there are
                ' six months.
                If index = 1 Then TotCal = Cred3(index)(1)
                If index = 8 Then TotCal = Cred3(index)(3)

                If Flag = 1 Then
                    If TotCal <> 0 Then
                        OutStr = OutStr.ToString.Replace("?5b4" & index & "?", ServCalModule.Transform(TotCal, "99999999999"))
                    Else
                        OutStr = OutStr.ToString.Replace("?5b4" & index & "?", "-")
                    End If
                    If index = 12 Then
                        ' The joined other-credit text from column 0 of row 12 fills the
                        ' "?o5b112?" placeholder.
                        OutStr = OutStr.ToString.Replace("?o5b1" & index & "?", Cred3(index)(0))
                    End If
                ElseIf Flag = 2 Then
                    If TotCal <> 0 Then
                        OutStr = OutStr.ToString.Replace("?5" & IIf(OptCess = "B" Or OptCess = "E", "c", IIf(OptCess = "K", "e", "d")) & "4" & index & "?", ServCalModule.Transform(TotCal, "99999999999"))
                    Else
                        OutStr = OutStr.ToString.Replace("?5" & IIf(OptCess = "B" Or OptCess = "E", "c", IIf(OptCess = "K", "e", "d")) & "4" & index & "?", "-")
                    End If
                    If index = 12 Then
                        OutStr = OutStr.ToString.Replace("?o5" & IIf(OptCess = "B" Or OptCess = "E", "c", IIf(OptCess = "K", "e", "d")) & "1" & index & "?", Cred3(index)(0))
                    End If
                End If
            Next

        Else

            ' MaxIndex is set to -1 here and is not read again in this method.
            Dim MaxIndex As Integer

            MaxIndex = -1

            If FinYear = 2012 And SetupArr(3) <= 2 Then
                ' OPUT is read with the same month ranges as CRED, and its rows are mapped to
                ' columns in the same way.
                StructAss.cmd = New OleDb.OleDbCommand("SELECT * FROM OPUT WHERE [MONTH] >= " & IIf(RHalf = 1, "1", IIf(RHalf = 2, "4", IIf(RHalf = 3, "7", "10"))) & " AND [MONTH] <= " & IIf(RHalf = 1, "3", IIf(RHalf = 2, "6", IIf(RHalf = 3, "9", "12"))), StructAss.con)
            Else
                StructAss.cmd = New OleDb.OleDbCommand("SELECT * FROM OPUT WHERE [MONTH] " & IIf(RHalf = 1, "<=", ">") & " 6", StructAss.con)
            End If

            StructAss.dr = StructAss.cmd.ExecuteReader()


            Do While StructAss.dr.Read
                ' Each row has its own Try, so a row whose month falls outside the columns, or
                ' which lacks SVal1, is skipped without stopping the loop.
                Try
                    BoolFirst = True
                    If FinYear = 2012 And SetupArr(3) <= 2 Then
                        MthVal = StructAss.dr.Item("Month") - IIf(RHalf = 2, 3, IIf(RHalf = 3, 6, IIf(RHalf = 4, 9, 0)))
                    Else
                        MthVal = IIf(RHalf = 1, StructAss.dr.Item("Month"), StructAss.dr.Item("Month") - 6)
                    End If

                    ' SVal1 is summed into slot 2, which no CRED or CHAL branch of these Flags
                    ' writes.
                    Cred2(MthVal)(2) += StructAss.dr.Item("SVal1")
                Catch
                End Try
            Loop
            StructAss.dr.Close()

            ReDim Preserve Cred3(5)

            ' Cred3 is rebuilt with 5 rows. Preserve keeps existing rows, and AddBlankObjInArr
            ' then fills rows 1 to 5.
            For index As Integer = 1 To Cred3.Length - 1
                DosReports.AddBlankObjInArr(Cred3, MthCnt, index, 0)
            Next

            Dim DPFunDate As String

            Dim DPFunVal As String
            DPFunDate = ""
            DPFunVal = ""
            For index As Integer = 1 To Cred2.Length - 1
                Cred3(1)(index) = Cred2(index)(1)
                Cred3(2)(index) = Cred2(index)(2)
                Cred3(3)(index) = Cred2(index)(3)
                Cred3(4)(index) = Cred2(index)(4)
                ' Row 5 is the sum of paid (slot 3) and credited (slot 4) from the CType 4
                ' challans.
                Cred3(5)(index) = Cred2(index)(3) + Cred2(index)(4)

                ' Challan numbers go to "?5f<month>?" and dates to "?5g<month>?". An empty value
                ' clears the placeholder rather than showing "-".
                If Not Tool.empty(Cred2(index)(5)) Then
                    OutStr = OutStr.ToString.Replace("?5f" & index & "?", Cred2(index)(5))
                Else
                    OutStr = OutStr.ToString.Replace("?5f" & index & "?", "")
                End If

                If Not Tool.empty(Cred2(index)(6)) Then
                    OutStr = OutStr.ToString.Replace("?5g" & index & "?", myNTOOL.imsTools.ToolModule.SetDateInShowFormat(Cred2(index)(6)))
                Else
                    OutStr = OutStr.ToString.Replace("?5g" & index & "?", "")
                End If

            Next

            Dim GoodCal As Double
            ReDim Preserve CredT(5)

            Dim GoodCalNm As String
            GoodCalNm = ""

            GoodCal = 0
            For index As Integer = 1 To Cred3.Length - 1

                CredT(index) = ""

                GoodCal = 0
                For index2 As Integer = 1 To Cred3(index).Length - 1
                    ' Placeholder letters do not follow row order: row 3 uses "d" and row 4 uses
                    ' "c". For example, row 4 of month 2 fills "?5c2?".
                    Select Case index
                        Case 1
                            GoodCalNm = "?5a" & index2 & "?"
                        Case 2
                            GoodCalNm = "?5b" & index2 & "?"
                        Case 4
                            GoodCalNm = "?5c" & index2 & "?"
                        Case 3
                            GoodCalNm = "?5d" & index2 & "?"
                        Case 5
                            GoodCalNm = "?5e" & index2 & "?"
                    End Select

                    If Cred3(index)(index2) <> 0 Then
                        OutStr = (OutStr.ToString.Replace(GoodCalNm, ServCalModule.Transform(Cred3(index)(index2), "99999999999")))
                    Else
                        OutStr = (OutStr.ToString.Replace(GoodCalNm, ("-")))

                    End If
                    GoodCal += Cred3(index)(index2)
                Next
                ' Each row total fills the placeholder with column number 4, such as "?5a4?" for
                ' row 1.
                Select Case index
                    Case 1
                        GoodCalNm = "?5a4?"
                    Case 2
                        GoodCalNm = "?5b4?"
                    Case 4
                        GoodCalNm = "?5c4?"
                    Case 3
                        GoodCalNm = "?5d4?"
                    Case 5
                        GoodCalNm = "?5e4?"
                End Select

                ' A zero total shows as "-", the same as a zero cell.
                If GoodCal <> 0 Then
                    OutStr = (OutStr.ToString.Replace(GoodCalNm, ServCalModule.Transform(GoodCal, "99999999999")))
                Else
                    OutStr = (OutStr.ToString.Replace(GoodCalNm, ("-")))
                End If

            Next

        End If

        BoolFirst = False

    End Sub
End Module
