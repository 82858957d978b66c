' Builds a credit-distribution statement and appends it as fixed-width text lines to OutStr, or
' returns the raw figures instead. Per-column credit figures come from two GetIST3CrDet passes,
' and the opening balance comes from GetOSet. Each column's closing balance becomes the next
' column's opening, so columns form a running ledger. FinYear and SetupArr(3) set the column
' count, and the separator width follows the same test.
#Region "Imports"
Imports System.Data.OleDb
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports Microsoft.Office.Interop

#End Region

Partial Module DosReports
    ''' <summary>
    ''' Flag 1 selects the CENVAT wording and opening balance, and any other Flag selects the cess
    ''' wording. RHalf picks between paired opening-balance entries. With GetArrFlg True the ToG
    ''' grid is returned, otherwise an empty string.
    ''' </summary>
    Public Function PrntNCrDTADet(ByRef OutStr As Object, ByVal AssVal As Integer, ByVal RHalf As Integer, ByVal Flag As Integer, Optional ByVal GetArrFlg As Boolean = False, Optional ByVal OptCess As String = "B")
        Dim ToG As Object
        Dim PrnArr As Object
        Dim ArrDimensions As Integer
        Dim i As Integer
        Dim j As Integer
        Dim tVal As Integer
        Dim EduSheGArr()
        Dim GArr As Object
        Dim TotVal As Boolean = False
        Dim SrcCriOd(4)

        TotVal = False
        ' Three columns when FinYear is 2012 and SetupArr(3) is at most 2, six otherwise. Both the
        ' grid widths and the separator lines below depend on this same test.
        ArrDimensions = IIf(FinYear = 2012 And SetupArr(3) <= 2, 3, 6)
        '-------------------------------------------------------------------------------------------------------------------
        ReDim EduSheGArr(ArrDimensions)
        ' Slot 0 is left unused. Columns 1 to ArrDimensions each get a small array for
        ' GetIST3CrDet to fill.
        For i = 1 To EduSheGArr.Length - 1
            AddBlankObjInArr(EduSheGArr, 4, i)
        Next
        ' Both passes write into the same EduSheGArr, so they must run before the rounding loop.
        Call GetIST3CrDet(1, EduSheGArr, Flag, RHalf, OptCess)
        Call GetIST3CrDet(2, EduSheGArr, Flag, RHalf, OptCess)

        For i = 1 To EduSheGArr.Length - 1
            For tVal = 0 To EduSheGArr(i).Length - 1
                ' Rounding here, before any totals, keeps the closing balance a sum of whole
                ' numbers; for example 2.5 becomes 3 and -2.5 becomes -3.
                EduSheGArr(i)(tVal) = Math.Round(EduSheGArr(i)(tVal), 0, MidpointRounding.AwayFromZero)
            Next
        Next
        '-------------------------------------------------------------------------------------------------------------------
        ReDim Preserve ToG(5)
        For i = 1 To ToG.Length - 1
            AddBlankObjInArr(ToG, ArrDimensions, i)
        Next
        GArr = 0
        ' Odd/even GetOSet entries are chosen by RHalf. Flag 1 takes 1/2, "B" or "E" takes 3/4,
        ' "S" takes 5/6 and "K" takes 7/8. Any other OptCess leaves the opening at 0.
        SrcCriOd = GetOSet(2, 0, 0)
        If Flag = 1 Then 'For I.T. Search
            GArr = IIf(RHalf = 1, SrcCriOd(1), SrcCriOd(2)) 'Opening bal
        ElseIf OptCess = "B" Or OptCess = "E" Then
            GArr = IIf(RHalf = 1, SrcCriOd(3), SrcCriOd(4)) 'EduCess
        ElseIf OptCess = "B" Or OptCess = "S" Then
            GArr = IIf(RHalf = 1, SrcCriOd(5), SrcCriOd(6)) 'SheCess
        ElseIf OptCess = "B" Or OptCess = "K" Then
            GArr = IIf(RHalf = 1, SrcCriOd(7), SrcCriOd(8)) 'KrishiCess
        End If
        GArr = Math.Round(GArr, 0, MidpointRounding.AwayFromZero)
        '.........................................................................................
        For j = 1 To EduSheGArr.Length - 1
            ' Only column 1 uses the stored opening balance; later columns carry forward the
            ' previous closing in row 5.
            ToG(1)(j) = IIf(j = 1, GArr, ToG(5)(j - 1))
            ' Rows 2 to 4 read elements 1, 2 and 4 of each column's figures; element 3 is not
            ' placed in the grid.
            ToG(2)(j) = EduSheGArr(j)(1)
            ToG(3)(j) = EduSheGArr(j)(2)
            ToG(4)(j) = EduSheGArr(j)(4)
            ' Worked example: opening 1000, taken 500, distributed 300, not eligible 50 gives a
            ' closing of 1150, which then becomes the next column's opening.
            ToG(5)(j) = ToG(1)(j) + ToG(2)(j) _
                                  - ToG(3)(j) _
                                  - ToG(4)(j)
        Next
        '---------------------------------------------------------------------------------------------------------------
        ReDim Preserve PrnArr(8)
        For i = 1 To ToG.Length - 1
            PrnArr(i) = ""
            For j = 1 To ToG(i).Length - 1
                ' Nonzero values are padded through the Transform picture and zeros print as a
                ' dash, so each row string is a fixed-width run of columns.
                PrnArr(i) = PrnArr(i) + IIf(ToG(i)(j) <> 0, Transform(ToG(i)(j), "99999999999"), "          -")
            Next
        Next
        '-----------------------------------------------------------------
        If GetArrFlg = True Then Return ToG
        '-----------------------------------------------------------------
        If Flag = 1 Then
            ' Reached only when GetArrFlg is False. Each row string is joined to its label after
            ' the vertical bar, with CompOn/CompOff wrapped around every line.
            aadd(OutStr, "     " + CompOn + "(a)  Opening Balance of CENVAT Credit                     |" + PrnArr(1) + CompOff)
            aadd(OutStr, "     " + CompOn + "(b)  Credit taken (for distribution) on input service     |" + PrnArr(2) + CompOff)
            aadd(OutStr, "     " + CompOn + "(c)  Credit distributed                                   |" + PrnArr(3) + CompOff)
            aadd(OutStr, "     " + CompOn + "(d)  Credit not eligible for distribution                 |" + PrnArr(4) + CompOff)
            aadd(OutStr, "     " + CompOn + "     (rule 7(b) of CENVAT Credit Rules, 2004)             |" + CompOff)
            ' Extra dashes are added only in the six-column layout so the rule matches the wider
            ' rows.
            aadd(OutStr, "     " + CompOn + "----------------------------------------------------------+---------------------------------" & IIf(FinYear = 2012 And SetupArr(3) <= 2, "", "-------------------------------------") + CompOff)
            aadd(OutStr, "     " + CompOn + "(e)  Closing balance                                      |" + PrnArr(5) + CompOff)
            aadd(OutStr, "     " + CompOn + "----------------------------------------------------------+---------------------------------" & IIf(FinYear = 2012 And SetupArr(3) <= 2, "", "-------------------------------------") + CompOff)
        Else
            ' The cess wording needs extra continuation lines, which carry no figures, so this
            ' branch emits more lines than the CENVAT branch.
            aadd(OutStr, "     " + CompOn + "(a)  Opening Balance of Education Cess and SHE Cess Credit|" + PrnArr(1) + CompOff)
            aadd(OutStr, "     " + CompOn + "(b)  Credit of education cess and Secondary and Higher    |" + PrnArr(2) + CompOff)
            aadd(OutStr, "     " + CompOn + "     Education Cess taken(for distribution)on input service" + CompOff)
            aadd(OutStr, "     " + CompOn + "(c)  Credit of education cess and SHE Cess distributed    |" + PrnArr(3) + CompOff)
            aadd(OutStr, "     " + CompOn + "(d)  Credit of education cess and Secondary and Higher    |" + PrnArr(4) + CompOff)
            aadd(OutStr, "     " + CompOn + "     Education Cess not eligible for distribution         |" + CompOff)
            aadd(OutStr, "     " + CompOn + "     (rule 7(b) of CENVAT Credit Rules, 2004)             |" + CompOff)
            aadd(OutStr, "     " + CompOn + "----------------------------------------------------------+---------------------------------" & IIf(FinYear = 2012 And SetupArr(3) <= 2, "", "-------------------------------------") + CompOff)
            aadd(OutStr, "     " + CompOn + "(e)  Closing balance                                      |" + PrnArr(5) + CompOff)
            aadd(OutStr, "     " + CompOn + "----------------------------------------------------------+---------------------------------" & IIf(FinYear = 2012 And SetupArr(3) <= 2, "", "-------------------------------------") + CompOff)
        End If
        '-----------------------------------------------------------------
        Return ""
    End Function


End Module
