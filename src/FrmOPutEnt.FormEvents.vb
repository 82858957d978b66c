' Lets the user enter and import output-service rows for the period and service chosen on
' FrmOutPut, and feeds their totals back to it. On load it copies the period and service from
' FrmOutPut, adjusts labels and columns for reverse-charge mode, and fills DGrdLst. On closing it
' sorts each DGrdLst row into the FrmOutPut.DGrdOpPercDet row with the same rate and date range.
' It then writes the summed amounts into that grid, calls CalOPutDet and re-enables FrmOutPut. Key
' handling sends function keys to help, import or back buttons depending on which panel is
' visible.
Imports myNTOOL.imsTools
Imports System.Data.SqlClient
Partial Public Class FrmOPutEnt
    Inherits System.Windows.Forms.Form

    Private Sub FrmOPutEnt_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim i As Integer, j As Integer, IsValid As Boolean
        Dim DBCrAmt As New ArrayList
        Dim ColAmt As New ArrayList
        i = 0 : j = 0
        ' One new six-slot Double array per rate row, starting at zero: slots 0-3 hold provider,
        ' export, exempt and other deduction, slot 4 the reverse-charge taxable amount, slot 5 the
        ' current advance.
        For j = 0 To FrmOutPut.DGrdOpPercDet.Rows.Count - 1
            Dim DRAMT(5) As Double
            ColAmt.Add(DRAMT)
        Next
        Try
            For i = 0 To DGrdLst.Rows.Count - 1
                IsValid = False
                ' A rate row matches when OpRate is positive, equals TAXR with "%" appended, and
                ' CrDate is on or after FromDate and, if ToDate saves as non-zero, on or before
                ' it. Example: TAXR 15, OpRate "15%", CrDate 20160710, FromDate saving as 20160601
                ' and an empty ToDate give a match.
                For j = 0 To FrmOutPut.DGrdOpPercDet.Rows.Count - 1
                    If Val(FrmOutPut.DGrdOpPercDet.Rows(j).Cells("OpRate").Value) > 0 AndAlso (DGrdLst.Rows(i).Cells("TAXR").Value & "%") = FrmOutPut.DGrdOpPercDet.Rows(j).Cells("OpRate").Value Then
                        IsValid = Val(DGrdLst.Rows(i).Cells("CrDate").Value) >= Val(SetDateInSaveFormat(FrmOutPut.DGrdOpPercDet.Rows(j).Cells("FromDate").Value))
                        If IsValid = True Then
                            If Val(SetDateInSaveFormat(FrmOutPut.DGrdOpPercDet.Rows(j).Cells("ToDate").Value)) > 0 Then IsValid = Val(DGrdLst.Rows(i).Cells("CrDate").Value) <= Val(SetDateInSaveFormat(FrmOutPut.DGrdOpPercDet.Rows(j).Cells("ToDate").Value))
                            If IsValid = True Then
                                Exit For
                            End If
                        End If

                    End If
                Next
                ' After Exit For, j still holds the matched row's index. Rows with no match are
                ' added to rate row 0 instead.
                If IsValid = True Then
                    If IsReverseCharge = True Then
                        ColAmt(j)(4) += Val(DGrdLst.Rows(i).Cells("TAXABLEAMT").Value)
                    Else
                        ' The provider amount is the net of TOTAMT less ADVANCE, e.g. 1000 - 200
                        ' adds 800.
                        ColAmt(j)(0) += Val(DGrdLst.Rows(i).Cells("TOTAMT").Value) - Val(DGrdLst.Rows(i).Cells("ADVANCE").Value)
                        ColAmt(j)(1) += Val(DGrdLst.Rows(i).Cells("EXPORT").Value)
                        ColAmt(j)(2) += Val(DGrdLst.Rows(i).Cells("Exempted").Value)
                        ColAmt(j)(3) += Val(DGrdLst.Rows(i).Cells("OthrDed").Value)
                    End If
                    ' If reading CURRADV raises, the empty Catch skips only the advance for this
                    ' row, and the other sums still count.
                    Try
                        ColAmt(j)(5) += Val(DGrdLst.Rows(i).Cells("CURRADV").Value)
                    Catch
                    End Try
                Else
                    ' If DGrdOpPercDet has no rows, ColAmt(0) raises here and the outer Catch
                    ' shows the message, ending the summing loop.
                    If IsReverseCharge = True Then
                        ColAmt(0)(4) += Val(DGrdLst.Rows(i).Cells("TAXABLEAMT").Value)
                    Else
                        ColAmt(0)(0) += Val(DGrdLst.Rows(i).Cells("TOTAMT").Value) - Val(DGrdLst.Rows(i).Cells("ADVANCE").Value)
                        ColAmt(0)(1) += Val(DGrdLst.Rows(i).Cells("EXPORT").Value)
                        ColAmt(0)(2) += Val(DGrdLst.Rows(i).Cells("Exempted").Value)
                        ColAmt(0)(3) += Val(DGrdLst.Rows(i).Cells("OthrDed").Value)
                    End If
                    Try
                        ColAmt(0)(5) += Val(DGrdLst.Rows(i).Cells("CURRADV").Value)
                    Catch
                    End Try
                End If
            Next
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try

        Try
            ' With inclusive tax checked, the targets are the "I"-suffixed columns, e.g. OpProvI
            ' instead of OpProv.
            Dim InclTx As String = IIf(FrmOutPut.RdInclTax.Checked = True, "I", "")
            For i = 0 To FrmOutPut.DGrdOpPercDet.Rows.Count - 1
                ' Reverse-charge mode writes only the OpPReverse column and leaves the other
                ' amount columns as they were.
                If IsReverseCharge = True Then
                    FrmOutPut.DGrdOpPercDet.Rows(i).Cells("OpPReverse" & InclTx).Value = ColAmt(i)(4)
                Else
                    FrmOutPut.DGrdOpPercDet.Rows(i).Cells("OpProv" & InclTx).Value = ColAmt(i)(0)
                    FrmOutPut.DGrdOpPercDet.Rows(i).Cells("OpExport" & InclTx).Value = ColAmt(i)(1)
                    FrmOutPut.DGrdOpPercDet.Rows(i).Cells("OpExempt" & InclTx).Value = ColAmt(i)(2)
                    FrmOutPut.DGrdOpPercDet.Rows(i).Cells("OpOther" & InclTx).Value = ColAmt(i)(3)
                    FrmOutPut.DGrdOpPercDet.Rows(i).Cells("OpAdv" & InclTx).Value = ColAmt(i)(5)
                End If
            Next
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
        ' Runs after the write-back so FrmOutPut's totals use the new values, even if one of the
        ' blocks above reported an error.
        FrmOutPut.CalOPutDet()
        FrmOutPut.Enabled = True
    End Sub

    Private Sub FrmOPutEnt_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' While Panel1 is shown, only F1, F5 and Escape are handled here, and FrmSetKeyDown is not
        ' called.
        If Panel1.Visible = True Then
            Select Case e.KeyCode
                Case Keys.F1 : Call BtnPartyHelp_Click(sender, e)
                Case Keys.F5 : Call BtnImport_Click(sender, e)
                Case Keys.Escape
                    e.Handled = True
                    If Panel1.Visible = True Then BtnImpBack_Click(sender, e)
            End Select
        Else
            ' The shared handler deals with the standard buttons first. After that, F1 in the
            ' entry panel opens party help and F5 in the grid panel calls BtnImp.
            FrmSetKeyDown(e, Me, PnlDGrd, PnlEntr, BtnNew, BtnMod, BtnRem, Nothing, BtnPrnt, BtnExit, BtnSave, BtnBack)
            If PnlEntr.Visible = True Then
                Select Case e.KeyCode
                    Case Keys.F1 : Call BtnPartyHelp_Click(sender, e)
                End Select
            ElseIf PnlDGrd.Visible = True Then
                If e.KeyCode = Keys.F5 Then Call BtnImp_Click(sender, e)
            End If
        End If
    End Sub
    Private Sub FrmOPutEnt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The form stays hidden while it is set up and is shown at the end of Load.
        Me.Hide()
        SetMdiChild(Me)
        FillMonQtr(1, CmbMonQtr)
        FillComboWithId(CmbOAllServ, "SELECT NAME,TABID FROM PAY ORDER BY NAME", StructSM.con, 150, False)
        ' Reverse-charge mode relabels the export and taxable fields as RCM values and hides the
        ' exempt, other-deduction, advance and total-tax fields.
        If IsReverseCharge = True Then
            BtnCopyXL.Text = "Copy Default Excel sheet of Reverse Charges"
            Label6.Text = "REVERSE CHARGE"
            Label7.Text = "% of RCM"
            EXPORT.HeaderText = "% of RCM"
            Label8.Visible = False : TxtExmpt.Visible = False : Exempted.Visible = False
            Label9.Visible = False : TxtOthDed.Visible = False : OthrDed.Visible = False
            Label10.Text = "Amount under RCM" : TAXABLEAMT.HeaderText = "Amount under RCM"
            Label12.Visible = False : TxtAdvnc.Visible = False : ADVANCE.Visible = False
            TOTTAX.Visible = False : Label13.Visible = False : txtCurrAdvance.Visible = False
        Else
            BtnCopyXL.Text = "Copy Default Excel sheet of Output services"
        End If
        Label6.Text += ControlChars.CrLf & IIf(FrmOutPut.RdServPrvd.Checked = True, "( PROVIDER )", "( RECIPIENT )")

        BtnMonSel.Visible = False
        CmbMonQtr.SelectedIndex = FrmOutPut.CmbMonQtr.SelectedIndex
        TxtFDate.Text = FrmOutPut.TxtFDate.Text
        TxtTDate.Text = FrmOutPut.TxtTDate.Text
        CmbOAllServ.Text = FrmOutPut.CmbOServLst.Text
        ' The service is fixed to the one chosen on FrmOutPut, so every row here belongs to it.
        CmbOAllServ.Enabled = False
        ' The KCC fields appear for AssYear 2017 onward, or for 2016 when the month/quarter index
        ' is 2 or higher. Example: AssYear 2016 with index 1 keeps them hidden.
        If Tool.AssYear >= 2017 Or (Tool.AssYear = 2016 And CmbMonQtr.SelectedIndex >= 2) Then
            txtKCCRate.Visible = True
            txtKCCVal.Visible = True
            lblKCC.Visible = True
            Label16.Visible = True
        End If
        FillGrd()
        ' If the filled grid is empty, a new entry starts at once instead of focusing the grid.
        Me.Show() : If DGrdLst.Rows.Count > 0 Then DGrdLst.Focus() Else BtnNew_Click(sender, e)
    End Sub
End Class
