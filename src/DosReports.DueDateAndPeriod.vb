' Builds due dates and period labels for monthly or quarterly returns from the shared AssRetType
' and FinYear, with AssRetType 1 meaning months counted from the fourth month of the financial
' year.
Imports MicroSoft.office.Interop
Imports vb = Microsoft.VisualBasic
Imports System.Math
Imports System.Data.SqlClient

Imports myNTOOL.ImsTools
Imports iTextSharp
Imports iTextSharp.text
Imports iTextSharp.text.pdf

Partial Module DosReports


    ''' <summary>
    ''' Returns the 25th of the month after the period, as text in save format.
    ''' </summary>
    Function GtDueDate(ByVal MVal) As String
        Dim VarDt
        VarDt = "//"
        If AssRetType = 1 Then
            If MVal <= 8 Then
                VarDt = "25/" & padleft(Trim(Transform((MVal + 4), "99")), 2, "0") & "/" & Transform(IIf(MVal = 9, FinYear + 1, FinYear), "9999")
            Else
                ' Periods 9 onward wrap into the next year, e.g. MVal 9 gives 25/01/FinYear+1.
                VarDt = "25/" & padleft(Trim(Transform((MVal - 8), "99")), 2, "0") & "/" & Transform(FinYear + 1, "9999")
            End If

        Else
            ' Any value outside 1 to 4 leaves "//".
            Select Case MVal

                Case 1 : VarDt = "25/07/" & Transform(FinYear, "9999")
                Case 2 : VarDt = "25/10/" & Transform(FinYear, "9999")
                Case 3 : VarDt = "25/01/" & Transform(FinYear + 1, "9999")
                Case 4 : VarDt = "25/04/" & Transform(FinYear + 1, "9999")
            End Select
        End If

        GtDueDate = myNTOOL.ImsTools.ToolModule.SetDateInSaveFormat(VarDt)
    End Function

    Function GetPrdInt(ByVal idval)
        GetPrdInt = ""
        If AssRetType = 1 Then
            GetPrdInt = Trim(MonArr(idval - 1))
        Else
            GetPrdInt = Trim(QtrArr(idval - 1))
        End If
        ' Periods 10 and above take FinYear+1.
        GetPrdInt = GetPrdInt & "," & Transform(IIf(idval < 10, FinYear, FinYear + 1), "9999")
        GetPrdInt = padright(GetPrdInt, 30, " ")
        Return GetPrdInt
    End Function

End Module
