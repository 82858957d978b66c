' Saves, prints and navigates the entry screen whose layout depends on FormFlag, and keeps
' dependent inputs enabled only when their check boxes call for them. Saving looks up the row's
' TABID through GetTabId, using AddFlg and the grid, then updates either ASTR1 or FORMST with the
' control values. It then reloads the grid, reselects a newly added ST row, and hands off to the
' back handler. Back, print and the other-details button all read or switch the same panels
' (PnlEntr, PnlDGrd, PnlFSTEnt, PnlST5OthDet) and the shared FormFlag.
Partial Public Class FrmASTR1
    Inherits System.Windows.Forms.Form

    Public ReadOnly FORMST4 = 4

    Friend WithEvents PnlFSTEnt As System.Windows.Forms.Panel
    Friend WithEvents BtnSTOthDet As System.Windows.Forms.Button
    Friend WithEvents Label27 As System.Windows.Forms.Label

    ''' <summary>
    ''' Doubles each single quote so text can sit inside a quoted SQL literal, e.g. O'Neil becomes
    ''' O''Neil; every free-text field in the UPDATE statements passes through here.
    ''' </summary>
    Private Function SqlText(ByVal Value As String) As String
        Return Replace(Value, "'", "''")
    End Function

    Private Sub BtnSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnSave.Click
        ' Stays in scope after the first Select so the ST branch below can find the saved row in
        ' the refreshed grid by this id.
        Dim TabId As Integer = 0
        Select Case FormFlag
            Case FORMASTR1, FORMASTR2
                TabId = GetTabId(AddFlg, StructAss.con, "ASTR1", DGrdLst)        'Getting Table ID value to eidt the record

                ' Numeric amounts are joined unquoted from each control's Value, and dates are
                ' quoted strings from SetDateInSaveFormat; only the text columns are escaped.
                DBQuery(StructAss.con, "UPDATE ASTR1 SET " _
                        & "[FLAG] = " & FormFlag & "," _
                        & "[ADDRCOMS] = '" & SqlText(TxtADDRCOMS.Text.Trim) & "'," _
                        & "[SERVCNM] = '" & SqlText(TxtSERVCNM.Text) & "'," _
                        & "[SERVCNTR] = '" & SqlText(TxtSERVCNTR.Text) & "'," _
                        & "[STAXAMT] = " & TxtSTaxAmt.Value & "," _
                        & "[ECESAMT] = " & TxtECESAMT.Value & "," _
                        & "[DUTYAMT] = " & TxtDUTYAMT.Value & "," _
                        & "[RECPTDET] = '" & SqlText(TxtRECPTDET.Text) & "'," _
                        & "[DOCENCL] = '" & SqlText(TxtDocEncl.Text) & "'," _
                        & "[DTCLAIM] = '" & DtClaim.SetDateInSaveFormat & "'," _
                        & "[PERMCNO] = '" & SqlText(TxtPERMCNO.Text) & "'," _
                        & "[PERMCDT] = '" & DtPerm.SetDateInSaveFormat & "'," _
                        & "[WRKNNO] = '" & SqlText(TxtWRKNNO.Text) & "'," _
                        & "[WRKNDT] = '" & DtWork.SetDateInSaveFormat & "'," _
                        & "[PLACE] = '" & SqlText(TxtPlace.Text) _
                        & "' WHERE TABID = " & TabId, True)
            Case Else                                       'For Form ST
                ' Any FormFlag other than the two ASTR values lands here, so every ST variant
                ' shares the FORMST table and one id lookup.
                TabId = GetTabId(AddFlg, StructAss.con, "FORMST", DGrdLst)
                ' Check boxes are stored as the single characters Y or N through IIf.
                DBQuery(StructAss.con, "UPDATE FORMST SET " _
                          & "[FLAG] = " & FormFlag & "," _
                          & "[OBJCTNO] = '" & SqlText(TxtOBJCTNO.Text.Trim) & "'," _
                          & "[OBJCTYR] = '" & SqlText(TxtOBJCTYR.Text.Trim) & "'," _
                          & "[APLNO] = '" & SqlText(TxtAplNo.Text.Trim) & "'," _
                          & "[APLYR] = '" & SqlText(TxtAplYr.Text.Trim) & "'," _
                          & "[DESGADR] = '" & SqlText(TxtDesgAdr.Text.Trim) & "'," _
                          & "[DTCOMM] = '" & DtComm.SetDateInSaveFormat & "'," _
                          & "[NTCADDR] = '" & SqlText(TxtNotcAddr.Text.Trim) & "'," _
                          & "[DISPFROM] = '" & SqlText(TxtDispFrom.Text.Trim) & "'," _
                          & "[DISPTO] = '" & SqlText(TxtDispTo.Text.Trim) & "'," _
                          & "[STAXAMT] = " & TxtSTaxAmt1.Value & "," _
                          & "[RFNDAMT] = " & TxtRfndAmt.Value & "," _
                          & "[INTRAMT] = " & TxtIntAmt.Value & "," _
                          & "[PNLTAMT] = " & TxtPnltAmt.Value & "," _
                          & "[TXABLEAMT] = " & TxtVlTxSrvAmt.Value & "," _
                          & "[ISSTXDEP] = '" & IIf(ChkSTxAmtDep.Checked, "Y", "N") & "'," _
                          & "[ISHRDPRS] = '" & IIf(ChkHpersn.Checked, "Y", "N") & "'," _
                          & "[RELFCAMT] = " & TxtRelfClm.Value & "," _
                          & "[GRNDAPL] = '" & SqlText(TxtGrndApl.Text.Trim) & "'," _
                          & "[NODTORD] = '" & SqlText(TxtNODTORD.Text.Trim) & "'," _
                          & "[COMMSTATE] = '" & SqlText(TxtCOMMSTATE.Text.Trim) & "'," _
                          & "[DESGADRAUT] = '" & SqlText(TxtDESGADRAUT.Text.Trim) & "'," _
                          & "[RSPADDR] = '" & SqlText(TxtRSPADDR.Text.Trim) & "'," _
                          & "[ISDECORD] = '" & IIf(ChkISDECORD.Checked, "Y", "N") & "'," _
                          & "[PLACE] = '" & SqlText(TxtPlace1.Text.Trim) & "'" _
                          & " WHERE TABID = " & TabId, True)

                ' A second UPDATE on the same TABID writes the fields from the other-details
                ' panel; both statements always run, whichever panel was showing when Save was
                ' pressed.
                DBQuery(StructAss.con, "UPDATE FORMST SET " _
                          & "[APPLANT] = '" & SqlText(TxtApplant.Text.Trim) & "'," _
                          & "[RESPND] = '" & SqlText(TxtRespnd.Text.Trim) & "'," _
                          & "[MORECOMNM] = '" & SqlText(TxtMoreComNm.Text.Trim) & "'," _
                          & "[NEGSRVNM] = '" & SqlText(TxtNegSrvNm.Text.Trim) & "'," _
                          & "[ISSTAXDEP] = '" & IIf(ChkStaxDep.Checked, "Y", "N") & "'," _
                          & "[STAXDEP] = " & TxtSTaxDep.Value & "," _
                          & "[INTRDEP] = " & TxtIntrDep.Value & "," _
                          & "[PENLTYDEP] = " & TxtPenltyDep.Value & "," _
                          & "[ISDISPN] = '" & IIf(ChkDispns.Checked, "Y", "N") & "'," _
                          & "[ISEXCSPNLT] = '" & IIf(ChkExcsPnlt.Checked, "Y", "N") & "'," _
                          & "[ISCDUTYPNLT] = '" & IIf(ChkCDutyPnlt.Checked, "Y", "N") & "'," _
                          & "[PRIOR1] = '" & SqlText(CboPrior1.Text) & "'," _
                          & "[PRIOR2] = '" & SqlText(CboPrior2.Text) & "'," _
                          & "[EXCISECD] = '" & SqlText(TxtExciseCd.Text.Trim) & "'," _
                          & "[IMPEXPDET] = '" & SqlText(TxtImpExpDet.Text.Trim) & "'," _
                          & "[ISORDAPL]='" & IIf(ChkOrdApl.Checked, "Y", "N") & "'," _
                          & "[NOORDINORG] = '" & SqlText(TxtNoOrdinOrg.Text.Trim) & "'," _
                          & "[ISRESPND] = '" & IIf(ChkRespnd.Checked, "Y", "N") & "'," _
                          & "[RESPDET] = '" & SqlText(TxtRespDet.Text.Trim) & "'" _
                          & " WHERE TABID = " & TabId, True)
        End Select
        ' The grid is reloaded before the search below, so a row just added is present when it is
        ' looked up.
        FillGrd()

        Select Case FormFlag
            Case FORMST4, FORMST5, FORMST6, FORMST7
                ' Only a save that followed an add moves the selection; AddFlg is cleared here so
                ' later saves of the same record do not repeat the search.
                If AddFlg = True Then
                    AddFlg = False
                    Dim i As Integer = 0
                    For i = 0 To DGrdLst.RowCount - 1
                        ' Rows are scanned in order and the first whose TABID equals the saved id
                        ' has its DGAPLNO cell selected; if none matches, the selection is left as
                        ' it was.
                        If DGrdLst.Item("TABID", i).Value = TabId Then
                            DGrdLst.Item("DGAPLNO", i).Selected = True
                            Exit For
                        End If
                    Next
                End If
        End Select
        ' Reuses the back logic, so a save made from the other-details panel returns to the main
        ' ST entry panel, while a save from the main entry panel returns to the grid.
        BtnBack_Click(sender, e)
    End Sub
    ''' <summary>
    ''' Back is two-level: it first closes the other-details panel and restores the main ST entry
    ''' panel and its button, and only a second press hides the entry panel and shows the grid.
    ''' </summary>
    Private Sub BtnBack_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnBack.Click
        If PnlST5OthDet.Visible = True Then
            Me.PnlST5OthDet.Visible = False
            Me.PnlFSTEnt.Visible = True
            Me.BtnSTOthDet.Visible = True
        Else
            PnlEntr.Visible = False
            PnlDGrd.Visible = True
            DGrdLst.Focus()
        End If

    End Sub
    ''' <summary>
    ''' Maps FormFlag to the report name that PrintOpt reads; a FormFlag not listed leaves
    ''' PrntRepFlg holding whatever value it had before.
    ''' </summary>
    Private Sub BtnPrnt_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnPrnt.Click
        Select Case FormFlag
            Case FORMASTR1
                PrntRepFlg = "FORMASTR1"
            Case FORMASTR2
                PrntRepFlg = "FORMASTR2"
            Case FORMST4
                PrntRepFlg = "FORMST4"
            Case FORMST5
                PrntRepFlg = "FORMST5"
            Case FORMST6
                PrntRepFlg = "FORMST6"
            Case FORMST7
                PrntRepFlg = "FORMST7"
        End Select
        PrintOpt.Show()
    End Sub
    Private Sub ChkHpersn_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles ChkHpersn.KeyDown
        ' Passes the key to the shared ContKyDwn routine, as the other entry controls do.
        ContKyDwn(sender, e)
    End Sub
    ''' <summary>
    ''' Swaps the main ST entry panel for the other-details panel and hides its own button so it
    ''' cannot be pressed twice; BringToFront keeps the panel above the overlapping entry panel.
    ''' </summary>
    Private Sub BtnSTOthDet_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnSTOthDet.Click
        Me.PnlFSTEnt.Visible = False
        Me.PnlST5OthDet.BringToFront()
        Me.PnlST5OthDet.Visible = True
        Me.BtnSTOthDet.Visible = False
        Me.TxtApplant.Focus()
    End Sub
    Private Sub ChkStaxDep_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ChkStaxDep.CheckedChanged
        ' FORMST6 and FORMST7 always take this branch, so their deposit boxes stay enabled even
        ' when unchecked; only other forms with the box cleared reach the Else part.
        If ChkStaxDep.Checked = True Or FormFlag = FORMST6 Or FormFlag = FORMST7 Then
            TxtSTaxDep.Enabled = True
            TxtIntrDep.Enabled = True
            TxtPenltyDep.Enabled = True
            ' For FORMST5, ticking deposit disables the dispensing check, and the Else branch
            ' enables it again once the box is cleared.
            If FormFlag = FORMST5 Then
                ChkDispns.Enabled = False
            ElseIf FormFlag = FORMST6 Then
                ' For FORMST6 the same controls are relabelled: checked gives Penalty, hides
                ' ChkDispns and asks about dispensing with deposit; unchecked gives Refund, shows
                ' ChkDispns and asks about staying the order.
                If ChkStaxDep.Checked = True Then
                    Label27.Text = "Penalty"
                    ChkDispns.Visible = False
                    ChkExcsPnlt.Text = "If not deposited, Whether any application for dispensing with such deposit has been made ?"
                Else
                    Label27.Text = "Refund"
                    ChkDispns.Visible = True
                    ChkExcsPnlt.Text = "Whether an application for staying the operation of the order appealed against has been made ?"
                End If
            End If
        Else
            TxtSTaxDep.Enabled = False
            TxtIntrDep.Enabled = False
            TxtPenltyDep.Enabled = False
            ChkDispns.Enabled = True
        End If
    End Sub
    Private Sub ChkRespnd_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ChkRespnd.CheckedChanged
        ' Only FORMST5 ties the response details box to ChkRespnd; on every other form it stays
        ' enabled whatever the check state.
        If FormFlag = FORMST5 Then
            If ChkRespnd.Checked = True Then
                TxtRespDet.Enabled = True
            Else
                TxtRespDet.Enabled = False
            End If
        Else
            TxtRespDet.Enabled = True
        End If
    End Sub
    Private Sub ChkOrdApl_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ChkOrdApl.CheckedChanged
        ' TxtNoOrdinOrg follows ChkOrdApl on every form; when disabled, its existing text is still
        ' written to NOORDINORG on save.
        If ChkOrdApl.Checked = True Then
            TxtNoOrdinOrg.Enabled = True
        Else
            TxtNoOrdinOrg.Enabled = False
        End If
    End Sub
End Class
