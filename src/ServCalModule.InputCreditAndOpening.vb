' Sums per-month net credit amounts from the IDIST table into a caller-supplied month-indexed
' array, and opens the opening-balance detail form after disabling a visible parent form.
Option Strict Off
Option Explicit On

Imports System.data
Imports System.data.OleDb
Imports myNTOOL.IMSTools.ToolModule
Partial Module ServCalModule

    Public Sub GetICrDet(ByVal RType As Double, ByRef MtArr As Object, ByVal tFlag As Integer)


        Dim MTempVal As Double
        Dim VNOTaxTreat As Object = False

        ' Uses the shared StructAss command and reader, which are disposed only after every
        ' matching row has been summed.
        StructAss.cmd = New OleDbCommand("SELECT * FROM IDIST WHERE [TYPE] = ?", StructAss.con)
        StructAss.cmd.Parameters.AddWithValue("@TYPE", RType)

        StructAss.dr = StructAss.cmd.ExecuteReader
        While StructAss.dr.Read

            MTempVal = GetMon(StructAss.dr("Date").ToString, True)

            ' Shifts the month so April becomes slot 1 and March slot 12; for example, month 2
            ' maps to 11 and month 7 to 4.
            If (MTempVal <= 3) Then
                MTempVal = MTempVal + 9
            Else
                MTempVal = MTempVal - 3
            End If
            ' tFlag picks which credit-minus-distributed column pair is added; any other value
            ' leaves the array unchanged.
            Select Case tFlag
                Case 1
                    ' RType filters the rows and also serves as the inner array index, so amounts
                    ' accumulate onto existing totals.
                    MtArr(MTempVal)(RType) = MtArr(MTempVal)(RType) + (StructAss.dr("TaxCr") - (StructAss.dr("NTax")))
                Case 2
                    MtArr(MTempVal)(RType) = MtArr(MTempVal)(RType) + (StructAss.dr("CessCr") - (StructAss.dr("NCess")))
                Case 3
                    MtArr(MTempVal)(RType) = MtArr(MTempVal)(RType) + (StructAss.dr("SHECessCr") - (StructAss.dr("NSHE")))
                Case 4
                    MtArr(MTempVal)(RType) = MtArr(MTempVal)(RType) + (StructAss.dr("KCCCRED") - (StructAss.dr("KCCDIST")))
            End Select
        End While
        DisposeCmd(StructAss.cmd, StructAss.dr, Nothing)
    End Sub

    Public Sub ShowOpeningBalDet(ByVal HalfFlg As Integer, ByVal TaxFlg As Integer, ByVal HeadStr As String)

        ' Disables only the first of the two parent forms found visible.
        If FrmChalDet.Visible Then
            FrmChalDet.Enabled = False
        ElseIf FrmIPServD.Visible Then
            FrmIPServD.Enabled = False
        End If

        ' Both flags are set before the form is shown; the title and first period are set
        ' afterwards.
        FrmOpClsDet.HalfFlg = HalfFlg
        FrmOpClsDet.DispTaxFlg = TaxFlg
        FrmOpClsDet.Show()
        FrmOpClsDet.LblTitle.Text = HeadStr
        FrmOpClsDet.CmbPrd.SelectedIndex = 0
    End Sub

End Module
