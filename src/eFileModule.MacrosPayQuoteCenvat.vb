Imports Microsoft.Office.Interop
''' <summary>
''' Other functions
''' </summary>
Partial Module eFileModule
#Region "Excel Macro Run"
    Function RunExcelMacro(ByRef xApp As Microsoft.Office.Interop.Excel.Application, ByVal xWorkSheetName As String, ByVal xMacroName As String, Optional ByVal PressENTER As Boolean = True) As Boolean
        Try
            ' The sheet is activated first so the Enter key and the macro act on it; a blank name
            ' skips both activation and Enter.
            If xWorkSheetName.Trim <> "" Then
                xApp.Worksheets(xWorkSheetName).Activate()
                If PressENTER Then
                    xApp.SendKeys("{ENTER}")
                End If
            End If

            If xMacroName.Trim <> "" Then
                xApp.Run(xMacroName)
            End If
            RunExcelMacro = True

        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try

    End Function
#End Region
    ''' <summary>
    ''' Zero returns empty text so it shows blank; other amounts return unchanged.
    ''' </summary>
    Function ChkZeroNRepl(ByVal AmtVal As Double)
        If AmtVal = 0 Then
            Return ""
        Else
            Return AmtVal
        End If
    End Function
#Region "Function to close the data for 2011-12 to 2012-13"

    Function GetValueFlag(ByVal MonthId As Integer) As Boolean
        GetValueFlag = True
        Try
            ' Only in year 2012 with setup switch 3 equal to 1 do MonthId 4 and later return
            ' False; any error leaves True.
            If Tool.FinYear = 2012 Then
                If Tool.SetupArr(3) = 1 And MonthId >= 4 Then
                    GetValueFlag = False
                End If
            End If
        Catch ex As Exception

        End Try
    End Function
#End Region

    ''' <summary>
    ''' Fills the payable sheet of service SCatgArr(I) as XMLSetPayQuote writes that service: the
    ''' service (AF38), sub-clause (AK39), provider and recipient flags, partial flags and percents
    ''' (AK/AP 40-42), exemption notification (AK62; numbers AF63-65, serials AM63-65), abatement
    ''' (AK66; AF67, AM67) and provisional assessment (AK68; AF69, AM69); then the PrntNewPayDet rows
    ''' of the provider in row 70 + row number and of the recipient in row 120 + row number.
    ''' </summary>
    Public Sub SetPayQuote(ByRef xApp As Excel.Application, ByRef WSPayQuote As Excel.Worksheet, ByVal I As Integer)
        Try
            Dim Info(19) As Object, YN As Func(Of Boolean, String) = Function(b) IIf(b, "Yes", "No")
            afill(Info, "", 0)
            GetNotDet(AssId, SetupArr(3), SCatgArr(I), Info, False)
            WSPayQuote.Unprotect("extrema")
            WSPayQuote.Cells(38, "AF").value = GeteServiceNameQ2(GetValue(StructSM.con, "SELECT EFILETEXT FROM PAY WHERE TABID = " & SCatgArr(I), True))
            WSPayQuote.Cells(39, "AK").value = GetValue(StructSM.con, "SELECT CLAUSE65 FROM PAY WHERE TABID = " & SCatgArr(I), True)
            WSPayQuote.Cells(40, "AK").value = YN(Info(6) = "\/" Or Info(7) <> "\/") : WSPayQuote.Cells(40, "AP").value = YN(Info(7) = "\/")
            WSPayQuote.Cells(41, "AK").value = YN(Info(10) = "\/") : WSPayQuote.Cells(41, "AP").value = YN(Info(11) = "\/")
            WSPayQuote.Cells(42, "AK").value = Info(12) : WSPayQuote.Cells(42, "AP").value = Info(13)
            WSPayQuote.Cells(62, "AK").value = YN(Info(1) = "Y") : WSPayQuote.Cells(66, "AK").value = YN(Info(15) = "Y") : WSPayQuote.Cells(68, "AK").value = YN(Info(4) = "Y")
            Dim Cell(,) As Object = {{63, 2, 16}, {64, 8, 17}, {65, 9, 18}, {67, 19, 3}, {69, 5, 14}}
            For r As Integer = 0 To 4
                WSPayQuote.Cells(Cell(r, 0), "AF").value = Info(Cell(r, 1)) : WSPayQuote.Cells(Cell(r, 0), "AM").value = Info(Cell(r, 2))
            Next
            For rp As Integer = 1 To IIf(ServType, 2, 1)
                Dim Det As Object = PrntNewPayDet("", AssId, SetupArr(3), SCatgArr(I), 0, rp, True)
                For Each n As Integer In New Integer() {1, 2, 3, 4, 5, 6, 7, 14, 15, 16, 25, 26, 27, 28, 29, 30, 31, 39, 40, 41, 42, 43}
                    SetAmtRow(WSPayQuote, IIf(rp = 1, 70, 120) + n, Det(n))
                Next
            Next
            WSPayQuote.Protect("extrema")
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the CENVAT sheet with the PrntNCredADet rows XMLSetCENVAT writes: the rule 6(3A)
    ''' amounts in rows 41 + row (1 to 5), then the credit rows 1 to 13 (1 opening, 2-5, 11, 12
    ''' taken, 6 total, 7, 9, 10, 13 utilised, 8 closing) of service tax in row 50 + row, of
    ''' education cess in 70 + row and of SHE cess in 90 + row. CENVATArr is not used.
    ''' </summary>
    Public Sub SetCENVAT(ByRef xApp As Excel.Application, ByRef WSCENVAT As Excel.Worksheet, ByVal CENVATArr As Object, ByVal xAssStatus As String, ByVal xPeriod As String)
        Try
            Dim Blk() As Object = {PrntNCredADet("", AssId, SetupArr(3), 3, True, "B")(0), PrntNCredADet("", AssId, SetupArr(3), 1, True, "B"), _
                                   PrntNCredADet("", AssId, SetupArr(3), 2, True, "E"), PrntNCredADet("", AssId, SetupArr(3), 2, True, "S")}
            WSCENVAT.Unprotect("extrema")
            For b As Integer = 0 To 3
                For r As Integer = 1 To IIf(b = 0, 5, 13)
                    SetAmtRow(WSCENVAT, IIf(b = 0, 41, 30 + 20 * b) + r, Blk(b)(r), IIf(b > 0 And r = 1, "O"c, IIf(b > 0 And r = 8, "C"c, "N"c)))
                Next
            Next
            WSCENVAT.Protect("extrema")
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' One row of period amounts as GetXMLAmtArr groups them: the months in AH to AM, or on a
    ''' quarterly sheet the two quarters in AI and AK.
    ''' </summary>
    Private Sub SetAmtRow(ByVal WS As Excel.Worksheet, ByVal xRow As Integer, ByVal AmtArr As Object, Optional ByVal OpClosing As Char = "N"c)
        Dim PeriodAmt As Object = Nothing
        XMLFile.GetXMLAmtArr(AmtArr, PeriodAmt, IseFileQrtrly, OpClosing)
        For c As Integer = 1 To IIf(IseFileQrtrly, 2, 6)
            WS.Cells(xRow, IIf(IseFileQrtrly, IIf(c = 1, "AI", "AK"), "A" & Chr(71 + c))).value = Val(PeriodAmt(c))
        Next
    End Sub

End Module
