' Computes banded interest, keeps a single-row OSET settings table and reads or updates it, rolls
' a balance array forward, and formats values with a blank, "Nil" or dash fallback.
' CalNewDiffInterest splits a day count into up to three bands, each priced at the rate in
' IntDateArr index 5, 6 or 7. GetOSet seeds OSET with a zeroed row when it is empty, then returns
' eight columns (flags 1 and 2) or writes one column (flags 3 and 4). TrForm uses Valtype to fill
' in defaults for arguments passed as Nothing.
Imports System.Data.OleDb
Imports Excel = Microsoft.Office.Interop.Excel
Imports VB = Microsoft.VisualBasic
Imports myNTOOL.imsTools
Partial Module ServCalModule
    ''' <summary>
    ''' TotYrDays serves both as divisor and as the source of the second band edge. With TotYrDays =
    ''' 36500, varHalfYear is 365, so days below 183 use rate 5, days 183 to 364 use rate 6, and
    ''' later days use rate 7. Example with xDayCal = 0, SVal 1000, 200 days and rates 4 and 5:
    ''' 1000*183*4/36500 ≈ 20.05 plus 1000*17*5/36500 ≈ 2.33 gives 22.38, which rounds up to 23.
    ''' </summary>
    Public Function CalNewDiffInterest(ByVal SVal As Double, ByVal D1 As String, ByVal D2 As String, ByVal xDayCal As Integer, ByRef IntDateArr As Object, ByVal TotYrDays As Integer) As Double
        Dim RetVal As Double = 0
        Dim vDayDiff As Integer = 0
        Dim vDay As Object = 183
        ' Assigning the quotient to an Integer rounds it to a whole day count.
        Dim varHalfYear As Integer = TotYrDays / 100

        vDayDiff = GetDayDiff(D2, D1, True)

        ' When xDayCal days have already elapsed, the count is shifted onto the same timeline.
        ' Each band then charges only the days past xDayCal, so earlier days are never charged
        ' twice.
        If xDayCal > 0 Then
            vDayDiff = vDayDiff - 1
            vDayDiff = vDayDiff + xDayCal

            If vDayDiff > 0 Then
                If vDayDiff < vDay Then
                    RetVal = SVal * (vDayDiff - xDayCal) * IntDateArr(5) / TotYrDays
                ElseIf vDayDiff < varHalfYear Then
                    If xDayCal < vDay Then vDayDiff -= vDay Else vDayDiff -= xDayCal
                    If xDayCal < vDay Then RetVal = SVal * (vDay - xDayCal) * IntDateArr(5) / TotYrDays
                    RetVal += (SVal * vDayDiff * IntDateArr(6)) / TotYrDays
                Else
                    If xDayCal < varHalfYear Then vDayDiff -= varHalfYear Else vDayDiff -= xDayCal
                    If xDayCal < vDay Then
                        RetVal = SVal * (vDay - xDayCal) * IntDateArr(5) / TotYrDays
                        RetVal += (SVal * (varHalfYear - vDay) * IntDateArr(6)) / TotYrDays
                    Else
                        If xDayCal < varHalfYear Then RetVal += (SVal * (varHalfYear - xDayCal) * IntDateArr(6)) / TotYrDays
                    End If
                    RetVal += (SVal * vDayDiff * IntDateArr(7)) / TotYrDays
                End If
            End If
        Else
            ' A zero or negative day count leaves RetVal at 0.
            If vDayDiff > 0 Then
                If vDayDiff < vDay Then
                    RetVal = SVal * vDayDiff * IntDateArr(5) / TotYrDays
                ElseIf vDayDiff < (TotYrDays / 100) = True Then
                    RetVal = (SVal * vDay * IntDateArr(5)) / TotYrDays
                    RetVal += (SVal * (vDayDiff - vDay) * IntDateArr(6)) / TotYrDays
                Else
                    RetVal = (SVal * vDay * IntDateArr(5)) / TotYrDays
                    RetVal += (SVal * (varHalfYear - vDay) * IntDateArr(6)) / TotYrDays
                    RetVal += (SVal * (vDayDiff - varHalfYear) * IntDateArr(7)) / TotYrDays
                End If
            End If
        End If
        ' Any fractional result is rounded up to the next whole unit.
        CalNewDiffInterest = Math.Ceiling(RetVal)
    End Function

    Public Function GetOSet(ByVal Flag As Integer, Optional ByVal itNo As Integer = 0, Optional ByVal IVal As Double = 0) As Object
        Dim RetArr As Object = False
        Dim ArrSet(8) As Object

        ' ArrSet holds indices 0 to 8, and only indices 1 to 8 are filled from the table.
        afill(ArrSet, 0, 0)
        ' An empty OSET gets one row with TABID 1 and zeroed rate columns, so the read below
        ' always finds a row.
        If Val(GetValue(StructAss.Con, "SELECT COUNT(*) FROM OSET", True)) = 0 Then
            DBQuery(StructAss.Con, "INSERT INTO OSET (TABID) VALUES (1)", True)
            DBQuery(StructAss.Con, "UPDATE OSET SET [STAX1] = 0,[STAX2] = 0,[ECESS1] = 0,[ECESS2] = 0,[SHECESS1] = 0,[SHECESS2] = 0, [DSTAX1] = 0,[DSTAX2] = 0,[DECESS1] = 0,[DECESS2] = 0 WHERE TABID = 1", True)
            DBQuery(StructAss.Con, "UPDATE OSET SET [DSHECess1] = 0,[DSHECess2] = 0 WHERE TABID = 1", False)
            DBQuery(StructAss.Con, "UPDATE OSET SET [KCC1] = 0,[KCC2] = 0,[DKCC1] = 0,[DKCC2] = 0 WHERE TABID = 1", False)
        End If

        StructAss.Cmd = New OleDbCommand("SELECT * FROM OSET", StructAss.Con)
        StructAss.Dr = StructAss.Cmd.ExecuteReader
        Try

        ' Only the first row is read.
        StructAss.Dr.Read()

        If StructAss.Dr.HasRows Then
            Select Case Flag
                Case 1
                    ArrSet(1) = StructAss.Dr("STax1")
                    ArrSet(2) = StructAss.Dr("STax2")
                    ArrSet(3) = StructAss.Dr("ECess1")
                    ArrSet(4) = StructAss.Dr("ECess2")
                    ArrSet(5) = StructAss.Dr("SHECess1")
                    ArrSet(6) = StructAss.Dr("SHECess2")
                    ' Val on the string form turns a null KCC column into 0 instead of failing.
                    ArrSet(7) = Val(StructAss.Dr("KCC1").ToString)
                    ArrSet(8) = Val(StructAss.Dr("KCC2").ToString)

                Case 2
                    ArrSet(1) = StructAss.Dr("DSTax1")
                    ArrSet(2) = StructAss.Dr("DSTax2")
                    ArrSet(3) = StructAss.Dr("DECess1")
                    ArrSet(4) = StructAss.Dr("DECess2")
                    ArrSet(5) = StructAss.Dr("DSHECess1")
                    ArrSet(6) = StructAss.Dr("DSHECess2")
                    ArrSet(7) = Val(StructAss.Dr("DKCC1").ToString)
                    ArrSet(8) = Val(StructAss.Dr("DKCC2").ToString)
                ' Flags 3 and 4 write IVal into the column chosen by itNo (1 to 4). Any other itNo
                ' changes nothing. These UPDATEs have no WHERE, so they apply to every row, and
                ' the returned array stays as filled by afill.
                Case 3
                    If itNo = 1 Then
                        DBQuery(StructAss.Con, "UPDATE OSET SET [STAX2] = " & IVal, True)
                    ElseIf itNo = 2 Then
                        DBQuery(StructAss.Con, "UPDATE OSET SET [ECess2] = " & IVal, True)
                    ElseIf itNo = 3 Then
                        DBQuery(StructAss.Con, "UPDATE OSET SET [SHECess2] = " & IVal, True)
                    ElseIf itNo = 4 Then
                        DBQuery(StructAss.Con, "UPDATE OSET SET [KCC2] = " & IVal, True)
                    End If
                Case 4
                    If itNo = 1 Then
                        DBQuery(StructAss.Con, "UPDATE OSET SET [DSTax2] = " & IVal, True)
                    ElseIf itNo = 2 Then
                        DBQuery(StructAss.Con, "UPDATE OSET SET [DECess2] = " & IVal, True)
                    ElseIf itNo = 3 Then
                        DBQuery(StructAss.Con, "UPDATE OSET SET [DSHECess2] = " & IVal, True)
                    ElseIf itNo = 4 Then
                        DBQuery(StructAss.Con, "UPDATE OSET SET [DKCC2] = " & IVal, True)
                    End If
            End Select
        End If
        Finally
            ' The Finally block disposes the command and reader even if reading a column throws.
            DisposeCmd(StructAss.Cmd, StructAss.Dr, Nothing)
        End Try
        GetOSet = ArrSet
    End Function

    Public Sub UpFormCr(ByRef SArr As Object, ByVal R1List As Object)
        ' Index 4 becomes 1 plus 2 minus 3, index 5 copies it, and index 8 is index 5 plus 6 minus
        ' 7, so index 4 must be set before index 8.
        SArr(4) = SArr(1) + SArr(2) - SArr(3)
        SArr(5) = SArr(4)
        SArr(8) = SArr(5) + SArr(6) - SArr(7)
    End Sub

    Public Function Valtype(ByVal Cty As Object) As String
        ' "U" marks an argument passed as Nothing, and any other value is returned converted to
        ' String.
        If IsNothing(Cty) Then
            Return "U"
        Else
            Return Cty
        End If
    End Function

    Public Function TrForm(ByVal Val As Object, ByVal Pic9 As String, Optional ByVal FlagVal As Object = 2) As Object
        Dim RetForm As String = ""
        ' The declared default of 2 covers an omitted FlagVal, while an explicit Nothing becomes 4
        ' and falls to Case Else, which also gives "Nil". In every fallback case the result is
        ' padded to the picture's length.
        If Valtype(Pic9) = "U" Then Pic9 = "99999999999"
        If Valtype(FlagVal) = "U" Then FlagVal = 4
        If Not empty(Val) Then
            RetForm = Transform(Val, Pic9)
        Else
            Select Case FlagVal
                Case 1
                    RetForm = Tool.padleft("", Pic9.Length, " ")
                Case 2
                    RetForm = Tool.padleft("Nil", Pic9.Length, " ")
                Case 3
                    RetForm = Tool.padleft("-", Pic9.Length, " ")
                Case Else
                    RetForm = Tool.padleft("Nil", Pic9.Length, " ")
            End Select
        End If
        Return RetForm
    End Function

End Module
