' Handles the remove, exit and save buttons of the output form. Save works in two stages that
' share the panel visibility and the button caption: a press while the service-detail panel is
' showing validates it and moves to the tax-charged panel with the caption "Save". The next press
' writes the record, reloads the list grid and shows it, and resets the caption to "Next".
Partial Public Class FrmOutPut
    Inherits System.Windows.Forms.Form

    Private Sub BtnRem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRem.Click
        If DGrdLst.Rows.Count > 0 Then
            ' The dialog's default button is No, so pressing Enter keeps the record.
            If MsgBox("Would you like to remove Output Details of Category : " & DGrdLst.CurrentRow.Cells("ServName").Value & " ?", MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2) = MsgBoxResult.Yes Then
                DBQuery(StructAss.con, "DELETE * FROM OPUT WHERE TABID = " & DGrdLst.CurrentRow.Cells("TABID").Value, True)
                ' Removing the row after the delete keeps the grid matching the OPUT table.
                DGrdLst.Rows.Remove(DGrdLst.CurrentRow)
                ' Recomputes the button states because the grid may now be empty.
                SetContr4Grid(DGrdLst, BtnMod, BtnRem, BtnPrnt, True, Nothing)
            End If
        End If
        DGrdLst.Focus()
    End Sub

    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        ' Returns the user to month or quarter selection.
        PnlDGrd.Visible = False
        Label25.Visible = True
        PnlMonSel.Enabled = True
        CmbMonQtr.Focus()

    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        If PnlOServDet.Visible Then
            If DGrdOpPercDet.Rows.Count > 0 Then
                ' If column 16 of the last detail row is above zero, for example 50, a description
                ' of the other deduction must be typed first.
                If DGrdOpPercDet.Rows(DGrdOpPercDet.Rows.Count - 1).Cells(16).Value > 0 And TxtCVOthDesc.Text.Trim = "" Then
                    MsgBox("Description of Other Deduction is must !", MsgBoxStyle.Critical, "WARNING")
                    TxtCVOthDesc.Focus()
                    Exit Sub
                End If
                PnlOServDet.Visible = False
                PnlOTaxChrgd.Visible = True
                BtnSave.Text = "F10. &Save"
                TxtOTaxPaid.Focus()
            Else
                MsgBox("SELECT SERVICE CATEGORY !")
                CmbOServLst.Focus()
            End If
        Else
            ' This is the second stage, reached only when the tax-charged panel is showing.
            SaveRecord()
            FillGrd()
            BtnSave.Text = "F10. &Next"
            PnlOServDet.Visible = True
            PnlOTaxChrgd.Visible = False
            PnlEntr.Visible = False
            PnlDGrd.Visible = True
            DGrdLst.Focus()
            'UPDATING the Non NULL fields
            UpdtDBNullField(StructAss.con, "OPUT")
        End If

    End Sub

End Class
