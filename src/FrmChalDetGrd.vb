' Lists and edits the challan records in the CHAL table for one month or quarter. The form
' switches between three panels by their Visible and Enabled flags: a period selector, a list grid
' and an entry panel. Load fills the lookup combos and fills in BSR code and serial from
' 20-character challan numbers. Confirming a period locks the selector and fills the grid through
' FillGrd. If the period has no rows, the form goes straight to a new entry. The grid's TABID,
' CHALNO, date and total cells feed the print, PDF and verification actions.
Imports myNTOOL.imsTools

Partial Public Class FrmChalDet
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' FillGrd fills these columns by Index, except CHLTYPE, which it reaches by the name
    ''' "CHLTYPE".
    ''' </summary>
    Friend WithEvents INTECPAID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents INTSHEPAID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents INTSBCPAID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents INTKCCPAID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CHLTYPE As System.Windows.Forms.DataGridViewTextBoxColumn

#Region " Events "

    ''' <summary>
    ''' Closing goes back to the pre-validation screen when FrmPreValid.FormId1 is positive;
    ''' otherwise it only hides ServMDI.
    ''' </summary>
    Private Sub ChallanDet_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If FrmPreValid.FormId1 > 0 Then
            FrmPreValid.ShowPreValidation()
        Else
            ServMDI.Hide()
        End If
    End Sub

    ''' <summary>
    ''' The panel checks run in order: selector, then view-state panel, then entry or grid. The
    ''' first two exit early, so their keys never reach FrmSetKeyDown.
    ''' </summary>
    Private Sub ChallanDet_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        '*************** TO CHECK KEY PRESS
        If PnlMonSel.Enabled = True Then
            Select Case e.KeyCode
                Case Keys.F5
                    BtnMonSel_Click(sender, e)
                ' While no period is confirmed, these keys close the whole form rather than
                ' stepping back.
                Case Keys.Escape, Keys.F10, Keys.F6
                    e.Handled = True
                    Me.Close()
                Case Else
            End Select

            Exit Sub
        End If

        ' In the view-state panel, the same closing keys return through BtnViewBack instead of
        ' closing the form.
        If PnlViewState.Visible = True Then
            Select Case e.KeyCode
                Case Keys.Escape, Keys.F10, Keys.F6
                    e.Handled = True
                    BtnViewBack_Click(sender, e)
                Case Else
            End Select

            Exit Sub
        End If
        ' On the entry panel, e.Handled is not set, so each key also falls through to
        ' FrmSetKeyDown below.
        If PnlEntr.Visible = True Then

            Select Case e.KeyCode
                Case Keys.F2
                    BtnCVatCrdtDet_Click(sender, e)
                Case Keys.F3
                    BtnRule63_Click(sender, e)
                Case Keys.F4
                    BtnRule64A_Click(sender, e)
                Case Keys.F7
                    BtnRule64C_Click(sender, e)
                Case Keys.F5
                    BtnTaxPayDet_Click(sender, e)
            End Select
        ElseIf PnlDGrd.Visible Then
            ' F5 and F7 act only when their buttons are enabled, and FillGrd ties both to BtnPrnt.
            ' F9 relies on btnChalVerify's own empty-grid check.
            Select Case e.KeyCode
                Case Keys.F5
                    e.Handled = True
                    If BtnChlPrnt.Enabled Then BtnChlPrnt_Click(sender, e)

                Case Keys.F7
                    e.Handled = True
                    If btnPDF.Enabled Then btnPDF_Click(sender, e)
                Case Keys.F9
                    e.Handled = True
                    btnChalVerify_Click(sender, e)
            End Select
        End If

        ' Reached for both the entry and grid panels, so keys not consumed above still drive the
        ' shared New/Mod/Rem/Print/Exit/Save/Back handling.
        FrmSetKeyDown(e, Me, PnlDGrd, PnlEntr, BtnNew, BtnMod, BtnRem, _
                      Nothing, BtnPrnt, BtnExit, BtnSave, BtnBack)
    End Sub

    Private Sub ChallanDet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The form stays hidden while the combos fill and the CHAL update runs, and is shown again
        ' at the end of Load.
        Me.Hide()

        SetMdiChild(Me)

        FillMonQtr(AssRetType, CmbMonQtr)
        Label25.SendToBack()

        Dim Str As String = ""
        ' Zero or negative ids in SCatgArr are skipped. Each item is the PAY name padded to 150
        ' characters with the id appended after it.
        For I As Integer = 0 To SCatgArr.Length - 1
            If SCatgArr(I) > 0 Then
                Str = GetValue(StructSM.con, "SELECT NAME FROM PAY WHERE TABID = " & SCatgArr(I), True)
                CmbChlServ.Items.Add(padright(Str, 150, " ") & SCatgArr(I))
            End If
        Next
        ' For 20-character challan numbers with an empty BSRCODE, characters 1–7 become BSRCODE
        ' and 16–20 become CSRNO. btnChalVerify slices the number at the same positions.
        DBQuery(StructAss.con, "UPDATE CHAL SET [BSRCODE]=MID(CHALNO,1,7), CSRNO=MID(CHALNO,16,5) " & _
                "WHERE LEN(CHALNO) = 20 AND LEN(BSRCODE) = 0", False)

        ' CMAST rows are split by TYPE 1 to 4. Both bank combos read TYPE 4, so they offer the
        ' same list.
        FillComboWithId(CmbCollectr, "SELECT NAME,TabId FROM CMAST WHERE TYPE = 1 ORDER BY NAME", _
                    StructSM.con, 150, True)
        FillComboWithId(CmbDiv, "SELECT NAME,TabId FROM CMAST WHERE TYPE = 2 ORDER BY NAME", _
                    StructSM.con, 150, True)
        FillComboWithId(CmbRange, "SELECT NAME,TabId FROM CMAST WHERE TYPE = 3 ORDER BY NAME", _
                    StructSM.con, 150, True)
        FillComboWithId(CmbChlBank, "SELECT NAME,TabId FROM CMAST WHERE TYPE = 4 ORDER BY NAME", _
                    StructSM.con, 150, True)
        FillComboWithId(CmbFclPnBank, "SELECT NAME,TabId FROM CMAST WHERE TYPE = 4 ORDER BY NAME", _
                    StructSM.con, 150, True)
        rdSpecial.Checked = True
        Me.Show()

    End Sub

    Private Sub CmbMonQtr_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbMonQtr.SelectedIndexChanged
        If Not CmbMonQtr.Text.Trim = "" Then
            ' GetMonQtrPrd returns the period's from-date at index 0 and to-date at index 1.
            Dim Str() As String = GetMonQtrPrd(CmbMonQtr.Text)

            TxtFDate.Text = Str(0)
            TxtTDate.Text = Str(1)
        End If
    End Sub

    Private Sub BtnMonSel_Click( _
     ByVal sender As System.Object, ByVal e As System.EventArgs) _
     Handles BtnMonSel.Click

        ' Disabling the selector locks the period and also makes KeyDown skip its first branch
        ' from now on.
        PnlMonSel.Enabled = False
        ' The third argument is 1 when AssRetType is 2, otherwise 3.
        CheckNewService(CmbChlServ, CmbMonQtr, IIf(AssRetType = 2, 1, 3))
        FillGrd()

        PnlDGrd.Visible = True

        If DGrdLst.Rows.Count > 0 Then
            DGrdLst.Focus()
        Else
            BtnNew_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from CHAL for the chosen period and then syncs the button states to the
    ''' row count.
    ''' </summary>
    Sub FillGrd()
        Dim I As Integer = 0
        DGrdLst.Rows.Clear()

        ' The MONTH filter is SelectedIndex + 1, so the combo order must match the stored MONTH
        ' values. With no selection, the filter becomes 0.
        StructAss.cmd = New OleDb.OleDbCommand("SELECT * FROM CHAL WHERE [MONTH] = " & CmbMonQtr.SelectedIndex + 1, StructAss.con)
        StructAss.dr = StructAss.cmd.ExecuteReader
        While StructAss.dr.Read
            Try
                DGrdLst.Rows.Add(1)
                DGrdLst.Rows(I).Cells(DCHALDATE.Index).Value = myNTOOL.imsTools.ToolModule.SetDateInShowFormat(StructAss.dr("CHALDATE").ToString)
                DGrdLst.Rows(I).Cells(CHALDATE.Index).Value = StructAss.dr("CHALDATE").ToString
                DGrdLst.Rows(I).Cells(CHALNO.Index).Value = StructAss.dr("CHALNO").ToString
                DGrdLst.Rows(I).Cells(STPAID.Index).Value = StructAss.dr("STPAID").ToString
                DGrdLst.Rows(I).Cells(TAXPAID.Index).Value = StructAss.dr("TAXPAID").ToString
                DGrdLst.Rows(I).Cells(CESSPAID.Index).Value = StructAss.dr("CESSPAID").ToString
                DGrdLst.Rows(I).Cells(HSE.Index).Value = StructAss.dr("HSE").ToString
                ' A failed CCPAID read leaves SBCPAID empty but keeps the row.
                Try
                    DGrdLst.Rows(I).Cells(SBCPAID.Index).Value = StructAss.dr("CCPAID").ToString
                Catch
                End Try
                DGrdLst.Rows(I).Cells(INTPAID.Index).Value = StructAss.dr("INTPAID").ToString
                DGrdLst.Rows(I).Cells(INTECPAID.Index).Value = StructAss.dr("INTPAIDEC").ToString
                DGrdLst.Rows(I).Cells(INTSHEPAID.Index).Value = StructAss.dr("INTPAIDSHE").ToString
                Try
                    DGrdLst.Rows(I).Cells(INTSBCPAID.Index).Value = StructAss.dr("INTPAIDCC").ToString
                Catch
                End Try
                DGrdLst.Rows(I).Cells(PENLAMT.Index).Value = StructAss.dr("PENLAMT").ToString
                DGrdLst.Rows(I).Cells(LATEFEE.Index).Value = StructAss.dr("LATEFEE").ToString
                DGrdLst.Rows(I).Cells(OTHPAID.Index).Value = StructAss.dr("OTHPAID").ToString

                DGrdLst.Rows(I).Cells("TAXCRED").Value = StructAss.dr("TAXCRED").ToString
                DGrdLst.Rows(I).Cells("CESSCRED").Value = StructAss.dr("CESSCRED").ToString
                DGrdLst.Rows(I).Cells("HSECRED").Value = StructAss.dr("HSECRED").ToString

                DGrdLst.Rows(I).Cells("SERVNAME").Value = GetValue(StructSM.con, "SELECT NAME FROM PAY WHERE TABID = " & Val(StructAss.dr("SERV").ToString), True)
                DGrdLst.Rows(I).Cells("CHLTYPE").Value = StructAss.dr("CTYPE").ToString
                DGrdLst.Rows(I).Cells("SERV").Value = StructAss.dr("SERV").ToString
                DGrdLst.Rows(I).Cells("TABID").Value = StructAss.dr("TABID").ToString

                ' The total starts as nine paid fields, then adds CCPAID, INTPAIDCC and CCPENALTY.
                ' A failure skips only the later steps. Example: tax 1000, cess 20, HSE 10 and
                ' other fields 0 give 1030. CCPAID 5 with zeros elsewhere makes 1035. If CCPAID
                ' can't be read, the cell keeps 1030.
                Try
                    DGrdLst.Rows(I).Cells(ChalAmt.Index).Value = _
                                StructAss.dr("TaxPaid") + _
                                StructAss.dr("CessPaid") + _
                                    StructAss.dr("HSE") + _
                                    StructAss.dr("IntPaid") + _
                                    StructAss.dr("IntPaidEC") + _
                                    StructAss.dr("IntPaidSHE") + _
                                            StructAss.dr("PENLAMT") + _
                                            StructAss.dr("LATEFEE") + _
                                            StructAss.dr("OthPaid")

                    DGrdLst.Rows(I).Cells(ChalAmt.Index).Value = Val(DGrdLst.Rows(I).Cells(ChalAmt.Index).Value) + _
                           StructAss.dr("CCPAID") + StructAss.dr("INTPAIDCC")

                    DGrdLst.Rows(I).Cells(ChalAmt.Index).Value = Val(DGrdLst.Rows(I).Cells(ChalAmt.Index).Value) + StructAss.dr("CCPENALTY")

                Catch
                End Try

                Try
                    ' KCC columns are read only when FinYear is 2016 or later. KCCPAID, KCCINTPAID
                    ' and KCCPENALTY are then added onto the existing total.
                    If FinYear >= 2016 Then
                        DGrdLst.Rows(I).Cells("KCCPAID").Value = StructAss.dr("KCCPAID").ToString
                        DGrdLst.Rows(I).Cells("KCCCRED").Value = StructAss.dr("KCCCRED").ToString
                        DGrdLst.Rows(I).Cells(INTKCCPAID.Index).Value = StructAss.dr("KCCINTPAID").ToString

                        DGrdLst.Rows(I).Cells(ChalAmt.Index).Value = Val(DGrdLst.Rows(I).Cells(ChalAmt.Index).Value) + _
                                   StructAss.dr("KCCPAID") + StructAss.dr("KCCINTPAID")

                        DGrdLst.Rows(I).Cells(ChalAmt.Index).Value = Val(DGrdLst.Rows(I).Cells(ChalAmt.Index).Value) + StructAss.dr("KCCPENALTY")
                    End If
                Catch
                End Try
                I += 1

            Catch
                ' The removal is guarded because Rows.Add itself may be what failed.
                If DGrdLst.Rows.Count > I Then DGrdLst.Rows.RemoveAt(I)
            End Try
        End While

        ' The command and reader live in the shared StructAss, so they are released here before
        ' other code reuses them.
        DisposeCmd(StructAss.cmd, StructAss.dr, Nothing)

        Call SetContr4Grid(DGrdLst, BtnMod, BtnRem, BtnPrnt, True, Nothing)

        ' The challan print and PDF buttons follow whatever SetContr4Grid decided for BtnPrnt.
        BtnChlPrnt.Enabled = BtnPrnt.Enabled
        btnPDF.Enabled = BtnPrnt.Enabled
    End Sub

    Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNew.Click
        ' AddFlg true marks the next save as an insert; BtnMod sets it false.
        AddFlg = True
        PnlDGrd.Visible = False
        PnlEntr.Visible = True
        ClearText(Me, PnlEntr)
        ' Each combo is preset from the first element of its stored default array.
        GetSetComboId(CmbCollectr, False, ChlColltr(0))
        GetSetComboId(CmbRange, False, ChlRange(0))
        GetSetComboId(CmbChlBank, False, ChlBank(0))
        GetSetComboId(CmbDiv, False, ChlDiv(0))
        GetSetComboId(CmbFclPnBank, False, FocalBnk(0))
        TxtEduCode.Text = "00440298"

        ' A new entry makes all eleven rule credit boxes editable through one shared flag.
        Dim RONLy As Boolean = False
        TxtChlTxR63.ReadOnly = RONLy
        TxtChlEduR63.ReadOnly = RONLy
        TxtChlSheR63.ReadOnly = RONLy
        TxtChlTxR64a.ReadOnly = RONLy
        TxtChlEduR64a.ReadOnly = RONLy
        TxtChlSheR64a.ReadOnly = RONLy
        TxtChlTxR64c.ReadOnly = RONLy
        TxtChlEduR64c.ReadOnly = RONLy
        TxtChlSheR64c.ReadOnly = RONLy

        TxtChlCCR63.ReadOnly = RONLy
        TxtChlCCR64a.ReadOnly = RONLy


        ' The due date is derived from the return type and the same period number FillGrd uses.
        TxtChlDueDt.Text = GetDuDt(AssRetType, CmbMonQtr.SelectedIndex + 1)

        CmbChlServ.Focus()

    End Sub

    Private Sub BtnMod_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnMod.Click
        AddFlg = False
        PnlDGrd.Visible = False
        PnlEntr.Visible = True

        ' ShowRec loads the grid's current record into the entry panel, so a row must be selected.
        ShowRec()


        CmbChlServ.Focus()
    End Sub

    Private Sub DGrdLst_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGrdLst.CellEnter
        ' Moving to another cell lets ClearSearchTB reset the typed search.
        ClearSearchTB(e, TxtChlSearch, Nothing)
    End Sub

    Private Sub DGrdLst_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DGrdLst.KeyDown
        Select Case e.KeyCode
            ' Navigation keys clear the search text, so the next typed character starts a new
            ' search.
            Case Keys.PageUp, Keys.PageDown, Keys.Left, Keys.Up, Keys.Right, Keys.Down
                TxtChlSearch.Text = ""
        End Select
    End Sub

    Private Sub DGrdLst_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DGrdLst.KeyPress
        ' Characters typed in the grid are passed on to the search box, whose TextChanged runs the
        ' search.
        DGrdForSearch(e.KeyChar, TxtChlSearch)
    End Sub

    Private Sub TxtChlSearch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtChlSearch.KeyDown
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.PageUp Then
            TxtChlSearch.Text = ""
        End If
    End Sub

    Private Sub TxtChlSearch_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtChlSearch.TextChanged
        ' check4Search searches the grid column given by colindex for the text typed so far.
        check4Search(DGrdLst, colindex, TxtChlSearch, False, False)
    End Sub

    Private Sub btnPDF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPDF.Click
        ' The challan on the current row is drawn onto the PDF form and opened in the PDF viewer.
        If DGrdLst.Rows.Count > 0 Then PrintPDFChallan(Val(DGrdLst.CurrentRow.Cells("TABID").Value), True)
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' e-Payment on the department's site for the assessee's code (else its registration number), as CompMast verifies.
        eOption.AssSTCode = IIf(STAXNO.ToString.Trim = "", STAXRegNo, STAXNO)
        eOption.OptionFlag = eOption.eCHALLAN
        eOption.Show()
    End Sub

    ''' <summary>
    ''' Verifies the current row's challan on the department's site: BSR code and serial come from the 20-character
    ''' challan number, the date in dd/MM/yyyy form, which eOption rearranges.
    ''' </summary>
    Private Sub btnChalVerify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChalVerify.Click
        If DGrdLst.Rows.Count = 0 Then Exit Sub
        eOption.ChalBSRCode = Mid(DGrdLst.CurrentRow.Cells("CHALNO").Value, 1, 7)
        eOption.ChalDate = DGrdLst.CurrentRow.Cells("DCHALDATE").Value
        eOption.ChalSrNo = Mid(DGrdLst.CurrentRow.Cells("CHALNO").Value, 16, 5)
        ' The amount is FillGrd's ChalAmt total, so it holds only the parts added before any
        ' failed read.
        eOption.ChalAmount = Val(DGrdLst.CurrentRow.Cells("ChalAmt").Value)
        eOption.OptionFlag = eOption.VERIFYCHALLAN
        eOption.Show()
    End Sub

#End Region

End Class
