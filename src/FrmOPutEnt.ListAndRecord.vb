' Lists the OPUTDET records for the current reverse-charge mode and OpTABID in a grid, and lets
' the user open one for editing, start a new one or delete one. FillGrd copies each database row
' into named grid cells, and ShowRec copies the current row's cells back into the entry panel.
' AddFlg, set by the New and Modify buttons, decides whether GetPTRate overwrites the rate fields
' with the rates in force on a date. CalOutputDet then derives the taxable amount and each tax
' from those fields.
Partial Public Class FrmOPutEnt
    Inherits System.Windows.Forms.Form

    Public Sub FillGrd()
        Dim TmpLnCnt As Integer = 0
        DGrdLst.Rows.Clear()
        ' RCM is matched as 1 or 0 from IsReverseCharge, so reverse-charge and ordinary records
        ' are listed separately.
        StructAss.cmd = New OleDb.OleDbCommand("SELECT * FROM OPUTDET WHERE RCM = " & IIf(IsReverseCharge, 1, 0) & " AND OpTABID = " & OPTabId, StructAss.con)
        StructAss.dr = StructAss.cmd.ExecuteReader()
        While StructAss.dr.Read
            Try
                ' TmpLnCnt is the index of the row being filled, and it advances only after all
                ' the required cells succeed.
                DGrdLst.Rows.Add(1)
                ' The service name comes from PAY on the StructSM connection; Val turns a
                ' non-numeric ISERV into 0.
                DGrdLst.Rows(TmpLnCnt).Cells("ServName").Value = GetValue(StructSM.con, "SELECT NAME FROM PAY WHERE TABID = " & Val(StructAss.dr("ISERV").ToString), True)
                ' DCrDate holds the display form of the date, and CrDate keeps the raw stored
                ' value.
                DGrdLst.Rows(TmpLnCnt).Cells("DCrDate").Value = SetDateInShowFormat(StructAss.dr("DATE").ToString)
                DGrdLst.Rows(TmpLnCnt).Cells("CrDate").Value = StructAss.dr("DATE").ToString
                DGrdLst.Rows(TmpLnCnt).Cells("DOCNO").Value = StructAss.dr("DOCNO").ToString
                DGrdLst.Rows(TmpLnCnt).Cells("PNAME").Value = StructAss.dr("NAME").ToString
                DGrdLst.Rows(TmpLnCnt).Cells("TOTAMT").Value = StructAss.dr("TOTAMT").ToString
                DGrdLst.Rows(TmpLnCnt).Cells("EXPORT").Value = StructAss.dr("EXPORT").ToString
                DGrdLst.Rows(TmpLnCnt).Cells("Exempted").Value = StructAss.dr("Exempted").ToString
                DGrdLst.Rows(TmpLnCnt).Cells("OthrDed").Value = StructAss.dr("OthrDed").ToString
                DGrdLst.Rows(TmpLnCnt).Cells("TAXABLEAMT").Value = StructAss.dr("TAXABLEAMT").ToString
                DGrdLst.Rows(TmpLnCnt).Cells("TAXVAL").Value = StructAss.dr("TAXVAL").ToString
                DGrdLst.Rows(TmpLnCnt).Cells("CESSVAL").Value = StructAss.dr("CESSVAL").ToString
                DGrdLst.Rows(TmpLnCnt).Cells("SHEVAL").Value = StructAss.dr("SHEVAL").ToString
                DGrdLst.Rows(TmpLnCnt).Cells("TOTTAX1").Value = StructAss.dr("TOTTAX1").ToString
                DGrdLst.Rows(TmpLnCnt).Cells("ADVANCE").Value = StructAss.dr("ADVANCE").ToString
                DGrdLst.Rows(TmpLnCnt).Cells("TOTTAX").Value = StructAss.dr("TOTTAX").ToString
                DGrdLst.Rows(TmpLnCnt).Cells("TAXR").Value = StructAss.dr("TAXR").ToString
                DGrdLst.Rows(TmpLnCnt).Cells("CESSR").Value = StructAss.dr("CESSR").ToString
                DGrdLst.Rows(TmpLnCnt).Cells("SHERATE").Value = StructAss.dr("SHERATE").ToString
                DGrdLst.Rows(TmpLnCnt).Cells("ISERV").Value = StructAss.dr("ISERV").ToString
                DGrdLst.Rows(TmpLnCnt).Cells("TABID").Value = StructAss.dr("TABID").ToString
                ' A missing CURRADV column is ignored so that the row is still kept.
                Try
                    DGrdLst.Rows(TmpLnCnt).Cells("CURRADV").Value = StructAss.dr("CURRADV").ToString
                Catch
                End Try
                ' Compensation cess columns are optional in the same way.
                Try
                    DGrdLst.Rows(TmpLnCnt).Cells("CCessR").Value = StructAss.dr("CCessR")
                    DGrdLst.Rows(TmpLnCnt).Cells("CNCESS").Value = StructAss.dr("CNCess")
                Catch
                End Try
                ' KCC values are read only for 2017 onward, or for 2016 from period index 2; for
                ' example, 2016 with index 1 skips them.
                If (AssYear >= 2017) Or (AssYear = 2016 And CmbMonQtr.SelectedIndex >= 2) Then
                    Try
                        DGrdLst.Rows(TmpLnCnt).Cells("KCCRate").Value = StructAss.dr("KCCRATE")
                        DGrdLst.Rows(TmpLnCnt).Cells("KCCVal").Value = StructAss.dr("KCCVal")
                    Catch
                    End Try
                End If
                TmpLnCnt = TmpLnCnt + 1
            Catch
                ' A failed row is dropped, so the next record reuses the same index. The IsNewRow
                ' check leaves the grid's placeholder row alone.
                If DGrdLst.Rows.Count > TmpLnCnt AndAlso Not DGrdLst.Rows(TmpLnCnt).IsNewRow Then DGrdLst.Rows.RemoveAt(TmpLnCnt)
            End Try
        End While
        DisposeCmd(StructAss.cmd, StructAss.dr, Nothing)
        ' Refreshes BtnMod, BtnRem and BtnPrnt against the refilled grid.
        SetContr4Grid(DGrdLst, BtnMod, BtnRem, BtnPrnt, True, Nothing)
    End Sub

    Private Sub BtnNew_Click(sender As Object, e As System.EventArgs) Handles BtnNew.Click
        ' AddFlg True lets GetPTRate write the date's rates into the rate fields.
        AddFlg = True
        PnlDGrd.Visible = False
        PnlEntr.Visible = True
        ClearText(Me, PnlEntr)
        TxtODate.Focus()
    End Sub

    Private Sub BtnMod_Click(sender As Object, e As System.EventArgs) Handles BtnMod.Click
        ' With AddFlg False, GetPTRate rebuilds the rate lists but keeps the rates loaded by
        ' ShowRec.
        AddFlg = False
        PnlDGrd.Visible = False
        PnlEntr.Visible = True
        ShowRec()
        TxtODate.Focus()
    End Sub

    Public Sub ShowRec()
        If DGrdLst.Rows.Count > 0 Then
            ' Rebuilds the service combo text as the name padded to 150 characters followed by the
            ' ISERV id, the text GetPTRate hands to GetSetComboId.
            CmbOAllServ.Text = padright(DGrdLst.CurrentRow.Cells("ServName").Value, 150, " "c) & DGrdLst.CurrentRow.Cells("ISERV").Value
            TxtODate.Text = DGrdLst.CurrentRow.Cells("DCrDate").Value
            TxtIDocNo.Text = DGrdLst.CurrentRow.Cells("DOCNO").Value
            CmbOPName.Text = DGrdLst.CurrentRow.Cells("PNAME").Value
            TxtTotAmt.Text = DGrdLst.CurrentRow.Cells("TOTAMT").Value
            TxtExport.Text = DGrdLst.CurrentRow.Cells("EXPORT").Value
            TxtExmpt.Text = DGrdLst.CurrentRow.Cells("Exempted").Value
            TxtAdvnc.Text = DGrdLst.CurrentRow.Cells("ADVANCE").Value
            TxtOthDed.Text = DGrdLst.CurrentRow.Cells("OthrDed").Value
            TxtTaxable.Text = DGrdLst.CurrentRow.Cells("TAXABLEAMT").Value
            TxtISTax.Text = DGrdLst.CurrentRow.Cells("TAXVAL").Value
            TxtIEduCess.Text = DGrdLst.CurrentRow.Cells("CESSVAL").Value
            TxtISheCess.Text = DGrdLst.CurrentRow.Cells("SHEVAL").Value
            TxtTotTax1.Text = DGrdLst.CurrentRow.Cells("TOTTAX1").Value
            TxtSRate.Text = DGrdLst.CurrentRow.Cells("TAXR").Value
            TxtEdRate.Text = DGrdLst.CurrentRow.Cells("CESSR").Value
            TxtSheRate.Text = DGrdLst.CurrentRow.Cells("SHERATE").Value
            Try
                txtCurrAdvance.Text = DGrdLst.CurrentRow.Cells("CURRADV").Value
            Catch
            End Try
            Try
                TxtCCessRate.Text = DGrdLst.CurrentRow.Cells("CCessR").Value
                TxtCCess.Text = DGrdLst.CurrentRow.Cells("CNCESS").Value
            Catch
            End Try
            ' Resets KCC to 0 first, so a period without KCC does not keep the previous record's
            ' values.
            txtKCCRate.Text = 0
            txtKCCVal.Text = 0
            If (AssYear >= 2017) Or (AssYear = 2016 And CmbMonQtr.SelectedIndex >= 2) Then
                Try
                    txtKCCRate.Text = DGrdLst.CurrentRow.Cells("KCCRate").Value
                    txtKCCVal.Text = DGrdLst.CurrentRow.Cells("KCCVal").Value
                Catch
                End Try
            End If
            ' Recomputes the taxable amount and taxes from the loaded amounts and rates instead of
            ' showing the stored results.
            CalOutputDet()
        End If
    End Sub

    Public Sub GetPTRate(ByVal PDate As String)
        Dim ServId As Double, TmpDTArr As ArrayList, i As Integer
        ' Slots 1, 2, 4, 5 and 6 of TmpArr hold the chosen rates, and afill zeroes them so that no
        ' matching date leaves every rate at 0.
        Dim TmpArr(6) As Object, LatestRate As Boolean
        LatestRate = True
        ServId = GetSetComboId(CmbOAllServ.Text, True, 0)
        TxtSRate.Items.Clear()
        TxtEdRate.Items.Clear()
        TxtSheRate.Items.Clear()
        afill(TmpArr, 0, 0)
        TmpDTArr = GetCatgDateRateArr(ServId, False, SetDateInSaveFormat(TxtTDate.Text))
        ' The loop walks from the last entry to the first, and each qualifying entry overwrites
        ' TmpArr. The values kept therefore come from the lowest-index entry dated on or before
        ' PDate.
        For i = TmpDTArr.Count - 1 To 0 Step -1
            ' Entries with a blank date or a zero service rate are skipped entirely.
            If TmpDTArr(i)(0).ToString.Trim <> "" And TmpDTArr(i)(2) <> 0 Then
                If PDate >= TmpDTArr(i)(0) Then
                    TmpArr(1) = TmpDTArr(i)(2)
                    TmpArr(2) = TmpDTArr(i)(3)
                    TmpArr(4) = TmpDTArr(i)(4)
                    TmpArr(5) = TmpDTArr(i)(7)
                    TmpArr(6) = TmpDTArr(i)(8)
                    ' Combined rate: service 12, education 2, SHE 1, CCess 0.5 and KCC 0.5 give
                    ' 12+0.5+0.5+12*(2+1)/100 = 13.36.
                    TmpArr(3) = TmpDTArr(i)(2) + TmpDTArr(i)(7) + TmpDTArr(i)(8) + (((TmpDTArr(i)(2) * (TmpDTArr(i)(3) + TmpArr(4))) / 100))
                    LatestRate = False
                End If
                ' Every distinct rate in the list is offered, whatever its date, so the user can
                ' choose another one.
                If TxtSRate.Items.Contains(TmpDTArr(i)(2)) = False Then TxtSRate.Items.Add(TmpDTArr(i)(2))
                If TxtEdRate.Items.Contains(TmpDTArr(i)(3)) = False Then TxtEdRate.Items.Add(TmpDTArr(i)(3))
                If TxtSheRate.Items.Contains(TmpDTArr(i)(4)) = False Then TxtSheRate.Items.Add(TmpDTArr(i)(4))
                Try
                    If TxtCCessRate.Items.Contains(TmpDTArr(i)(7)) = False Then TxtCCessRate.Items.Add(TmpDTArr(i)(7))
                Catch
                End Try
                Try
                    If txtKCCRate.Items.Contains(TmpDTArr(i)(8)) = False Then txtKCCRate.Items.Add(TmpDTArr(i)(8))
                Catch
                End Try
            End If
        Next
        ' Rates are overwritten and recalculated only when adding a new record.
        If AddFlg Then
            TxtSRate.Text = TmpArr(1)
            TxtEdRate.Text = TmpArr(2)
            TxtSheRate.Text = TmpArr(4)
            TxtCCessRate.Text = TmpArr(5)
            txtKCCRate.Text = TmpArr(6)
            CalOutputDet()
        End If
    End Sub

    Public Sub CalOutputDet()
        If IsReverseCharge Then
            ' Under reverse charge, TxtExport acts as a percentage of the total; for example,
            ' 10000 at 40 gives a taxable amount of 4000.
            TxtTaxable.Text = Math.Round((TxtTotAmt.Value * TxtExport.Value) / 100, 0)
        Else
            ' Otherwise the taxable amount is the total less export, exempted, advance and other
            ' deductions.
            TxtTaxable.Text = TxtTotAmt.Value - TxtExport.Value - TxtExmpt.Value - TxtAdvnc.Value - TxtOthDed.Value
        End If
        ' Each tax is rounded to a whole unit. Taxable 4000 at 14% gives 560, and 2% education
        ' cess on that 560 gives 11.2, rounded to 11.
        TxtISTax.Text = Math.Round(TxtTaxable.Value * Val(TxtSRate.Text) / 100, 0)
        ' Education and SHE cess are charged on the service tax, while CCess and KCC are charged
        ' on the taxable amount.
        TxtIEduCess.Text = Math.Round(TxtISTax.Value * Val(TxtEdRate.Text) / 100, 0)
        TxtISheCess.Text = Math.Round(TxtISTax.Value * Val(TxtSheRate.Text) / 100, 0)
        TxtCCess.Text = Math.Round(TxtTaxable.Value * Val(TxtCCessRate.Text) / 100, 0)
        txtKCCVal.Text = Math.Round(TxtTaxable.Value * Val(txtKCCRate.Text) / 100, 0)
        TxtTotTax1.Text = TxtISTax.Value + TxtIEduCess.Value + TxtISheCess.Value + TxtCCess.Value + txtKCCVal.Value
    End Sub

    Private Sub BtnRem_Click(sender As Object, e As System.EventArgs) Handles BtnRem.Click
        If DGrdLst.Rows.Count > 0 Then
            ' DefaultButton2 makes No the default answer.
            If MsgBox("Would you like to remove this record ?", MsgBoxStyle.DefaultButton2 Or MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                ' The database row is deleted by TABID before the grid row is removed, and
                ' SetContr4Grid then refreshes the buttons for the smaller grid.
                DBQuery(StructAss.con, "DELETE * FROM OPUTDET WHERE TABID = " & DGrdLst.CurrentRow.Cells("TABID").Value, True)
                DGrdLst.Rows.Remove(DGrdLst.CurrentRow)
                SetContr4Grid(DGrdLst, BtnMod, BtnRem, BtnPrnt, True, Nothing)
            End If
        End If
        DGrdLst.Focus()
    End Sub

    Private Sub BtnExit_Click(sender As Object, e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub
End Class
