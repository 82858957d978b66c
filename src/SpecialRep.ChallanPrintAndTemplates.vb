' Builds the text of a printable challan by loading an HTML template and replacing its ?name?
' placeholders with values from one CHAL row, the assessee globals and lookups in CMAST and PAY.
' Spec_ChalnPrint holds the open reader in the shared StructAss command and reader fields until
' its Finally block releases them. It returns the filled HTML and sets PrntFlName for the caller.
' The helpers below split HTML text around a row's tags, swap a sentinel value for a display word,
' and run paired placeholder replacements.
Imports System.Data.OleDb
Imports myNTOOL.imsTools.ToolModule
Imports System.Collections.ArrayList
Partial Module SpecialRep
#Region "DEMAND CNCL"
#End Region
#Region "CHALLAN"
    Function Spec_ChalnPrint(ByVal ChlId As Integer) As String
        Dim ChalnStr As String = My.Computer.FileSystem.ReadAllText(BLANKRETPATH & "\CHALLAN.Html")
        StructAss.cmd = New OleDbCommand("SELECT * FROM CHAL WHERE TABID = " & ChlId, StructAss.con)
        StructAss.dr = StructAss.cmd.ExecuteReader
        Try
        ' When no row matches ChlId, the template is returned with its placeholders left unfilled,
        ' but PrntFlName is still set.
        StructAss.dr.Read()
        If StructAss.dr.HasRows Then
            ' AssRetType 1 picks a month name and anything else a quarter name, both indexed by
            ' Month - 1, so Month 3 reads element 2. If FinYear holds N, the label reads "(FY
            ' N-N+1)".
            If AssRetType = 1 Then
                ChalnStr = ChalnStr.Replace("?chlprd?", MonArr(StructAss.dr("Month") - 1) & " (FY " & FinYear & "-" & FinYear + 1 & ")")
            Else
                ChalnStr = ChalnStr.Replace("?chlprd?", QtrArr(StructAss.dr("Month") - 1) & " (FY " & FinYear & "-" & FinYear + 1 & ")")
            End If

            ChalnStr = ChalnStr.Replace("?assname?", AssName)
            ChalnStr = ChalnStr.Replace("?assfulladdr?", GetFullAddr(PremAdd1, PremAdd2, "", PremArea, PremCity, PremPin, PremAdd5, 3, True))
            ChalnStr = ChalnStr.Replace("?phone?", RPhone)
            ChalnStr = ChalnStr.Replace("?staxcode?", STAXNO)
            Dim tmp
            ' With two columns the result is indexed as a pair. The single-column lookups below
            ' use their result directly as one value.
            tmp = GetValue(StructSM.con, "SELECT NAME,CODE FROM CMAST WHERE TABID = " & StructAss.dr("COLRT"), True)
            ChalnStr = ChalnStr.Replace("?commnrname?", tmp(0))
            ChalnStr = ChalnStr.Replace("?commnrcd?", tmp(1))
            tmp = GetValue(StructSM.con, "SELECT CODE FROM CMAST WHERE TABID = " & StructAss.dr("Divsn"), True)
            ChalnStr = ChalnStr.Replace("?divcode?", tmp)
            tmp = GetValue(StructSM.con, "SELECT CODE FROM CMAST WHERE TABID = " & StructAss.dr("Range"), True)
            ChalnStr = ChalnStr.Replace("?rangecode?", tmp)


            ' Index 0 is the service name, used for ?servcatg?. Indexes 1 to 4 are the account
            ' codes that the non-empty amounts below draw on.
            Dim SrvArr
            SrvArr = GetValue(StructSM.con, "SELECT NAME,ACCODE1,ACCODE2,ACCODE3,PENACCD FROM PAY WHERE TABID = " & StructAss.dr("SERV"), True)
            Dim paycdarr, paynamearr As String(), htmtrarr As ArrayList, paycdstrarr As ArrayList
            paycdarr = {"?taxpaidcode?", "?ecesscode?", "?shecode?", "?intcode?", "?intecesscode?", "?intshecode?", "?othcode?", "?penlcode?", "?lFeecode?", "?dedcode?", "?sbccode?", "?sbcintcode?"}
            paynamearr = {"?taxpaid?", "?ecessamt?", "?sheamt?", "?intamt?", "?intecessamt?", "?intsheamt?", "?othamt?", "?penlamt?", "?lFeeAmt?", "?dedamt?", "?sbcamt?", "?sbcintamt?"}
            htmtrarr = New ArrayList()
            paycdstrarr = New ArrayList()
            ' The code list and the amount list grow together, one entry per non-empty field, so
            ' they always have the same count. Slots are filled in the order of these checks, not
            ' by a fixed field. For example, if only CessPaid and IntPaid are set, ?taxpaidcode?
            ' and ?taxpaid? get the CessPaid code and amount, and ?ecesscode? and ?ecessamt? get
            ' the IntPaid ones.
            If Not empty(StructAss.dr("TaxPaid")) Then htmtrarr.Add(SrvArr(1)) : paycdstrarr.Add(TrForm(StructAss.dr("TaxPaid"), "999999999999999", 1))
            If Not empty(StructAss.dr("CessPaid")) Then htmtrarr.Add("00440298") : paycdstrarr.Add(TrForm(StructAss.dr("CessPaid"), "999999999999999", 1))

            If Not empty(StructAss.dr("HSE")) Then htmtrarr.Add("00440426") : paycdstrarr.Add(TrForm(StructAss.dr("HSE"), "999999999999999", 1))
            If Not empty(StructAss.dr("IntPaid")) Then htmtrarr.Add(SrvArr(2)) : paycdstrarr.Add(TrForm(StructAss.dr("IntPaid"), "999999999999999", 1))

            If Not empty(StructAss.dr("INTPAIDEC")) Then htmtrarr.Add("00440299") : paycdstrarr.Add(TrForm(StructAss.dr("INTPAIDEC"), "999999999999999", 1))
            If Not empty(StructAss.dr("INTPAIDSHE")) Then htmtrarr.Add("00440427") : paycdstrarr.Add(TrForm(StructAss.dr("INTPAIDSHE"), "999999999999999", 1))
            If Not empty(StructAss.dr("OthPaid")) Then htmtrarr.Add(SrvArr(2)) : paycdstrarr.Add(TrForm(StructAss.dr("OthPaid"), "999999999999999", 1))
            If Not empty(StructAss.dr("PENLAMT")) Then htmtrarr.Add(SrvArr(4)) : paycdstrarr.Add(TrForm(StructAss.dr("PENLAMT"), "999999999999999", 1))
            If Not empty(StructAss.dr("Deduct")) Then htmtrarr.Add(SrvArr(3)) : paycdstrarr.Add(TrForm(StructAss.dr("Deduct"), "999999999999999", 1))
            If Not empty(StructAss.dr("LateFee")) Then htmtrarr.Add(SrvArr(2)) : paycdstrarr.Add(TrForm(StructAss.dr("LateFee"), "999999999999999", 1))

            If Not empty(StructAss.dr("CCPAID")) Then htmtrarr.Add("00441493") : paycdstrarr.Add(TrForm(StructAss.dr("CCPAID"), "999999999999999", 1))
            If Not empty(StructAss.dr("INTPAIDCC")) Then htmtrarr.Add("00441494") : paycdstrarr.Add(TrForm(StructAss.dr("INTPAIDCC"), "999999999999999", 1))
            If Not empty(StructAss.dr("CCPENALTY")) Then htmtrarr.Add("00441496") : paycdstrarr.Add(TrForm(StructAss.dr("CCPENALTY"), "999999999999999", 1))
            If Not empty(StructAss.dr("KCCPAID")) Then htmtrarr.Add("00441509") : paycdstrarr.Add(TrForm(StructAss.dr("KCCPAID"), "999999999999999", 1))
            If Not empty(StructAss.dr("KCCINTPAID")) Then htmtrarr.Add("00441510") : paycdstrarr.Add(TrForm(StructAss.dr("KCCINTPAID"), "999999999999999", 1))
            If Not empty(StructAss.dr("KCCPENALTY")) Then htmtrarr.Add("00441512") : paycdstrarr.Add(TrForm(StructAss.dr("KCCPENALTY"), "999999999999999", 1))

            ' Only twelve placeholder pairs exist, so any entries past the twelfth are not
            ' written. Slots with no entry are blanked so that no ?name? text reaches the output.
            For i As Integer = 0 To paycdarr.Length - 1
                If htmtrarr.Count > i Then
                    ChalnStr = ChalnStr.Replace(paycdarr(i), htmtrarr(i))
                Else
                    ChalnStr = ChalnStr.Replace(paycdarr(i), "")
                End If
                If paycdstrarr.Count > i Then
                    ChalnStr = ChalnStr.Replace(paynamearr(i), paycdstrarr(i))
                Else
                    ChalnStr = ChalnStr.Replace(paynamearr(i), "")
                End If
            Next
            ' Sums the raw column values, not the formatted strings used above.
            Dim TotPaid As Double = StructAss.dr("TaxPaid") + StructAss.dr("IntPaid") + StructAss.dr("OthPaid") + StructAss.dr("PENLAMT") + StructAss.dr("Deduct") + StructAss.dr("CessPaid") + StructAss.dr("HSE") + StructAss.dr("LateFee")
            TotPaid = TotPaid + (StructAss.dr("INTPAIDEC") + StructAss.dr("INTPAIDSHE"))
            ' If any of the three CC values cannot be added, for example because the column is
            ' absent or null, the whole CC group is left out of the total. The KCC group below is
            ' handled the same way.
            Try
                TotPaid = TotPaid + (StructAss.dr("CCPAID") + StructAss.dr("INTPAIDCC") + StructAss.dr("CCPENALTY"))
            Catch
            End Try

            Try
                TotPaid = TotPaid + (StructAss.dr("KCCPAID") + StructAss.dr("KCCINTPAID") + StructAss.dr("KCCPENALTY"))
            Catch

            End Try

            ChalnStr = ChalnStr.Replace("?totpaidamt?", TrForm(TotPaid, "999999999999999", 2))
            ChalnStr = ChalnStr.Replace("?paidamtinword?", ConvAmtText(TotPaid))
            ChalnStr = ChalnStr.Replace("?chqno?", CType(StructAss.dr("CheqNo"), String))
            ChalnStr = ChalnStr.Replace("?chqdate?", SetDateInShowFormat(StructAss.dr("ChalDate")))
            ChalnStr = ChalnStr.Replace("?bankname?", StructAss.dr("BankName"))
            ChalnStr = ChalnStr.Replace("?servcatg?", SrvArr(0))

        End If
        Finally
        DisposeCmd(StructAss.cmd, StructAss.dr, Nothing)
        End Try
        ' The file name comes from AssId, not ChlId. It is set even when no row was found.
        PrntFlName = "chl" & AssId.ToString
        Return ChalnStr
    End Function
#End Region
    ''' <summary>
    ''' Returns ChrVal when Valstr equals ChkVal under late-bound Object comparison, and otherwise
    ''' returns Valstr unchanged. With the defaults, "0" becomes "NIL".
    ''' </summary>
    Function ReplaceWithChr(ByVal Valstr As Object, Optional ByVal ChkVal As Object = "0", Optional ByVal ChrVal As String = "NIL") As Object
        If Valstr = ChkVal Then
            Valstr = ChrVal
        End If
        Return Valstr
    End Function
    ''' <summary>
    ''' Element 0 is never set. Element 1 holds the text from the start tag up to but not including
    ''' the end tag, element 2 the text before the start tag, and element 3 the text from the end
    ''' tag onward. For "ab&lt;tr&gt;x&lt;/tr&gt;c" with "&lt;tr&gt;" and "&lt;/tr&gt;", the
    ''' elements are "&lt;tr&gt;x", "ab" and "&lt;/tr&gt;c". Only the first occurrence of each tag
    ''' is used.
    ''' </summary>
    Function GetHtmTableInfo(ByVal trStartTag As String, ByVal trEndTag As String, ByVal ReadStr As String) As Object()
        Dim ImpIntArr(3)
        Try
            Dim StartPos As Integer = ReadStr.IndexOf(trStartTag)
            Dim EndPos As Integer = ReadStr.IndexOf(trEndTag)
            ' Mid is 1-based, so StartPos + 1 turns the 0-based IndexOf result into a start
            ' position. If either tag is missing, this call throws and the Catch returns the array
            ' with every element Nothing.
            ImpIntArr(1) = Mid(ReadStr, StartPos + 1, EndPos - StartPos)
            ImpIntArr(2) = Mid(ReadStr, 1, StartPos)
            ImpIntArr(3) = Mid(ReadStr, EndPos + 1)
        Catch
        End Try
        Return ImpIntArr
    End Function
    ''' <summary>
    ''' VarArr and VarValueArr are paired by index, and the loop length comes from VarValueArr, so
    ''' VarArr must be at least that long. Replacing a Nothing element with "" changes the caller's
    ''' array in place.
    ''' </summary>
    Public Sub ReplaceVar(ByRef RepStr As String, ByVal VarArr() As Object, ByVal VarValueArr() As Object, Optional ByVal BOn As Boolean = False)
        For i As Integer = 0 To VarValueArr.Length - 1
            If IsNothing(VarValueArr(i)) Then
                VarValueArr(i) = ""
            End If
            ' Bold output wraps the value in <b> tags and leaves its spaces as they are. Otherwise
            ' each space is replaced with HtmlSpace(1).
            If BOn Then
                RepStr = RepStr.Replace(VarArr(i), "<b>" & VarValueArr(i) & "</b>")
            Else
                RepStr = RepStr.Replace(VarArr(i), VarValueArr(i).ToString.Replace(" ", HtmlSpace(1)))
            End If
        Next

    End Sub
End Module
