' Holds shared helpers for a tax-rate data-entry application. It turns a month or quarter label
' into a from/to date pair and fills combo boxes with rows of the form "text padded to a fixed
' width, then id". It reads an id back from those rows or selects a row by id, and gathers dated
' tax-rate rows for a category. It also checks whether a service id is referenced in four tables,
' builds address strings, replaces "?" in paths and blocks spaces in combo boxes. Combo filling
' and id lookup share one convention: the id starts at character 150, the default pad width.
Partial Module Tool

    ''' <summary>
    ''' Matches the label against MonArr, then QtrArr, and returns {from, to} as dd/MM/yyyy strings
    ''' for an April–March year. April to December use FinYear and January to March use FinYear + 1.
    ''' The first matching Case wins. A label that matches nothing returns two empty strings.
    ''' </summary>
    Public Function GetMonQtrPrd(ByVal MonQtrStr As String) As String()
        Dim retArr(1) As String, FromDate, ToDate As String
        retArr(0) = "" : retArr(1) = ""
        FromDate = "" : ToDate = ""
        Select Case MonQtrStr
            Case MonArr(0)
                FromDate = "01/04/" & FinYear
                ToDate = "30/04/" & FinYear
            Case MonArr(1)
                FromDate = "01/05/" & FinYear
                ToDate = "31/05/" & FinYear
            Case MonArr(2)
                FromDate = "01/06/" & FinYear
                ToDate = "30/06/" & FinYear
            Case MonArr(3)
                FromDate = "01/07/" & FinYear
                ToDate = "31/07/" & FinYear
            Case MonArr(4)
                FromDate = "01/08/" & FinYear
                ToDate = "31/08/" & FinYear
            Case MonArr(5)
                FromDate = "01/09/" & FinYear
                ToDate = "30/09/" & FinYear
            Case MonArr(6)
                FromDate = "01/10/" & FinYear
                ToDate = "31/10/" & FinYear
            Case MonArr(7)
                FromDate = "01/11/" & FinYear
                ToDate = "30/11/" & FinYear
            Case MonArr(8)
                FromDate = "01/12/" & FinYear
                ToDate = "31/12/" & FinYear
            Case MonArr(9)
                FromDate = "01/01/" & FinYear + 1
                ToDate = "31/01/" & FinYear + 1
            Case MonArr(10)
                FromDate = "01/02/" & FinYear + 1
                ' The last day of February comes from the calendar year FinYear + 1. For example,
                ' if FinYear is 2023, then 2024 is a leap year and the end date is "29/02/2024".
                ToDate = IIf(DateTime.IsLeapYear(FinYear + 1), 29, 28) & "/02/" & FinYear + 1
            Case MonArr(11)
                FromDate = "01/03/" & FinYear + 1
                ToDate = "31/03/" & FinYear + 1

            Case QtrArr(0) ' April - June
                FromDate = "01/04/" & FinYear
                ToDate = "30/06/" & FinYear
            Case QtrArr(1) ' July - September
                FromDate = "01/07/" & FinYear
                ToDate = "30/09/" & FinYear
            Case QtrArr(2) ' October - December
                FromDate = "01/10/" & FinYear
                ToDate = "31/12/" & FinYear

            Case QtrArr(3)  ' January - March
                FromDate = "01/01/" & FinYear + 1
                ToDate = "31/03/" & FinYear + 1
        End Select
        retArr(0) = FromDate
        retArr(1) = ToDate
        Return retArr
    End Function
    ''' <summary>
    ''' Builds each item as column 0 padded by padright to PadWidth, followed by the TabId column.
    ''' The query must therefore return TabId, and Con must already be open for ExecuteReader. A
    ''' blank CmdStr or a Nothing connection leaves the list unchanged.
    ''' </summary>
    Public Sub FillComboWithId(ByRef CmbNm As Object, ByVal CmdStr As String, ByVal Con As OleDb.OleDbConnection, Optional ByVal PadWidth As Double = 150, Optional ByVal AddBlankRec As Boolean = True)
        Dim ComId As String, Cmd As OleDb.OleDbCommand, Dr As OleDb.OleDbDataReader
        If Not CmdStr.Trim = "" And Not IsNothing(Con) Then
            CmbNm.Items.Clear()
            ' The blank entry has PadWidth + 1 spaces. With the default width of 150,
            ' GetSetComboId reads " " from position 150 and gets Val 0, so asking for id 0 selects
            ' this entry.
            If AddBlankRec Then CmbNm.Items.Add(Space(CInt(PadWidth + 1)))
            Cmd = New OleDb.OleDbCommand(CmdStr, Con)
            Dr = Cmd.ExecuteReader()
            ComId = ""
            Do While Dr.Read()
                ' A row that fails to format is skipped without stopping the load.
                Try
                    ComId = padright(Dr.Item(0).ToString, CInt(PadWidth), " "c) & Dr.Item("TabId").ToString
                    CmbNm.Items.Add(ComId)
                Catch ex As Exception

                End Try
            Loop
            Dr.Close()
            Cmd.Dispose()
        End If
    End Sub
    ''' <summary>
    ''' With GetFlg set, CmbNm is expected to be the item text, and the value returned is Val of
    ''' everything after character 150. Otherwise the method selects the first item whose id part
    ''' equals ChkId. Every other path, including any exception, returns 0.
    ''' </summary>
    Public Function GetSetComboId(ByRef CmbNm As Object, ByVal GetFlg As Boolean, Optional ByVal ChkId As Double = 0) As Object
        Try
            Dim i As Integer, ComSelIndex As Integer
            If GetFlg Then
                If Not IsNothing(CmbNm) Then
                    If CmbNm.ToString.Length > 150 Then Return Val(CmbNm.ToString.Substring(150))
                End If
            Else
                ComSelIndex = 0
                Dim ListCnt As Integer = CmbNm.Items.Count - 1
                For i = ComSelIndex To ListCnt
                    Dim ItmVal As String = CmbNm.Items(i).ToString
                    ' An item shorter than 150 characters throws here. The outer Catch then ends
                    ' the search with nothing selected.
                    If Val(ItmVal.Substring(150)) = ChkId Then
                        Try
                            ' The control is late-bound. If setting Text fails, the code falls
                            ' back to a Value property.
                            CmbNm.Text = CmbNm.Items(i)
                        Catch
                            CmbNm.Value = CmbNm.Items(i)
                        End Try
                        Exit For
                    End If
                Next
            End If
        Catch
        End Try
        Return 0
    End Function
    ''' <summary>
    ''' Each returned element is an 11-slot array: from date, to date, three rates, total rate,
    ''' TABID, SBC rate, KC rate, an unused slot 9, and a flag in slot 10. The flag is True only for
    ''' the category's own rate row taken from PAY.
    ''' </summary>
    Public Function GetCatgDateRateArr(ByVal CatgId As Double, Optional ByVal CompostSchm As Boolean = False, Optional ByVal xPrdToDate As Integer = 0) As ArrayList
        Dim retArr As New ArrayList, CatgEffFromDate() As Object, HasTaxRat As Boolean = False
        CatgEffFromDate = GetValue(StructSM.con, "SELECT FROMDATE,SPCRTAVAIL,STRATE,ECRATE,SHERATE,TABID,SBC,KC FROM PAY WHERE TABID = " & CatgId, True)
        ' TotTaxRateRec is shared state. It becomes 8 when the PAY row supplies its own rates and
        ' stays 7 otherwise.
        TotTaxRateRec = 7
        If Val(CatgEffFromDate(1)) = 1 Then
            Dim retFlgArr(10)
            ' Slot 1 (to date) is left blank, and slots 5 and 9 stay Nothing in this entry.
            retFlgArr(0) = CatgEffFromDate(0) : retFlgArr(1) = "" : retFlgArr(2) = CatgEffFromDate(2) : retFlgArr(3) = CatgEffFromDate(3) : retFlgArr(4) = CatgEffFromDate(4)
            retFlgArr(6) = CatgEffFromDate(5) : retFlgArr(7) = CatgEffFromDate(6) : retFlgArr(8) = CatgEffFromDate(7) : retFlgArr(10) = True
            retArr.Add(retFlgArr)
            TotTaxRateRec = 8
        End If
        ' STAXRATE rows are read only when the category has a from date. Rate type 3 applies when
        ' the category is CONTRACTSERVID and CompostSchm is True; every other case uses rate type
        ' 1.
        If Not CatgEffFromDate(0).ToString.Trim = "" Then
            If CheckWorkCont(CatgId) And CompostSchm Then
                ' This keeps rows that start or end on or after the category's from date, or that
                ' have no end date (TODATE 0). Newest TABID comes first.
                StructM.cmd = New OleDb.OleDbCommand("SELECT * FROM STAXRATE " & _
                "WHERE RATETYPE = 3 AND (VAL(FROMDATE) >= " & CatgEffFromDate(0) & " OR VAL(TODATE) >= " & CatgEffFromDate(0) & " OR VAL(TODATE) = 0) " & _
                "ORDER BY TABID DESC", StructSM.con)
                StructM.dr = StructM.cmd.ExecuteReader()
                Do While StructM.dr.Read()
                    Try
                        Dim retArrVal(10) As Object
                        retArrVal(0) = StructM.dr.Item("FROMDATE").ToString : retArrVal(1) = StructM.dr.Item("TODATE").ToString
                        retArrVal(2) = Val(StructM.dr.Item("STRATE").ToString) : retArrVal(3) = Val(StructM.dr.Item("ECRATE").ToString) : retArrVal(4) = Val(StructM.dr.Item("SHERATE").ToString) : retArrVal(5) = Val(StructM.dr.Item("TOTEFFRATE").ToString)
                        retArrVal(6) = Val(StructM.dr.Item("TABID").ToString)
                        ' Columns that are missing or unreadable leave their slot as Nothing
                        ' instead of dropping the row.
                        Try : retArrVal(7) = Val(StructM.dr.Item("SBCRATE").ToString) : Catch : End Try
                        Try : retArrVal(8) = Val(StructM.dr.Item("KCCRATE").ToString) : Catch : End Try
                        retArrVal(10) = False
                        retArr.Add(retArrVal)
                    Catch
                    End Try
                Loop
                ' StructM.cmd and StructM.dr are shared. They are released here before the next
                ' use, whichever branch ran.
                DisposeCmd(StructM.cmd, StructM.dr)
            Else
                StructM.cmd = New OleDb.OleDbCommand("SELECT * FROM STAXRATE " & _
                    "WHERE RATETYPE = 1 AND (VAL(FROMDATE) >= " & CatgEffFromDate(0) & " OR VAL(TODATE) >= " & CatgEffFromDate(0) & " OR VAL(TODATE) = 0) " & _
                    "" & IIf(xPrdToDate > 0, " AND VAL(FROMDATE) <= " & xPrdToDate, "") & _
                    " ORDER BY TABID DESC", StructSM.con)

                StructM.dr = StructM.cmd.ExecuteReader()
                Do While StructM.dr.Read()
                    Try
                        Dim retArrVal(10) As Object
                        retArrVal(0) = StructM.dr.Item("FROMDATE").ToString : retArrVal(1) = StructM.dr.Item("TODATE").ToString
                        retArrVal(2) = Val(StructM.dr.Item("STRATE").ToString) : retArrVal(3) = Val(StructM.dr.Item("ECRATE").ToString) : retArrVal(4) = Val(StructM.dr.Item("SHERATE").ToString) : retArrVal(5) = Val(StructM.dr.Item("TOTEFFRATE").ToString)
                        retArrVal(6) = Val(StructM.dr.Item("TABID").ToString)
                        Try : retArrVal(7) = Val(StructM.dr.Item("SBCRATE").ToString) : Catch : End Try
                        Try : retArrVal(8) = Val(StructM.dr.Item("KCCRATE").ToString) : Catch : End Try
                        retArrVal(10) = False
                        retArr.Add(retArrVal)
                    Catch
                    End Try
                Loop
                DisposeCmd(StructM.cmd, StructM.dr)
            End If

        End If
        Return retArr
    End Function
    ''' <summary>
    ''' Returns True only when CatgId equals CONTRACTSERVID, the single entry in the list.
    ''' </summary>
    Public Function CheckWorkCont(ByVal CatgId As Integer) As Boolean
        Dim aa As Double() = {CONTRACTSERVID}
        For i As Integer = 0 To aa.Length - 1
            If CatgId = aa(i) Then Return True
        Next

        Return False
    End Function
    ''' <summary>
    ''' Counts references in OPUT, IPUT, CHAL and IDIST, in that order. Each later query runs only
    ''' while no earlier table has matched.
    ''' </summary>
    Public Function CheckCatgInUse(ByVal ServId As Double) As Boolean
        Dim retflg As Boolean = False, InUse As Double
        InUse = Val(GetValue(StructAss.con, "SELECT COUNT(*) FROM OPUT WHERE [SERV] = " & ServId, True))

        If InUse > 0 Then retflg = True
        If Not retflg Then
            InUse = Val(GetValue(StructAss.con, "SELECT COUNT(*) FROM IPUT WHERE [ISERV] = " & ServId, True))
            If InUse > 0 Then retflg = True
        End If
        If Not retflg Then
            InUse = Val(GetValue(StructAss.con, "SELECT COUNT(*) FROM CHAL WHERE [SERV] = " & ServId, True))
            If InUse > 0 Then retflg = True
        End If
        If Not retflg Then
            InUse = Val(GetValue(StructAss.con, "SELECT COUNT(*) FROM IDIST WHERE [ISERV] = " & ServId, True))
            If InUse > 0 Then retflg = True
        End If
        Return retflg
    End Function
    ''' <summary>
    ''' A separator is added only when text has already been built and the next part is non-blank,
    ''' so blank parts leave no stray commas. For example, Add1 "A", Add2 "B", City "C", Pin
    ''' "400001" with LineFlg 3 gives "A, B", a new line, then "C-400001".
    ''' </summary>
    Public Function GetFullAddr(ByVal Add1 As String, ByVal Add2 As String, Optional ByVal Add3 As String = "", Optional ByVal Add4 As String = "", Optional ByVal City As String = "", Optional ByVal Pin As String = "", Optional ByVal State As String = "", Optional ByVal LineFlg As Integer = 1, Optional ByVal HtmlFlg As Boolean = False) As String
        Dim FullAddr As String = Add1
        FullAddr = FullAddr + (IIf(Not FullAddr.Trim = "" And Not Add2.Trim = "", ", ", "") & Add2.Trim)
        FullAddr = FullAddr + (IIf(Not FullAddr.Trim = "" And Not Add3.Trim = "", ", ", "") & Add3.Trim)
        FullAddr = FullAddr + (IIf(Not FullAddr.Trim = "" And Not Add4.Trim = "", IIf(LineFlg > 1, IIf(HtmlFlg, "<br>", vbNewLine), ", "), "") & Add4.Trim)
        FullAddr = FullAddr + (IIf(Not FullAddr.Trim = "" And Not City.Trim = "", IIf(LineFlg > 2, IIf(HtmlFlg, "<br>", vbNewLine), ", "), "") & City.Trim)
        ' The PIN is appended with a hyphen only if its numeric value is non-zero.
        FullAddr = FullAddr + IIf(Not FullAddr.Trim = "" And Not Val(Pin.Trim) = 0, "-" + Pin.Trim, "")
        ' The state always goes on a new line with vbNewLine, even when HtmlFlg is set.
        FullAddr = FullAddr + (IIf(Not FullAddr.Trim = "" And Not State.Trim = "", vbNewLine, "") & State.Trim)
        Return FullAddr
    End Function
    ''' <summary>
    ''' Replaces every "?" with a space. Empty or whitespace-only input returns "", and so does
    ''' Nothing, through the Catch.
    ''' </summary>
    Public Function RetLanActPath(ByVal PassPath As String) As Object
        Dim RetPath As Object = ""
        Try
            If PassPath.ToString.Trim.Length > 0 Then
                Dim PassPathLen As Integer = PassPath.IndexOf("?")
                If PassPathLen >= 0 Then
                    RetPath = PassPath.Replace("?", " ")
                Else
                    RetPath = PassPath
                End If
            End If
        Catch
        End Try
        Return RetPath
    End Function
    ''' <summary>
    ''' Acts only on controls whose exact type name is ComboBox. In every DropDownStyle, a typed
    ''' space (code 32) is replaced with the Keys.None character (code 0).
    ''' </summary>
    Public Sub ContKyPress(ByVal ContNm As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If UCase(ContNm.GetType.ToString) = UCase("System.Windows.Forms.ComboBox") Then
            If ContNm.DropDownStyle = ComboBoxStyle.DropDown Then
                If Asc(e.KeyChar) = 32 Then e.KeyChar = ChrW(Keys.None)
            ElseIf Asc(e.KeyChar) = 32 Then
                e.KeyChar = ChrW(Keys.None)
            End If
        End If
    End Sub
End Module
