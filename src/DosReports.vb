Partial Module DosReports

#Region "Variable Declaration"
    Public PageLength As Integer            'LENGHT OF THE PAGE 
    Public Crow As Integer                  'PAPER ROW COUNTER
    Public Page As Integer                  'PAGE COUNTER
    Public FileStr As String                'STRING WHERE ALL THE DATA TO BE PRINTED WILL BE FILLED AND SPLITTED
    Dim SetPrntArr As Object                'SPLITED STRING ARRAY
    ''' <summary>
    ''' Chr(12) is the ASCII form feed, which ejects the page.
    ''' </summary>
    Private PageBrk As Object = Chr(12)     'PAGE BREAK CHARACTER
    Private PageEndLn As Boolean = False    'PAGE END LINE
    Private PageHdr As Boolean = False      'PAGE HEADER
    Private PageHdrStr As String = ""       'PAGE HEADER STRING 
    Public OnMode As String                   'SET STRING TO ON THE MODE WHICH WILL BE PRINTING
    Public OffMode As String                  'SET STRING TO OFF THE MODE WHICH WILL BE PRINTING
    Public HeadArr As ArrayList               'ARRAYLIST WHERE ALL THE HEADER RELATED DATA IS GETTING FILLED
    Public ComExtn As String = ".ECS"
    Public ASrvArr() As Object = Nothing
    Public ASrvTxt() As Object = Nothing

    ''' <summary>
    ''' These are codes for the NilFlg argument of PAmount: a zero amount prints as "0", "Nil",
    ''' blank or "-".
    ''' </summary>
    Public Const ZEROVALUE = 0          'VALUE WHICH DENOTES THE GENERAL VALUE
    Public ReadOnly NILVALUE = 1        'DENOTES TO SHOW NIL
    Public ReadOnly BLANKVALUE = 2      'DENOTES TO SHOW BLANK
    Public ReadOnly DASHVALUE = 3       'DENOTES TO SHOW DASH

#End Region

#Region "Form Printing-Related Procedures and Functions 24-03-2014"

    Public Sub PLine(ByVal WrtStr As String, Optional ByVal FromPgBrk As Boolean = False)
        Dim NewPgFlg As Boolean
        ' An empty string becomes one space so the call still writes a line.
        If WrtStr = "" Then WrtStr = " "
        Try
            ' Crow = 0 with Page = 1 marks the first line of a new print file, so callers must set
            ' both before printing starts. Only then is FileStr replaced by InitPrn.
            If Crow = 0 And Page = 1 Then
                'STARTS THE PRINT FILE WITH INITIALISTION CHARACTERS
                FileStr = InitPrn   'fill the intialising characters in the printing file first time
            End If
            NewPgFlg = False
            ' A form feed passed in by a caller starts a new page through GetPageBreak instead of
            ' being written as text, and so does a row count past PageLength.
            If Crow > PageLength Or (FromPgBrk = False And WrtStr = PageBrk) Then
                'CHECKS IF ITS THE PAGEBREAK COMMING OR THE CURRENT ROW IS MORE THAN THE PAGE LENGTH
                NewPgFlg = True
            Else
                FileStr += WrtStr
                FileStr += vbCrLf   'LINE BREAK CHARACTER
            End If
            If NewPgFlg = True Then
                GetPageBreak(True)
                If WrtStr <> PageBrk Then PLine(WrtStr)
            Else
                Crow = Crow + 1                 'EACH TIME ROW IS PRINTED WHICH IS NOT NEW PAGE THEN ROW COUNTER INCREMENTS
            End If
        Catch
            MsgBox("ERR/DOSRET/070" & ControlChars.CrLf & Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub
    Public Function Valtype(ByVal Cty As Object) As String
        'RECIEVES VARIABLE AS INPUT AND RETURNS VARIABLE TYPE
        Dim CtyStr As String
        If IsNothing(Cty) = True Then
            Valtype = "U"
        Else
            CtyStr = Cty.GetType.ToString
            ' Only Int32 and Double count as numbers; other numeric types give "U".
            If (CtyStr = "System.Int32" OrElse CtyStr = "System.Double") = True Then
                Valtype = "N"
            ElseIf CtyStr = "System.String" Then
                Valtype = "C"
            ElseIf CtyStr = "System.Boolean" Then
                Valtype = "L"
            ElseIf CtyStr = "System.Array" Then
                Valtype = "A"
            Else : Valtype = "U"
            End If
        End If
    End Function
    Public Sub GetPageBreak(ByVal HFlag As Boolean, Optional ByVal HStr As String = "")
        Dim FlageType As String
        Try
            FlageType = ""
            If Valtype(HFlag) = "L" And HFlag = True Then 'CHECKS WHEATHER IT IS PAGE BREAK
                If HFlag = True Then
                    ' Each blank line raises Crow by one, so the page is filled until Crow reaches
                    ' PageLength.
                    Do While (Crow <= PageLength - 1)
                        PLine(" ")       'WRITES BLANK LINE IF THE CURRENT ROW IS LESS THAN THE PAGE LENGTH
                    Loop
                    ' Crow is reset before the footer lines, so the footer cannot hit the overflow
                    ' check in PLine and call back into this routine.
                    Crow = 1    'RESET ROW COUNTER
                    If PageEndLn = True Then    'PRINTS DOTTED LINE IF ENDLINE OPTION IS TRUE
                        PLine(padright("-", 78, "-"))
                    End If
                    ' WRITES PAGE NUMBER
                    PLine(Space(36) & "(" & Str(Page).Trim & ")")
                    ' FromPgBrk = True lets the form feed be written as a line instead of starting
                    ' another page break.
                    PLine(PageBrk, True)
                    Crow = 1        'ROW COUNTER IS RESET
                    If Page > 0 Then
                        ' The header pads AssName to 46 columns. "+" binds tighter than "&", so
                        ' FinYear 2013 prints as "2013-2014".
                        If PageHdr = True Then
                            ' CONDITION CHECKS THE PAGEheader OPTION 
                            PageHdrStr = padright(AssName, 46, " ") & " " & "PAN" & "  " & AssPAN & " " & "FY" & "  " & FinYear & "-" & FinYear + 1
                            ' FORMATTING THE HEADER WITH CHARACTER SPACING
                            If PageHdrStr <> "" Then PLine(UnderOn & PageHdrStr & UnderOff)
                            ' PRINTS THE HEADER ON TOP OF EACH PAGE
                        End If
                    End If
                Else
                    PLine(Space(36) & "(" & Str(Page).Trim & ")")
                    Crow = 1    'RESET ROW COUNTER
                End If
                Page = Page + 1     'PAGE COUNTER INCREMENTS
            End If
        Catch
            MsgBox("ERR/DOSRET/071" & ControlChars.CrLf & Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub

    Public Sub aadd(ByRef UsArr As Object, ByVal ArVl As Object)
        'ADDS THE ARRAY WITH INT OR STRING VALUES
        Dim ArrLen As Integer
        Try
            If IsNothing(UsArr) = True Then
                ArrLen = 1 'number of elements in array
            ElseIf UsArr.Length = 0 Then
                ArrLen = 1 'number of elements in array
            Else
                ArrLen = UsArr.Length
            End If
            ' ReDim takes an upper bound, so the array grows by one and the value goes last;
            ' length 3 becomes 4, with the value at index 3. A Nothing or empty array gets two
            ' slots, with the value in slot 1 and slot 0 left empty.
            ReDim Preserve UsArr(ArrLen)
            UsArr(UsArr.Length - 1) = ArVl
        Catch
            MsgBox("ERR/ETXFILE/048" & ControlChars.CrLf & Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub
    Public Sub AddBlkArr(ByRef UsArr As Object, ByVal ArLen As Double, Optional ByVal NumFlg As Boolean = False)
        Dim FiArr() As Object
        Try
            ' CInt(ArLen) is an upper bound, so the row has ArLen + 1 slots. The whole row is then
            ' added as one element of UsArr.
            ReDim FiArr(CInt(ArLen))
            afill(FiArr, IIf(NumFlg, 0, ""), 0)
            aadd(UsArr, FiArr)
        Catch
            MsgBox("ERR/ETXFILE/049" & ControlChars.CrLf & Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub
    Public Function PAmount(ByVal AmtVl As Object, ByVal PdVl As String, Optional ByVal NilFlg As Integer = ZEROVALUE, Optional ByVal UnderFlg As Boolean = True, Optional ByVal BldFlg As Boolean = True) As String
        'PADS THE NUMERIC STRING BY SETTING NIL AND BLANK AS ITS ONE OF THE OPTION
        PAmount = ZEROVALUE 'DEFAULT RETURN VALUE
        Dim ValFlg As Integer 'VARIABLE DECLARATION
        Dim CRet As Boolean 'VARIABLE DECLARATION
        Try
            CRet = AmtVl = ZEROVALUE  'CHECKS WETHER AMTVL is 0 or nil
            If CRet = True Then 'if zero
                ValFlg = NilFlg
                Select Case ValFlg
                    Case ZEROVALUE
                        PAmount = "0"
                    Case NILVALUE
                        PAmount = "Nil"
                    Case BLANKVALUE
                        PAmount = ""
                    Case DASHVALUE
                        PAmount = "-"
                End Select
            Else
                PAmount = AmtVl.ToString 'if not zero 
            End If
            ' Only the length of PdVl is used. The text is right-aligned in that many columns
            ' before print codes are added, so the codes do not count toward the width. Example: a
            ' 9-character PdVl and 1500 give five spaces then "1500".
            PAmount = padleft(PAmount, PdVl.Length, " ")
            ' Nonzero amounts get bold and underline as flagged; a zero amount gets only the
            ' underline.
            CRet = AmtVl <> ZEROVALUE ' if not equal to zero
            If CRet = True Then 'TRUE IF (amtvl <> 0)
                If UnderFlg = True Then PAmount = UnderOn & PAmount & UnderOff
                If BldFlg = True Then PAmount = Boldon & PAmount & BoldOff
            Else
                If UnderFlg = True Then PAmount = UnderOn & PAmount & UnderOff
            End If
        Catch
            MsgBox("ERR/DOSRET/055" & ControlChars.CrLf & Err.Description, MsgBoxStyle.Critical)
        End Try
    End Function
    ''' <summary>
    ''' Appends the off codes for compressed, bold and underline so later text starts in normal
    ''' print.
    ''' </summary>
    Public Sub ResetDosChar(ByRef FlStr As String)
        'RESETS THE CHARACTERS WHICH ARE BEEN SWITCHED ON
        FlStr = FlStr & CompOff & BoldOff & UnderOff
    End Sub
    Public Sub SetDosReport(ByVal ReportFlg As String)
        GetAssMastVal()
        'CALLS THE PRINT ROUTINE OF THE RECEIVED FORM
        If ReportFlg = "FORMST1" Then
            ST1Print()
        ElseIf ReportFlg = "FORMST3" Then
            ST3NewPrint()
        ElseIf ReportFlg = "CHALLAN" Then
            ' This needs a current row in the challan grid; its TABID cell picks the challan.
            ChalnPrint(FrmChalDet.DGrdLst.CurrentRow.Cells("TABID").Value)
        End If
    End Sub
    Public Function SetStrInJustify(ByVal JustfStr As String, ByVal CheckLen As Integer, ByVal BfrSpc As Integer) As String
        'JUSTIFIES THE STRING BY SETTING A SPACE IF THE LENGHT IS NOT EQUAL TO ACTUAL LENGTH
        Dim JustifyFlag As Boolean
        Dim SpacePosition As Integer
        Dim EndChar As String
        Dim UnSpace As Double
        Dim UStr As Integer
        Try
            If JustfStr.Trim <> "" Then
                If Mid(JustfStr, BfrSpc + 1, 1) <> "(" Then
                    If JustfStr.ToString.Length < CheckLen Then 'CHECKS IF STRING IS SHORTER THAN THE DESIRED LENGTH
                        UnSpace = CheckLen - JustfStr.ToString.Length 'calculates how much space need to add
                        JustifyFlag = True
                        SpacePosition = JustfStr.ToString.IndexOf(" ", BfrSpc + 1)
                        If SpacePosition > 0 Then
                            ' This is the character just before that space, so a first word ending
                            ' in ")" leaves the line unjustified.
                            If Mid(JustfStr, SpacePosition, 1) = ")" Then JustifyFlag = False
                        End If
                        EndChar = JustfStr.ToString.Trim.Substring(JustfStr.ToString.Trim.Length - 1)
                        ' Lines ending in ".", ";" or "-" stay ragged, as do lines whose first
                        ' character after the indent is "(".
                        If EndChar = "." Or EndChar = "" Or EndChar = ";" Or EndChar = "-" Then JustifyFlag = False
                        If JustifyFlag = True Then
                            UStr = 1
                            ' Gaps are widened one at a time, left to right. When no space is left
                            ' after the last widened one, the search starts again after the
                            ' indent. Example: "ab cd" to width 7 becomes "ab  cd", then "ab
                            ' cd". A line with no space after the indent ends the loop instead of
                            ' spinning.
                            Do While UnSpace > 0 ' SET SPACES BETWEEN THE STRINGS UNTILL THE LENGTH IS REACHED TO DESIRED LENGTH
                                Try
                                    If SpacePosition = -1 Then
                                        UStr = 1
                                        SpacePosition = JustfStr.ToString.IndexOf(" ", BfrSpc + UStr)
                                    End If
                                    If SpacePosition <> -1 Then
                                        ' Mid is 1-based and SpacePosition 0-based, so this keeps
                                        ' the text before the found space and adds one more space
                                        ' there, doubling that gap.
                                        JustfStr = Mid(JustfStr, 1, SpacePosition) & " " & JustfStr.ToString.Substring(SpacePosition)
                                    Else : Exit Do
                                    End If
                                    UStr = SpacePosition + 2
                                    UnSpace = CheckLen - JustfStr.ToString.Length
                                    SpacePosition = JustfStr.ToString.IndexOf(" ", UStr)
                                Catch
                                End Try
                            Loop
                        End If
                    End If
                End If
            End If
        Catch
        End Try
        Return JustfStr
    End Function
    Public Sub WrdwrpTxt(ByVal Vl As String, ByVal Spc As Integer, Optional ByVal PdRght As Integer = 0, Optional ByVal BOn As Boolean = True, Optional ByVal FrstLineStr As String = "Note  ")
        Dim AstrList As Object, AstrPrnll As String, i As Integer
        Dim AdrTxt As String = ""
        Dim CLen As Integer = 0
        If PdRght = 0 Then PdRght = 60
        AstrPrnll = ""
        i = 0
        If Vl.Trim <> "" Then
            ' FrstLineStr leads the first line only. Later lines are indented by Spc, wrapped to
            ' PdRght (60 when 0) and justified.
            AstrList = NewGetLnArr(FrstLineStr & Vl, Spc, PdRght, True, False, True)
            For I = 0 To (AstrList.length - 1)
                AstrPrnll = AstrList(I)
                ' Each line carries its own bold on and off codes.
                If BOn = True Then AstrPrnll = Boldon & AstrPrnll & BoldOff
                PLine(AstrPrnll)
            Next
        End If
    End Sub
    Public Function NewGetLnArr(ByVal GetStr As String, Optional ByVal BfrSpc As Integer = 0, Optional ByVal CheckLen As Integer = 0, Optional ByVal BlankLineAllw As Boolean = False, Optional ByVal AddSpace As Boolean = False, Optional ByVal AllgnJustf As Boolean = False) As Object
        'RETURN AN ARRAY OF STRING OF THE SPLITED STRING WHERE SPACE AND NEW LINE BREAK HAPPENS
        'getstr = input string
        'bfrspc = number of spaces set before each line after the first one
        'Checklen = length for the function to split the string where spaces occur
        Dim RetnArr As Object = Nothing 'INTIALISE THE ARRAY WHICH IS GOING TO RETURN VALUE
        Dim BfrLtr As String
        Dim i As Integer
        Dim UStrArr() As Object
        Dim i_int As Integer
        If GetStr.Trim <> "" Then
            i = 0
            ' This pair is turned into CRLF, which SetLnStr treats as a forced line break.
            BfrLtr = GetStr.Replace("ì" & vbLf, vbCrLf)  'SETS THE SOFT LINE BREAK TO "\r\n" character
            If BfrLtr.Length > 0 Then
                Dim SStInd As Integer = 1
                ' from function setlnstr which returns an array of splitted string 
                ' bfrltr = string to be splited
                'checklen=length

                Do While SStInd <= BfrLtr.Length

                    Try
                        ' The first line gets no indent; every later line is indented by BfrSpc.
                        UStrArr = SetLnStr(BfrLtr, CheckLen, SStInd, IIf(i = 0, 0, BfrSpc), AllgnJustf)
                        ' A blank piece ends the loop only when it did not come from a forced line
                        ' break, so blank lines from CRLF pairs are kept.
                        If UStrArr(0).ToString.Trim = "" And UStrArr(2) = False Then Exit Do 'if nothing returned it comes out of the loop
                        'Re - SIZE THE ARRAY IF ANY VALUE IS RETURNED FROM SETLNSTR FUNCTION
                        ReDim Preserve RetnArr(i)
                        RetnArr(i) = UStrArr(0)
                        SStInd = UStrArr(1)
                        i += 1
                    Catch
                    End Try

                Loop

            Else
                ReDim Preserve RetnArr(i)
                RetnArr(i) = BfrLtr
            End If
        Else
            ReDim Preserve RetnArr(0)
            RetnArr(0) = ""
        End If
        ' Every line but the last is justified, so the closing line of a paragraph stays ragged.
        If AllgnJustf = True Then
            For i_int = 0 To RetnArr.Length - 1
                Try
                    If i_int < RetnArr.Length - 1 Then _
                        RetnArr(i_int) = SetStrInJustify(RetnArr(i_int), CheckLen, BfrSpc)
                Catch
                End Try
            Next
        End If
        NewGetLnArr = RetnArr
    End Function
    ''' <summary>
    ''' Returns three values: the line text with CR and LF removed, the 1-based index where the next
    ''' line starts, and True when the line ended at a CRLF.
    ''' </summary>
    Public Function SetLnStr(ByVal LnStr As String, ByVal ChkLen As Integer, ByVal StInd As Integer, ByVal BfrSpc As Integer, Optional ByVal AllgnJustf As Boolean = False) As Object()
        Dim RetLnArr(2) As Object
        RetLnArr(0) = "" : RetLnArr(1) = 0 : RetLnArr(2) = False
        Dim TStr As String
        Dim posi As Integer
        Dim TAStr As String
        Dim IUStr As Integer
        Dim RetnChar As Boolean
        Dim WrdSplit As Boolean = False
        posi = -1
        Try
            TStr = padright(LnStr, ChkLen, " ")
            If LnStr.Length >= ChkLen Then
                Try
                    TStr = Mid(LnStr, StInd, ChkLen)
                Catch
                    TStr = LnStr.Substring(StInd)
                End Try
            Else
                TStr = Mid(LnStr, StInd)
            End If
            TAStr = " "
            If LnStr.Length > (TStr.Length + StInd) Then
                ' This is the text right after the chunk; it stays " " when nothing follows.
                TAStr = LnStr.Substring(TStr.Length + StInd - 1)
            End If
            Try
                TStr = Space(BfrSpc) & TStr
                posi = TStr.ToString.IndexOf(vbCrLf)
                If posi <> -1 Then
                    TAStr = TStr.Substring(posi + 2) & TAStr
                    ' A CRLF inside the chunk ends the line there. The CRLF is kept so that its
                    ' two characters are counted when the next start is worked out.
                    TStr = Mid(TStr, 1, posi + 2)
                End If
                If Mid(TStr, TStr.Length, 1) = " " Or Mid(TStr, TStr.Length, 1) = vbLf Or Mid(TStr, TStr.Length, 1) = Chr(13) Or Mid(TStr, TStr.Length, 2) = vbCrLf Then
                    RetLnArr(0) = Mid(TStr, 1, TStr.Length)
                Else
                    IUStr = TStr.LastIndexOf(" ")

                    ' If the text after the chunk begins with a space or line break, the chunk
                    ' already ends on a word boundary and is kept whole.
                    If TAStr.Trim <> "" And (Mid(TAStr, 1, 1) = " " Or Mid(TAStr, 1, 1) = vbLf Or Mid(TAStr, 1, 1) = Chr(13) Or Mid(TAStr, TStr.Length, 2) = vbCrLf) Then
                        RetLnArr(0) = TStr
                    Else
                        If TStr.Length < ChkLen Then

                            RetLnArr(0) = TStr
                        Else
                            If Mid(TStr, TStr.Length - 1, 1) <> "" And Mid(TAStr, 1, 1) <> "" Then
                                ' The line is cut at its last space, leaving that space off. If
                                ' the space lies inside the indent, the word is longer than the
                                ' line and is split where the chunk ends.
                                If IUStr > BfrSpc Then
                                    RetLnArr(0) = Mid(TStr, 1, IUStr)
                                Else
                                    RetLnArr(0) = TStr
                                    WrdSplit = True
                                End If
                            Else
                                RetLnArr(0) = TStr
                            End If
                        End If
                    End If
                End If
                ' The added indent can push the line past ChkLen; it is then split again and only
                ' the first piece is kept.
                If RetLnArr(0).ToString.Length > ChkLen Then
                    Dim ASArr() As Object
                    ASArr = NewGetLnArr(RetLnArr(0), BfrSpc, ChkLen, False, True, False)
                    RetLnArr(0) = ASArr(0)
                End If
            Catch
                RetLnArr(0) = Mid(TStr, 1, TStr.Length)
            End Try

        Catch
        End Try
        Try
            RetLnArr(0) = RetLnArr(0)
            ' Moves past the text just taken: its length without trailing spaces, less the added
            ' indent. RTrim strips only spaces, so a kept CRLF is counted and skipped. Without a
            ' CRLF, one more is added for the space the line broke on, unless a long word was split
            ' with no space. Example: start 1, indent 0 and line "abc def" give next start 9.
            StInd = StInd + (RTrim(RetLnArr(0)).ToString.Length - BfrSpc)
            RetnChar = False
            If posi = -1 Then
                RetnChar = False
                If WrdSplit = False Then StInd += 1
            Else : RetnChar = True
            End If
            RetLnArr(0) = RetLnArr(0).ToString.Replace(vbCrLf, "")
            RetLnArr(0) = RetLnArr(0).ToString.Replace(vbLf, "")
            RetLnArr(0) = RetLnArr(0).ToString.Replace(Chr(13), "")
            RetLnArr(1) = StInd
            RetLnArr(2) = RetnChar
        Catch
        End Try
        Return RetLnArr
    End Function
    ''' <summary>
    ''' Branches are tried in order: double width alone, bold alone, double width with bold,
    ''' underline (with or without bold), then plain. Double-width characters take two columns each,
    ''' so 38 fills the space of 76 between the bars. Text too long for that falls back to bold at
    ''' 76.
    ''' </summary>
    Public Sub PrnLine(Optional ByVal PrnVal As String = " ", Optional ByVal Don As Boolean = False, Optional ByVal Bon As Boolean = False, Optional ByVal TxtLen As Integer = 0, Optional ByVal Uon As Boolean = False)
        If Don = True And Bon = False Then
            If TxtLen = 0 Then TxtLen = 38
            If PrnVal.Length <= TxtLen Then
                PLine("|" & DwidthOn & padcentre(PrnVal, TxtLen) & DwidthOff & "|")
            Else
                PLine("|" & Boldon & padcentre(PrnVal, 76) & BoldOff & "|")
            End If
        ElseIf bon = True And don = False And uon = False Then
            If TxtLen = 0 Then TxtLen = 76
            If ((PrnVal.Length - 1) <= TxtLen) Then
                PLine("|" & Boldon & padcentre(PrnVal, TxtLen) & BoldOff & "|")
            Else
                PLine("|" & Boldon & padright(PrnVal, TxtLen, " ") & BoldOff & "|")
            End If
        ElseIf Don = True And Bon = True Then
            If TxtLen = 0 Then TxtLen = 38
            If PrnVal.Length <= TxtLen Then
                PLine("|" & Boldon & DwidthOn & padcentre(PrnVal, TxtLen) & DwidthOff & BoldOff & "|")
            Else
                PLine("|" & Boldon & padcentre(PrnVal, 76) & BoldOff & "|")
            End If
        ElseIf Uon = True Then
            If Bon = True Then
                PLine("|" & Boldon & padcentre(UnderOn & PrnVal & UnderOff, 82) & DwidthOff & BoldOff & "|")
            Else
                PLine("|" & padcentre(UnderOn & PrnVal & UnderOff, 82) & "|")
            End If
        Else
            If TxtLen = 0 Then TxtLen = 76
            If (PrnVal.Length - 1) <= TxtLen Then
                PLine("|" & padcentre(PrnVal, TxtLen) & "|")
            Else
                PLine("|" & padright(PrnVal, TxtLen, " ") & "|")
            End If
        End If
    End Sub
#End Region

End Module
