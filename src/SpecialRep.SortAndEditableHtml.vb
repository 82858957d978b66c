' Reorders the rows of an ArrayList by a key column and switches an HTML file between editable and
' non-editable markers. SetArrSort keeps the rows before StartInd in place. It sorts the remaining
' keys with numbers first and text after, then calls ScanUnused to pick each matching row once.
' MakeHtmlEditable rewrites the file on disk in place.
Imports System.IO
Imports misVBFunctions.clsReadCSV
Imports System.Drawing.Printing
Imports System.xml
Imports FenraVo.common
Imports iTextSharp.text
Imports iTextSharp.text.pdf

Partial Module SpecialRep

    Public Sub SetArrSort(ByRef ArrNm As ArrayList, ByVal SqnIdFieldCol As Integer, ByVal NumFlg As Boolean, ByVal StartInd As Integer)
        Dim StrArr As ArrayList, Inta As Integer
        Dim IndxArr, NumArr As ArrayList
        Dim RetIndex As Integer, BfrIndexArr As New ArrayList, UsedIdx As New ArrayList
        Dim FldDesc As Object = 1, Pos As Integer = 0
        If NumFlg = False Then FldDesc = "A"
        If StartInd > 0 Then
            For Pos = 0 To StartInd - 1
                BfrIndexArr.Add(ArrNm(Pos))
            Next
        End If
        NumArr = New ArrayList : IndxArr = New ArrayList
        For Pos = StartInd To ArrNm.Count - 1
            Try
                ' A key that cannot be compared with zero throws, so it goes to IndxArr as text
                ' and sorts after all numeric keys.
                If (ArrNm(Pos)(SqnIdFieldCol) >= 0) Then
                    NumArr.Add(Val(ArrNm(Pos)(SqnIdFieldCol)))
                End If
            Catch
                IndxArr.Add(ArrNm(Pos)(SqnIdFieldCol))
            End Try
        Next

        NumArr.Sort() : IndxArr.Sort()
        StrArr = New ArrayList
        ' Sorted numbers become strings again so they can be matched against the stored keys.
        For Inta = 0 To NumArr.Count - 1
            StrArr.Add(NumArr(Inta).ToString)
        Next
        For Inta = 0 To IndxArr.Count - 1
            StrArr.Add(IndxArr(Inta))
        Next
        For Inta = 0 To StrArr.Count - 1
            RetIndex = ScanUnused(ArrNm, SqnIdFieldCol, StrArr(Inta), StartInd, UsedIdx)
            If RetIndex = -1 Then
                ' If no row holds the plain number, retry with a leading zero, e.g. 5 becomes
                ' "05".
                RetIndex = ScanUnused(ArrNm, SqnIdFieldCol, padleft(CStr(StrArr(Inta)), 2, "0"c), StartInd, UsedIdx)
            End If
            ' UsedIdx keeps rows with duplicate keys from being picked twice.
            If RetIndex <> -1 Then BfrIndexArr.Add(ArrNm(RetIndex)) : UsedIdx.Add(RetIndex)
        Next
        ' The caller's list is replaced by the rebuilt one through ByRef.
        ArrNm = BfrIndexArr
    End Sub

    Private Function ScanUnused(ByVal ArrNm As ArrayList, ByVal Col As Integer, ByVal Key As Object, ByVal StartInd As Integer, ByVal Used As ArrayList) As Integer
        Dim Ind As Integer = AScan(ArrNm, Col, Key, StartInd)
        ' Skip rows already taken by continuing the search from the next index.
        Do While Ind <> -1 AndAlso Used.Contains(Ind)
            Ind = AScan(ArrNm, Col, Key, Ind + 1)
        Loop
        Return Ind
    End Function

    Public Function MakeHtmlEditable(ByVal pFlPath As String, ByVal pEdit As Boolean) As Boolean
        Dim BrwStr As String
        Try
            BrwStr = File.ReadAllText(pFlPath)

            If pEdit Then
                BrwStr = BrwStr.Replace(HTMEDITFALSE, HTMEDITTRUE)
            Else
                BrwStr = BrwStr.Replace(HTMEDITTRUE, HTMEDITFALSE)

                ' Only when locking the page, "√" is also swapped for TICK.
                BrwStr = BrwStr.Replace("√", CStr(TICK))
            End If
            File.WriteAllText(pFlPath, BrwStr)
        Catch : MsgBox("ERR/MakeHtmlEditable()/055" & vbCrLf & Err.Description, MsgBoxStyle.Critical) : Return False
        End Try
        ' True means the file was read and written back. Any error shows a message and returns
        ' False instead.
        Return True
    End Function
End Module
