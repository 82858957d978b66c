' Fills a document-row template taken from OutStr with one copy per DOCS record in the selected
' period, then rebuilds OutStr as the part before the rows, the filled rows and the part after.
Imports System.Data.OleDb
Imports FenraVo.Tool
Imports myNTOOL.imsTools
Partial Module SpecialRep
    Public Sub Spec_PrntNewDocDet(ByRef OutStr, ByVal AssVal, ByVal RHalf)
        Dim ArrCstDet, Flg As Object
        Dim Row1Dt_Dum As Boolean
        ArrCstDet = GetHtmTableInfo("<docrow>", "</docrow>", OutStr)
        Row1Dt_Dum = False
        Flg = -1
        Dim Row2Dt As String
        ' When ArrCstDet(2) is Nothing, OutStr is left unchanged.
        If Not IsNothing(ArrCstDet(2)) Then 'Second Row for Documents
            ' In this case RHalf picks a quarter, so RHalf = 2 selects months 4 to 6, and any
            ' value other than 1, 2 or 3 selects months 10 to 12.
            If FinYear = 2012 And SetupArr(3) <= 2 Then
                StructAss.cmd = New OleDbCommand("SELECT * FROM DOCS WHERE [MONTH] >= " &
                               IIf(RHalf = 1, "1", IIf(RHalf = 2, "4", IIf(RHalf = 3, "7", "10"))) & " AND [MONTH] <= " & _
                               IIf(RHalf = 1, "3", IIf(RHalf = 2, "6", IIf(RHalf = 3, "9", "12"))) _
                               , StructAss.con)
            Else
                ' Otherwise RHalf = 1 selects months 1 to 6, and every other value selects months
                ' 7 to 12.
                StructAss.cmd = New OleDbCommand("SELECT * FROM DOCS WHERE [MONTH] " & IIf(RHalf = 1, "<=", ">") & " 6", StructAss.con)
            End If

            StructAss.dr = StructAss.cmd.ExecuteReader
            Row2Dt = ""
            Do While StructAss.dr.Read
                ' Saved so that a record failing any replacement leaves no partial row behind.
                Dim PrevRow2Dt As String = Row2Dt
                Try
                    Row1Dt_Dum = True
                    Row2Dt += ArrCstDet(1)
                    Row2Dt = Row2Dt.Replace("?docsr?", DosReports.GetSrNoOpt(StructAss.dr.Item("OptNo")))
                    ' Month 1 maps to MonArr(0).
                    Row2Dt = Row2Dt.Replace("?docmon?", MonArr(StructAss.dr.Item("Month") - 1))
                    Row2Dt = Row2Dt.Replace("?docno?", StructAss.dr.Item("DocNo"))
                    Row2Dt = Row2Dt.Replace("?docdate?", SetDateInShowFormat(StructAss.dr.Item("DocDate")))
                    Row2Dt = Row2Dt.Replace("?docamt?", StructAss.dr.Item("Amount"))
                Catch
                    Row2Dt = PrevRow2Dt
                End Try
            Loop
            Call DisposeCmd(StructAss.cmd, StructAss.dr, Nothing)
            ' With no records, Row2Dt stays empty and only the surrounding parts remain.
            OutStr = ArrCstDet(2) & Row2Dt & ArrCstDet(3)
        End If
    End Sub
End Module
