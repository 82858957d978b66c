' Returns a service's other rate, taken from a flagged special rate in PAY or else from the single
' qualifying entry of the service's rate list.
Partial Module DosReports

#Region "###  fucntion####"

    Public Function GetOthrRate(ByVal ServId As Integer) As Double
        Dim otherrate As Double = 0

        ' A zero result, including when no row has SPCRTAVAIL = 1, sends control to the rate-list
        ' fallback.
        otherrate = Val(GetValue(StructSM.con, "SELECT STRATE FROM PAY WHERE TABID = " & ServId & " AND SPCRTAVAIL = 1", True))
        If otherrate = 0 Then
            Dim strc As Double = Val(GetValue(StructAss.con, "SELECT COMPNSCHM FROM OPUT WHERE [SERV] = " & ServId, True))
            ' A COMPNSCHM value of 1 passes True as the flag for building the rate list.
            Dim AppRateLR As ArrayList = GetCatgDateRateArr(ServId, IIf(strc = 1, True, False), 0)

            Dim frelmnt As Integer = 0
            For i = 0 To AppRateLR.Count - 1

                If AppRateLR(i)(2) <> 5 And AppRateLR(i)(2) <> 8 And AppRateLR(i)(2) <> 10 And AppRateLR(i)(2) <> 12 Then
                    ' Entry i is checked against column RVAL(i+1), so index 0 reads RVAL1.
                    If Val(GetValue(StructAss.con, "SELECT RVAL" & i + 1 & " FROM OPUT WHERE [SERV] = " & ServId, True)) <> 0 Then
                        otherrate = AppRateLR(i)(2)
                        frelmnt += 1
                    End If
                End If
            Next
            ' Only one match is accepted: if RVAL1 and RVAL3 both qualify, the result is 0.
            If frelmnt > 1 Then otherrate = 0
        End If
        Return otherrate
    End Function

#End Region


End Module
