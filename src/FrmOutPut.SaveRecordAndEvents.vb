' Saves one output-service entry to the OPUT table and handles this form's navigation,
' recalculation, notification-list and list-search events. SaveRecord gets a TABID from GetTabId,
' writes the form's boxes into that row with a chain of UPDATE statements, adds one group of
' columns for each row of the rate grid, and returns the id. Edits to amount boxes, grid cells,
' check boxes and radio buttons each lead to CalOPutDet, so the computed amounts follow every
' change. The invoice-detail buttons open FrmOPutEnt for the same TABID that SaveRecord will use,
' and the search handlers keep TxtChlSearch in step with the DGrdLst list.
Option Strict Off
Option Explicit On

Imports System.Data.OleDb
Imports Microsoft.Office.Interop

Partial Public Class FrmOutPut
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Each UPDATE below filters on the one TabId, so a failed id lookup leaves every statement
    ''' aimed at the wrong row or at none. Numbers are spliced in as the boxes hold them, and text
    ''' has each ' doubled, so O'Neil is written as 'O''Neil'.
    ''' </summary>
    Public Function SaveRecord() As Integer

        Dim taxpaid As String
        Dim TabId, i As Integer


        ' GetTabId is given AddFlg and the list grid. Its result is the key for every statement
        ' below and is also the function's return value.
        TabId = GetTabId(AddFlg, StructAss.con, "OPUT", DGrdLst)

        ' MONTH is stored 1-based, so the first item (index 0) is saved as 1. SERVTYPE is 2 when
        ' RdServRecpt is checked and 1 otherwise, and PREMID is always reset to 0.
        DBQuery(StructAss.con, "UPDATE OPUT SET [PREMID] = 0" & _
            ",[MONTH] = " & CmbMonQtr.SelectedIndex + 1 & _
            ",[SVAL] = " & TxtOTaxPaid.Value & _
            ",[SVAL5] = " & TxtOConsdr.Value & _
            ",[SVAL1] = " & TxtOExempt.Value & _
            ",[SVAL2] = " & TxtOExport.Value & _
            ",[SVAL4] = " & TxtOPureAgnt.Value & _
            ",[SVAL3] = " & TxtOGrsBlAmt.Value & "," & _
            "[SVABT] = " & TxtOAbtRt2.Value & _
            ",[SVALABT] = " & TxtOAbtAmt2.Value & _
            ",[SVALNET] = " & TxtOBTaxbAmt.Value & "," & _
            "[SERVTYPE] = " & IIf(RdServRecpt.Checked = True, 2, 1) & _
            ",[SERV] = " & GetSetComboId(CmbOServLst.Text, True, 0) & "," & _
            "[TAXSERV] = " & TxtOServTot.Value & _
            ",[ABATEM] = " & TxtOAbtRt1.Value & _
            ",[ABVAL] = " & TxtOAbtAmt1.Value & _
            ",[NETRCV] = " & TxtOSTaxbAmt.Value & "," & _
            "[STPAY] = " & TxtOSTax.Value & _
            ",[TCESS] = " & TxtOEducCess.Value & _
            ",[HSECess] = " & TxtOSHECess.Value & _
            ",[TPAY] = " & TxtOServTotPayb.Value & "," & _
            "[N1] = '" & Replace(TxtOAbtNotifNo.Text, "'", "''") & "'," & _
            "[N3] = '" & Replace(TxtOPrvOrdNo.Text, "'", "''") & "'" & _
            ",[TADJ] = " & TxtOSTxAdjAmt.Value & _
            ",[IVAL] = " & TxtOIntAmt.Value & _
            ",[ABATEYN] = " & IIf(ChkAbtApl.Checked = True, 1, 0) & _
            ",[COMPNSCHM] = " & IIf(ChkCompSchm.Checked = True, 1, 0) & _
            " WHERE TABID = " & TabId, True)


        DBQuery(StructAss.con, "UPDATE OPUT SET [N2] = '" & Replace(CboOExmpNotifNo1.Text, "'", "''") & "'" & _
            ",[EXMNOTIF2] = '" & Replace(CboOExmpNotifNo2.Text, "'", "''") & "'" & _
            ",[EXMNOTIF3] = '" & Replace(CboOExmpNotifNo3.Text, "'", "''") & "'" & _
            " WHERE TABID = " & TabId, True)

        DBQuery(StructAss.con, "UPDATE OPUT SET [CESS] = " & TxtCess.Value & _
                " WHERE TABID = " & TabId, False)

        i = 0

        ' When the grid has exactly TotSpcRateRec rows, its first row holds the special rates and
        ' goes to the *SPC and *SPCI columns. i is then moved to 1 so the loop below does not
        ' write that row again.
        If DGrdOpPercDet.Rows.Count = TotSpcRateRec Then

            DBQuery(StructAss.con, "UPDATE OPUT SET [RSPC] = " & Val(DGrdOpPercDet.Rows(i).Cells("OpProv").Value) & _
                    ",[RASPC] = " & Val(DGrdOpPercDet.Rows(i).Cells("OpAdv").Value) & _
                    ",[RBSPC] = " & Val(DGrdOpPercDet.Rows(i).Cells("OpConsid").Value) & _
                    ",[RE1SPC] = " & Val(DGrdOpPercDet.Rows(i).Cells("OpExport").Value) & _
                    ",[RE2SPC] = " & Val(DGrdOpPercDet.Rows(i).Cells("OpExempt").Value) & _
                    ",[RE3SPC] = " & Val(DGrdOpPercDet.Rows(i).Cells("OpPAgent").Value) & _
                    " WHERE TABID = " & TabId, True)

            DBQuery(StructAss.con, "UPDATE OPUT SET [RSPCI] = " & Val(DGrdOpPercDet.Rows(i).Cells("OpProvI").Value) & _
                    ",[RASPCI] = " & Val(DGrdOpPercDet.Rows(i).Cells("OpAdvI").Value) & _
                    ",[RBSPCI] = " & Val(DGrdOpPercDet.Rows(i).Cells("OpConsidI").Value) & _
                    ",[RE1SPCI] = " & Val(DGrdOpPercDet.Rows(i).Cells("OpExportI").Value) & _
                    ",[RE2SPCI] = " & Val(DGrdOpPercDet.Rows(i).Cells("OpExemptI").Value) & _
                    ",[RE3SPCI] = " & Val(DGrdOpPercDet.Rows(i).Cells("OpPAgentI").Value) & _
                    " WHERE TABID = " & TabId, True)

            DBQuery(StructAss.con, "UPDATE OPUT SET [RULE61SPC] = " & Val(DGrdOpPercDet.Rows(i).Cells("OpRule61").Value) & _
                        ",[PARTREVSSPC] = " & Val(DGrdOpPercDet.Rows(i).Cells("OpPReverse").Value) & _
                        ",[OTHDEDSPC] = " & Val(DGrdOpPercDet.Rows(i).Cells("OpOther").Value) & _
                        ",[RULE61SPCI] = " & Val(DGrdOpPercDet.Rows(i).Cells("OpRule61I").Value) & _
                        ",[PARTREVSSPCI] = " & Val(DGrdOpPercDet.Rows(i).Cells("OpPReverseI").Value) & _
                        ",[OTHDEDSPCI] = " & Val(DGrdOpPercDet.Rows(i).Cells("OpOtherI").Value) & _
                        " WHERE TABID = " & TabId, True)
            i += 1
        End If


        Do While i <= DGrdOpPercDet.Rows.Count - 1

            ' The suffix counts the ordinary rate rows from 1 either way. With TotSpcRateRec = 4
            ' and 4 rows, row 0 was the special row, so rows 1 and 2 get suffixes 1 and 2. With 3
            ' rows and no special row, rows 0 and 1 get 1 and 2.
            taxpaid = IIf(DGrdOpPercDet.Rows.Count <> TotSpcRateRec, i + 1, i)
            ' The last grid row, the totals row, always goes to the unsuffixed columns (RVAL,
            ' RAVAL and so on) whatever its index.
            If i = DGrdOpPercDet.Rows.Count - 1 Then

                taxpaid = ""
            End If

            DBQuery(StructAss.con, "UPDATE OPUT SET [RVAL" & taxpaid & "] = " & Val(DGrdOpPercDet.Rows(i).Cells("OpProv").Value) & _
                        ",[RAVAL" & taxpaid & "] = " & Val(DGrdOpPercDet.Rows(i).Cells("OpAdv").Value) & _
                        ",[RBVAL" & taxpaid & "] = " & Val(DGrdOpPercDet.Rows(i).Cells("OpConsid").Value) & _
                        ",[RE1VAL" & taxpaid & "] = " & Val(DGrdOpPercDet.Rows(i).Cells("OpExport").Value) & _
                        ",[RE2VAL" & taxpaid & "] = " & Val(DGrdOpPercDet.Rows(i).Cells("OpExempt").Value) & _
                        ",[RE3VAL" & taxpaid & "] = " & Val(DGrdOpPercDet.Rows(i).Cells("OpPAgent").Value) & _
                        " WHERE TABID = " & TabId, True)

            ' Each rate row also keeps the id of its rate in RATEID with the same suffix.
            DBQuery(StructAss.con, "UPDATE OPUT SET [RATEID" & taxpaid & "] = " & Val(DGrdOpPercDet.Rows(i).Cells("OpRateId").Value) & _
                        " WHERE TABID = " & TabId, True)

            DBQuery(StructAss.con, "UPDATE OPUT SET [RVAL" & taxpaid & "I] = " & Val(DGrdOpPercDet.Rows(i).Cells("OpProvI").Value) & _
                        ",[RAVAL" & taxpaid & "I] = " & Val(DGrdOpPercDet.Rows(i).Cells("OpAdvI").Value) & _
                        ",[RBVAL" & taxpaid & "I] = " & Val(DGrdOpPercDet.Rows(i).Cells("OpConsidI").Value) & _
                        ",[RE1VAL" & taxpaid & "I] = " & Val(DGrdOpPercDet.Rows(i).Cells("OpExportI").Value) & _
                        ",[RE2VAL" & taxpaid & "I] = " & Val(DGrdOpPercDet.Rows(i).Cells("OpExemptI").Value) & _
                        ",[RE3VAL" & taxpaid & "I] = " & Val(DGrdOpPercDet.Rows(i).Cells("OpPAgentI").Value) & _
                        " WHERE TABID = " & TabId, True)

            ' WOBILL values exist only in these suffixed columns. The special-rate row above has
            ' no WOBILL column.
            DBQuery(StructAss.con, "UPDATE OPUT SET [RULE61VAL" & taxpaid & "] = " & Val(DGrdOpPercDet.Rows(i).Cells("OpRule61").Value) & _
                       ",[WOBILLVAL" & taxpaid & "] = " & Val(DGrdOpPercDet.Rows(i).Cells("OpWOBILL").Value) & _
                       ",[PARTREVSVAL" & taxpaid & "] = " & Val(DGrdOpPercDet.Rows(i).Cells("OpPReverse").Value) & _
                       ",[OTHDEDVAL" & taxpaid & "] = " & Val(DGrdOpPercDet.Rows(i).Cells("OpOther").Value) & _
                       ",[RULE61VAL" & taxpaid & "I] = " & Val(DGrdOpPercDet.Rows(i).Cells("OpRule61I").Value) & _
                       ",[WOBILLVAL" & taxpaid & "I] = " & Val(DGrdOpPercDet.Rows(i).Cells("OpWOBILLI").Value) & _
                       ",[PARTREVSVAL" & taxpaid & "I] = " & Val(DGrdOpPercDet.Rows(i).Cells("OpPReverseI").Value) & _
                       ",[OTHDEDVAL" & taxpaid & "I] = " & Val(DGrdOpPercDet.Rows(i).Cells("OpOtherI").Value) & _
                       " WHERE TABID = " & TabId, True)
            i = i + 1

        Loop
        ' TAXES is written again by the next statement, which stores 1 for tax-inclusive and 2
        ' otherwise. That later value is the one left in the row.
        DBQuery(StructAss.con, "UPDATE OPUT SET [TAXES] = " & IIf(RdInclTax.Checked = True, 1, 0) & _
                " WHERE TABID = " & TabId, True)

        ' LSTAXRAT1 takes the rate box only while ChkServPrvdPart is checked. LSTAX2 and LSTAXRAT2
        ' are always set to 0, and PAODATE is stored as a quoted string in the date box's save
        ' format.
        DBQuery(StructAss.con, "UPDATE OPUT SET [NSRNO1] = '" & Replace(CboNSerNo1.Text, "'", "''") & "'" & _
                ",[NSRNO2] = '" & Replace(CboNSerNo2.Text, "'", "''") & "'" & _
                ",[NSRNO3] = '" & Replace(CboNSerNo3.Text, "'", "''") & "'" & _
                ",[ABATNTNO] = '" & Replace(CboOAbatNotifNo1.Text, "'", "''") & "'" & _
                ",[TAXES] = " & IIf(RdInclTax.Checked = True, 1, 2) & _
                ",[LSTAX1] = " & IIf(ChkServPrvdPart.Checked = True, 1, 0) & _
                ",[LSTAX2] = 0" & _
                ",[LSTAXRAT1] = " & IIf(ChkServPrvdPart.Checked = True, TxtServPrvdSRate.Value, 0) & _
                ",[LSTAXRAT2] = 0" & _
                ",[OTHDESC] = '" & Replace(TxtCVOthDesc.Text.Trim, "'", "''") & "'" & _
                ",[RDCESS] = " & TxtORDCess.Value & _
                ",[PAODATE] = '" & TxtPAODate.SetDateInSaveFormat & "'" & _
                " WHERE TABID = " & TabId, True)


        ' REVOPT is 1 when RdRevCh1 is checked and 0 for any other choice.
        DBQuery(StructAss.con, "UPDATE OPUT SET [KCCESS] = " & txtKCCVal.Value & _
              ",REVOPT = " & IIf(RdRevCh1.Checked = True, 1, 0) & _
              ",REVDED = " & TxtRevDed.Value & _
              " WHERE TABID = " & TabId, False)

        Return TabId

    End Function
    Private Sub BtnBack_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnBack.Click
        ' Back steps one panel at a time. From the tax-charged panel it returns to the
        ' service-detail panel, and from the service-detail panel it returns to the record list.
        If PnlOTaxChrgd.Visible Then
            PnlOTaxChrgd.Visible = False
            PnlOServDet.Visible = True
            TxtOAbtNotifNo.Focus()
        Else
            PnlEntr.Visible = False
            PnlDGrd.Visible = True
            DGrdLst.Focus()
        End If
        ' Both branches go back to a panel before the tax-charged one, so the save button's
        ' caption returns to Next.
        BtnSave.Text = "F10. &Next"
    End Sub

    Private Sub DGrdOpPercDet_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGrdOpPercDet.CellEndEdit

        ' The edited cell is rounded to a whole number before the totals are recalculated.
        ' Math.Round rounds halves to even, so 12.6 becomes 13, 2.5 becomes 2 and 3.5 becomes 4.
        DGrdOpPercDet.CurrentCell.Value = Math.Round(Val(DGrdOpPercDet.CurrentCell.Value), 0)
        CalOPutDet()
        If DGrdOpPercDet.Focused Then
            ' Rows.Count - 2 is the last data row above the totals row. Finishing a cell there
            ' moves entry on instead of dropping into the totals.
            If DGrdOpPercDet.CurrentRow.Index = DGrdOpPercDet.Rows.Count - 2 Then
                ' SendKeys only queues the keys, so the column test below still sees the cell just
                ' edited. In the OpPAgent column entry leaves the grid for the abatement rate; in
                ' any other column Tab then PageUp move right and back up the grid.
                SendKeys.Send("{Tab}")
                If DGrdOpPercDet.CurrentCell.ColumnIndex <> DGrdOpPercDet.Columns("OpPAgent").Index Then
                    SendKeys.Send("{PGUP}")
                Else
                    TxtOAbtRt1.Focus()

                End If
            End If
        End If

    End Sub

    Private Sub TxtOAbtAmt1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtOSTxAdjAmt.LostFocus, TxtOEducCess.LostFocus, TxtOSHECess.LostFocus, TxtOServTotPayb.LostFocus, TxtOAbtAmt2.LostFocus, TxtOBTaxbAmt.LostFocus, TxtOTaxPaid.LostFocus, TxtOAbtRt2.LostFocus, TxtOExempt.LostFocus, TxtOConsdr.LostFocus, TxtOExport.LostFocus, TxtOPureAgnt.LostFocus, TxtORDCess.LostFocus, TxtOGrsBlAmt.LostFocus, TxtOServTot.LostFocus, TxtOAbtRt1.LostFocus, TxtOAbtAmt1.LostFocus, TxtOIntAmt.LostFocus, TxtOSTaxbAmt.LostFocus, TxtOSTax.LostFocus, txtKCCVal.LostFocus

        ' Any listed amount box losing focus recalculates the whole output detail, so derived
        ' boxes follow a manual change.
        CalOPutDet()

    End Sub


    Private Sub RdServPrvd_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles RdServPrvd.GotFocus, RdServRecpt.GotFocus
        ' Only the radio button that has focus is shaded. Both are cleared first, and sender is
        ' set late-bound under Option Strict Off.
        Me.RdServPrvd.BackColor = Color.Transparent
        Me.RdServRecpt.BackColor = Color.Transparent
        sender.BackColor = Color.WhiteSmoke
    End Sub

    Private Sub RdServPrvd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RdServPrvd.KeyDown, RdServRecpt.KeyDown, ChkAbtApl.KeyDown, ChkCompSchm.KeyDown, CmbMonQtr.KeyDown, CmbOServLst.KeyDown, RdExclTax.KeyDown, RdInclTax.KeyDown, TxtOAbtNotifNo.KeyDown, CboNSerNo1.KeyDown, CboNSerNo2.KeyDown, CboNSerNo3.KeyDown, CboOAbatNotifNo1.KeyDown, ChkServPrvdPart.KeyDown, CboOExmpNotifNo1.KeyDown, CboOExmpNotifNo2.KeyDown, CboOExmpNotifNo3.KeyDown
        ' All listed selectors share ContKyDwn for their key handling.
        ContKyDwn(sender, e)
    End Sub

    ''' <summary>
    ''' Invoice-wise entry of this month and service: FrmOPutEnt lists the invoices filed under this entry's TABID (the one
    ''' SaveRecord will take for a new entry) and, when closed, writes their totals into DGrdOpPercDet and enables this form.
    ''' </summary>
    Private Sub BtnOputDet_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOputDet.Click, BtnRevCharg.Click
        ' Input here is blocked while FrmOPutEnt is open, because it writes its totals back into
        ' this form's grid.
        Me.Enabled = False
        FrmOPutEnt.IsReverseCharge = sender Is BtnRevCharg
        ' When modifying, the current row of DGrdLst must be the record being edited. A new entry
        ' gets the next OPUT id before any row for it exists.
        FrmOPutEnt.OPTabId = If(AddFlg, GetNextId(StructAss.con, "OPUT"), DGrdLst.CurrentRow.Cells("TABID").Value)
        FrmOPutEnt.Show()
    End Sub

    Private Sub btnRHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRHelp.Click
        ' Shows help text only and changes nothing on the form.
        MsgBox("Under partial reverse charge the other person pays tax on the share given after '@' (in %)." & vbCrLf & _
               "Total Value : P.Reverse holds the whole value; that share of it, after abatement, is taken off the taxable value (Reverse Charge Deduction)." & vbCrLf & _
               "Taxable Value : P.Reverse holds only your own taxable share, so nothing more is taken off.", MsgBoxStyle.Information, "Partial Reverse Charge")
    End Sub

    Private Sub BtnExmpNotif_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnExmpNotif.Click
        ' The notification library, where the exemption notifications are kept (FrmMain opens it the same way).
        FrmNotif.OptFlag = FrmNotif.NOTIFICATION
        FrmNotif.Show()
    End Sub

    Private Sub CboOExmpNotifNo1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboOExmpNotifNo1.GotFocus, CboOExmpNotifNo2.GotFocus, CboOExmpNotifNo3.GotFocus
        ' The exemption boxes fill with list kind 2, while the abatement box (see
        ' ChkAbtApl_CheckedChanged) uses kind 1.
        FillNotifList(sender, 2)
        sender.BackColor = Color.WhiteSmoke
    End Sub

    Private Sub CboOExmpNotifNo1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboOExmpNotifNo1.LostFocus, CboOExmpNotifNo2.LostFocus, CboOExmpNotifNo3.LostFocus
        sender.BackColor = Color.White
    End Sub

    ''' <summary>
    ''' The SrNo. box beside a notification lists that notification's serial numbers (pairs as in ShowRec).
    ''' </summary>
    Private Sub CboOAbatNotifNo1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboOAbatNotifNo1.Leave, CboOExmpNotifNo1.Leave, CboOExmpNotifNo2.Leave, CboOExmpNotifNo3.Leave
        ' Each notification box is paired with its serial-number box: abatement goes with
        ' TxtOAbtNotifNo and exemptions 1 to 3 go with CboNSerNo1 to CboNSerNo3. IIf evaluates
        ' every branch, but here each is only a control reference.
        SetNotifications(sender, IIf(sender Is CboOAbatNotifNo1, TxtOAbtNotifNo, IIf(sender Is CboOExmpNotifNo1, CboNSerNo1, IIf(sender Is CboOExmpNotifNo2, CboNSerNo2, CboNSerNo3))))
    End Sub

    Private Sub ChkAbtApl_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkAbtApl.CheckedChanged
        ' Abatement rate and notification are open only while abatement is claimed.
        TxtOAbtRt1.Enabled = ChkAbtApl.Checked : CboOAbatNotifNo1.Enabled = ChkAbtApl.Checked : TxtOAbtNotifNo.Enabled = ChkAbtApl.Checked
        ' Unchecking sets the rate to 0 before recalculating, so the totals are worked out with no
        ' abatement rate.
        If ChkAbtApl.Checked Then FillNotifList(CboOAbatNotifNo1, 1) Else TxtOAbtRt1.Text = 0
        CalOPutDet()
    End Sub

    Private Sub ChkCompSchm_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkCompSchm.CheckedChanged
        ' The composition scheme has rates of its own; FillCatgGrid reads this box.
        FillCatgGrid(GetSetComboId(CmbOServLst.Text, True))
        ' The recalculation runs after the grid has been refilled for the new rate set.
        CalOPutDet()
    End Sub

    Private Sub CmbOServLst_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbOServLst.SelectedIndexChanged
        ' A service picked for a new entry sets up its rate grid at once; when modifying, ShowRec fills the grid itself.
        If AddFlg And CmbOServLst.SelectedIndex >= 0 Then CmbOServLst_LostFocus(sender, e)
    End Sub

    ''' <summary>
    ''' A change of tax mode, of provider/recipient or of partial reverse charge re-sets the grid and works the tax out again.
    ''' </summary>
    Private Sub RdExclTax_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RdExclTax.CheckedChanged, RdInclTax.CheckedChanged, RdServRecpt.CheckedChanged, ChkServPrvdPart.CheckedChanged, RdRevCh1.CheckedChanged, RdRevCh2.CheckedChanged
        ' For a radio-button pair, CheckedChanged fires on both buttons when the choice switches.
        ' A change of tax mode or of RdRevCh1/RdRevCh2 therefore runs this handler twice. Only
        ' RdServRecpt is hooked for provider/recipient, so that change runs it once.
        ChkReversal()
        ChngColorColumn()
        ' The recalculation comes after the grid and its column colours are reset, so it works on
        ' the updated grid.
        CalOPutDet()
    End Sub

    Private Sub DGrdOpPercDet_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGrdOpPercDet.CellEnter
        ' BeginEdit(True) selects the cell's text, so typing replaces the old value instead of
        ' adding to it. Read-only cells and entry without grid focus are left alone.
        If DGrdOpPercDet.Focused AndAlso Not DGrdOpPercDet.Rows(e.RowIndex).Cells(e.ColumnIndex).ReadOnly Then DGrdOpPercDet.BeginEdit(True)
    End Sub

    Private Sub DGrdOpPercDet_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DGrdOpPercDet.KeyDown
        ' Enter on a cell not being edited moves on like Tab; from the totals row it leaves the grid for the abatement rate.
        If e.KeyCode = Keys.Enter And Not IsNothing(DGrdOpPercDet.CurrentRow) Then
            ' Marking the key handled stops the grid's own Enter behaviour of moving down a row.
            e.Handled = True
            If DGrdOpPercDet.CurrentRow.Index = DGrdOpPercDet.Rows.Count - 1 Then TxtOAbtRt1.Focus() Else SendKeys.Send("{TAB}")
        End If
    End Sub

#Region "SEARCH TEXT BOX AND DATAGRID"
    Private Sub DGrdLst_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGrdLst.CellEnter
        ' Entering a list cell hands the event to ClearSearchTB together with the search box.
        ClearSearchTB(e, TxtChlSearch, Nothing)
    End Sub

    Private Sub DGrdLst_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DGrdLst.KeyDown, TxtChlSearch.KeyDown
        Select Case e.KeyCode
            ' Row-moving keys clear the search text from either control.
            Case Keys.Up, Keys.Down, Keys.PageDown, Keys.PageUp
                TxtChlSearch.Text = ""
            Case Keys.Left, Keys.Right
                ' Left and Right clear the search only when they come from the grid, because in
                ' the search box they move the caret.
                If sender Is DGrdLst Then TxtChlSearch.Text = ""
        End Select
    End Sub

    Private Sub DGrdLst_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DGrdLst.KeyPress
        ' Characters typed on the list are passed to DGrdForSearch with the search box.
        DGrdForSearch(e.KeyChar, TxtChlSearch)
    End Sub

    Private Sub TxtChlSearch_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtChlSearch.TextChanged
        ' Every change of search text searches DGrdLst in column colindex.
        check4Search(DGrdLst, colindex, TxtChlSearch, False, False)
    End Sub
#End Region
End Class
