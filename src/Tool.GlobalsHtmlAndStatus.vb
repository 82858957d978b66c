' Loads one assessee's master record and the printer control codes from the database into
' module-level variables. It also builds HTML fragments for report cells, filters keystrokes typed
' into a grid cell, and converts between assessee status labels and status constants.
' GetAssMastVal and SetDefDosPrintSetup both use the shared StructM command and reader, and each
' releases them through DisposeCmd once its read is done. SetStatusId and GetStStr are not exact
' inverses: unknown labels fall back to a combo-box index, while unknown ids give an empty string.
Imports System.Runtime.InteropServices
Imports myNTOOL.imsTools.ToolModule
Imports System.Data.OleDb

Partial Module Tool

#Region " Assessee Master Info "

    ''' <summary>
    ''' AssName and CompNm1 receive the trimmed NAME and NAME1 columns of the SASS row in
    ''' GetAssMastVal.
    ''' </summary>
    Public AssName, CompNm1 As Object

    ''' <summary>
    ''' The PAN, PAN name, service tax number and registration number are stored as trimmed strings
    ''' from SASS.
    ''' </summary>
    Public AssPAN As Object
    Public PANName As Object
    Public STAXNO As Object
    Public STAXRegNo As Object

    ''' <summary>
    ''' Holds the SASS DATE column after conversion by SetDateInShowFormat.
    ''' </summary>
    Public BusCmDate As Object

    ''' <summary>
    ''' Holds the positive CAT01 to CAT10 codes of the loaded assessee, in column order.
    ''' </summary>
    Public SCatgArr As Object
    ''' <summary>
    ''' Flags set from SASS codes: ProvdServ when NATIONAL is 2, LastTaxPayer when LTAXPAYR is 1,
    ''' ServType when LSTAX is anything but 2, InpServDistr when OSTAX1 is 2, AnyPrvdTax when OSTAX2
    ''' is 2, and TOverUpto60Lakhs when TOVER60LAKHS is 1.
    ''' </summary>
    Public ProvdServ, LastTaxPayer, ServType, InpServDistr,
    AnyPrvdTax, TOverUpto60Lakhs As Boolean


#End Region

#Region " Constants "
    ''' <summary>SASS.RETURN, held in AssRetType: 1 files monthly; any other value is read as quarterly.</summary>
    Public Enum enm_AssRetType
        Monthly_Assessee = 1
        Quarterly_Assessee = 2
    End Enum
#End Region

#Region " HTML Report Declerations and Constants "
    ''' <summary>n non-breaking spaces; at least one, so HtmlSpace(0) fills a blank cell.</summary>
    Public Function HtmlSpace(ByVal n As Integer) As String
        ' Math.Max raises zero and negative counts to 1, so HtmlSpace(-2) gives one "&nbsp;" and
        ' HtmlSpace(3) gives three.
        Return Replace(Space(Math.Max(n, 1)), " ", "&nbsp;")
    End Function

    Public Function PAGEBREAK() As String
        ' The empty paragraph pushes whatever follows it onto a new printed page.
        Return "<p style='page-break-before:always'></p>"
    End Function

    ''' <summary>
    ''' Opens a report cell Width % wide. Align is R(ight) or J(ustify); FontSize is the HTML font size 1-7.
    ''' With a FontName the text goes in a font tag that TdEnd(True) closes.
    ''' </summary>
    Public Function TdStart(ByVal Width As Integer, ByVal ColSpan As Integer, ByVal RowSpan As Integer, ByVal Align As String, _
            ByVal FontSize As Integer, Optional ByVal FontName As String = "", Optional ByVal BgColor As String = "", _
            Optional ByVal Height As Integer = 0) As String
        ' The width is always written as a percentage of the table width.
        TdStart = "<td width=""" & Width & "%"""
        If ColSpan > 0 Then TdStart &= " colspan=""" & ColSpan & """"
        ' Align is compared case-insensitively, and any value other than R, including L or C,
        ' produces justify.
        TdStart &= " align=""" & IIf(UCase(Align) = "R", "right", "justify") & """"
        If BgColor <> "" Then TdStart &= " bgcolor=""" & BgColor & """"
        If FontName = "" Then
            ' With no font name, the size goes into a CSS point size of FontSize*2+6. For example,
            ' size 2 gives 10pt and size 3 gives 12pt.
            TdStart &= " style=""font-size:" & FontSize * 2 + 6 & "pt"">"
        Else
            ' This opens a font tag, so the caller must close the cell with TdEnd(True) to keep
            ' the markup balanced.
            TdStart &= "><font size=""" & FontSize & """ face=""" & FontName & """>"
        End If
    End Function

    ''' <summary>Closes a TdStart cell: FontEnd closes its font tag, LineEnd starts a new source line.</summary>
    Public Function TdEnd(Optional ByVal FontEnd As Boolean = False, Optional ByVal LineEnd As Boolean = False) As String
        ' For example, TdEnd(True, True) returns "</font></td>" followed by a CRLF.
        Return IIf(FontEnd, "</font>", "") & "</td>" & IIf(LineEnd, vbCrLf, "")
    End Function
#End Region

#Region " Chalan Related Information "


#End Region


    ''' <summary>
    ''' Builds the cell text in the shared CellVl buffer and writes the whole buffer into the
    ''' current cell after each key. Because CellVl keeps its value between calls, the cell shows
    ''' the accumulated buffer rather than its earlier text. When WrtNum is False, nothing happens.
    ''' </summary>
    Public Sub OnlyNumGrdEnt(ByVal KeyVl As Char, ByVal DGrid As DataGridView, ByVal WrtNum As Boolean, ByVal OnlyNum As Boolean)
        Select Case WrtNum
            Case True
                Select Case OnlyNum
                    Case True
                        Select Case Asc(KeyVl)
                            ' In numeric mode only the codes for 0 to 9 are appended. Any other
                            ' key except backspace leaves the buffer and the cell unchanged.
                            Case 48 To 57
                                CellVl += KeyVl
                                DGrid.Item(DGrid.CurrentCell.ColumnIndex, DGrid.CurrentRow.Index).Value = CellVl
                            Case 8
                                ' Backspace drops the last buffered character. On an empty buffer
                                ' it simply writes the empty text back.
                                If CellVl.Length > 0 Then CellVl = Mid(CellVl, 1, CellVl.Length - 1)
                                DGrid.Item(DGrid.CurrentCell.ColumnIndex, DGrid.CurrentRow.Index).Value = CellVl
                            Case Else
                                KeyVl = ""
                        End Select
                    Case False
                        Select Case Asc(KeyVl)
                            ' In free-text mode every character except backspace (8) and carriage
                            ' return (13) is appended, so Enter matches no case and is ignored.
                            Case Is < 8, 9 To 12, Is > 13
                                CellVl += KeyVl
                                DGrid.Item(DGrid.CurrentCell.ColumnIndex, DGrid.CurrentRow.Index).Value = CellVl
                            Case 8
                                If CellVl.Length > 0 Then CellVl = Mid(CellVl, 1, CellVl.Length - 1)
                                DGrid.Item(DGrid.CurrentCell.ColumnIndex, DGrid.CurrentRow.Index).Value = CellVl
                        End Select
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' The label is upper-cased, so the match ignores case. If an exception occurs, a message is
    ''' shown and 0 is returned, the default value of intStatus.
    ''' </summary>
    Public Function SetStatusId(ByVal strStatus As String) As Integer
        Dim intStatus As Integer
        Try
            Select Case UCase(strStatus)
                Case "INDIVIDUAL"
                    intStatus = INDIVIDUAL
                Case "H.U.F. (NORMAL)"
                    intStatus = HUF_NORMAL
                Case "H.U.F. (SPECIFIED)"
                    intStatus = HUF_SPECIFIED
                Case "FIRM (REGULAR)"
                    intStatus = FIRM_NONPROFESSION
                Case "FIRM (PROFESSION)"
                    intStatus = FIRM_PROFESSION
                Case "COMPANY (DOMESTIC)"
                    intStatus = COMPANY_DOMESTIC
                Case "COMPANY (FOREIGN)"
                    intStatus = COMPANY_FOREIGN
                Case "TRUSTS"
                    intStatus = TRUST
                Case "B.O.I."
                    intStatus = BOI
                Case "A.O.P."
                    intStatus = AOP
                Case "L.AUTHORITY"
                    intStatus = L_AUTHORITY
                Case "A.J.P."
                    intStatus = AJP
                Case "CO-OP SOC."
                    intStatus = CO_OPERATIVE
                Case "MINOR"
                    intStatus = MINORS
                Case Else
                    ' Any unlisted label is resolved by its position in CompMast.CmbStatus through
                    ' FindString, which gives -1 when no item starts with the text.
                    intStatus = CompMast.CmbStatus.FindString(strStatus)
            End Select
        Catch
            MsgBox("Error in Status !", MsgBoxStyle.Critical, "Error")
        End Try
        Return intStatus
    End Function

    ''' <summary>
    ''' Maps a status constant back to its full label. ShortForm gives abbreviated text only for the
    ''' HUF, firm and company kinds. An unmatched id gives an empty string.
    ''' </summary>
    Public Function GetStStr(ByVal StatusId As Integer, Optional ByVal ShortForm As Boolean = False) As String
        Dim StStr As String = ""
        Dim ShortStr As String = ""
        Try
            Select Case StatusId
                Case INDIVIDUAL : StStr = "INDIVIDUAL"
                Case HUF_NORMAL : StStr = "H.U.F. (NORMAL)" : ShortStr = "HUF(Normal)"
                Case HUF_SPECIFIED : StStr = "H.U.F. (SPECIFIED)" : ShortStr = "HUF (Spec)"
                Case FIRM_NONPROFESSION : StStr = "FIRM (REGULAR)" : ShortStr = "FIRM (Reg)"
                Case FIRM_PROFESSION : StStr = "FIRM (PROFESSION)" : ShortStr = "FIRM (Prof)"
                Case COMPANY_DOMESTIC : StStr = "COMPANY (DOMESTIC)" : ShortStr = "COMPANY (D)"
                Case COMPANY_FOREIGN : StStr = "COMPANY (FOREIGN)" : ShortStr = "COMPANY (F)"
                Case TRUST : StStr = "TRUSTS"
                Case BOI : StStr = "B.O.I."
                Case AOP : StStr = "A.O.P."
                Case L_AUTHORITY : StStr = "L.AUTHORITY"
                Case AJP : StStr = "A.J.P."
                Case CO_OPERATIVE : StStr = "CO-OP SOC."
                Case MINORS : StStr = "MINOR"
            End Select
        Catch
            MsgBox("Error in Status", MsgBoxStyle.Critical, "Error")
        End Try
        ' Kinds without an abbreviation fall back to the full label, so GetStStr(TRUST, True)
        ' returns "TRUSTS" while GetStStr(COMPANY_FOREIGN, True) returns "COMPANY (F)".
        If ShortStr = "" Then ShortStr = StStr
        Return IIf(ShortForm, ShortStr, StStr)
    End Function

    ''' <summary>
    ''' Each call fills one row of QryColArr with the field name, type character and label, then
    ''' advances AIndex through ByRef. Repeated calls therefore fill consecutive rows: starting at
    ''' 0, the first call fills row 0 and leaves AIndex at 1.
    ''' </summary>
    Public Sub SetQueryFields(ByRef AIndex As Integer, ByRef DBfName As String, ByRef fldType As Char, ByRef Qlabel As String)
        QryColArr(AIndex, 0) = DBfName
        QryColArr(AIndex, 1) = fldType
        QryColArr(AIndex, 2) = Qlabel
        AIndex = AIndex + 1
    End Sub

    Public Sub SetDefDosPrintSetup()

        Try
            ' Only the first row of DOSPSET is read; each control string is built from its numeric
            ' character-code columns.
            StructM.cmd = New OleDbCommand("select * from DOSPSET", StructM.con)

            StructM.dr = StructM.cmd.ExecuteReader()
            StructM.dr.Read()

            If StructM.dr.HasRows = True Then
                With StructM.dr
                    Try
                        ' Each group has its own Try, so a bad or missing column abandons only the
                        ' rest of that group. Variables not reached keep their earlier values.
                        InitPrn = GetChr(CInt(.Item("init1"))) & GetChr(CInt(.Item("init2"))) & GetChr(CInt(.Item("init3"))) &
                                GetChr(CInt(.Item("init4")))
                        InitPrn = InitPrn & GetChr(CInt(.Item("init5"))) & GetChr(CInt(.Item("init6"))) & GetChr(CInt(.Item("init7"))) & GetChr(CInt(.Item("init8"))) & GetChr(CInt(.Item("init9")))
                    Catch
                    End Try
                    Try
                        Boldon = GetChr(CInt(.Item("boldon1"))) & GetChr(CInt(.Item("boldon2"))) & GetChr(CInt(.Item("boldon3"))) &
                            GetChr(CInt(.Item("boldon4")))
                        BoldOff = GetChr(CInt(.Item("boldoff1"))) & GetChr(CInt(.Item("boldoff2"))) & GetChr(CInt(.Item("boldoff3"))) &
                            GetChr(CInt(.Item("boldoff4")))
                    Catch
                    End Try
                    Try
                        CompOn = GetChr(CInt(.Item("compon1"))) & GetChr(CInt(.Item("compon2"))) & GetChr(CInt(.Item("compon3"))) &
                                GetChr(CInt(.Item("compon4")))
                        CompOff = GetChr(CInt(.Item("compoff1"))) & GetChr(CInt(.Item("compoff2"))) & GetChr(CInt(.Item("compoff3"))) &
                                GetChr(CInt(.Item("compoff4")))
                    Catch
                    End Try
                    Try
                        UnderOn = GetChr(CInt(.Item("underon1"))) & GetChr(CInt(.Item("underon2"))) & GetChr(CInt(.Item("underon3"))) &
                                GetChr(CInt(.Item("underon4")))
                        UnderOff = GetChr(CInt(.Item("underoff1"))) & GetChr(CInt(.Item("underoff2"))) & GetChr(CInt(.Item("underoff3"))) &
                                GetChr(CInt(.Item("underoff4")))
                    Catch
                    End Try
                    Try
                        DwidthOn = GetChr(CInt(.Item("dwdthon1"))) & GetChr(CInt(.Item("dwdthon2"))) & GetChr(CInt(.Item("dwdthon3"))) &
                                GetChr(CInt(.Item("dwdthon4")))
                        DwidthOff = GetChr(CInt(.Item("dwdthoff1"))) & GetChr(CInt(.Item("dwdthoff2"))) & GetChr(CInt(.Item("dwdthoff3"))) &
                                GetChr(CInt(.Item("dwdthoff4")))
                    Catch
                    End Try

                End With
            End If

            DisposeCmd(StructM.cmd, StructM.dr, Nothing)
        Catch ex As Exception
            MsgBox("ERR/TOOL/021" & vbCrLf & Err.Description, MsgBoxStyle.Critical)
        End Try

    End Sub

    ''' <summary>
    ''' A zero or negative code yields Nothing, which concatenates as an empty string, so unused
    ''' code slots stored as 0 add no characters.
    ''' </summary>
    Private Function GetChr(ByVal pVal As Integer) As String
        Dim strCh As String = Chr(pVal)
        If pVal <= 0 Then strCh = Nothing
        Return strCh
    End Function

    ''' <summary>
    ''' On Error Resume Next skips any failing statement and continues, so a missing column leaves
    ''' its variable holding the previous assessee's value. Partners and premises are refreshed even
    ''' when no SASS row is found for AssId.
    ''' </summary>
    Public Sub GetAssMastVal()
        On Error Resume Next
        StructM.cmd = New OleDbCommand("Select * From SASS where TABID = " & AssId, StructM.con)

        StructM.dr = StructM.cmd.ExecuteReader()
        StructM.dr.Read()
        If StructM.dr.HasRows = True Then
            With StructM.dr
                '1 Assessee Info
                AssName = .Item("NAME").ToString.Trim
                ' Val turns blank or non-numeric text into 0, and the numeric codes below rely on
                ' this too.
                AssStatus = Val(.Item("CATEGORY").ToString)
                CompNm1 = .Item("NAME1").ToString.Trim

                AssPAN = .Item("PANO").ToString.Trim
                PANName = .Item("PANNAME").ToString.Trim
                STAXNO = .Item("STAXNO").ToString.Trim
                STAXRegNo = .Item("REGNO").ToString.Trim
                AssRetType = Val(.Item("RETURN").ToString)
                BusCmDate = SetDateInShowFormat(.Item("DATE").ToString)
                ProvdServ = IIf(Val(.Item("NATIONAL").ToString) = 2, True, False)
                NatureType = Val(.Item("NATURE").ToString)
                CompType = Val(.Item("COMPTYPE").ToString)
                TOverUpto60Lakhs = IIf(Val(.Item("TOVER60LAKHS").ToString) = 1, True, False)
                '1 Assessee Address
                RAdd1 = .Item("RADD1").ToString
                RAdd2 = .Item("RADD2").ToString
                RArea = .Item("RAREA").ToString
                RCity = .Item("RCITY").ToString
                RPin = .Item("RPIN").ToString
                RState = .Item("RSTATE").ToString

                '1 Contact Info
                RPhone = .Item("RPHONE").ToString
                AssEmail = .Item("EMAIL").ToString
                OwnerEmail = .Item("PEMAIL").ToString.Trim
                FaxNo = .Item("FAX").ToString
                Mobile = .Item("MOBILE").ToString

                ContNm = .Item("VNAME").ToString
                ContDesg = .Item("VCAP").ToString
                Contaddr1 = .Item("VADD1").ToString
                Contaddr2 = .Item("VADD2").ToString
                Contaddr3 = .Item("VADD3").ToString

                Amendmt = Val(.Item("AMEND").ToString)
                AmdntDate = SetDateInShowFormat(.Item("DAMEND").ToString)
                LastTaxPayer = IIf(Val(.Item("LTAXPAYR").ToString) = 1, True, False)
                LTUName = .Item("LTUCITYNM").ToString
                ' The sense here is reversed from the neighbouring flags: any LSTAX other than 2,
                ' including a blank, gives True.
                ServType = IIf(Val(.Item("LSTAX").ToString) <> 2, True, False)
                InpServDistr = IIf(Val(.Item("OSTAX1").ToString) = 2, True, False)
                AnyPrvdTax = IIf(Val(.Item("OSTAX2").ToString) = 2, True, False)
                'AAsessai information

                ChlColltr = GetValue(StructSM.con, "SELECT TABID,CODE,NAME FROM CMAST WHERE TABID = " & Val(.Item("COLRT").ToString), False)
                ChlRange = GetValue(StructSM.con, "SELECT TABID,CODE,NAME FROM CMAST WHERE TABID = " & Val(.Item("RANGE").ToString), False)
                ChlBank = GetValue(StructSM.con, "SELECT TABID,CODE,NAME FROM CMAST WHERE TABID = " & Val(.Item("BANKS").ToString), False)
                ChlDiv = GetValue(StructSM.con, "SELECT TABID,CODE,NAME FROM CMAST WHERE TABID = " & Val(.Item("DIVSN").ToString), False)
                FocalBnk = GetValue(StructSM.con, "SELECT TABID,CODE,NAME FROM CMAST WHERE TABID = " & Val(.Item("FBANK").ToString), False)

                'PAgecode
                PremCode = .Item("PRMCODENO").ToString
                '1 Premises Address
                PremAdd1 = .Item("OADD1").ToString
                PremAdd2 = .Item("OADD2").ToString
                PremArea = .Item("OAREA").ToString
                PremCity = .Item("OCITY").ToString
                PremPin = .Item("OPIN").ToString
                PremAdd5 = .Item("OSTATE").ToString

                'Servicing Categories
                Array.Resize(SCatgArr, 0)

                ' Only positive codes are kept. For example, CAT01 = 5, a blank CAT02 and CAT03 =
                ' 12 give {5, 12}.
                If Val(.Item("CAT01").ToString) > 0 Then aadd(SCatgArr, Val(.Item("CAT01").ToString))
                If Val(.Item("CAT02").ToString) > 0 Then aadd(SCatgArr, Val(.Item("CAT02").ToString))
                If Val(.Item("CAT03").ToString) > 0 Then aadd(SCatgArr, Val(.Item("CAT03").ToString))
                If Val(.Item("CAT04").ToString) > 0 Then aadd(SCatgArr, Val(.Item("CAT04").ToString))
                If Val(.Item("CAT05").ToString) > 0 Then aadd(SCatgArr, Val(.Item("CAT05").ToString))
                If Val(.Item("CAT06").ToString) > 0 Then aadd(SCatgArr, Val(.Item("CAT06").ToString))
                If Val(.Item("CAT07").ToString) > 0 Then aadd(SCatgArr, Val(.Item("CAT07").ToString))
                If Val(.Item("CAT08").ToString) > 0 Then aadd(SCatgArr, Val(.Item("CAT08").ToString))
                If Val(.Item("CAT09").ToString) > 0 Then aadd(SCatgArr, Val(.Item("CAT09").ToString))
                If Val(.Item("CAT10").ToString) > 0 Then aadd(SCatgArr, Val(.Item("CAT10").ToString))


                ' If SCatgArr is still Nothing here, it gets a one-element array so later code has
                ' an array to index.
                If IsNothing(SCatgArr) Then ReDim Preserve SCatgArr(0)
            End With
        End If
        ' The reader and command are released here, before the next query runs on StructM.con.
        DisposeCmd(StructM.cmd, StructM.dr, Nothing)
        ' The owner e-mail comes from the ASSESSEE table rather than SASS, keyed by the same
        ' AssId.
        OeMail = GetValue(StructM.con, "Select oemail from ASSESSEE where TabId = " & AssId, True).ToString.Trim
        'GEt Partner Details
        FillPartners()

        'GEt Premises Details
        FillPremises()


    End Sub

End Module
