' Formats fixed-width report text and looks up data for it. SetGrdHead breaks a caption into words
' and spreads them over header lines of equal width. PAbrAmt lays out a label and one or two
' amounts, which PAmt formats, and hands the line to PLine. AScan finds a row by one column's
' value, substr takes 1-based padded slices, and GetCatgNameCls reads names and clauses from the
' PAY table for the entries in SCatgArr.
Imports Microsoft.Office.Core
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel
Imports Microsoft.Office.Interop.Excel.XlBorderWeight
Imports Microsoft.Office.Interop.Excel.XlBordersIndex
Imports Microsoft.Office.Interop.Excel.XlHAlign
Imports Microsoft.Office.Interop.Excel.XlVAlign
Imports System.Math
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System.Collections
Partial Module DosReports
    ''' <summary>
    ''' Returns the index of the first row, from StartInd on, whose element ColInd equals FindVal,
    ''' or -1. An ArrayList is sized by Count and anything else by Length, and Nothing rows are
    ''' skipped. An exception, such as a row shorter than ColInd, ends the whole search and is
    ''' swallowed, so later rows are not checked and -1 is returned.
    ''' </summary>
    Public Function AScan(ByRef PArr As Object, ByVal ColInd As Integer, ByVal FindVal As Object, Optional ByVal StartInd As Integer = 0) As Integer
        Dim RetVal As Integer = -1
        Dim UpInd As Integer = 0
        If Not IsNothing(PArr) Then
            If PArr.GetType.ToString.ToUpper = UCase("system.Collections.ArrayList") Then
                UpInd = PArr.Count - 1
            Else
                UpInd = PArr.Length - 1
            End If
            Try
                For i = StartInd To UpInd
                    If Not IsNothing(PArr(i)) Then
                        If PArr(i)(ColInd) = FindVal Then
                            RetVal = i
                            Exit For
                        End If
                    End If
                Next
            Catch ex As Exception
            End Try
        End If
        Return RetVal
    End Function
    ''' <summary>
    ''' Splits SetStr at spaces into at most five words and appends them, padded to PadVal, one per
    ''' header line from SetHeadArr(1) on. Element 0 of both arrays is not used, and words after the
    ''' fifth are dropped.
    ''' </summary>
    Public Sub SetGrdHead(ByRef SetHeadArr() As String, ByVal SetStr As String, ByVal PadVal As Integer, Optional ByVal LeftAlg As Boolean = False)
        Dim DArr(5) As String
        Dim StInd As Integer
        Dim EndInd As Integer

        afill(DArr, " ", 0)
        StInd = SetStr.IndexOf(" ", 0)
        If StInd <> -1 Then
            ' Each Mid below starts one character after a space and keeps the trailing space,
            ' which Trim removes later. For "Net Pay Amount" this gives "Net", then "Pay " (from
            ' 5, length 4), then "Amount" to the end.
            DArr(1) = Mid(SetStr, 1, StInd)
            EndInd = SetStr.IndexOf(" ", StInd + 1)
            If EndInd <> -1 Then
                Dim StrLen As Integer = EndInd - StInd
                DArr(2) = Mid(SetStr, StInd + 2, StrLen)
                StInd = SetStr.IndexOf(" ", EndInd + 1)
                If StInd <> -1 Then
                    StrLen = StInd - EndInd
                    DArr(3) = Mid(SetStr, EndInd + 2, StrLen)
                    EndInd = SetStr.IndexOf(" ", StInd + 1)
                    If EndInd <> -1 Then
                        StrLen = EndInd - StInd
                        DArr(4) = Mid(SetStr, StInd + 2, StrLen)
                        StInd = SetStr.IndexOf(" ", EndInd + 1)
                        If StInd <> -1 Then
                            StrLen = StInd - EndInd
                            DArr(5) = Mid(SetStr, EndInd + 2, StrLen)
                        Else
                            DArr(5) = Mid(SetStr, EndInd + 2, SetStr.Length - 1 - EndInd)
                        End If
                    Else
                        DArr(4) = Mid(SetStr, StInd + 2, SetStr.Length - 1 - StInd)
                    End If
                Else
                    DArr(3) = Mid(SetStr, EndInd + 2, SetStr.Length - 1 - EndInd)
                End If
            Else
                DArr(2) = Mid(SetStr, StInd + 2, SetStr.Length - 1 - StInd)
            End If
        Else
            DArr(1) = SetStr
        End If
        Try
            Dim AI As Integer = 1
            Dim HI As Integer
            Dim AText As String
            Dim AText1 As String
            Dim bAdd As Boolean
            For HI = 1 To SetHeadArr.Length - 1
                If AI <= DArr.Length - 1 Then
                    AText = DArr(AI).Trim
                    If Not AText.Trim = "" And AText.Length - 1 < PadVal Then
                        bAdd = CBool(AI + 1 <= DArr.Length - 1)
                        If bAdd Then
                            AText1 = DArr(AI + 1).Trim
                            bAdd = CBool(Not AText1.Trim = "" And ((AText & " " & AText1).Length <= PadVal))
                            If bAdd Then
                                AText = AText & " " & AText1
                                AI = AI + 1
                            End If
                        End If
                    End If
                    ' With LeftAlg, padleft is used unless the text is more than one character
                    ' longer than PadVal.
                    If LeftAlg Then
                        SetHeadArr(HI) += IIf((AText.Length - 1) > PadVal, padright(AText.Trim, PadVal, " "), padleft(AText.Trim, PadVal, " "))
                    Else
                        SetHeadArr(HI) = SetHeadArr(HI) & padright(AText.Trim, PadVal, " ")
                    End If
                    AI = AI + 1
                Else
                    SetHeadArr(HI) = SetHeadArr(HI) & padright("", PadVal, " ")
                End If
            Next
        Catch ex As Exception
            MsgBox("SetHead\" & Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' With YrFlag 1, PArr(Indx) and PArr(Indx1) go in two 10-wide columns after the 50-wide label.
    ''' Otherwise 14 spaces skip the first column so the single amount lands under the second. Val
    ''' turns a non-numeric element into 0.
    ''' </summary>
    Public Sub PAbrAmt(ByVal PArr As Object, ByVal PStr As String, ByVal Indx As Integer, ByVal Indx1 As Integer, ByVal AStr As String, ByVal YrFlag As Integer)
        Dim LineStr As String = ""
        LineStr = Space(4)
        LineStr = LineStr & padright(PStr, 50, " ")
        If YrFlag = 1 Then
            LineStr = LineStr & padleft(PAmt(Val(PArr(Indx)), AStr, True), 10, " ")
            LineStr = LineStr & Space(4)
            LineStr = LineStr & padleft(PAmt(Val(PArr(Indx1)), AStr, True), 10, " ")
        Else
            LineStr = LineStr & Space(14)
            LineStr = LineStr & padleft(PAmt(Val(PArr(Indx)), AStr, True), 10, " ")
        End If
        PLine(LineStr, False)
    End Sub
    ''' <summary>
    ''' When Valtype of PStr is not "U", zero prints as "Nil" in PStr.Length - 1 columns and PStr is
    ''' the picture. When it is "U", the picture "9999999999" and a blank width of 10 are used, and
    ''' zero gets no "Nil". A "U" RFlag rounds to a whole number first, and Math.Round sends halves
    ''' to even, so 2.5 becomes 2.
    ''' </summary>
    Public Function PAmt(ByVal P1Amt As Double, ByVal PStr As String, ByVal RFlag As Object) As String
        Dim RetStr As String = ""
        Dim BColNo As Boolean = False
        Dim BNull As Boolean
        Dim PType As String = Valtype(PStr)

        If PType <> "U" Then
            BNull = CBool(P1Amt = 0)
            If BNull Then
                RetStr = padleft("Nil", PStr.Length - 1, " ")
            ElseIf Valtype(RFlag) <> "U" Then
                BNull = CBool(Not empty(P1Amt))
                If BNull Then
                    RetStr = ServCalModule.Transform(P1Amt, PStr)
                    BColNo = True
                Else
                    RetStr = Space(PStr.Length - 1)
                End If
            ElseIf Valtype(RFlag) = "U" Then
                BNull = CBool(Not empty(P1Amt))
                If BNull Then
                    RetStr = ServCalModule.Transform(Math.Round(P1Amt, 0), PStr)
                    BColNo = True
                Else
                    RetStr = Space(PStr.Length - 1)
                End If
            End If
        ElseIf PType = "U" Then
            If Valtype(RFlag) <> "U" Then
                BNull = CBool(Not empty(P1Amt))
                If BNull Then
                    RetStr = ServCalModule.Transform(P1Amt, "9999999999")
                    BColNo = True
                Else
                    RetStr = Space(10)
                End If
            ElseIf Valtype(RFlag) = "U" Then
                BNull = CBool(Not empty(P1Amt))
                If BNull Then
                    RetStr = ServCalModule.Transform(Math.Round(P1Amt, 0), "9999999999")
                    BColNo = True
                Else
                    RetStr = Space(10)
                End If
            End If
        End If
        Return RetStr
    End Function
    ''' <summary>
    ''' For StInd and StrLen above 0, the text is padded to StInd - 1 + StrLen before slicing, so
    ''' reading past the end yields spaces. For example, substr("ABCDE", 4, 4) gives "DE  ".
    ''' </summary>
    Public Function substr(ByVal TxtStr As String, ByVal StInd As Integer, ByVal StrLen As Integer) As String
        Dim RetStr As String
        RetStr = padright(TxtStr, StrLen, " ")
        If StInd > 0 And StrLen > 0 Then
            RetStr = padright(TxtStr, StInd - 1 + StrLen, " ").Substring(StInd - 1, StrLen)
        End If
        Return RetStr
    End Function
    ''' <summary>
    ''' For each non-Nothing entry i of SCatgArr, copies it to RetArr(i) and gives RetArr2(i) a
    ''' three-slot array with NAME in slot 1 and CLAUSE65 in slot 2. Slot 0 stays empty. ReDim
    ''' Preserve sizes both arrays to i, so Nothing entries leave gaps.
    ''' </summary>
    Public Sub GetCatgNameCls(ByRef RetArr() As Object, ByRef RetArr2() As Object)
        Dim Str As String = ""
        If Not IsNothing(SCatgArr) Then
            For i = 0 To SCatgArr.Length - 1
                If Not IsNothing(SCatgArr(i)) Then
                    ReDim Preserve RetArr(i)
                    RetArr(i) = SCatgArr(i)
                    ReDim Preserve RetArr2(i)

                    ReDim RetArr2(i)(2)
                    ' CLng(Val(...)) makes TABID a whole number, so a non-numeric entry queries
                    ' TABID 0.
                    RetArr2(i)(1) = GetValue(StructSM.con, "SELECT NAME FROM PAY WHERE TABID = " & CLng(Val(SCatgArr(i))), True)
                    RetArr2(i)(2) = GetValue(StructSM.con, "SELECT CLAUSE65 FROM PAY WHERE TABID = " & CLng(Val(SCatgArr(i))), True)
                End If
            Next
        Else
            MsgBox("NO SERVICES SELECTED IN MASTER !")
        End If
    End Sub
End Module
