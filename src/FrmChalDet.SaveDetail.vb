' Saves the voucher currently shown on the form into the CHAL table and hands back the row id it
' wrote to. The id is resolved first from AddFlg and the grid, and every later UPDATE targets it,
' so that lookup must come before any write. After the writes, the grid may be refreshed, and a
' newly added row is located and selected. AddFlg is then cleared, and UpdtDBNullField runs on the
' table. Option Strict Off allows the late-bound comparison of grid cell values with the integer
' id.
Option Strict Off
Option Explicit On

Imports myNTOOL.ToolNameSpace
Partial Public Class FrmChalDet
    Inherits System.Windows.Forms.Form

#Region "SaveDetail"
    'Date of Creation       6-5-2008
    'Date of Modification   6-5-2008
    ''' <summary>
    ''' Writes the form's voucher fields into one CHAL row through a series of UPDATEs against the
    ''' same TABID, and returns that id. When FillFlag is True, the grid is reloaded afterwards. On
    ''' an add, the row carrying the id is selected.
    ''' </summary>
    Function SaveDetail(Optional ByVal FillFlag As Boolean = False) As Integer
        ' Row key shared by every UPDATE below and returned to the caller.
        Dim MyTabId As Integer
        Dim I As Integer

        ' GetTabId takes the add flag, connection, table name and grid. Whatever id it returns is
        ' the only link between the form and the row, since none of the statements below insert.
        MyTabId = GetTabId(AddFlg, StructAss.con, "CHAL", DGrdLst)

        ' Month and type store SelectedIndex + 1, so the first list item saves as 1 and no
        ' selection (-1) saves as 0. Text fields have single quotes doubled before being embedded.
        ' CASH keeps only the first character of the payment combo's text. In STCR and STPAID, +
        ' binds tighter than &, so the sums are computed before concatenation. For example, cash
        ' amounts 100, 2, 1, 0 and 0 store STPAID = 103. This first call passes True as DBQuery's
        ' last argument, and every later call passes False.
        DBQuery(StructAss.con, "UPDATE CHAL SET [PREMID] = 0" & _
                                ",[MONTH] = " & (CmbMonQtr.SelectedIndex + 1) & _
                                ",[SERV] = " & GetSetComboId(CmbChlServ.Text, True, 0) & "," & "[CTYPE] = " & (CmbChlType.SelectedIndex + 1) & _
                                ",[CHALNO] = '" & Replace(TxtChlNo.Text, "'", "''") & "'" & _
                                ",[CHALDATE] = '" & TxtChlDate.SetDateInSaveFormat & "'," & _
                                "[CASH] = '" & Mid(CmbPayCash.Text, 1, 1) & "'" & _
                                ",[CHEQNO] = '" & Replace(TxtChqNo.Text, "'", "''") & "'" & _
                                ",[BANKNAME] = '" & Replace(TxtBnkName.Text, "'", "''") & "'" & _
                                ",[TENDER] = '" & Replace(TxtTendrBy.Text, "'", "''") & "'," & _
                                "[DUEDT] = '" & TxtChlDueDt.SetDateInSaveFormat & "'," & _
                                "[ECESSCODE] = '" & Replace(TxtEduCode.Text, "'", "''") & "'," & _
                                "[COLRT] = " & GetSetComboId(CmbCollectr.Text, True, 0) & "" & _
                                ",[DIVSN] = " & GetSetComboId(CmbDiv.Text, True, 0) & "" & _
                                ",[RANGE] = " & GetSetComboId(CmbRange.Text, True, 0) & "" & _
                                ",[BANKS] = " & GetSetComboId(CmbChlBank.Text, True, 0) & "" & _
                                ",[FBANK] = " & GetSetComboId(CmbFclPnBank.Text, True, 0) & "" & _
                                "," & "[TAXPAID] = " & TxtChlTxCash.Value & "" & _
                                ",[TAXCRED] = " & TxtChlTxCVat.Value & "" & _
                                ",[ADVTAX] = " & TxtChlTxAdjPay.Value & "" & _
                                ",[ST63] = " & TxtChlTxR63.Value & "" & _
                                ",[ST63A] = " & TxtChlTxR64a.Value & "," & _
                                "[CESSPAID] = " & TxtChlEduCash.Value & "" & _
                                ",[CESSCRED] = " & TxtChlEduCVat.Value & "" & _
                                ",[ADVCESS] = " & TxtChlEduAdjPay.Value & "" & _
                                ",[EC63] = " & TxtChlEduR63.Value & "" & _
                                ",[EC63A] = " & TxtChlEduR64a.Value & "," & _
                                "[HSE] = " & TxtChlSheCash.Value & "" & _
                                ",[HSECRED] = " & TxtChlSheCVat.Value & "" & _
                                ",[ADVSHE] = " & TxtChlSheAdjPay.Value & "" & _
                                ",[HSE63] = " & TxtChlSheR63.Value & "" & _
                                ",[HSE63A] = " & TxtChlSheR64a.Value & "," & _
                                "[INTPAID] = " & TxtChlInt.Value & "" & _
                                ",[PENLAMT] = " & TxtChlPenlt.Value & "" & _
                                ",[SEC73] = " & TxtChl73A.Value & "" & _
                                ",[OTHPAID] = " & TxtChlOthAmt.Value & "," & _
                                "[STCR] = " & TxtChlTxCVat.Value + TxtChlEduCVat.Value + TxtChlSheCVat.Value + TxtChlKCCCVat.Value & "" & _
                                ",[STPAID] = " & TxtChlTxCash.Value + TxtChlEduCash.Value + TxtChlSheCash.Value + TxtChlCCCash.Value + TxtChlKCCCash.Value & "" & _
                                " WHERE TABID = " & MyTabId, True)


        ' Each following statement writes another group of columns to the same row, keyed only by
        ' MyTabId.
        DBQuery(StructAss.con, "UPDATE CHAL SET [CSRNO] = '" & Replace(TxtChlNo1.Text, "'", "''") & "',[BSRCODE] = '" & Replace(TxtBSRCd.Text, "'", "''") & "' " & _
                                "WHERE TABID = " & MyTabId, False)

        DBQuery(StructAss.con, "UPDATE CHAL SET [INTPAIDEC] = " & TxtChlIntECs.Value & "" & _
                                            ",[INTPAIDSHE] = " & TxtChlIntSHE.Value & " WHERE TABID = " & MyTabId, False)

        ' OTHDESC is trimmed before quote doubling, unlike the other text fields.
        DBQuery(StructAss.con, "UPDATE CHAL SET [ST63C] = " & TxtChlTxR64c.Value & "" & _
                                        ",[EDU63C] = " & TxtChlEduR64c.Value & "" & _
                                        ",[SHE63C] = " & TxtChlSheR64c.Value & "" & _
                                        ",[STBYBOOK] = " & TxtChlTxBkAdj.Value & "" & _
                                        ",[EDUBYBOOK] = " & TxtChlEduBkAdj.Value & "" & _
                                        ",[SHEBYBOOK] = " & TxtChlSheBkAdj.Value & "" & _
                                        ",[LATEFEE] = " & TxtChllatFee.Value & "" & _
                                        ",[OTHDESC] = '" & Replace(TxtChlOthDesc.Text.Trim, "'", "''") & "' " & _
                                        "WHERE TABID = " & MyTabId, False)

        ' Duty amount and the split figures go in one statement alongside the LTU and incentive
        ' columns.
        DBQuery(StructAss.con, "UPDATE CHAL SET [LTUST] = " & TxtChlStLTU.Value & "" & _
                                        ",[LTUEC] = " & TxtChlEduLTU.Value & "" & _
                                        ",[LTUSHE] = " & TxtChlSheLTU.Value & "" & _
                                        ", [INCGST] = " & TxtChlStICgd.Value & "" & _
                                        ",[INCGEC] = " & TxtChlEduICgd.Value & "" & _
                                        ",[INCGSHE] = " & TxtChlSheICgd.Value & _
                                        ", [OTHPAIDST] = " & TxtChlSTOthAmt.Value & "" & _
                                        ",[OTHPAIDEC] = " & TxtChlEduOthAmt.Value & "" & _
                                        ",[OTHPAIDSHE] = " & TxtChlSHEOthAmt.Value & "," & _
                                        "[DUTYAMT] = " & TxtChlDutyAmt.Value & _
                                        " WHERE TABID = " & MyTabId, False)

        ' Writes the split credit columns and the OCR description text for the row.
        DBQuery(StructAss.con, "UPDATE CHAL SET [TAXCREDEC] = " & TxtChlTxCVatEC.Value & "" & _
                                        ",[TAXCREDSC] = " & TxtChlTxCVatSHE.Value & "" & _
                                        ",[R63STCR] = " & TxtChlStR63.Value & "," & _
                                        "[OCRDESC] = '" & Replace(TxtOCRDESC.Text, "'", "''") & "' " & _
                                        "WHERE TABID = " & MyTabId, False)

        'OTHERS BEGIN HERE
        DBQuery(StructAss.con, "UPDATE CHAL SET [CCPAID] = " & TxtChlCCCash.Value & _
                                        ",CCADVTAX = " & TxtChlCCAdjPay.Value & _
                                        ",CC63 = " & TxtChlCCR63.Value & _
                                        ",CC63A = " & TxtChlCCR64a.Value & _
                                        ",CCBYBOOK = " & TxtChlCCBkAdj.Value & _
                                        ",INTPAIDCC = " & TxtChlIntCC.Value & _
                                        " WHERE TABID = " & MyTabId, False)

        ' The CC penalty is written on its own, after the other CC columns.
        DBQuery(StructAss.con, "UPDATE CHAL SET [CCPENALTY] = " & TxtChlPenltCC.Value & _
                               " WHERE TABID = " & MyTabId, False)

        ' Writes the KCC amounts. TxtChlKCCCash and TxtChlKCCCVat also feed STPAID and STCR above.
        DBQuery(StructAss.con, "UPDATE CHAL SET [KCCPAID] = " & TxtChlKCCCash.Value & _
                              ",[KCCCRED] = " & TxtChlKCCCVat.Value & _
                              ",KCCADVTAX = " & TxtChlKCCAdjPay.Value & _
                              ",KCC63 = " & TxtChlKCCR63.Value & _
                              ",KCC63A = " & TxtChlKCCR64a.Value & _
                              ",KCCBYBOOK = " & TxtChlKCCBkAdj.Value & _
                              ",KCCINTPAID = " & TxtChlIntKCC.Value & _
                              ",[KCCPENALTY] = " & TxtChlPenltKCC.Value & _
                              " WHERE TABID = " & MyTabId, False)

        ' The reload happens before the search below, so a freshly added row can be present in the
        ' grid when it is looked for.
        If FillFlag Then
            FillGrd()
        End If
        If AddFlg Then
            I = 0
            ' Linear scan over the grid rows. If no row matches, for example when FillFlag was
            ' False and the grid was not reloaded, nothing is selected.
            For I = 0 To DGrdLst.RowCount - 1
                ' The cell Value is an Object, and with Option Strict Off it is compared with the
                ' integer id by late binding.
                If DGrdLst.Item("TABID", I).Value = MyTabId Then
                    ' Selects the CHALNO cell of the matching row and stops at the first match.
                    DGrdLst.Item("CHALNO", I).Selected = True
                    Exit For
                End If
            Next
            ' Cleared whether or not a match was found, so the next save passes False to GetTabId.
            AddFlg = False
        End If
        ' Runs on every save, whatever FillFlag and AddFlg were, after all the column writes are
        ' done.
        UpdtDBNullField(StructAss.con, "CHAL")
        ' Callers receive the same id that every UPDATE above used.
        Return MyTabId
    End Function

#End Region

End Class
