' Works out, for a chosen period, a running balance for five credit heads: it totals the credits
' booked per month in the CRED table, subtracts the amounts used in CHAL challans, and adds
' opening balances from GetOSet. CalCrPay fills per-month buckets where slot 1 holds credit and
' slot 2 holds challan use, then sums the differences up to the period's last month. It uses the
' shared StructAss connection, which must already be open, and AssRetType, which selects monthly
' (1) or quarterly (2) periods.
Imports VB = Microsoft.VisualBasic
Imports System
Imports System.Data.OleDb
Partial Public Class FrmChalDet
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns a six-element array. Index 0 is 0, and indexes 1 to 5 hold CsFix, CurFix, HDFix,
    ''' FertCrFix and KaFix in that order. When AChalFlag is False, the challan on the grid's
    ''' current row is left out of the deductions.
    ''' </summary>
    Public Function CalCrPay(ByVal CSrv As Integer, ByVal CrrMonth As Integer, Optional ByVal AChalFlag As Boolean = True)
        Dim LessChalCred, LessCred, ProArCred
        Dim PreArCred(), PreArAmtCred()
        Dim I As Double
        Dim MonthFlag As Object = False
        Dim Month As Object = False
        Dim CurrentPosi As Integer
        Dim ChalMonth As Double
        Dim ChalStartFlag As Boolean = False 'CHECK CHALLAN START MONTH
        Dim FertCrFix, KaFix As Double
        ' Each bucket array is indexed by month from 1 to 12, and index 0 is never filled. Each
        ' month holds a four-slot array, of which only slots 1 and 2 are used.
        ReDim Preserve LessChalCred(12)
        For I = 1 To LessChalCred.Length - 1
            ReDim LessChalCred(I)(3)
            afill(LessChalCred(I), 0, 0)
        Next
        ReDim Preserve LessCred(12)
        For I = 1 To LessCred.Length - 1
            ReDim LessCred(I)(3)
            afill(LessCred(I), 0, 0)
        Next
        ReDim Preserve ProArCred(12)
        For I = 1 To ProArCred.Length - 1
            ReDim ProArCred(I)(3)
            afill(ProArCred(I), 0, 0)
        Next
        ReDim PreArCred(12)
        FertCrFix = 0
        For I = 1 To PreArCred.Length - 1
            ReDim PreArCred(I)(3)
            afill(PreArCred(I), 0, 0)
        Next
        ReDim PreArAmtCred(12)
        KaFix = 0
        For I = 1 To PreArAmtCred.Length - 1
            ReDim PreArAmtCred(I)(3)
            afill(PreArAmtCred(I), 0, 0)
        Next
        StructAss.cmd = New OleDbCommand("SELECT * FROM CRED ORDER BY MONTH", StructAss.con)
        StructAss.dr = StructAss.cmd.ExecuteReader
        Try
        ' Credits go into slot 1 of their month, so Month must be between 1 and 12 or the indexing
        ' throws. The CCTot and KCCTot reads are wrapped so that a row lacking those columns still
        ' adds to the other three heads.
        Do While StructAss.dr.Read
            LessChalCred(StructAss.dr("Month"))(1) = LessChalCred(StructAss.dr("Month"))(1) + StructAss.dr("CTot")
            LessCred(StructAss.dr("Month"))(1) = LessCred(StructAss.dr("Month"))(1) + StructAss.dr("ETot")
            ProArCred(StructAss.dr("Month"))(1) = ProArCred(StructAss.dr("Month"))(1) + StructAss.dr("SHETot")
            Try
                PreArCred(StructAss.dr("Month"))(1) = PreArCred(StructAss.dr("Month"))(1) + StructAss.dr("CCTot")
            Catch
            End Try
            Try
                PreArAmtCred(StructAss.dr("Month"))(1) = PreArAmtCred(StructAss.dr("Month"))(1) + StructAss.dr("KCCTot")
            Catch
            End Try

        Loop
        Finally
        DisposeCmd(StructAss.cmd, StructAss.dr, Nothing)
        End Try
        ' This command is replaced when AChalFlag is False. If reading the grid's current row
        ' throws, for example when no row is selected, the catch restores the unfiltered query and
        ' ChalStartFlag stays False.
        StructAss.cmd = New OleDbCommand("SELECT * FROM CHAL ORDER BY MONTH", StructAss.con)
        CurrentPosi = 1
        Try
            If AChalFlag = False Then
                StructAss.cmd = New OleDbCommand("SELECT * FROM CHAL WHERE TABID <> ?", StructAss.con)
                StructAss.cmd.Parameters.AddWithValue("@TABID", DGrdLst.CurrentRow.Cells("TABID").Value)
                ChalStartFlag = True
            End If
        Catch
            StructAss.cmd = New OleDbCommand("SELECT * FROM CHAL ORDER BY MONTH", StructAss.con)
        End Try
        StructAss.dr = StructAss.cmd.ExecuteReader
        Try
        Do While StructAss.dr.Read
            ' In quarterly mode the challan Month is a quarter number that maps to the quarter's
            ' last month, so 2 becomes 6. Any value other than 2, 3 or 4 lands in month 3.
            If AssRetType = 2 Then
                Select Case StructAss.dr("Month")
                    Case 2
                        CurrentPosi = 6
                    Case 3
                        CurrentPosi = 9
                    Case 4
                        CurrentPosi = 12
                    Case Else
                        CurrentPosi = 3
                End Select
            Else
                CurrentPosi = StructAss.dr("Month")
            End If
            ' Challan use builds up in slot 2. The first head sums five columns, the next two sum
            ' four columns each, and the KCC head reads one column.
            LessChalCred(CurrentPosi)(2) = LessChalCred(CurrentPosi)(2) + (StructAss.dr("TaxCred") + StructAss.dr("LTUST") + StructAss.dr("INCGST") + StructAss.dr("OTHPAIDST") + StructAss.dr("DUTYAMT"))
            LessCred(CurrentPosi)(2) = LessCred(CurrentPosi)(2) + (StructAss.dr("CessCred") + StructAss.dr("LTUEC") + StructAss.dr("INCGEC") + StructAss.dr("OTHPAIDEC"))
            ProArCred(CurrentPosi)(2) = ProArCred(CurrentPosi)(2) + (StructAss.dr("HSECRED") + StructAss.dr("LTUSHE") + StructAss.dr("INCGSHE") + StructAss.dr("OTHPAIDSHE"))
            Try
                PreArAmtCred(CurrentPosi)(2) = PreArAmtCred(CurrentPosi)(2) + StructAss.dr("KCCCred")
            Catch
            End Try
        Loop
        Finally
        DisposeCmd(StructAss.cmd, StructAss.dr, Nothing)
        End Try
        Dim CsFix As Double = 0
        Dim CurFix As Double = 0
        Dim HDFix As Double = 0
        FertCrFix = 0
        KaFix = 0
        Dim TotMonth As Double

        ' Example: quarterly with CrrMonth 2 gives ChalMonth 3 and TotMonth 6, while monthly with
        ' CrrMonth 5 gives 4 and 5.
        If AssRetType = 1 Then
            ChalMonth = CrrMonth - 1
            TotMonth = ChalMonth + 1
        Else
            ChalMonth = CrrMonth * 3 - 3
            TotMonth = ChalMonth + 3
        End If
        ' This shift only moves the split between the two loops, which together still cover months
        ' 1 to TotMonth. In monthly mode it leaves the second loop empty.
        If ChalStartFlag = True Then
            ChalMonth += 1
        End If
        For I = 1 To ChalMonth
            CsFix = CsFix + (LessChalCred(I)(1) - LessChalCred(I)(2))
            CurFix = CurFix + (LessCred(I)(1) - LessCred(I)(2))
            HDFix = HDFix + (ProArCred(I)(1) - ProArCred(I)(2))
            Try
                FertCrFix = FertCrFix + (PreArCred(I)(1) - PreArCred(I)(2))
            Catch
            End Try

            Try
                KaFix = KaFix + (PreArAmtCred(I)(1) - PreArAmtCred(I)(2))
            Catch
            End Try
        Next
        ' Unlike the first loop, this one does not wrap the fourth and fifth heads in Try.
        For I = ChalMonth + 1 To TotMonth ' LOOP FOR MAINTAIN ADJUSTMENT FROM THE MONTH
            CsFix = CsFix + (LessChalCred(I)(1) - LessChalCred(I)(2))
            CurFix = CurFix + (LessCred(I)(1) - LessCred(I)(2))
            HDFix = HDFix + (ProArCred(I)(1) - ProArCred(I)(2))
            FertCrFix = FertCrFix + (PreArCred(I)(1) - PreArCred(I)(2))
            KaFix = KaFix + (PreArAmtCred(I)(1) - PreArAmtCred(I)(2))

        Next
        ' Opening balances come from odd positions 1, 3, 5 and 7 of the GetOSet result. FertCrFix
        ' gets no opening amount.
        Dim CsCred As Object = GetOSet(1, 0, 0)
        CsFix = CsFix + CsCred(1)
        CurFix = CurFix + CsCred(3)
        HDFix = HDFix + CsCred(5)
        KaFix = KaFix + CsCred(7)
        Dim arrLess(5) As Object
        arrLess(0) = 0
        arrLess(1) = CsFix
        arrLess(2) = CurFix
        arrLess(3) = HDFix
        arrLess(4) = FertCrFix
        arrLess(5) = KaFix
        CalCrPay = arrLess

    End Function
End Class
