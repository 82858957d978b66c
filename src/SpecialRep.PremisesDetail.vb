' Renders the premises section of a report. GetHtmTableInfo splits the table template, and the
' part at index 1 is appended once per PREM row for AssId and filled with that row's contact,
' address and phone details. Parts 2 and 3 then wrap the rows, and the result overwrites OutStr.
Imports System.Data.OleDb
Imports FenraVo.Tool.StructM
Imports FenraVo.Tool.PrivVar
Imports iTextSharp.text.pdf
Imports iTextSharp.text
Partial Module SpecialRep
    ''' <summary>
    ''' Module-level command and reader, reassigned here and released through DisposeCmd.
    ''' </summary>
    Private cmd As OleDbCommand, dr As OleDbDataReader

#Region "2nd Part"
    Public Sub Spec_PrnPremDet(ByRef OutStr As String, ByVal TblStartStr As String, ByVal TblEndStr As String, ByVal VarArr() As String)
        Dim LoopStr As String = ""

        Dim AllInfoStr() As String
        Dim PrintedStr As Object

        PrintedStr = GetHtmTableInfo(TblStartStr, TblEndStr, OutStr)

        cmd = New OleDbCommand("SELECT * FROM PREM WHERE ASSID = ?", StructM.con)
        cmd.Parameters.AddWithValue("?", AssId)
        dr = cmd.ExecuteReader
        ' Moves to the first row so the Do...Loop While body handles it before the next Read.
        dr.Read()

        If dr.HasRows = True Then
            Do
                LoopStr = LoopStr + PrintedStr(1)
                AllInfoStr = {dr("Name").ToString, "", dr("Phone").ToString}

                ' A <br> joins name and email only when both are non-empty, so name "A" with a
                ' blank email stays "A".
                AllInfoStr(0) += IIf(AllInfoStr(0).Trim <> "" And dr("EMAIL").ToString.Trim <> "", "<br>", "") & dr("EMAIL").ToString

                AllInfoStr(1) = GetFullAddr(dr.Item("Add1").ToString, dr.Item("Add2").ToString, dr.Item("Add3").ToString, dr.Item("Add4").ToString, dr.Item("Add5").ToString, dr.Item("Add6").ToString, dr.Item("State").ToString, 1, True)

                AllInfoStr(2) += IIf(AllInfoStr(2).Trim <> "" And dr("Fax").ToString.Trim <> "", "<br>", "") & dr("Fax").ToString
                AllInfoStr(2) += IIf(AllInfoStr(2).Trim <> "" And dr("Mobile").ToString.Trim <> "", "<br>", "") & dr("Mobile").ToString

                ' VarArr positions match AllInfoStr: name and email, address, then phone numbers.
                ReplaceVar(LoopStr, VarArr, AllInfoStr, False)

            Loop While dr.Read()
        Else
            ' With no rows, this text sits where the rows would go.
            LoopStr = "<p align=""left""><span style=""font-family: Arial; font-size: 9pt"">Not Applicable</span>"
        End If

        DisposeCmd(cmd, dr, Nothing)

        OutStr = PrintedStr(2) & LoopStr & PrintedStr(3)

    End Sub
#End Region

End Module
