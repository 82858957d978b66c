' Event handlers for the challan entry form. They switch between the entry panel, the tax-payment
' statement view and the other-credit panel, and they fill entry boxes from lookups and computed
' dues. The statement view is filled by ShowTaxIn, and Button2 copies its figures from
' TotSTaxChalArr back into the entry boxes. Combo selections are read and set through
' GetSetComboId using TABID values. A division or range is blanked when its CMAST code does not
' start with its parent's code.
Imports System.Data.OleDb
Imports mshtml
Imports myNTOOL.imsTools
Partial Public Class FrmChalDet
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' All nine combos share one key-down routine, ContKyDwn, so their keyboard behaviour stays the
    ''' same.
    ''' </summary>
    Private Sub CmbChlBank_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbFclPnBank.KeyDown, CmbChlBank.KeyDown, CmbRange.KeyDown, CmbDiv.KeyDown, CmbCollectr.KeyDown, CmbPayCash.KeyDown, CmbChlType.KeyDown, CmbChlServ.KeyDown, CmbMonQtr.KeyDown
        ContKyDwn(sender, e)
    End Sub

    Private Sub BtnTaxPayDet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnTaxPayDet.Click

        ' RtbView is emptied before ShowTaxIn builds the statement for the chosen period.
        RtbView.Text = ""
        ' SelectedIndex is zero-based, so the first month or quarter is passed as 1; with nothing
        ' selected, 0 is passed.
        ShowTaxIn(CmbMonQtr.SelectedIndex + 1)


        ' The statement panel replaces the entry panel, and BtnViewBack_Click reverses this swap.
        PnlEntr.Visible = False
        PnlViewState.Visible = True

        PnlViewState.BringToFront()

        RtbView.Focus()


    End Sub
    Private Sub BtnViewBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnViewBack.Click

        PnlViewState.Visible = False
        PnlEntr.Visible = True
        PnlEntr.BringToFront()

        TxtChlDate.Focus()

    End Sub
    Private Sub BtnCVatCrdtDet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCVatCrdtDet.Click


        ' bit picks the credit part that ShowOpeningBalDet reports: 2 to 5 for a single part, or 1
        ' for all parts combined; bldr is its heading.
        Dim bit As Integer = 1
        Dim bldr As String = ""
        ' The radio buttons are tested in order, and the first checked one wins; if none of the
        ' four is checked, the combined view is used.
        If RdSTaxCrdt.Checked Then
            bit = 2
            bldr = "FOR 1ST HALF (Service Tax)"
        ElseIf RdEdCrdt.Checked Then
            bit = 3
            bldr = "FOR 1ST HALF (Education Cess)"
        ElseIf RdSheCrdt.Checked Then
            bit = 4
            bldr = "FOR 1ST HALF (SHE Cess)"
        ElseIf rdSBC.Checked Then
            bit = 5
            bldr = "FOR 1ST HALF (KKC)"
        Else
            bit = 1
            bldr = "FOR 1ST HALF (Service Tax + Education Cess + SHE Cess + KKC)"
        End If

        ShowOpeningBalDet(1, bit, bldr)
        Exit Sub


    End Sub

    Private Sub BtnChlPrnt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnChlPrnt.Click
        ' The flag is set before PrintOpt is shown, so it is already in place when that form
        ' opens.
        PrntRepFlg = "CHALLAN"
        PrintOpt.Show()
    End Sub
    Private Sub BtnSPayDetPrnt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSPayDetPrnt.Click
        ' A visible browser means the statement is held there and goes to print preview; otherwise
        ' the rich text is written to SPayDet.Rtf, replacing any earlier file of that name.
        If WebBrowser1.Visible Then
            WebBrowser1.ShowPrintPreviewDialog()
        Else
            RtbView.SaveFile(STAXFILEPATH & "\SPayDet.Rtf", RichTextBoxStreamType.RichText)
        End If

    End Sub

    Private Sub CmbChlBank_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CmbFclPnBank.KeyPress, CmbChlBank.KeyPress, CmbRange.KeyPress, CmbDiv.KeyPress, CmbCollectr.KeyPress, CmbPayCash.KeyPress, CmbChlType.KeyPress, CmbChlServ.KeyPress, CmbMonQtr.KeyPress
        ContKyPress(sender, e)
    End Sub

    Private Sub BtnBankHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBankHelp.Click
        ' F1 and this button pass True, True to HlpVis; gaining focus passes True, False and
        ' losing focus passes False, False.
        HlpVis(sender, True, True)
    End Sub
    Private Sub TxtBnkName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtBnkName.GotFocus
        HlpVis(sender, True, False)
    End Sub
    Private Sub TxtBnkName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtBnkName.KeyDown
        If e.KeyCode = Keys.F1 Then
            HlpVis(sender, True, True)
        End If
    End Sub
    Private Sub TxtBnkName_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtBnkName.LostFocus
        HlpVis(sender, False, False)
    End Sub

    Private Sub CmbPayCash_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbPayCash.SelectedIndexChanged
        ' Only the first payment mode disables the cheque number; any other index, including -1
        ' for no selection, enables it.
        If CmbPayCash.SelectedIndex = 0 Then
            TxtChqNo.Enabled = False
        Else
            TxtChqNo.Enabled = True
        End If
    End Sub
    Private Sub BtnUpdtFromAss_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUpdtFromAss.Click
        ' Each combo is set by ID from element 0 of its array; the False argument makes
        ' GetSetComboId select rather than look up.
        GetSetComboId(CmbCollectr, False, ChlColltr(0))
        GetSetComboId(CmbRange, False, ChlRange(0))
        GetSetComboId(CmbChlBank, False, ChlBank(0))
        GetSetComboId(CmbDiv, False, ChlDiv(0))
        GetSetComboId(CmbFclPnBank, False, FocalBnk(0))
    End Sub


    Private Sub BtnUpdtFromServCatg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUpdtFromServCatg.Click
        ' With True, GetSetComboId returns the ID of the service text. That ID selects the PAY row
        ' whose C1 to C5 hold collectorate, division, range, bank and focal bank in that order.
        Dim ID As Integer = GetSetComboId(CmbChlServ.Text, True, 0)
        Dim Recr() As Object = GetValue(StructSM.con, "SELECT C1,C2,C3,C4,C5 FROM PAY WHERE TABID = " & ID, True)
        GetSetComboId(CmbCollectr, False, Recr(0))
        GetSetComboId(CmbDiv, False, Recr(1))
        GetSetComboId(CmbRange, False, Recr(2))
        GetSetComboId(CmbChlBank, False, Recr(3))
        GetSetComboId(CmbFclPnBank, False, Recr(4))
    End Sub

    Private Sub Button1_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.MouseHover
        ' The label is brought to the front before it is shown, so no overlapping control hides
        ' the format hint.
        lblChalFormat.BringToFront()
        lblChalFormat.Visible = True
    End Sub

    Private Sub Button1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.MouseLeave
        lblChalFormat.Visible = False
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        ' SaveDetail also reloads the list, which BtnBack then shows.
        SaveDetail(True)
        ' The save comes first, so the list shown on return already holds this challan.
        BtnBack_Click(sender, e)
    End Sub

    Private Sub BtnRule63_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRule63.Click
        ShowRule6(FrmRule6Chl.RULE63)
    End Sub
    Private Sub BtnRule64A_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRule64A.Click
        ShowRule6(FrmRule6Chl.RULE64A)
    End Sub
    Private Sub BtnRule64C_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRule64C.Click
        ShowRule6(FrmRule6Chl.RULE64C)
    End Sub

    ''' <summary>
    ''' Opens the Rule 6 entries of one kind for this challan; this screen waits disabled until FrmRule6Chl closes. A
    ''' new challan is saved first so the entries carry its TABID, and its row is made current so later saves update it.
    ''' </summary>
    Private Sub ShowRule6(ByVal Flg As Integer)
        If AddFlg Then
            SaveDetail(True)
            ' Making the selected cell current lets the next line read the TABID of the row just
            ' saved.
            If DGrdLst.SelectedCells.Count > 0 Then DGrdLst.CurrentCell = DGrdLst.SelectedCells(0)
        End If
        FrmRule6Chl.EntFlg = Flg
        ' Val gives 0 for an empty or non-numeric cell.
        FrmRule6Chl.CHALID = Val(DGrdLst.CurrentRow.Cells("TABID").Value)
        Me.Enabled = False
        FrmRule6Chl.Show()
    End Sub

    ''' <summary>
    ''' Copies the dues worked out by ShowTaxIn into the entry: TotSTaxChalArr rows are cash, credit used and interest,
    ''' columns ST, EC, SHE, SBC and KKC (SBC takes no credit).
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim Boxes(,) As Object = {{TxtChlTxCash, TxtChlEduCash, TxtChlSheCash, TxtChlCCCash, TxtChlKCCCash}, _
                                  {TxtChlTxCVat, TxtChlEduCVat, TxtChlSheCVat, Nothing, TxtChlKCCCVat}, _
                                  {TxtChlInt, TxtChlIntECs, TxtChlIntSHE, TxtChlIntCC, TxtChlIntKCC}}
        For R As Integer = 0 To 2
            ' The loop runs to the array's column bound, which must not exceed 4 because Boxes has
            ' five columns. For example, TotSTaxChalArr(1,2) goes to TxtChlSheCVat.
            For C As Integer = 0 To TotSTaxChalArr.GetUpperBound(1)
                ' The Nothing cell for SBC credit is skipped, so that value is never copied.
                If Not IsNothing(Boxes(R, C)) Then Boxes(R, C).Text = TotSTaxChalArr(R, C)
            Next
        Next
        ' After copying, the form returns to the entry panel with the filled boxes.
        BtnViewBack_Click(sender, e)
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' The other-credit panel overlays the entry panel, and focus goes to its first box.
        pnlOthCenCrd.Visible = True
        pnlOthCenCrd.BringToFront()
        TxtChlTxCVatEC.Focus()
    End Sub

    Private Sub btnCenOBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCenOBack.Click
        pnlOthCenCrd.Visible = False
        Button4.Focus()
    End Sub

    ''' <summary>
    ''' Builds the complete challan number as lblChalFormat shows it: BSR code, challan date as DDMMYYYY and the serial
    ''' padded to 5 digits (20 characters, which Load and ShowRec split again).
    ''' </summary>
    Private Sub TxtBSRCd_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtBSRCd.Leave, TxtChlDate.Leave, TxtChlNo1.Leave
        ' Any of the three boxes rebuilds the number on leave, so it stays in step with its parts.
        ' For example, serial "42" is padded to "00042", and slashes are removed from the date.
        TxtChlNo.Text = TxtBSRCd.Text.Trim & SetDateInShowFormat(TxtChlDate.SetDateInSaveFormat).Replace("/", "") & padleft(TxtChlNo1.Text.Trim, 5, "0")
    End Sub

    Private Sub rdSpecial_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdSpecial.CheckedChanged
        ' ShowTaxIn shows the view that rdSpecial chooses.
        If PnlViewState.Visible Then BtnTaxPayDet_Click(sender, e)
    End Sub

    ''' <summary>
    ''' CMAST codes nest (collectorate 2 characters, division 4, range 6, as eOption and PDFChallan read them), so a
    ''' new collectorate or division blanks a division or range that does not belong to it.
    ''' </summary>
    Private Sub CmbCollectr_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbCollectr.SelectedIndexChanged, CmbDiv.SelectedIndexChanged
        ' A collectorate change checks the division, and a division change checks the range. If
        ' blanking a division changes its selection, this handler runs again for CmbDiv and then
        ' checks the range.
        Dim Child As ComboBox = IIf(sender Is CmbCollectr, CmbDiv, CmbRange)
        Dim PCode As String = CMastCode(sender), CCode As String = CMastCode(Child)
        ' For example, collectorate code "12" keeps division "1203" but blanks "1503"; if either
        ' code is empty, the child is left alone.
        If PCode <> "" And CCode <> "" And Not CCode.StartsWith(PCode) Then GetSetComboId(Child, False, 0)
    End Sub

    Private Function CMastCode(ByVal Cmb As ComboBox) As String
        CMastCode = ""
        ' The TABID is bound as a parameter, and the shared command and reader on StructSM are
        ' reused.
        StructSM.cmd = New OleDbCommand("SELECT CODE FROM CMAST WHERE TABID = ?", StructSM.con)
        StructSM.cmd.Parameters.AddWithValue("?", GetSetComboId(Cmb.Text, True, 0))
        StructSM.dr = StructSM.cmd.ExecuteReader
        ' With no matching row, the result stays empty, so the caller leaves the child combo
        ' unchanged.
        If StructSM.dr.Read Then CMastCode = StructSM.dr(0).ToString.Trim
        ' Reader and command are released before returning, so the shared connection is free for
        ' the next command.
        DisposeCmd(StructSM.cmd, StructSM.dr, Nothing)
    End Function
End Class
