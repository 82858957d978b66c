' Recomputes the form's output totals from the per-row rate grid DGrdOpPercDet and the header text
' boxes. CalOPutDet first fills the gross and abatement boxes. It then walks every grid row except
' the last, converting between tax-exclusive and tax-inclusive columns in the direction RdInclTax
' selects, and sums the columns into tostot. Those sums fill TxtOServTot, TxtOServTotI and the
' last grid row, which serves as the totals row. A second pass over the same rows works out tax
' and its cess parts per row, and the results are rounded into the boxes that make up
' TxtOServTotPayb.
Imports iTextSharp.text
Imports System.Runtime.InteropServices.RuntimeEnvironment
Imports myNTOOL.imsTools
Imports System.Security.Permissions
Imports iTextSharp.text.pdf
Imports System.Drawing.Printing

Partial Public Class FrmOutPut
    Inherits System.Windows.Forms.Form


    Sub CalOPutDet()

        ' Gross bill amount is the plain sum of the five header amounts, with no abatement
        ' applied.
        TxtOGrsBlAmt.Text = TxtOTaxPaid.Value() + TxtOConsdr.Value() + TxtOExempt.Value() + TxtOExport.Value() + TxtOPureAgnt.Value()

        ' When rate 2 is positive, the abatement is rounded to whole units with halves away from
        ' zero, e.g. rate 60 on 1,005 gives 603; with a zero or negative rate the amount already
        ' in the box is kept.
        TxtOAbtAmt2.Text = IIf(TxtOAbtRt2.Value() > 0, Math.Round((TxtOAbtRt2.Value() * (TxtOTaxPaid.Value() + TxtOConsdr.Value())) / 100, 0, MidpointRounding.AwayFromZero), TxtOAbtAmt2.Value())
        ' Reads TxtOAbtAmt2 after the line above has set or kept it, so the two lines must stay in
        ' this order.
        TxtOBTaxbAmt.Text = TxtOTaxPaid.Value() + TxtOConsdr.Value() - TxtOAbtAmt2.Value()

        ' Provisional value from the service total as it stands before this run; it is recomputed
        ' near the end once TxtOServTot has been refilled from the grid.
        TxtOAbtAmt1.Text = Math.Round(TxtOServTot.Value() * TxtOAbtRt1.Value() / 100, 0, MidpointRounding.AwayFromZero)

        Dim ServTot, cess As Double
        ''18-03-2012  KCC
        Dim KCCVal As Double

        Dim i As Integer

        ' Column sums indexed to match the grid's cell positions in the totals row; 15 and 19 grow
        ' only while ChkServPrvdPart is checked.
        Dim tostot(21) As Double
        Dim AbatAmt1, Charges As Double
        Dim percn As Double
        Dim abtamt1Agnt As Double
        Dim rn1, rn2 As Integer
        Dim rn3 As Double

        ' Stops at Count - 2 so the last row, which this method overwrites as the totals row, is
        ' never read as data.
        For i = 0 To DGrdOpPercDet.Rows.Count - 2
            Charges = 0
            AbatAmt1 = 0
            Try
                ' A row with an empty OpRate cell throws here, and the outer Catch skips the whole
                ' row, so it adds nothing to the sums.
                AbatAmt1 = Val(DGrdOpPercDet.Rows(i).Cells("OpRate").Value.ToString.Trim.Replace("%", ""))
                ' Charges is the combined percentage: base rate, plus education and SHE rates
                ' taken as a share of the base, plus cess and KCC rates added flat; base 12, edu
                ' 2, SHE 1 gives 12.36.
                Charges = AbatAmt1
                If Not IsNothing(DGrdOpPercDet.Rows(i).Cells("OpEduRate").Value) Then
                    Charges += AbatAmt1 * Val(DGrdOpPercDet.Rows(i).Cells("OpEduRate").Value.ToString.Trim.Replace("%", "")) / 100
                End If
                If Not IsNothing(DGrdOpPercDet.Rows(i).Cells("OpSheRate").Value) Then
                    Charges += AbatAmt1 * Val(DGrdOpPercDet.Rows(i).Cells("OpSheRate").Value.ToString.Trim.Replace("%", "")) / 100
                End If
                If Not IsNothing(DGrdOpPercDet.Rows(i).Cells("OpCessRate").Value) Then
                    Charges += Val(DGrdOpPercDet.Rows(i).Cells("OpCessRate").Value.ToString.Trim.Replace("%", ""))
                End If
                ''18-03-2012 KCC
                If Not IsNothing(DGrdOpPercDet.Rows(i).Cells("OpKCCRate").Value) Then
                    Charges += Val(DGrdOpPercDet.Rows(i).Cells("OpKCCRate").Value.ToString.Trim.Replace("%", ""))
                End If

                '' taxable paid amt Abatement Calculations
                Try

                    ' Inclusive mode back-calculates exclusive columns; the formula equals value /
                    ' (1 + Charges/100 × (1 − abatement rate/100)), so 11,236 with Charges 12.36
                    ' and no abatement gives 10,000.
                    If RdInclTax.Checked = True Then
                        For rn1 = OpProvI.Index To OpPAgentI.Index
                            percn = Val(DGrdOpPercDet.Rows(i).Cells(rn1).Value) * 10000 / (10000 + (100 * Charges) - Charges * TxtOAbtRt1.Value())

                            ' Offset 6 maps each inclusive column from OpProvI to OpPAgentI onto
                            ' its exclusive counterpart, so the grid must keep these blocks six
                            ' columns apart.
                            DGrdOpPercDet.Rows(i).Cells(rn1 - 6).Value = Math.Round(percn, 0, MidpointRounding.AwayFromZero)
                        Next
                        For rn2 = OpRule61I.Index To OpOtherI.Index
                            ' Only positive amounts are converted; anything else zeroes the
                            ' inclusive cell itself and leaves the cell at rn2 - 4 unchanged.
                            If Val(DGrdOpPercDet.Rows(i).Cells(rn2).Value) > 0 Then
                                percn = Val(DGrdOpPercDet.Rows(i).Cells(rn2).Value) * 10000 / (10000 + (100 * Charges) - Charges * TxtOAbtRt1.Value())

                                ' These columns sit four apart from their exclusive counterparts,
                                ' not six as in the first block.
                                DGrdOpPercDet.Rows(i).Cells(rn2 - 4).Value = GetRoundedVal(percn, 0, ToolModule.RoundType.Round)
                            Else
                                DGrdOpPercDet.Rows(i).Cells(rn2).Value = 0
                            End If

                        Next
                    Else

                        ' Exclusive mode goes the other way: the inclusive cell becomes the amount
                        ' plus Charges percent of its abated part, e.g. 10,000 with no abatement
                        ' and Charges 12.36 gives 11,236.
                        For rn1 = OpProv.Index To OpPAgent.Index
                            abtamt1Agnt = Val(DGrdOpPercDet.Rows(i).Cells(rn1).Value) * TxtOAbtRt1.Value() / 100
                            percn = (Val(DGrdOpPercDet.Rows(i).Cells(rn1).Value) - abtamt1Agnt) * Charges / 100

                            DGrdOpPercDet.Rows(i).Cells(rn1 + 6).Value = Val(DGrdOpPercDet.Rows(i).Cells(rn1).Value) + Math.Round(percn, 0, MidpointRounding.AwayFromZero)

                        Next
                        For rn2 = OpRule61.Index To OpOther.Index
                            abtamt1Agnt = Val(DGrdOpPercDet.Rows(i).Cells(rn2).Value) * TxtOAbtRt1.Value() / 100
                            percn = (Val(DGrdOpPercDet.Rows(i).Cells(rn2).Value) - abtamt1Agnt) * Charges / 100

                            DGrdOpPercDet.Rows(i).Cells(rn2 + 4).Value = Val(DGrdOpPercDet.Rows(i).Cells(rn2).Value) + GetRoundedVal(percn, 0, ToolModule.RoundType.Round)

                        Next
                    End If
                Catch ex As Exception

                End Try

                ' Sums are taken after the conversion above, so they include the values just
                ' written.
                tostot(1) += Val(DGrdOpPercDet.Rows(i).Cells("OpProv").Value)
                tostot(2) += Val(DGrdOpPercDet.Rows(i).Cells("OpAdv").Value)
                tostot(3) += Val(DGrdOpPercDet.Rows(i).Cells("OpConsid").Value)
                tostot(4) += Val(DGrdOpPercDet.Rows(i).Cells("OpExport").Value)

                tostot(5) += Val(DGrdOpPercDet.Rows(i).Cells("OpExempt").Value)
                tostot(6) += Val(DGrdOpPercDet.Rows(i).Cells("OpPAgent").Value)


                tostot(7) += Val(DGrdOpPercDet.Rows(i).Cells("OpProvI").Value)
                tostot(8) += Val(DGrdOpPercDet.Rows(i).Cells("OpAdvI").Value)
                tostot(9) += Val(DGrdOpPercDet.Rows(i).Cells("OpConsidI").Value)

                tostot(10) += Val(DGrdOpPercDet.Rows(i).Cells("OpExportI").Value)

                tostot(11) += Val(DGrdOpPercDet.Rows(i).Cells("OpExemptI").Value)
                tostot(12) += Val(DGrdOpPercDet.Rows(i).Cells("OpPAgentI").Value)

                tostot(13) += Val(DGrdOpPercDet.Rows(i).Cells("OpRule61").Value)
                tostot(14) += Val(DGrdOpPercDet.Rows(i).Cells("OpWOBILL").Value)
                tostot(16) += Val(DGrdOpPercDet.Rows(i).Cells("OpOther").Value)

                tostot(17) += Val(DGrdOpPercDet.Rows(i).Cells("OpRule61I").Value)
                tostot(18) += Val(DGrdOpPercDet.Rows(i).Cells("OpWOBILLI").Value)
                tostot(20) += Val(DGrdOpPercDet.Rows(i).Cells("OpOtherI").Value)

                ''06-02-2012
                If ChkServPrvdPart.Checked Then
                    tostot(15) += Val(DGrdOpPercDet.Rows(i).Cells("OpPReverse").Value)
                    tostot(19) += Val(DGrdOpPercDet.Rows(i).Cells("OpPReverseI").Value)
                End If

            Catch

            End Try

        Next

        '11-08-2011

        Dim ITAx = 0.0

        ' All three boxes still hold the previous run's values here, since they are recomputed
        ' only below; e.g. 10,000 + 1,236 − 11,230 gives 6 and the label shows " (+6)".
        If TxtOServTotI.Visible Then
            ITAx = TxtOServTot.Value() + TxtOServTotPayb.Value() - TxtOServTotI.Value()
        End If
        Label15.Text = "Total Amount including Tax"
        ' The suffix appears only for a nonzero difference while TxtOServTotI is visible;
        ' negatives carry their own minus sign.
        If ITAx <> 0 And TxtOServTotI.Visible Then
            Label15.Text += " (" & IIf(ITAx >= 0, "+", "") & ITAx & ")"
        End If

        Try
            ' For service receipts, exports (tostot 4 and 10) are added; otherwise they are
            ' subtracted like exempt, pure-agent and other amounts.
            If RdServRecpt.Checked Then
                TxtOServTot.Text = tostot(1) + tostot(2) + tostot(3) + tostot(4) - tostot(5) - tostot(6) + tostot(13) + tostot(14) + tostot(15) - tostot(16)
                TxtOServTotI.Text = tostot(7) + tostot(8) + tostot(9) + tostot(10) - tostot(11) - tostot(12) + tostot(17) + tostot(18) + tostot(19) - tostot(20)
            Else
                TxtOServTot.Text = tostot(1) + tostot(2) + tostot(3) - tostot(4) - tostot(5) - tostot(6) + tostot(13) + tostot(14) + tostot(15) - tostot(16)
                TxtOServTotI.Text = tostot(7) + tostot(8) + tostot(9) - tostot(10) - tostot(11) - tostot(12) + tostot(17) + tostot(18) + tostot(19) - tostot(20)
            End If
        Catch
        End Try

        ' Writes sums by position into cells 0 to 20 of the last row, so column order must match
        ' the tostot indices.
        If DGrdOpPercDet.Rows.Count > 0 Then
            DGrdOpPercDet.Rows(DGrdOpPercDet.Rows.Count - 1).Cells(0).Value = "Total"
            DGrdOpPercDet.Rows(DGrdOpPercDet.Rows.Count - 1).Cells(1).Value = tostot(1)
            DGrdOpPercDet.Rows(DGrdOpPercDet.Rows.Count - 1).Cells(2).Value = tostot(2)
            DGrdOpPercDet.Rows(DGrdOpPercDet.Rows.Count - 1).Cells(3).Value = tostot(3)
            DGrdOpPercDet.Rows(DGrdOpPercDet.Rows.Count - 1).Cells(4).Value = tostot(4)
            DGrdOpPercDet.Rows(DGrdOpPercDet.Rows.Count - 1).Cells(5).Value = tostot(5)

            DGrdOpPercDet.Rows(DGrdOpPercDet.Rows.Count - 1).Cells(6).Value = tostot(6)
            DGrdOpPercDet.Rows(DGrdOpPercDet.Rows.Count - 1).Cells(7).Value = tostot(7)
            DGrdOpPercDet.Rows(DGrdOpPercDet.Rows.Count - 1).Cells(8).Value = tostot(8)
            DGrdOpPercDet.Rows(DGrdOpPercDet.Rows.Count - 1).Cells(9).Value = tostot(9)
            DGrdOpPercDet.Rows(DGrdOpPercDet.Rows.Count - 1).Cells(10).Value = tostot(10)
            DGrdOpPercDet.Rows(DGrdOpPercDet.Rows.Count - 1).Cells(11).Value = tostot(11)
            DGrdOpPercDet.Rows(DGrdOpPercDet.Rows.Count - 1).Cells(12).Value = tostot(12)

            DGrdOpPercDet.Rows(DGrdOpPercDet.Rows.Count - 1).Cells(13).Value = tostot(13)
            DGrdOpPercDet.Rows(DGrdOpPercDet.Rows.Count - 1).Cells(14).Value = tostot(14)
            DGrdOpPercDet.Rows(DGrdOpPercDet.Rows.Count - 1).Cells(15).Value = tostot(15)
            DGrdOpPercDet.Rows(DGrdOpPercDet.Rows.Count - 1).Cells(16).Value = tostot(16)

            DGrdOpPercDet.Rows(DGrdOpPercDet.Rows.Count - 1).Cells(17).Value = tostot(17)
            DGrdOpPercDet.Rows(DGrdOpPercDet.Rows.Count - 1).Cells(18).Value = tostot(18)
            DGrdOpPercDet.Rows(DGrdOpPercDet.Rows.Count - 1).Cells(19).Value = tostot(19)
            DGrdOpPercDet.Rows(DGrdOpPercDet.Rows.Count - 1).Cells(20).Value = tostot(20)
        End If


        Dim Taxab0, Staxab0, AbtAmt0, EduCess0, SheCess0, cess0, ktax, RevDedTot As Double
        Taxab0 = 0.0
        cess0 = 0.0
        ktax = 0.0
        ServTot = 0.0
        EduCess0 = 0.0
        SheCess0 = 0.0
        cess = 0.0
        KCCVal = 0.0
        RevDedTot = 0.0

        ' Second pass computes tax per row from the exclusive columns only, again skipping the
        ' totals row.
        For i = 0 To DGrdOpPercDet.Rows.Count - 2




            If Val(DGrdOpPercDet.Rows(i).Cells("OpProv").Value) <> 0 Or Val(DGrdOpPercDet.Rows(i).Cells("OpAdv").Value) <> 0 Or _
            Val(DGrdOpPercDet.Rows(i).Cells("OpConsid").Value) <> 0 Or Val(DGrdOpPercDet.Rows(i).Cells("OpExport").Value) <> 0 Or _
            Val(DGrdOpPercDet.Rows(i).Cells("OpExempt").Value) <> 0 Or _
            Val(DGrdOpPercDet.Rows(i).Cells("OpPAgent").Value) <> 0 Or Val(DGrdOpPercDet.Rows(i).Cells("OpRule61").Value) <> 0 Or _
            Val(DGrdOpPercDet.Rows(i).Cells("OpWOBILL").Value) <> 0 Or Val(DGrdOpPercDet.Rows(i).Cells("OpPReverse").Value) <> 0 Or _
            Val(DGrdOpPercDet.Rows(i).Cells("OpOther").Value) <> 0 Then
                ''21-01-2011
                If Tool.FinYear = 2012 And CmbMonQtr.SelectedIndex >= 3 Or Tool.FinYear > 2012 Then
                    ' The enclosing test groups as (FinYear 2012 with CmbMonQtr index 3 or later)
                    ' or any later year; only then does a service receipt add exports, while
                    ' earlier periods always subtract them.
                    If RdServRecpt.Checked Then
                        Taxab0 = Val(DGrdOpPercDet.Rows(i).Cells("OpProv").Value) + Val(DGrdOpPercDet.Rows(i).Cells("OpAdv").Value) + Val(DGrdOpPercDet.Rows(i).Cells("OpConsid").Value)
                        Taxab0 += Val(DGrdOpPercDet.Rows(i).Cells("OpExport").Value) - Val(DGrdOpPercDet.Rows(i).Cells("OpExempt").Value) - Val(DGrdOpPercDet.Rows(i).Cells("OpPAgent").Value)
                        Taxab0 += Val(DGrdOpPercDet.Rows(i).Cells("OpRule61").Value) + Val(DGrdOpPercDet.Rows(i).Cells("OpWOBILL").Value) + Val(DGrdOpPercDet.Rows(i).Cells("OpPReverse").Value) - Val(DGrdOpPercDet.Rows(i).Cells("OpOther").Value)
                    Else
                        Taxab0 = Val(DGrdOpPercDet.Rows(i).Cells("OpProv").Value) + Val(DGrdOpPercDet.Rows(i).Cells("OpAdv").Value) + Val(DGrdOpPercDet.Rows(i).Cells("OpConsid").Value) - Val(DGrdOpPercDet.Rows(i).Cells("OpExport").Value) - Val(DGrdOpPercDet.Rows(i).Cells("OpExempt").Value) - Val(DGrdOpPercDet.Rows(i).Cells("OpPAgent").Value)
                        Taxab0 += Val(DGrdOpPercDet.Rows(i).Cells("OpRule61").Value) + Val(DGrdOpPercDet.Rows(i).Cells("OpWOBILL").Value) + Val(DGrdOpPercDet.Rows(i).Cells("OpPReverse").Value) - Val(DGrdOpPercDet.Rows(i).Cells("OpOther").Value)
                    End If
                Else
                    Taxab0 = Val(DGrdOpPercDet.Rows(i).Cells("OpProv").Value) + Val(DGrdOpPercDet.Rows(i).Cells("OpAdv").Value) + Val(DGrdOpPercDet.Rows(i).Cells("OpConsid").Value) - Val(DGrdOpPercDet.Rows(i).Cells("OpExport").Value) - Val(DGrdOpPercDet.Rows(i).Cells("OpExempt").Value) - Val(DGrdOpPercDet.Rows(i).Cells("OpPAgent").Value)
                    Taxab0 += Val(DGrdOpPercDet.Rows(i).Cells("OpRule61").Value) + Val(DGrdOpPercDet.Rows(i).Cells("OpWOBILL").Value) + Val(DGrdOpPercDet.Rows(i).Cells("OpPReverse").Value) - Val(DGrdOpPercDet.Rows(i).Cells("OpOther").Value)
                End If

                ' Tax is worked out only for a positive net taxable; zero or negative rows add
                ' nothing.
                If Taxab0 > 0 Then
                    AbtAmt0 = 0
                    Try
                        AbtAmt0 = Val(DGrdOpPercDet.Rows(i).Cells("OpRate").Value.ToString.Trim.Replace("%", ""))
                    Catch

                    End Try

                    ' Rate-1 abatement comes off each row at two decimals before tax, e.g. 10,000
                    ' at 25 percent leaves 7,500.
                    Staxab0 = GetRoundedVal(Taxab0 * TxtOAbtRt1.Value() / 100, 2, ToolModule.RoundType.Round)

                    Taxab0 -= Staxab0

                    ' Under reverse-charge option 1, the OpPReverse amount is abated the same way
                    ' and taxed at TxtServPrvdSRate; that amount leaves this row's taxable and
                    ' accumulates in RevDedTot.
                    If ChkServPrvdPart.Checked Then
                        If RdRevCh1.Checked Then

                            rn3 = Val(DGrdOpPercDet.Rows(i).Cells("OpPReverse").Value)
                            Staxab0 = GetRoundedVal(rn3 * TxtOAbtRt1.Value() / 100, 2, ToolModule.RoundType.Round)
                            rn3 = rn3 - Staxab0

                            ktax = GetRoundedVal(rn3 * TxtServPrvdSRate.Value() / 100, 2, ToolModule.RoundType.Round)

                            Taxab0 -= ktax
                            RevDedTot += ktax


                        End If
                    End If

                    ' Base tax at OpRate on the net taxable, kept to two decimals per row and
                    ' rounded to whole units only at the end.
                    cess0 = GetRoundedVal(Taxab0 * AbtAmt0 / 100, 2, ToolModule.RoundType.Round)

                    ServTot += cess0


                    ' Convert.ToString turns an empty cell into an empty string, so a missing rate
                    ' counts as zero instead of throwing.
                    AbtAmt0 = Val(Convert.ToString(DGrdOpPercDet.Rows(i).Cells("OpEduRate").Value).Trim.Replace("%", ""))

                    ' Education and SHE cess are percentages of the row's tax, rounded per row; 2
                    ' and 1 percent of 1,200 give 24 and 12.
                    EduCess0 += GetRoundedVal(cess0 * AbtAmt0 / 100, 0, ToolModule.RoundType.Round)


                    AbtAmt0 = Val(Convert.ToString(DGrdOpPercDet.Rows(i).Cells("OpSheRate").Value).Trim.Replace("%", ""))

                    SheCess0 += GetRoundedVal(cess0 * AbtAmt0 / 100, 0, ToolModule.RoundType.Round)

                    If Not IsNothing(DGrdOpPercDet.Rows(i).Cells("OpCessRate").Value) Then
                        AbtAmt0 = Val(DGrdOpPercDet.Rows(i).Cells("OpCessRate").Value.ToString.Trim.Replace("%", ""))


                        ' Cess and KCC are instead percentages of the net taxable, matching how
                        ' the first pass adds their rates flat into Charges.
                        cess += GetRoundedVal(Taxab0 * AbtAmt0 / 100, 0, ToolModule.RoundType.Round)

                    End If

                    If Not IsNothing(DGrdOpPercDet.Rows(i).Cells("OpKCCRate").Value) Then
                        AbtAmt0 = Val(DGrdOpPercDet.Rows(i).Cells("OpKCCRate").Value.ToString.Trim.Replace("%", ""))


                        KCCVal += GetRoundedVal(Taxab0 * AbtAmt0 / 100, 0, ToolModule.RoundType.Round)

                    End If

                End If


            End If
        Next

        ' A negative grid total is clamped to zero before abatement is recomputed from it.
        If TxtOServTot.Value() < 0 Then
            TxtOServTot.Text = 0
        End If
        TxtOAbtAmt1.Text = Math.Round(TxtOServTot.Value() * TxtOAbtRt1.Value() / 100, 0, MidpointRounding.AwayFromZero)


        TxtRevDed.Text = RevDedTot


        ' Uses the three boxes just set; the tax boxes below come from the per-row sums, not from
        ' this figure.
        TxtOSTaxbAmt.Text = TxtOServTot.Value() - TxtOAbtAmt1.Value() - TxtRevDed.Value()


        TxtOSTax.Text = Math.Round(ServTot, 0, MidpointRounding.AwayFromZero)

        TxtOEducCess.Text = Math.Round(EduCess0, 0, MidpointRounding.AwayFromZero)

        TxtOSHECess.Text = Math.Round(SheCess0, 0, MidpointRounding.AwayFromZero)

        txtKCCVal.Text = Math.Round(KCCVal, 0, MidpointRounding.AwayFromZero)

        TxtCess.Text = Math.Round(cess, 0, MidpointRounding.AwayFromZero)

        ' Payable combines the rounded tax and cess boxes less TxtORDCess, so those boxes must be
        ' filled first.
        TxtOServTotPayb.Text = TxtOSTax.Value() + TxtOEducCess.Value() + TxtOSHECess.Value() + TxtCess.Value() + txtKCCVal.Value() - TxtORDCess.Value()

    End Sub

End Class
