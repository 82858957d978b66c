' Builds fixed-width text rows for a report. It turns the two groups of columns in ChaArr into
' padded lines, and lists DOCS records for a chosen period. Each DOCS line is wrapped in CompOn
' and CompOff. GetSrNoOpt supplies each record's label from the FrmDocDet combo list.
Imports myNTOOL
Imports myNTOOL.imsTools
Imports System.Data.OleDb
Partial Module DosReports
    Public Sub PrepChStr(ByRef ChaArr As Object, ByRef Chal1Str As Object, ByRef Chal2Str As Object)
        Dim i, j
        ' k ends as the longest column's top index, counting from 1; e.g. columns of lengths 3 and
        ' 2 give k=2.
        Dim k = 0
        For j = 1 To ChaArr(1).Length - 1
            k = IIf(ChaArr(1)(j).Length - 1 > k, ChaArr(1)(j).Length - 1, k)
        Next
        Chal1Str = Nothing
        ' Row i joins element i of every column, each padded to 11 characters; a shorter column
        ' adds 11 spaces, so later columns keep their position.
        For i = 1 To k
            aadd(Chal1Str, "")
            Chal1Str(i) = ""
            For j = 1 To ChaArr(1).Length - 1
                If ChaArr(1)(j).Length - 1 >= i Then
                    Chal1Str(i) += padleft(CStr(ChaArr(1)(j)(i)), 11, " ")
                Else
                    Chal1Str(i) += Space(11)
                End If
            Next
        Next
        ' When every column is empty, k stays 0 and no row is built, so one empty entry is added.
        If IsNothing(Chal1Str) Then aadd(Chal1Str, "")
        k = 0
        For j = 1 To ChaArr(2).Length - 1
            k = IIf(ChaArr(2)(j).Length - 1 > k, ChaArr(2)(j).Length - 1, k)
        Next
        Chal2Str = Nothing
        For i = 1 To k
            aadd(Chal2Str, "")
            Chal2Str(i) = ""
            For j = 1 To ChaArr(2).Length - 1
                If ChaArr(2)(j).Length - 1 >= i Then
                    Chal2Str(i) += padleft(CStr(ChaArr(2)(j)(i)), 11, " ")
                Else
                    Chal2Str(i) += Space(11)
                End If
            Next
        Next
        If IsNothing(Chal2Str) Then aadd(Chal2Str, "")
    End Sub
    Public Sub PrntNewDocDet(ByRef OutStr As Object, ByVal AssVal As Object, ByVal RHalf As Object)
        Dim HalfStr As String
        Dim HfStrLeg As Boolean = False
        Dim ILoclNo
        HfStrLeg = False
        ILoclNo = -1
        ' In this case RHalf 1–4 picks a quarter (RHalf 3 gives months 7–9, any other value
        ' 10–12); otherwise RHalf 1 picks months 1–6 and anything else 7–12.
        If FinYear = 2012 And SetupArr(3) <= 2 Then
            StructAss.cmd = New OleDbCommand("SELECT * FROM DOCS WHERE [MONTH] >= " & _
            IIf(RHalf = 1, "1", _
            IIf(RHalf = 2, "4", _
            IIf(RHalf = 3, "7", "10"))) & _
            " AND [MONTH] <= " & _
            IIf(RHalf = 1, "3", _
            IIf(RHalf = 2, "6", IIf(RHalf = 3, "9", "12"))), StructAss.con)
        Else
            StructAss.cmd = New OleDbCommand("SELECT * FROM DOCS WHERE [MONTH] " & IIf(RHalf = 1, "<=", ">") & " 6", StructAss.con)
        End If
        StructAss.dr = StructAss.cmd.ExecuteReader
        HalfStr = ""
        While StructAss.dr.Read
            ' A record that fails while being formatted is left out without a row.
            Try
                HfStrLeg = True
                HalfStr = Space(5)
                HalfStr = HalfStr & CompOn
                HalfStr = HalfStr & padright(CStr(GetSrNoOpt(StructAss.dr("OptNo"))), 45, " ")
                HalfStr = HalfStr & Space(2)
                ' The stored Month counts from 1, while MonArr counts from 0.
                HalfStr = HalfStr & padright(MonArr(StructAss.dr("Month") - 1), 15, " ")
                HalfStr = HalfStr & Space(1)
                HalfStr = HalfStr & padright(StructAss.dr("DocNo"), 45, " ")
                HalfStr = HalfStr & Space(1)
                HalfStr = HalfStr & ToolModule.SetDateInShowFormat(StructAss.dr("DocDate"))
                HalfStr = HalfStr & CompOff
                aadd(OutStr, HalfStr)
            Catch
            End Try
        End While
        DisposeCmd(StructAss.cmd, StructAss.dr, Nothing)
    End Sub
    Public Function GetSrNoOpt(dOptNo As Object) As Object
        Dim SS As Object
        SS = Space(15)
        Try
            ' The list is refilled on every call, and dOptNo is read as a 1-based position in it;
            ' any failure returns 15 spaces.
            FrmDocDet.FillDocuForList(IIf(SetupArr(3) >= 2, 3, 0))
            SS = FrmDocDet.CmbDocFor.Items(dOptNo - 1)
        Catch
        End Try
        Return SS
    End Function
End Module
