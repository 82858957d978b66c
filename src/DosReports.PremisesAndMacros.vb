' Builds fixed-width lines for a character-printer report and expands placeholder tags in template
' text. Premises rows for the module-level AssId are read through the shared StructM connection
' and appended to the caller's line list, framed by dashed rules. Tax-rate lines are built for
' each amount group with a non-zero total, using rates read through StructSM. Challan numbers are
' padded, or split across lines, depending on the PrintOpt.RdSpec option. The CompOn/CompOff and
' other control strings wrap the printed text.
Imports myNTOOL.imsTools
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System.IO.StringReader
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.Drawing.Printing

Partial Module DosReports
   
    ''' <summary>
    ''' Adds a heading to OutStr through aadd, then a block of lines for each PREM row, each block
    ''' closed by a dashed rule.
    ''' </summary>
    Public Sub PrnPremDet(ByRef OutStr, ByVal AssVal)
        Dim Chk = True
        Dim flg = False


        aadd(OutStr, "")
        aadd(OutStr, "         " & CompOn & "-------------------------------------------------------------------------------------------------------------" & CompOff)
        aadd(OutStr, "         " & CompOn & "Name                                      Address of Premises                       Phone                    " & CompOff)
        aadd(OutStr, "         " & CompOn & "Email                                                                               Fax                      " & CompOff)
        aadd(OutStr, "         " & CompOn & "-------------------------------------------------------------------------------------------------------------" & CompOff)

        flg = False

        ' The rows are filtered by the module-level AssId. OleDb binds "?" parameters by position,
        ' so the name given to AddWithValue has no effect.
        StructM.cmd = New OleDb.OleDbCommand("SELECT * FROM PREM WHERE ASSID = ?", StructM.con)
        StructM.cmd.Parameters.AddWithValue("?", AssId)
        StructM.dr = StructM.cmd.ExecuteReader
        While StructM.dr.Read
            flg = True
            ' Column layout after the 9-space indent: name padded to 40 plus 2 spaces, address
            ' padded to 40 plus 2 spaces, then phone. The continuation lines below indent by 42 so
            ' that they line up under the first address line.
            Dim TempStr = Space(9) & CompOn
            TempStr += padright(StructM.dr("Name"), 40, " "c) & Space(2)
            TempStr += padright(StructM.dr("Add1"), 40, " "c) & Space(2)
            TempStr += StructM.dr("Phone")
            aadd(OutStr, TempStr + CompOff)
            ' Each extra address line is written only when its field is not empty. Fax rides on
            ' the Add2 line, so it prints only when Add2 has a value.
            If Not empty(StructM.dr("Add2")) Then
                TempStr = Space(9) & CompOn & Space(42)
                TempStr += padright(StructM.dr("Add2"), 40, " "c) & Space(2)
                TempStr += padright(StructM.dr("Fax"), 2, " "c)
                aadd(OutStr, TempStr + CompOff)
            End If
            If Not empty(StructM.dr("Add3")) Then
                TempStr = Space(9) & CompOn & Space(42)
                TempStr += padright(StructM.dr("Add3"), 40, " "c) & Space(2)
                aadd(OutStr, TempStr + CompOff)
            End If
            If Not empty(StructM.dr("Add4")) Then
                TempStr = Space(9) & CompOn & Space(42)
                TempStr += padright(StructM.dr("Add4"), 40, " "c)
                aadd(OutStr, TempStr + CompOff)
            End If
            If Not empty(StructM.dr("Add5")) Then
                TempStr = Space(9) & CompOn & Space(42)
                TempStr += padright(StructM.dr("Add5"), 40, " "c)
                aadd(OutStr, TempStr + CompOff)
            End If
            If Not empty(StructM.dr("Add6")) Then
                TempStr = Space(9) & CompOn & Space(42)
                TempStr += padright(StructM.dr("Add6"), 40, " "c) & Space(2)
                ' Pin is appended to the Add6 line, so it prints only when Add6 is not empty.
                TempStr += StructM.dr("Pin")
                aadd(OutStr, TempStr + CompOff)
            End If

            If Not empty(StructM.dr("State")) Then
                TempStr = Space(9) & CompOn & Space(42)
                TempStr += StructM.dr("State")
                aadd(OutStr, TempStr + CompOff)
            End If

            aadd(OutStr, "         " & CompOn & "-------------------------------------------------------------------------------------------------------------" & CompOff)
        End While
        ' Releases the shared command and reader before other code reuses StructM.cmd and
        ' StructM.dr.
        DisposeCmd(StructM.cmd, StructM.dr, Nothing)
        ' With no PREM rows, the section still ends with a blank line and a closing rule under the
        ' heading.
        If Not flg Then
            aadd(OutStr, "")
            aadd(OutStr, "         " & CompOn & "-------------------------------------------------------------------------------------------------------------" & CompOff)
        End If
        aadd(OutStr, "")

    End Sub

    ''' <summary>
    ''' Expands formatting tags in one of two modes. For HTML, bold and underline become tags,
    ''' double-width and compressed markers are dropped, and page breaks use PAGEBREAK(). Otherwise
    ''' every tag becomes its printer control string.
    ''' </summary>
    Public Function Rep2Macro(ByVal PTxt As String, Optional ByVal HtmlFlg As Boolean = False) As String
        If HtmlFlg Then
            PTxt = Replace(PTxt, "<Bn>", "<b>")
            PTxt = Replace(PTxt, "<Bf>", "</b>")
            PTxt = Replace(PTxt, "<Dn>", "")
            PTxt = Replace(PTxt, "<Df>", "")
            PTxt = Replace(PTxt, "<Cn>", "")
            PTxt = Replace(PTxt, "<Cf>", "")
            PTxt = Replace(PTxt, "<Un>", "<u>")
            PTxt = Replace(PTxt, "<Uf>", "</u>")
            PTxt = Replace(PTxt, "<PAGEBREAK>", PAGEBREAK())
            ' "ð" is taken as a second page-break marker in both modes.
            PTxt = Replace(PTxt, "ð", PAGEBREAK())
            ' The current date is formatted as dd/MM/yyyy and then passed through
            ' SetDateInShowFormat. The same expansion happens in both branches.
            PTxt = Replace(PTxt, "<CURRDATE>", ToolModule.SetDateInShowFormat(Format(Now(), "dd/MM/yyyy")))
        Else
            PTxt = Replace(PTxt, "<Bn>", Boldon)
            PTxt = Replace(PTxt, "<Bf>", BoldOff)
            PTxt = Replace(PTxt, "<Dn>", DwidthOn)
            PTxt = Replace(PTxt, "<Df>", DwidthOff)
            PTxt = Replace(PTxt, "<Cn>", CompOn)
            PTxt = Replace(PTxt, "<Cf>", CompOff)
            PTxt = Replace(PTxt, "<Un>", UnderOn)
            PTxt = Replace(PTxt, "<Uf>", UnderOff)
            PTxt = Replace(PTxt, "<PAGEBREAK>", Chr(12))
            PTxt = Replace(PTxt, "ð", Chr(12))
            ' Only the printer branch maps "‚" to the escape character Chr(27).
            PTxt = Replace(PTxt, "‚", Chr(27))
            PTxt = Replace(PTxt, "<CURRDATE>", ToolModule.SetDateInShowFormat(Format(Now(), "dd/MM/yyyy")))
        End If

        Return PTxt
    End Function

    ''' <summary>
    ''' Handles only the two page-break markers, turning each into a form feed. All other tags pass
    ''' through unchanged.
    ''' </summary>
    Public Function Rep1Macro(ByVal CText) As Object
        Rep1Macro = CText
        Rep1Macro = Replace(Rep1Macro, "<PAGEBREAK>", Chr(12))
        Rep1Macro = Replace(Rep1Macro, "ð", Chr(12))
    End Function
    ''' <summary>
    ''' Fills assessee and premises fields from module-level variables. RTrim keeps padded field
    ''' values from leaving trailing spaces in the text. "ð" is not handled here.
    ''' </summary>
    Public Function RepMacro(ByVal CText) As Object
        RepMacro = CText
        RepMacro = Replace(RepMacro, "<YEAR>", Transform(FinYear, "9999"))
        RepMacro = Replace(RepMacro, "<NAME>", RTrim(AssName))
        RepMacro = Replace(RepMacro, "<ADD-1>", RTrim(PremAdd1))
        RepMacro = Replace(RepMacro, "<ADD-2>", RTrim(PremAdd2))
        RepMacro = Replace(RepMacro, "<AREA>", RTrim(PremArea))
        RepMacro = Replace(RepMacro, "<CITY>", RTrim(PremCity))
        RepMacro = Replace(RepMacro, "<PIN>", RTrim(PremPin))
        RepMacro = Replace(RepMacro, "<PAN>", RTrim(AssPAN))
        RepMacro = Replace(RepMacro, "<PAGEBREAK>", Chr(12))
    End Function
    ''' <summary>
    ''' Writes a header of three rate columns, then one numbered line for each amount row from 25 to
    ''' 31 whose total is non-zero. Each line shows the three rates followed by AmtStr at the same
    ''' index.
    ''' </summary>
    Public Sub PrnOPutRateDet(ByRef OutStr As Object, ByVal AmtArr() As Object, ByVal AmtStr() As Object, ByVal ServId As Object)
        Dim TRate As Double
        Dim w, ij As Integer
        Dim PAry() As Object
        Dim TCode As Integer = 0
        Dim SNo As Integer = 1
        Dim PrevStr As String = ""

        PrevStr += padleft("Tax Rate", 12, " "c) & Space(1)
        PrevStr += padleft("Edu.Cess", 12, " "c) & Space(1)
        PrevStr += padleft("SHE Cess", 12, " "c)
        aadd(OutStr, CompOn & "         " & PrevStr & "                      |" & CompOff)
        ' Any exception in a row skips that row without a message. SNo rises only after a line is
        ' written, so a row that fails earlier leaves no gap in the numbering.
        For i = 25 To 31
            Try
                TRate = 0
                ' Summing starts at index 1, so element 0 of each row is never counted. For
                ' example, amounts 100 and -100 total 0, and that row is skipped.
                For w = 1 To AmtArr(i).Length - 1
                    TRate += AmtArr(i)(w)
                Next
                If TRate <> 0 Then
                    ' TCode keeps the last positive code in the row. It is reset per row, so a
                    ' row without one uses the service rates.
                    TCode = 0
                    ' Rate codes for amount row i sit seven rows later, in rows 32 to 38.
                    For ij = 1 To AmtArr(i + 7).Length - 1
                        If AmtArr(i + 7)(ij) > 0 Then
                            TCode = AmtArr(i + 7)(ij)
                        End If
                    Next
                    PAry = New Object() {0, 0, 0}
                    If TCode = 0 Then
                        ' With no code, rates come from PAY by ServId. Otherwise they come from
                        ' STAXRATE by the code. Both ids are joined into the SQL text.
                        PAry = GetValue(StructSM.con, "SELECT STRATE,ECRATE,SHERATE FROM PAY WHERE TABID = " & ServId, True)
                    Else
                        PAry = GetValue(StructSM.con, "SELECT STRATE,ECRATE,SHERATE FROM STAXRATE WHERE TABID = " & TCode, True)
                    End If
                    PrevStr = ""
                    PrevStr += Transform(PAry(0), "9999999.99") & " %" & Space(1)
                    PrevStr += Transform(PAry(1), "9999999.99") & " %" & Space(1)
                    PrevStr += Transform(PAry(2), "9999999.99") & " %"
                    ' The "|" separator keeps the rate columns apart from the amount text in
                    ' AmtStr(i).
                    aadd(OutStr, CompOn & "     (" & SNo & ") " & PrevStr & "                      |" + AmtStr(i) + CompOff)
                    SNo += 1
                End If
            Catch
            End Try
        Next

    End Sub


    ''' <summary>
    ''' When RdSpec is not checked, the number fills a 5-character field on one line. When it is
    ''' checked, it fills a 7-character field, and longer numbers continue on extra lines joined by
    ''' CRLF.
    ''' </summary>
    Public Function SetPrnChlNo(ByVal ChlNo) As Object
        Dim TempStr(2) As String, TChk As Boolean
        TempStr(0) = ChlNo
        TempStr(1) = ""
        TempStr(2) = ""

        Try
            TChk = False
            If Not PrintOpt.RdSpec.Checked Then TChk = True
            If TChk Then
                TempStr(0) = padleft(ChlNo, 5, " "c)
            Else
                TempStr(0) = padright(ChlNo, 7, " "c)
                ' A 20-character number prints as 7, 8 and 5 characters on three lines. At 15 to
                ' 19 characters, the third line holds whatever remains.
                If ChlNo.Length > 7 Then
                    If ChlNo.Length >= 15 Then
                        ' Mid is 1-based, so it takes characters 8–15 and 16–20. Substring(7) is
                        ' 0-based and also starts at the eighth character.
                        TempStr(1) = vbCrLf & Mid(ChlNo, 8, 8)
                        TempStr(2) = vbCrLf & Mid(ChlNo, 16, 5)
                    Else
                        TempStr(1) = vbCrLf & ChlNo.Substring(7)
                    End If

                    If PrintOpt.RdSpec.Checked Then
                        TempStr(0) = TempStr(0) & TempStr(1) & TempStr(2)
                    End If
                End If
            End If

        Catch
        End Try
        ' Trim removes the leading and trailing whitespace of the whole result. CRLF breaks
        ' between segments remain.
        Return TempStr(0).Trim()
    End Function
End Module
