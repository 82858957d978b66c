' Builds an 18-entry list of date strings and formats numbers to fit a pattern string. GetDueDtArr
' fills default entries from Tool.FinYear and Tool.AssYear, replaces them with the first YSETUP
' row when one exists, and stores the result in the shared DueDtArr. Tool.StructY.con must be open
' before that call. Transform works on its own, rounding a value to the pattern's decimals and
' padding it to the pattern's width.
Imports System.Data.OleDb
Imports System.Math
Imports System.String
Partial Module ServCalModule
    ''' <summary>
    ''' Stays Nothing until GetDueDtArr runs.
    ''' </summary>
    Public DueDtArr As Object()
    Public Sub GetDueDtArr()
        Dim dd(17) As String
        dd(0) = Tool.FinYear & "0505"
        dd(1) = Tool.FinYear & "0605"
        dd(2) = Tool.FinYear & "0705"
        dd(3) = Tool.FinYear & "0805"
        dd(4) = Tool.FinYear & "0905"
        dd(5) = Tool.FinYear & "1005"
        dd(6) = Tool.FinYear & "1105"
        dd(7) = Tool.FinYear & "1205"
        dd(8) = Tool.AssYear & "0105"
        dd(9) = Tool.AssYear & "0205"
        dd(10) = Tool.AssYear & "0305"
        dd(11) = Tool.AssYear & "0331"
        dd(12) = Tool.FinYear & "0705"
        dd(13) = Tool.FinYear & "1005"
        dd(14) = Tool.AssYear & "0105"
        dd(15) = Tool.AssYear & "0331"
        dd(16) = Tool.FinYear & "1025"
        dd(17) = Tool.AssYear & "0425"

        Tool.StructY.cmd = New OleDbCommand("SELECT * FROM YSETUP", Tool.StructY.con)
        Tool.StructY.dr = Tool.StructY.cmd.ExecuteReader()
        ' If YSETUP has no row, HasRows is false and the default strings are kept.
        Tool.StructY.dr.Read()
        If (Tool.StructY.dr.HasRows) Then
            dd(0) = Tool.StructY.dr("D4")
            dd(1) = Tool.StructY.dr("D5")
            dd(2) = Tool.StructY.dr("D6")
            dd(3) = Tool.StructY.dr("D7")
            dd(4) = Tool.StructY.dr("D8")
            dd(5) = Tool.StructY.dr("D9")
            dd(6) = Tool.StructY.dr("D10")
            dd(7) = Tool.StructY.dr("D11")
            dd(8) = Tool.StructY.dr("D12")
            dd(9) = Tool.StructY.dr("D1")
            dd(10) = Tool.StructY.dr("D2")
            dd(11) = Tool.StructY.dr("D3")
            dd(12) = Tool.StructY.dr("DQ1")
            dd(13) = Tool.StructY.dr("DQ2")
            dd(14) = Tool.StructY.dr("DQ3")
            dd(15) = Tool.StructY.dr("DQ4")
            dd(16) = Tool.StructY.dr("DR1")
            dd(17) = Tool.StructY.dr("DR2")
        End If
        DueDtArr = dd
        Tool.StructY.dr.Close()
        Tool.StructY.cmd.Dispose()
    End Sub
    Public Function Transform(ByVal VlStr As Object, ByVal PdVl As String) As String
        Dim ReStr As String = ""
        Dim i As Integer
        Dim DR As String
        Try
            ' The decimal count is the number of pattern characters after the first dot, for
            ' example "99.99" gives i = 3 and 5 - 3 = 2.
            i = PdVl.IndexOf(".")
            If (i > -1) Then
                i += 1
                VlStr = FormatNumber(VlStr, PdVl.Length - i, TriState.False, TriState.False, TriState.False)
                DR = "0"
                DR = PdVl.Substring(i)
                If (IsNumeric(Mid(DR, 1, 1)) = False) Then
                    VlStr = Mid(VlStr, 1, PdVl.Length - i) + DR
                End If
                ' FormatNumber is called without a leading digit, so 0.5 comes out as ".50" and
                ' becomes "0.50" here.
                If (VlStr.ToString.StartsWith(".", StringComparison.Ordinal) OrElse VlStr.ToString.StartsWith("-.", StringComparison.Ordinal)) Then
                    VlStr = VlStr.ToString.Replace(".", "0.")
                End If
            Else
                ' Without a dot the value is rounded up to a whole number, so "12.3" gives 13.
                VlStr = Math.Ceiling(Val(VlStr.ToString))
            End If
            ReStr = Tool.padleft(VlStr.ToString, PdVl.Length, CChar(" "))
        Catch
            MsgBox("ERR/RETITR/013" & vbCrLf & Err.Description, MsgBoxStyle.Critical)
        End Try
        Return ReStr
    End Function
End Module
