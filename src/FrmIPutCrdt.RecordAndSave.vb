' Loads the selected input service credit row from DGrdLst into the entry fields, works out the
' tax split, and writes the record back to the IPUT table, or deletes it. The entry text boxes
' hold all the working state: ShowRec and GetPTRate fill rates and amounts into them, then call
' CalCenVatDet, which reads those same boxes and writes the derived amounts back. The lost-focus
' and radio-button handlers also call CalCenVatDet, so the amounts follow every edit. BtnSave
' checks both dates against FrmCenVat's range, gets a TABID from Tool.GetTabId, and runs several
' UPDATE statements on that TABID. It then reloads the grid and switches back to the grid panel.
Partial Public Class FrmIPutCrdt
    Inherits System.Windows.Forms.Form

    Sub ShowRec()
        If DGrdLst.Rows.Count > 0 Then
            TxtICrdDate.Text = DGrdLst.CurrentRow.Cells("DCrDate").Value
            TxtIDocNo.Text = DGrdLst.CurrentRow.Cells("DOCNO").Value
            CmbIPName.Text = DGrdLst.CurrentRow.Cells("PNAME").Value
            TxtIRegNo.Text = DGrdLst.CurrentRow.Cells("REGNO").Value
            TxtIPAddr.Text = DGrdLst.CurrentRow.Cells("IADDR").Value
            ' The combo text is the service name padded to 150 characters, followed by the ISERV
            ' value; GetPTRate and BtnSave pass this combined text to Tool.GetSetComboId.
            CmbIAllServ.Text = Tool.padright(DGrdLst.CurrentRow.Cells("IPServName").Value, 150, " "c) & DGrdLst.CurrentRow.Cells("ISERV").Value
            TxtIBillDt.Text = DGrdLst.CurrentRow.Cells("BDATE").Value
            TxtIBillVal.Text = DGrdLst.CurrentRow.Cells("IVAL").Value
            TxtSRate.Text = DGrdLst.CurrentRow.Cells("TAXR").Value
            TxtEdRate.Text = DGrdLst.CurrentRow.Cells("CESSR").Value
            TxtSheRate.Text = DGrdLst.CurrentRow.Cells("SHERATE").Value
            TxtISTax.Text = DGrdLst.CurrentRow.Cells("TAXVAL").Value
            TxtIEduCess.Text = DGrdLst.CurrentRow.Cells("CESSVAL").Value
            TxtISheCess.Text = DGrdLst.CurrentRow.Cells("SHEVAL").Value
            TxtITotCrdt.Text = DGrdLst.CurrentRow.Cells("ICR").Value
            ' Only a TAXES value of 1 selects the tax-inclusive mode; any other value, including
            ' an empty one that Val reads as 0, selects exclusive.
            RdInclTax.Checked = IIf(Val(DGrdLst.CurrentRow.Cells("TAXES").Value) = 1, True, False)
            RdExclTax.Checked = Not RdInclTax.Checked
            TxtIBillValI.Text = DGrdLst.CurrentRow.Cells("IVALI").Value
            txtIName.Text = DGrdLst.CurrentRow.Cells("IPServName").Value

            ' If reading the SBC cells throws, for example when the grid has no such columns, the
            ' empty Catch leaves those two fields as they were.
            Try
                txtSBCRate.Text = DGrdLst.CurrentRow.Cells("SBCRATE").Value
                txtSBC.Text = DGrdLst.CurrentRow.Cells("SBCVAL").Value
            Catch
            End Try

            Try
                txtKCCRate.Text = DGrdLst.CurrentRow.Cells("KCCRate").Value
                txtKCC.Text = DGrdLst.CurrentRow.Cells("KCCVal").Value
            Catch

            End Try

            ' The tax amounts just loaded are replaced by recomputed ones, and in inclusive mode
            ' the split is derived again from IVALI.
            CalCenVatDet()
        End If
    End Sub




    Sub GetPTRate(ByVal PDate As String)
        Dim CO As Double
        Dim B As ArrayList
        Dim CT As Integer
        Dim i As Boolean

        i = True

        CO = Tool.GetSetComboId(CmbIAllServ.Text, True, 0)
        Dim MyMat(6)
        ' MyMat is zero-filled, so if no rate row matches the bill date, every rate field is set
        ' to 0.
        Tool.afill(MyMat, 0, 0)
        B = Tool.GetCatgDateRateArr(CO, False, SetDateInSaveFormat(TxtTDate.Text))
        ' The loop runs from the last row to the first, and each matching row overwrites MyMat, so
        ' the values kept come from the matching row with the lowest index.
        For CT = B.Count - 1 To 0 Step -1
            If B(CT)(0).ToString().Trim() <> "" And B(CT)(2) <> 0 Then
                ' PDate is in the save format, and this comparison works on the value returned in
                ' column 0 of the rate row.
                If PDate >= B(CT)(0) Then
                    ' Column 2 feeds TxtSRate, 3 feeds TxtEdRate, 4 feeds TxtSheRate, 8 feeds
                    ' txtKCCRate and 7 feeds txtSBCRate.
                    MyMat(1) = B(CT)(2)
                    MyMat(2) = B(CT)(3)
                    MyMat(4) = B(CT)(4)
                    MyMat(6) = B(CT)(7)
                    MyMat(5) = B(CT)(8)
                    MyMat(3) = B(CT)(2) + B(CT)(7) + B(CT)(8) + (B(CT)(2) * (B(CT)(3) + MyMat(4))) / 100
                    i = False
                End If
            End If
        Next
        TxtSRate.Text = MyMat(1)
        TxtEdRate.Text = MyMat(2)
        TxtSheRate.Text = MyMat(4)
        txtKCCRate.Text = MyMat(5)
        txtSBCRate.Text = MyMat(6)
        CalCenVatDet()
    End Sub

    Sub CalCenVatDet()
        ' Zeroing KCC and SBC first means that in exclusive mode with FinYear before 2016, KCC
        ' stays 0 because the branches below never set it.
        txtKCC.Text = 0
        txtSBC.Text = 0
        If RdInclTax.Checked Then
            Dim BVAL As Double
            Dim ITX As Double
            Dim ECS As Double
            Dim SBC As Double
            Dim KCC As Double
            Dim Shece As Double
            Dim TOTGST As Double

            BVAL = TxtIBillValI.Value
            KCC = 0
            SBC = 0
            Dim AmtArr(5)
            AmtArr(0) = 0
            AmtArr(1) = TxtSRate.Value
            AmtArr(2) = (TxtSRate.Value * TxtEdRate.Value) / 100
            AmtArr(3) = (TxtSRate.Value * TxtSheRate.Value) / 100
            AmtArr(4) = txtSBCRate.Value
            AmtArr(5) = txtKCCRate.Value
            With AmtArr
                ' AmtArr(0) becomes the combined rate. For example, with rate 14, cess 2, SHE 1,
                ' SBC 0.5 and KCC 0.5, it is 14 + 0.28 + 0.14 + 0.5 + 0.5 = 15.42.
                .SetValue(.GetValue(1) + .GetValue(2) + .GetValue(3) + .GetValue(4) + .GetValue(5), 0)
            End With
            ' The inclusive value is stripped back to its base. For example, 1154.2 × 100 / 115.42
            ' = 1000, leaving TOTGST = 154.2.
            BVAL = ((BVAL * 100) / (100 + CDbl(AmtArr(0))))
            TOTGST = TxtIBillValI.Value - BVAL
            If AmtArr(0) <> 0 Then
                ' Each part is TOTGST shared in proportion to its rate, for example 154.2 × 14 /
                ' 15.42 = 140. SHE gets whatever is left, which also absorbs the KCC share when
                ' FinYear is before 2016.
                ITX = (TOTGST * AmtArr(1)) / AmtArr(0)
                If FinYear >= 2016 Then
                    KCC = (TOTGST * AmtArr(5)) / AmtArr(0)
                End If
                ECS = (TOTGST * AmtArr(4)) / AmtArr(0)
                ' The variable SBC holds the AmtArr(2) share and goes to TxtIEduCess, while ECS
                ' holds the AmtArr(4) share and goes to txtSBC.
                SBC = (TOTGST * AmtArr(2)) / AmtArr(0)
                Shece = TOTGST - ITX - SBC - KCC - ECS
            End If
            TxtIBillVal.Text = Math.Round(BVAL, 0)
            TxtISTax.Text = Math.Round(ITX, 0)
            TxtIEduCess.Text = Math.Round(SBC, 0)
            TxtISheCess.Text = Math.Round(Shece)
            txtKCC.Text = Math.Round(KCC, 0)
            txtSBC.Text = Math.Round(ECS, 0)
            TxtITotCrdt.Text = Math.Round(TOTGST, 0)
            Dim ADJTAX As Integer
            ADJTAX = 0
            ' Rounding each part separately can leave the parts one or two units off the inclusive
            ' total, so the difference is added to the service tax.
            ADJTAX = TxtIBillValI.Value - (TxtIBillVal.Value + TxtISTax.Value + TxtIEduCess.Value + TxtISheCess.Value + txtKCC.Value + txtSBC.Value)
            TxtISTax.Text = TxtISTax.Value + ADJTAX
        Else
            If ICRndOff Then
                ' Both cesses are a percentage of the service tax already written, while SBC and
                ' KCC are a percentage of the bill value.
                TxtISTax.Text = Math.Round(TxtIBillVal.Value * TxtSRate.Value / 100, 0)
                TxtIEduCess.Text = Math.Round(TxtISTax.Value * TxtEdRate.Value / 100, 0)
                TxtISheCess.Text = Math.Round(TxtISTax.Value * TxtSheRate.Value / 100, 0)
                txtSBC.Text = Math.Round(TxtIBillVal.Value * txtSBCRate.Value / 100, 0)
                If FinYear >= 2016 Then
                    txtKCC.Text = Math.Round(TxtIBillVal.Value * txtKCCRate.Value / 100, 0)
                End If

            Else
                TxtISTax.Text = TxtIBillVal.Value * TxtSRate.Value / 100
                TxtIEduCess.Text = TxtISTax.Value * TxtEdRate.Value / 100
                TxtISheCess.Text = TxtISTax.Value * TxtSheRate.Value / 100
                txtSBC.Text = TxtIBillVal.Value * txtSBCRate.Value / 100
                If FinYear >= 2016 Then
                    txtKCC.Text = TxtIBillVal.Value * txtKCCRate.Value / 100
                End If

            End If
            ' In exclusive mode, the inclusive total is rebuilt as the sum of the base and every
            ' tax part.
            TxtIBillValI.Text = TxtIBillVal.Value + TxtISTax.Value + TxtIEduCess.Value + TxtISheCess.Value + txtSBC.Value + txtKCC.Value
        End If
        ' The credit total covers service tax, both cesses and KCC but not txtSBC, and in
        ' inclusive mode it replaces the TOTGST value set above.
        TxtITotCrdt.Text = TxtISTax.Value + TxtIEduCess.Value + TxtISheCess.Value + txtKCC.Value
    End Sub
    Private Sub BtnRem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRem.Click

        If DGrdLst.Rows.Count > 0 Then
            ' DefaultButton2 makes No the default answer, so pressing Enter does not delete.
            If MsgBox("Would you like to remove Input Service Credit Details ?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) = MsgBoxResult.Yes Then
                ' The row is deleted from the database before it is taken out of the grid, and
                ' both use the current row's TABID.
                Tool.DBQuery(StructAss.con, "DELETE * FROM IPUT WHERE TABID = " & DGrdLst.CurrentRow.Cells("TABID").Value, True)
                DGrdLst.Rows.Remove(DGrdLst.CurrentRow)
                GenModule.SetContr4Grid(DGrdLst, BtnMod, BtnRem, BtnPrnt, True, Nothing)
            End If
        End If

        DGrdLst.Focus()
    End Sub

    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        Dim CB As Integer
        Dim Msg(4)
        ' And binds tighter than Or, so the credit date passes if it lies within FrmCenVat's range
        ' or equals either end. Failing this blocks the save, while a bill date out of range only
        ' asks for confirmation.
        If TxtICrdDate.IsMaxDate(FrmCenVat.TxtFDate.Text) And TxtICrdDate.IsMinDate(FrmCenVat.TxtTDate.Text) Or TxtICrdDate.Text = FrmCenVat.TxtFDate.Text Or TxtICrdDate.Text = FrmCenVat.TxtTDate.Text Then
            If TxtIBillDt.IsMaxDate(FrmCenVat.TxtFDate.Text) And TxtIBillDt.IsMinDate(FrmCenVat.TxtTDate.Text) Or TxtIBillDt.Text = FrmCenVat.TxtFDate.Text Or TxtIBillDt.Text = FrmCenVat.TxtTDate.Text Then
            Else
                Msg(0) = "Please Enter Bill Date Between : "
                Msg(1) = FrmCenVat.TxtFDate.Text
                Msg(2) = " - "
                Msg(3) = FrmCenVat.TxtTDate.Text
                Msg(4) = " !" & vbCrLf & "Would you like to allow it ?"
                If MsgBox(Msg(0) & Msg(1) & Msg(2) & Msg(3) & Msg(4), MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Date Out of Range") = MsgBoxResult.No Then
                    TxtIBillDt.Focus()
                    Exit Sub
                End If
            End If
            ' Every UPDATE below targets this TABID from Tool.GetTabId, so all the columns land on
            ' the same IPUT row.
            CB = Tool.GetTabId(AddFlg, StructAss.con, "IPUT", DGrdLst)
            ' Text fields have single quotes doubled before being put in the SQL, while numeric
            ' fields are inserted from their Value.
            Tool.DBQuery(StructAss.con, "UPDATE IPUT SET " &
                         "[PREMID] = 0," &
                         "[ENTFLG] = " & EntFlg & "," &
                         "[DATE] = '" & TxtICrdDate.SetDateInSaveFormat() & "'," &
                         "[DOCNO] = '" & Replace(TxtIDocNo.Text, "'", "''") & "'," &
                         "[NAME] = '" & Replace(CmbIPName.Text, "'", "''") & "'," &
                         "[REGNO] = '" & Replace(TxtIRegNo.Text, "'", "''") & "'," &
                         "[IADDR] = '" & Replace(TxtIPAddr.Text, "'", "''") & "'," &
                         "[ISERV] = " & Tool.GetSetComboId(CmbIAllServ.Text, True, 0) & "," &
                         "[BDATE] = '" & TxtIBillDt.SetDateInSaveFormat() & "'," &
                         "[IVAL] = " & TxtIBillVal.Value & "," &
                         "[TAXR] = " & TxtSRate.Value & "," &
                         "[CESSR] = " & TxtEdRate.Value & "," &
                         "[SHERATE] = " & TxtSheRate.Value & "," &
                         "[TAXVAL] = " & TxtISTax.Value & "," &
                         "[CESSVAL] = " & TxtIEduCess.Value & "," &
                         "[SHEVAL] = " & TxtISheCess.Value & "," &
                         "[ICR] = " & TxtITotCrdt.Value &
                         " WHERE TABID = " & CB, True)

            Tool.DBQuery(StructAss.con, "UPDATE IPUT SET [TAXES] = " & IIf(RdInclTax.Checked, 1, 0) & ", [IVALI] = " & TxtIBillValI.Value & " WHERE TABID = " & CB, True)
            ' The service name is trimmed, cut to 150 characters and trimmed again before quoting.
            Tool.DBQuery(StructAss.con, "UPDATE IPUT SET [ISERVNAME] = '" & Replace(Mid(txtIName.Text.Trim, 1, 150).Trim, "'", "''") & "' WHERE TABID = " & CB, True)

            ' These two updates pass False as the last argument, unlike the earlier ones.
            Tool.DBQuery(StructAss.con, "UPDATE IPUT SET [KCCRATE] = " & txtKCCRate.Value & ",[KCCVAL] = " & txtKCC.Value & " WHERE TABID = " & CB, False)
            Tool.DBQuery(StructAss.con, "UPDATE IPUT SET [SBCRATE] = " & txtSBCRate.Value & ",[SBCVAL] = " & txtSBC.Value & " WHERE TABID = " & CB, False)

            ' The grid is reloaded from the database before returning to it, so it shows the saved
            ' values.
            FillGrd()
            BtnBack_Click(sender, e)
        Else
            Msg(0) = "Please Enter Date Between : "
            Msg(1) = FrmCenVat.TxtFDate.Text
            Msg(2) = " - "
            Msg(3) = FrmCenVat.TxtTDate.Text
            Msg(4) = " !"
            MsgBox(Msg(0) & Msg(1) & Msg(2) & Msg(3) & Msg(4), MsgBoxStyle.Critical, "Date Out of Range")
            TxtICrdDate.Focus()
        End If
    End Sub

    Private Sub BtnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBack.Click
        PnlEntr.Visible = False
        PnlDGrd.Visible = True
        DGrdLst.Focus()
    End Sub

    ''' <summary>
    ''' Any of these fields losing focus triggers a recalculation, so in inclusive mode any tax
    ''' amounts typed by hand are replaced by the computed split.
    ''' </summary>
    Private Sub TxtIBillVal_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtIBillVal.LostFocus, TxtIBillValI.LostFocus, TxtISTax.LostFocus, TxtIEduCess.LostFocus, TxtISheCess.LostFocus, TxtITotCrdt.LostFocus, TxtSRate.LostFocus, TxtEdRate.LostFocus, TxtSheRate.LostFocus
        CalCenVatDet()
    End Sub

    Private Sub CmbIAllServ_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbIAllServ.KeyDown, RdExclTax.KeyDown, RdInclTax.KeyDown

        ContKyDwn(sender, e)
    End Sub

    Private Sub TxtIBillDt_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbIAllServ.LostFocus, TxtIBillDt.LostFocus
        ' For these two EntFlg values no rate lookup is done, and the rates already in the fields
        ' are kept.
        If EntFlg = CREDITINPUT Or EntFlg = CREDITCAPGOODS Then Exit Sub
        ' Rates are looked up by the bill date in the save format.
        GetPTRate(TxtIBillDt.SetDateInSaveFormat)
    End Sub

    Private Sub BtnPartyHelp_Click(sender As System.Object, e As System.EventArgs) Handles BtnPartyHelp.Click
        ' Both this form and FrmCenVat are disabled while the party master is shown, and its
        ' FrmTop is set to the height of the party name combo.
        FrmCenVat.Enabled = False
        Me.Enabled = False
        CommPMast.FrmTop = Me.Top + CmbIPName.Top
        CommPMast.Show()
    End Sub

    Private Sub CmbIAllServ_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CmbIAllServ.KeyPress, CmbMonQtr.KeyPress
        ContKyPress(sender, e)
    End Sub

    Private Sub RdExclTax_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RdInclTax.CheckedChanged, RdExclTax.CheckedChanged
        TxtIBillValI.Visible = RdInclTax.Checked
        Label7.Visible = TxtIBillValI.Visible
        ' When the inclusive field is shown, the base value box moves to Label7's position and is
        ' disabled, because CalCenVatDet derives it.
        TxtIBillVal.Left = IIf(Label7.Visible, Label7.Left, TxtIBillValI.Left)
        TxtIBillVal.Enabled = Not TxtIBillValI.Visible
        CalCenVatDet()
    End Sub
End Class
