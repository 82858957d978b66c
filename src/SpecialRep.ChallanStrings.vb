' Builds up to three text blocks for challan numbers, dates and amounts by repeating a
' caller-supplied template once per row and filling its "?...?" placeholders from the jagged array
' ChaArr. Index 1 of ChaArr holds per-column number lists, index 2 date lists and index 3 amount
' lists, and element 0 at each level is skipped. The amount of each entry decides whether its
' number, date and amount are printed at all. The amount block depends on the row count left over
' from the date pass, so the passes must keep their order.
Imports Microsoft.Office.Interop
Imports System.Data.OleDb
Imports FenraVo.Declarations
Imports System
Imports myNTOOL.CodeHelper
Imports System.util
Imports it = iTextSharp.text
Imports itpdf = iTextSharp.text.pdf

Partial Module SpecialRep

    ''' <summary>
    ''' The results are returned through the ByRef strings. ChlAmtStr defaults to "" rather than
    ''' Nothing, so the amount block is still rebuilt when it is omitted, and it comes out empty.
    ''' </summary>
    Public Sub Spec_PrepChStr(ByRef ChaArr As Object, ByRef Chal1Str As String, ByRef Chal2Str As String, ByVal ChlNoStr As String, ByVal ChlDateStr As String, Optional ByRef Chal3Str As String = "", Optional ByVal ChlAmtStr As String = "")
        Dim i, j, chlmaxcell
        chlmaxcell = 0
        ' The row count is the longest column list minus its unused element 0. For example, lists
        ' of lengths 3 and 2 give chlmaxcell = 2. If every list has length 1 or less, there are no
        ' rows and the output is "".
        For j = 1 To ChaArr(1).Length - 1 Step 1
            chlmaxcell = IIf((ChaArr(1)(j).Length - 1) > chlmaxcell, ChaArr(1)(j).Length - 1, chlmaxcell)
        Next
        Chal1Str = ""
        ' Each pass appends a fresh copy of the template before replacing. Earlier rows have no
        ' placeholders left, so only the new copy is affected.
        For i = 1 To chlmaxcell Step 1
            Chal1Str = Chal1Str & ChlNoStr
            ' Only the first row carries the heading labels and the (a)/(b) markers. Later rows
            ' replace the same tokens with "" so that no raw placeholder is left in the text.
            If i = 1 Then
                Chal1Str = Chal1Str.Replace("?chlnos1?", "Challan Nos.")
                Chal1Str = Chal1Str.Replace("?chlnos2?", "Challan Nos.")
                Chal1Str = Chal1Str.Replace("?b?", "(b)")
                Chal1Str = Chal1Str.Replace("?a?", "(a)")
            Else
                Chal1Str = Chal1Str.Replace("?chlnos1?", "")
                Chal1Str = Chal1Str.Replace("?chlnos2?", "")
                Chal1Str = Chal1Str.Replace("?b?", "")
                Chal1Str = Chal1Str.Replace("?a?", "")
            End If
            ' A column shorter than the current row blanks its tokens. With the 3/2 example,
            ' column 2 has nothing at row 2, so ?4b2? and ?chlno2? become empty.
            For j = 1 To ChaArr(1).Length - 1 Step 1
                If ChaArr(1)(j).Length - 1 >= i Then
                    ' An entry whose amount in ChaArr(3) is not above zero is hidden. This assumes
                    ' each amount list is at least as long as the matching number list.
                    If ChaArr(3)(j)(i) > 0 Then
                        Chal1Str = Chal1Str.ToString.Replace("?4b" & j & "?", ChaArr(1)(j)(i))
                        Chal1Str = Chal1Str.ToString.Replace("?chlno" & j & "?", ChaArr(1)(j)(i))
                    Else
                        Chal1Str = Chal1Str.ToString.Replace("?4b" & j & "?", "")
                        Chal1Str = Chal1Str.ToString.Replace("?chlno" & j & "?", "")
                    End If
                Else
                    Chal1Str = Chal1Str.ToString.Replace("?4b" & j & "?", "")
                    Chal1Str = Chal1Str.ToString.Replace("?chlno" & j & "?", "")
                End If
            Next
        Next
        ' The row count is recomputed from the date lists. The amount pass below reuses this value
        ' rather than computing its own.
        chlmaxcell = 0
        For j = 1 To ChaArr(2).Length - 1 Step 1
            chlmaxcell = IIf((ChaArr(2)(j).Length - 1) > chlmaxcell, ChaArr(2)(j).Length - 1, chlmaxcell)
        Next
        Chal2Str = ""
        ' Same row expansion as the number pass, using the date template, the (c)/(b) markers and
        ' the ?4c?/?chldt? tokens.
        For i = 1 To chlmaxcell Step 1
            Chal2Str = Chal2Str & ChlDateStr
            If i = 1 Then
                Chal2Str = Chal2Str.Replace("?chldate1?", "Challan Date")
                Chal2Str = Chal2Str.Replace("?chldate2?", "Challan Date")
                Chal2Str = Chal2Str.Replace("?c?", "(c)")
                Chal2Str = Chal2Str.Replace("?b?", "(b)")
            Else
                Chal2Str = Chal2Str.Replace("?chldate1?", "")
                Chal2Str = Chal2Str.Replace("?chldate2?", "")
                Chal2Str = Chal2Str.Replace("?c?", "")
                Chal2Str = Chal2Str.Replace("?b?", "")
            End If
            For j = 1 To ChaArr(2).Length - 1 Step 1
                If ChaArr(2)(j).Length - 1 >= i Then
                    If ChaArr(3)(j)(i) > 0 Then
                        Chal2Str = Chal2Str.ToString.Replace("?4c" & j & "?", ChaArr(2)(j)(i))
                        Chal2Str = Chal2Str.ToString.Replace("?chldt" & j & "?", ChaArr(2)(j)(i))
                    Else
                        Chal2Str = Chal2Str.ToString.Replace("?4c" & j & "?", "")
                        Chal2Str = Chal2Str.ToString.Replace("?chldt" & j & "?", "")
                    End If
                Else
                    Chal2Str = Chal2Str.ToString.Replace("?4c" & j & "?", "")
                    Chal2Str = Chal2Str.ToString.Replace("?chldt" & j & "?", "")
                End If
            Next
        Next
        '======================================================FOR_2012_OR_ABV======================================================
        If Not IsNothing(ChlAmtStr) Then
            ' And binds tighter than Or, so the amount block is built for 2012 only when
            ' SetupArr(3) is 2 or more, and for every later year. Otherwise Chal3Str keeps
            ' whatever value the caller passed in.
            If FinYear = 2012 And (SetupArr(3) >= 2) Or (FinYear > 2012) Then
                Chal3Str = ""
                ' The loop is bounded by the date pass's row count. Amount columns longer than
                ' that are cut off, and shorter ones are blanked by the length check.
                For i = 1 To chlmaxcell Step 1
                    Chal3Str = Chal3Str & ChlAmtStr
                    If i = 1 Then
                        Chal3Str = Chal3Str.Replace("?chlamt1?", "Challan Amt.")
                        Chal3Str = Chal3Str.Replace("?chlamt2?", "Challan Amt.")
                        Chal3Str = Chal3Str.Replace("?a?", "(a)")
                        Chal3Str = Chal3Str.Replace("?b?", "(b)")
                        Chal3Str = Chal3Str.Replace("?c?", "(c)")
                    Else
                        Chal3Str = Chal3Str.Replace("?chlamt1?", "")
                        Chal3Str = Chal3Str.Replace("?chlamt2?", "")
                        Chal3Str = Chal3Str.Replace("?a?", "")
                        Chal3Str = Chal3Str.Replace("?b?", "")
                        Chal3Str = Chal3Str.Replace("?c?", "")
                    End If
                    ' The amount itself is both the value filled in and the test, so a zero amount
                    ' prints as an empty cell.
                    For j = 1 To ChaArr(3).Length - 1 Step 1
                        If ChaArr(3)(j).Length - 1 >= i Then
                            If ChaArr(3)(j)(i) > 0 Then
                                Chal3Str = Chal3Str.ToString.Replace("?4d" & j & "?", ChaArr(3)(j)(i))
                                Chal3Str = Chal3Str.ToString.Replace("?chlam" & j & "?", ChaArr(3)(j)(i))
                            Else
                                Chal3Str = Chal3Str.ToString.Replace("?4d" & j & "?", "")
                                Chal3Str = Chal3Str.ToString.Replace("?chlam" & j & "?", "")
                            End If
                        Else
                            Chal3Str = Chal3Str.ToString.Replace("?4d" & j & "?", "")
                            Chal3Str = Chal3Str.ToString.Replace("?chlam" & j & "?", "")
                        End If
                    Next
                Next
            End If
        End If
        '=======================================================================================================================================================

    End Sub

End Module
