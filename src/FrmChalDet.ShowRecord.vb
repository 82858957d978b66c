' Loads the challan row that is current in the grid DGrdLst into the form's editors, and handles
' removing that row or leaving the grid view. ShowRec looks up the CHAL record by the row's TABID
' through the shared StructAss command and reader, copies each column into its text box or combo,
' then releases both. Column groups sit in separate Try blocks, so a column that cannot be read
' only stops the rest of its own group and is skipped silently. Rule 6 entries saved for the
' selected month make the matching rule boxes read-only.
Imports System.Data.OleDb
Partial Public Class FrmChalDet
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' ShowRec reads the TABID, SERVNAME and SERV cells of the current grid row by column name, so
    ''' these column names must stay in step with the grid.
    ''' </summary>
    Friend WithEvents PENLAMT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LATEFEE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OTHPAID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TAXCRED As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CESSCRED As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HSECRED As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents KCCCRED As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SERVNAME As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SERV As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TABID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CHALDATE As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' Does nothing when the grid is empty. When no CHAL row matches, the editors keep whatever
    ''' they showed before.
    ''' </summary>
    Public Sub ShowRec()
        Dim UseRule63 As Boolean
        If DGrdLst.Rows.Count > 0 Then
            StructAss.cmd = New OleDb.OleDbCommand("SELECT * FROM CHAL WHERE [TABID] = ?", StructAss.con)
            StructAss.cmd.Parameters.AddWithValue("?", DGrdLst.CurrentRow.Cells("TABID").Value)
            StructAss.dr = StructAss.cmd.ExecuteReader
            ' Only one row is read, so a TABID that matched several rows would show the first one
            ' returned.
            StructAss.dr.Read()
            If StructAss.dr.HasRows Then
                ' Any failure here skips the rest of this block with no message. Fields assigned
                ' before the failure keep their new values and later ones keep their old values.
                Try


                    'assigning main(Rule 6) Challan Details

                    CmbChlServ.Text = Tool.padright(DGrdLst.CurrentRow.Cells("SERVNAME").Value, 150, " "c) & DGrdLst.CurrentRow.Cells("SERV").Value
                    ' CTYPE is stored 1-based and combo indexes are 0-based, so type 1 selects
                    ' index 0. A blank value gives Val = 0 and index -1, which clears the
                    ' selection. A value outside the list also clears the selection.
                    Dim ChlTypeIdx As Integer = CInt(Val(StructAss.dr("CTYPE").ToString()) - 1)
                    If ChlTypeIdx < -1 OrElse ChlTypeIdx >= CmbChlType.Items.Count Then ChlTypeIdx = -1
                    CmbChlType.SelectedIndex = ChlTypeIdx
                    TxtChlNo.Text = StructAss.dr("CHALNO").ToString()
                    TxtChlDate.SetDateInShowFormat(StructAss.dr("CHALDATE").ToString(), False)
                    ' Only the exact value "Y" selects index 0. A blank or any other value selects
                    ' index 1.
                    CmbPayCash.SelectedIndex = IIf(StructAss.dr("CASH").ToString() = "Y", 0, 1)
                    TxtChqNo.Text = StructAss.dr("CHEQNO").ToString()
                    TxtBnkName.Text = StructAss.dr("BANKNAME").ToString()
                    TxtTendrBy.Text = StructAss.dr("TENDER").ToString()
                    TxtChlDueDt.SetDateInShowFormat(StructAss.dr("DUEDT").ToString(), False)
                    TxtEduCode.Text = StructAss.dr("ECESSCODE").ToString()
                    ' Each stored id passes through Val, so a blank or non-numeric column gives 0.
                    GetSetComboId(CmbCollectr, False, Val(StructAss.dr("COLRT").ToString()))
                    GetSetComboId(CmbDiv, False, Val(StructAss.dr("DIVSN").ToString()))
                    GetSetComboId(CmbRange, False, Val(StructAss.dr("RANGE").ToString()))
                    GetSetComboId(CmbChlBank, False, Val(StructAss.dr("BANKS").ToString()))
                    GetSetComboId(CmbFclPnBank, False, Val(StructAss.dr("FBANK").ToString()))
                    TxtChlTxCash.Text = StructAss.dr("TAXPAID").ToString()
                    TxtChlTxCVat.Text = StructAss.dr("TAXCRED").ToString()
                    TxtChlTxAdjPay.Text = StructAss.dr("ADVTAX").ToString()
                    TxtChlTxR63.Text = StructAss.dr("ST63").ToString()
                    TxtChlTxR64a.Text = StructAss.dr("ST63A").ToString()
                    TxtChlEduCash.Text = StructAss.dr("CESSPAID").ToString()
                    TxtChlEduCVat.Text = StructAss.dr("CESSCRED").ToString()
                    TxtChlEduAdjPay.Text = StructAss.dr("ADVCESS").ToString()
                    TxtChlEduR63.Text = StructAss.dr("EC63").ToString()
                    TxtChlEduR64a.Text = StructAss.dr("EC63A").ToString()
                    TxtChlSheCash.Text = StructAss.dr("HSE").ToString()
                    TxtChlSheCVat.Text = StructAss.dr("HSECRED").ToString()
                    TxtChlSheAdjPay.Text = StructAss.dr("ADVSHE").ToString()
                    TxtChlSheR63.Text = StructAss.dr("HSE63").ToString()
                    TxtChlSheR64a.Text = StructAss.dr("HSE63A").ToString()
                    TxtChlInt.Text = StructAss.dr("INTPAID").ToString()
                    TxtChlPenlt.Text = StructAss.dr("PENLAMT").ToString()
                    TxtChl73A.Text = StructAss.dr("SEC73").ToString()
                    TxtChlOthAmt.Text = StructAss.dr("OTHPAID").ToString()
                    ' A stored BSR code wins. Only when BSRCODE is blank and CHALNO is exactly 20
                    ' characters is the code cut from CHALNO. For example, "ABCDEFG12345678XYZ99"
                    ' gives "ABCDEFG" as the first 7 characters.
                    If StructAss.dr("BSRCODE").ToString.Trim = "" And StructAss.dr("CHALNO").ToString.Length = 20 Then
                        TxtBSRCd.Text = Mid(StructAss.dr("CHALNO").ToString, 1, 7)
                    Else
                        TxtBSRCd.Text = StructAss.dr("BSRCODE").ToString
                    End If
                    ' Using the same rule, positions 16 to 20 of the 20-character number become
                    ' the serial, "XYZ99" in the example above. Positions 8 to 15 are not shown in
                    ' any field here.
                    If StructAss.dr("CSRNO").ToString.Trim = "" And StructAss.dr("CHALNO").ToString.Length = 20 Then
                        TxtChlNo1.Text = Mid(StructAss.dr("CHALNO").ToString, 16, 5)
                    Else
                        TxtChlNo1.Text = StructAss.dr("CSRNO").ToString
                    End If

                    TxtChlIntECs.Text = StructAss.dr("INTPAIDEC").ToString
                    TxtChlIntSHE.Text = StructAss.dr("INTPAIDSHE").ToString

                Catch

                End Try

                ' This group has its own Try, so a failure here does not undo or block the fields
                ' filled above.
                Try
                    'In case of ECS Structure is different
                    TxtChlTxR64c.Text = StructAss.dr("ST63C").ToString()
                    TxtChlEduR64c.Text = StructAss.dr("EDU63C").ToString()
                    TxtChlSheR64c.Text = StructAss.dr("SHE63C").ToString()
                    TxtChlTxBkAdj.Text = StructAss.dr("STBYBOOK").ToString()
                    TxtChlEduBkAdj.Text = StructAss.dr("EDUBYBOOK").ToString()
                    TxtChlSheBkAdj.Text = StructAss.dr("SHEBYBOOK").ToString()
                    TxtChllatFee.Text = StructAss.dr("LATEFEE").ToString()
                    TxtChlOthDesc.Text = StructAss.dr("OTHDESC").ToString()
                Catch
                End Try

                ' Counts Rule 6 entries of this kind for the chosen month, where the month is the
                ' combo index plus one: the first item is month 1, and no selection gives 0. If
                ' any exist, these boxes become read-only.
                UseRule63 = False
                If Val(GetValue(StructAss.con, "SELECT COUNT(*) FROM RULE6CHL WHERE ENTFLG = " & FrmRule6Chl.RULE63 & " AND [MONTH] = " & CmbMonQtr.SelectedIndex + 1, True)) > 0 Then UseRule63 = True
                TxtChlTxR63.ReadOnly = UseRule63
                TxtChlEduR63.ReadOnly = UseRule63
                TxtChlSheR63.ReadOnly = UseRule63
                ' The KCC box is locked together with the other Rule 6(3) boxes.
                TxtChlKCCR63.ReadOnly = UseRule63

                ' The flag is reset before each check. Without the reset, a True from the previous
                ' check would carry over and lock these boxes wrongly.
                UseRule63 = False
                If Val(GetValue(StructAss.con, "SELECT COUNT(*) FROM RULE6CHL WHERE ENTFLG = " & FrmRule6Chl.RULE64A & " AND [MONTH] = " & CmbMonQtr.SelectedIndex + 1, True)) > 0 Then UseRule63 = True
                TxtChlTxR64a.ReadOnly = UseRule63
                TxtChlEduR64a.ReadOnly = UseRule63
                TxtChlSheR64a.ReadOnly = UseRule63
                TxtChlKCCR64a.ReadOnly = UseRule63

                UseRule63 = False
                ' The Rule 6(4C) group has no KCC box, so only three boxes are locked.
                If Val(GetValue(StructAss.con, "SELECT COUNT(*) FROM RULE6CHL WHERE ENTFLG = " & FrmRule6Chl.RULE64C & " AND [MONTH] = " & CmbMonQtr.SelectedIndex + 1, True)) > 0 Then UseRule63 = True
                TxtChlTxR64c.ReadOnly = UseRule63
                TxtChlEduR64c.ReadOnly = UseRule63
                TxtChlSheR64c.ReadOnly = UseRule63


                ' These columns are read after the read-only checks. Like the other groups, a
                ' missing or unreadable column here ends only this group.
                Try

                    TxtChlStLTU.Text = StructAss.dr("LTUST").ToString()
                    TxtChlEduLTU.Text = StructAss.dr("LTUEC").ToString()
                    TxtChlSheLTU.Text = StructAss.dr("LTUSHE").ToString()

                    TxtChlStICgd.Text = StructAss.dr("INCGST").ToString()
                    TxtChlEduICgd.Text = StructAss.dr("INCGEC").ToString()
                    TxtChlSheICgd.Text = StructAss.dr("INCGSHE").ToString()

                    TxtChlSTOthAmt.Text = StructAss.dr("OTHPAIDST").ToString()
                    TxtChlEduOthAmt.Text = StructAss.dr("OTHPAIDEC").ToString()
                    TxtChlSHEOthAmt.Text = StructAss.dr("OTHPAIDSHE").ToString()

                    TxtChlDutyAmt.Text = StructAss.dr("DUTYAMT").ToString()
                    TxtChlTxCVatEC.Text = StructAss.dr("TAXCREDEC").ToString()
                    TxtChlTxCVatSHE.Text = StructAss.dr("TAXCREDSC").ToString()

                    TxtChlStR63.Text = StructAss.dr("R63STCR").ToString()
                    TxtOCRDESC.Text = StructAss.dr("OCRDESC").ToString()
                Catch

                End Try
                'CC Details
                Try
                    TxtChlCCCash.Text = StructAss.dr("CCPAID").ToString()
                    TxtChlCCAdjPay.Text = StructAss.dr("CCADVTAX").ToString()
                    TxtChlCCR63.Text = StructAss.dr("CC63").ToString()
                    TxtChlCCR64a.Text = StructAss.dr("CC63A").ToString()
                    TxtChlCCBkAdj.Text = StructAss.dr("CCBYBOOK").ToString()
                    TxtChlIntCC.Text = StructAss.dr("INTPAIDCC").ToString()
                    TxtChlPenltCC.Text = StructAss.dr("CCPENALTY").ToString()

                Catch ex As Exception
                End Try

                'KCC Details
                Try
                    TxtChlKCCCash.Text = StructAss.dr("KCCPAID").ToString()
                    TxtChlKCCCVat.Text = StructAss.dr("KCCCRED").ToString()
                    TxtChlKCCAdjPay.Text = StructAss.dr("KCCADVTAX").ToString()
                    TxtChlKCCR63.Text = StructAss.dr("KCC63").ToString()
                    TxtChlKCCR64a.Text = StructAss.dr("KCC63A").ToString()
                    TxtChlKCCBkAdj.Text = StructAss.dr("KCCBYBOOK").ToString()
                    TxtChlIntKCC.Text = StructAss.dr("KCCINTPAID").ToString()
                    TxtChlPenltKCC.Text = StructAss.dr("KCCPENALTY").ToString()

                Catch
                End Try
            End If
            ' Runs whether or not a record was found, releasing the command and reader that
            ' ShowRec opened.
            DisposeCmd(StructAss.cmd, StructAss.dr, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Asks for confirmation with No as the default button, so pressing Enter does not delete.
    ''' Focus returns to the grid in every case.
    ''' </summary>
    Private Sub BtnRem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRem.Click
        If DGrdLst.Rows.Count > 0 Then

            If MsgBox("Would you like to remove Challan Details ?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) = MsgBoxResult.Yes Then
                ' The TABID cell goes through Val, so the text joined into the DELETE statement is
                ' always a number. A blank cell gives 0.
                DBQuery(StructAss.con, "DELETE * FROM CHAL WHERE TABID = " & Val(Convert.ToString(DGrdLst.CurrentRow.Cells("TABID").Value)), True)
                ' Removes the row from the grid only after the delete has run, so the grid matches
                ' the table. The next call then refreshes the modify, remove and print buttons for
                ' the new row count.
                DGrdLst.Rows.Remove(DGrdLst.CurrentRow)
                SetContr4Grid(DGrdLst, BtnMod, BtnRem, BtnPrnt, True, Nothing)
            End If
        End If
        DGrdLst.Focus()
    End Sub

    ''' <summary>
    ''' Hides the grid panel and unlocks month selection, so another month or quarter can be picked
    ''' before records are listed again.
    ''' </summary>
    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        PnlDGrd.Visible = False
        PnlMonSel.Enabled = True
        CmbMonQtr.Focus()
    End Sub
End Class
