' Loads one stored output-tax record into this form and lays out its rate grid, notification lists
' and which inputs are open. ShowRec reads the OPUT row for the row selected in DGrdLst and copies
' its fields into the controls. It then passes the still-open reader to FillCatgGrid, which builds
' one grid row per dated rate of the service category. Each row takes the amounts whose RATEIDn
' column matches its rate id, and the last row takes the totals. ShowRec derives TxtOServTotI from
' that last row, and SetNotifications rebuilds the serial-number lists from NOTIF; ChngColorColumn
' and ChkReversal key editability off RdInclTax and ChkServPrvdPart.
Imports System.Security.Permissions
Imports System.Data.OleDb
Imports System.Environment
Imports System.Runtime.InteropServices
Imports System.Drawing.Printing
Imports myNTOOL.imsTools

Partial Public Class FrmOutPut
    Inherits Form

#Region "User Functions"
    ''' <summary>
    ''' Fills DGrdOpPercDet with the dated rates of category CatgId; when Dr is given it must
    ''' already be positioned on an OPUT row, and the amounts are copied from its columns.
    ''' </summary>
    Sub FillCatgGrid(ByVal CatgId As Double, Optional ByVal Dr As OleDbDataReader = Nothing)

        ' With an id of zero or less, or with no rates found, the grid is left as it is, so
        ' callers that need an empty grid clear it first.
        If CatgId > 0 Then
            ' Each entry is indexed by position: 0 from-date, 1 to-date, 2 rate, 3 and 4 the two
            ' cess rates, 6 rate id, 7 cess, 8 KCC, and on the first entry 10 a flag read below.
            Dim CatgDtRateArr As ArrayList = Tool.GetCatgDateRateArr(CatgId, ChkCompSchm.Checked, SetDateInSaveFormat(TxtTDate.Text))
            If CatgDtRateArr.Count > 0 Then


                ' Rows come only from TotTaxRateRec; only the last row added gets the read-only
                ' cyan styling.
                DGrdOpPercDet.Rows.Clear()
                If DGrdOpPercDet.Rows.Count = 0 Then
                    DGrdOpPercDet.Rows.Add(TotTaxRateRec)
                    DGrdOpPercDet.Rows(DGrdOpPercDet.Rows.Count - 1).ReadOnly = True
                    DGrdOpPercDet.Rows(DGrdOpPercDet.Rows.Count - 1).DefaultCellStyle.BackColor = Color.Cyan
                    DGrdOpPercDet.Rows(DGrdOpPercDet.Rows.Count - 1).DefaultCellStyle.ForeColor = Color.DarkBlue
                    DGrdOpPercDet.Rows(DGrdOpPercDet.Rows.Count - 1).DefaultCellStyle.Font = New Font("ARIAL", 8 * DGCELLWIDTHRATIO, FontStyle.Regular, GraphicsUnit.Point, CType(1, Byte))
                End If
                Dim colName As String = ""
                Dim ColNo As Integer = 0
                ' Walks every grid row; entries in CatgDtRateArr are matched to rows by the same
                ' index.
                For indRowDGOpPercDet As Double = 0 To DGrdOpPercDet.Rows.Count - 1

                    DGrdOpPercDet.Rows(indRowDGOpPercDet).Cells("OpRate").Style.BackColor = Label5.BackColor
                    DGrdOpPercDet.Rows(indRowDGOpPercDet).Cells("OpRate").Style.Font = New Font("ARIAL", 8 * DGCELLWIDTHRATIO, FontStyle.Regular, GraphicsUnit.Point, CType(1, Byte))
                    ' Rows beyond the last rate entry get rate 0 and stay read-only.
                    If CatgDtRateArr.Count - 1 >= indRowDGOpPercDet Then
                        DGrdOpPercDet.Rows(indRowDGOpPercDet).Cells("OpRate").Value = CatgDtRateArr(indRowDGOpPercDet)(2) & "%"
                        ' Colour precedence is column 4, then 3, then 7, else the Label5 colour
                        ' set above. For example, an entry with 3 = 2 and 4 = 1 takes Label3's
                        ' colour.
                        If CatgDtRateArr(indRowDGOpPercDet)(4) > 0 Then
                            DGrdOpPercDet.Rows(indRowDGOpPercDet).Cells("OpRate").Style.BackColor = Label3.BackColor
                        ElseIf CatgDtRateArr(indRowDGOpPercDet)(3) > 0 Then
                            DGrdOpPercDet.Rows(indRowDGOpPercDet).Cells("OpRate").Style.BackColor = Label4.BackColor
                        ElseIf CatgDtRateArr(indRowDGOpPercDet)(7) > 0 Then
                            DGrdOpPercDet.Rows(indRowDGOpPercDet).Cells("OpRate").Style.BackColor = Label27.BackColor
                        End If

                        DGrdOpPercDet.Rows(indRowDGOpPercDet).Cells("OpEduRate").Value = CatgDtRateArr(indRowDGOpPercDet)(3) & "%"
                        DGrdOpPercDet.Rows(indRowDGOpPercDet).Cells("OpSheRate").Value = CatgDtRateArr(indRowDGOpPercDet)(4) & "%"
                        DGrdOpPercDet.Rows(indRowDGOpPercDet).Cells("OpCessRate").Value = CatgDtRateArr(indRowDGOpPercDet)(7) & "%"
                        DGrdOpPercDet.Rows(indRowDGOpPercDet).Cells("OpKCCRate").Value = CatgDtRateArr(indRowDGOpPercDet)(8) & "%"
                        DGrdOpPercDet.Rows(indRowDGOpPercDet).Cells("OpRateId").Value = CatgDtRateArr(indRowDGOpPercDet)(6)
                        DGrdOpPercDet.Rows(indRowDGOpPercDet).ReadOnly = False
                        DGrdOpPercDet.Rows(indRowDGOpPercDet).Cells("FromDate").Value = SetDateInShowFormat(CatgDtRateArr(indRowDGOpPercDet)(0))
                        DGrdOpPercDet.Rows(indRowDGOpPercDet).Cells("ToDate").Value = SetDateInShowFormat(CatgDtRateArr(indRowDGOpPercDet)(1))
                    Else
                        DGrdOpPercDet.Rows(indRowDGOpPercDet).Cells("OpRate").Value = 0
                        DGrdOpPercDet.Rows(indRowDGOpPercDet).ReadOnly = True
                    End If
                    ' Every amount cell is zeroed first, so rows that match no reader column, or
                    ' columns missing from the reader, end up showing 0.
                    DGrdOpPercDet.Rows(indRowDGOpPercDet).Cells("OpProv").Value = 0
                    DGrdOpPercDet.Rows(indRowDGOpPercDet).Cells("OpAdv").Value = 0
                    DGrdOpPercDet.Rows(indRowDGOpPercDet).Cells("OpConsid").Value = 0
                    DGrdOpPercDet.Rows(indRowDGOpPercDet).Cells("OpExport").Value = 0
                    DGrdOpPercDet.Rows(indRowDGOpPercDet).Cells("OpExempt").Value = 0
                    DGrdOpPercDet.Rows(indRowDGOpPercDet).Cells("OpPAgent").Value = 0
                    DGrdOpPercDet.Rows(indRowDGOpPercDet).Cells("OpRule61").Value = 0
                    DGrdOpPercDet.Rows(indRowDGOpPercDet).Cells("OpWOBILL").Value = 0
                    DGrdOpPercDet.Rows(indRowDGOpPercDet).Cells("OpPReverse").Value = 0
                    DGrdOpPercDet.Rows(indRowDGOpPercDet).Cells("OpOther").Value = 0

                    DGrdOpPercDet.Rows(indRowDGOpPercDet).Cells("OpProvI").Value = 0
                    DGrdOpPercDet.Rows(indRowDGOpPercDet).Cells("OpAdvI").Value = 0
                    DGrdOpPercDet.Rows(indRowDGOpPercDet).Cells("OpConsidI").Value = 0
                    DGrdOpPercDet.Rows(indRowDGOpPercDet).Cells("OpExportI").Value = 0
                    DGrdOpPercDet.Rows(indRowDGOpPercDet).Cells("OpExemptI").Value = 0
                    DGrdOpPercDet.Rows(indRowDGOpPercDet).Cells("OpPAgentI").Value = 0
                    DGrdOpPercDet.Rows(indRowDGOpPercDet).Cells("OpRule61I").Value = 0
                    DGrdOpPercDet.Rows(indRowDGOpPercDet).Cells("OpWOBILLI").Value = 0
                    DGrdOpPercDet.Rows(indRowDGOpPercDet).Cells("OpPReverseI").Value = 0
                    DGrdOpPercDet.Rows(indRowDGOpPercDet).Cells("OpOtherI").Value = 0

                    If Not IsNothing(Dr) Then
                        ' ColNo stays 0 when the row has no positive rate id, and reaches 9 when
                        ' none of RATEID1 to RATEID8 matches; either way the row only loads values
                        ' if one of the other two cases below holds.
                        ColNo = 0
                        If DGrdOpPercDet.Rows(indRowDGOpPercDet).Cells("OpRateId").Value > 0 Then
                            ColNo = 1
                            ' For example, a row with OpRateId 17 where RATEID3 = 17 stops at
                            ' ColNo 3, so colName becomes VAL3 and the row reads RVAL3, RAVAL3,
                            ' RBVAL3, RE1VAL3 and the others.
                            While ColNo <= 8
                                If DGrdOpPercDet.Rows(indRowDGOpPercDet).Cells("OpRateId").Value = Dr("RATEID" & ColNo) Then
                                    Exit While
                                End If
                                ColNo += 1
                            End While
                        End If
                        If (CatgDtRateArr(0)(10) And indRowDGOpPercDet = 0) Or (ColNo >= 1 And ColNo <= 8) Or (indRowDGOpPercDet = DGrdOpPercDet.Rows.Count - 1) Then

                            ' The first row uses the SPC columns when the flag on the first entry
                            ' is set, even if its rate id also matched.
                            If CatgDtRateArr(0)(10) And indRowDGOpPercDet = 0 Then
                                colName = "SPC"
                            Else
                                colName = "VAL" & ColNo
                            End If

                            ' The last row always reads the plain VAL columns and shows Total in
                            ' place of a rate, overriding any colName chosen above.
                            If indRowDGOpPercDet = DGrdOpPercDet.Rows.Count - 1 Then
                                colName = "VAL"
                                DGrdOpPercDet.Rows(indRowDGOpPercDet).Cells("OpRate").Value = "Total"
                            End If
                            DGrdOpPercDet.Rows(indRowDGOpPercDet).Cells("OpProv").Value = Dr("R" & colName)
                            DGrdOpPercDet.Rows(indRowDGOpPercDet).Cells("OpAdv").Value = Dr("RA" & colName)
                            DGrdOpPercDet.Rows(indRowDGOpPercDet).Cells("OpConsid").Value = Dr("RB" & colName)
                            DGrdOpPercDet.Rows(indRowDGOpPercDet).Cells("OpExport").Value = Dr("RE1" & colName)
                            DGrdOpPercDet.Rows(indRowDGOpPercDet).Cells("OpExempt").Value = Dr("RE2" & colName)
                            DGrdOpPercDet.Rows(indRowDGOpPercDet).Cells("OpPAgent").Value = Dr("RE3" & colName)


                            ' Columns absent from the reader raise an error that ends this block,
                            ' so cells after the failing one keep the zeros set above.
                            Try
                                DGrdOpPercDet.Rows(indRowDGOpPercDet).Cells("OpProvI").Value = Val(Dr("R" & colName & "I").ToString)
                                DGrdOpPercDet.Rows(indRowDGOpPercDet).Cells("OpAdvI").Value = Val(Dr("RA" & colName & "I").ToString)
                                DGrdOpPercDet.Rows(indRowDGOpPercDet).Cells("OpConsidI").Value = Val(Dr("RB" & colName & "I").ToString)
                                DGrdOpPercDet.Rows(indRowDGOpPercDet).Cells("OpExportI").Value = Val(Dr("RE1" & colName & "I").ToString)
                                DGrdOpPercDet.Rows(indRowDGOpPercDet).Cells("OpExemptI").Value = Val(Dr("RE2" & colName & "I").ToString)
                                DGrdOpPercDet.Rows(indRowDGOpPercDet).Cells("OpPAgentI").Value = Val(Dr("RE3" & colName & "I").ToString)
                            Catch
                            End Try

                            Try
                                DGrdOpPercDet.Rows(indRowDGOpPercDet).Cells("OpRule61").Value = Val(Dr("RULE61" & colName).ToString)

                                DGrdOpPercDet.Rows(indRowDGOpPercDet).Cells("OpWOBILL").Value = Val(Dr("WOBILL" & colName).ToString)
                                DGrdOpPercDet.Rows(indRowDGOpPercDet).Cells("OpPReverse").Value = Val(Dr("PARTREVS" & colName).ToString)
                                DGrdOpPercDet.Rows(indRowDGOpPercDet).Cells("OpOther").Value = Val(Dr("OTHDED" & colName).ToString)

                                DGrdOpPercDet.Rows(indRowDGOpPercDet).Cells("OpRule61I").Value = Val(Dr("RULE61" & colName & "I").ToString)

                                DGrdOpPercDet.Rows(indRowDGOpPercDet).Cells("OpWOBILLI").Value = Val(Dr("WOBILL" & colName & "I").ToString)
                                DGrdOpPercDet.Rows(indRowDGOpPercDet).Cells("OpPReverseI").Value = Val(Dr("PARTREVS" & colName & "I").ToString)
                                DGrdOpPercDet.Rows(indRowDGOpPercDet).Cells("OpOtherI").Value = Val(Dr("OTHDED" & colName & "I").ToString)

                            Catch
                            End Try
                        End If
                    End If
                Next
            End If

        End If
    End Sub


    ''' <summary>
    ''' Shows the OPUT record whose TABID is in the current DGrdLst row; nothing happens when the
    ''' list is empty.
    ''' </summary>
    Public Sub ShowRec()
        If DGrdLst.Rows.Count > 0 Then
            StructAss.cmd = New OleDbCommand("SELECT * FROM OPUT WHERE TABID = ?", StructAss.con)
            StructAss.cmd.Parameters.AddWithValue("@TABID", DGrdLst.CurrentRow.Cells("TABID").Value)
            StructAss.dr = StructAss.cmd.ExecuteReader()
            Try
            ' When no row matches, every control keeps its old value and only the cleanup in
            ' Finally runs.
            StructAss.dr.Read()
            If StructAss.dr.HasRows Then
                TxtOTaxPaid.Text = StructAss.dr("SVAL").ToString
                TxtOConsdr.Text = StructAss.dr("SVAL5").ToString
                TxtOExempt.Text = StructAss.dr("SVAL1").ToString
                TxtOExport.Text = StructAss.dr("SVAL2").ToString
                TxtOPureAgnt.Text = StructAss.dr("SVAL4").ToString
                TxtOGrsBlAmt.Text = StructAss.dr("SVAL3").ToString
                TxtOAbtRt2.Text = StructAss.dr("SVABT").ToString
                TxtOAbtAmt2.Text = StructAss.dr("SVALABT").ToString
                TxtOBTaxbAmt.Text = StructAss.dr("SVALNET").ToString
                If Val(StructAss.dr("SERVTYPE").ToString) = 1 Then
                    RdServPrvd.Checked = True
                ElseIf Val(StructAss.dr("SERVTYPE").ToString) = 2 Then
                    RdServRecpt.Checked = True
                End If
                ' Stored flags are numeric, and only 1 means checked; the compensation box is
                ' shown only when its flag is set.
                ChkAbtApl.Checked = IIf(Val(StructAss.dr("ABATEYN").ToString) = 1, True, False)
                ChkCompSchm.Checked = IIf(Val(StructAss.dr("COMPNSCHM").ToString) = 1, True, False)
                ChkCompSchm.Visible = ChkCompSchm.Checked
                ' The service name is padded with spaces to 150 characters and the service id is
                ' appended.
                CmbOServLst.Text = padright(DGrdLst.CurrentRow.Cells("ServName").Value, 150, " "c) & DGrdLst.CurrentRow.Cells("SERV").Value
                ' Cleared here because FillCatgGrid clears only when the category has rates, so a
                ' category with none leaves no rows from the previous record.
                DGrdOpPercDet.Rows.Clear()
                ' Must run while the reader is open and on the row, since FillCatgGrid reads its
                ' amount columns.
                FillCatgGrid(DGrdLst.CurrentRow.Cells("SERV").Value, StructAss.dr)
                TxtOServTot.Text = StructAss.dr("TAXSERV").ToString
                TxtOAbtRt1.Text = StructAss.dr("ABATEM").ToString
                TxtOAbtAmt1.Text = StructAss.dr("ABVAL").ToString
                TxtOSTaxbAmt.Text = StructAss.dr("NETRCV").ToString
                TxtOSTax.Text = StructAss.dr("STPAY").ToString
                TxtOEducCess.Text = StructAss.dr("TCESS").ToString
                TxtOSHECess.Text = StructAss.dr("HSECess").ToString
                TxtOServTotPayb.Text = StructAss.dr("TPAY").ToString
                TxtOAbtNotifNo.Text = StructAss.dr("N1").ToString
                CboOAbatNotifNo1.Text = StructAss.dr("ABATNTNO").ToString
                CboOExmpNotifNo1.Text = StructAss.dr("N2").ToString
                CboOExmpNotifNo2.Text = StructAss.dr("EXMNOTIF2").ToString
                CboOExmpNotifNo3.Text = StructAss.dr("EXMNOTIF3").ToString
                ' Columns read inside Try blocks may be absent from the table, and a missing one
                ' leaves the control unchanged.
                Try
                    TxtCess.Text = StructAss.dr("CESS").ToString
                Catch
                End Try
                TxtOPrvOrdNo.Text = StructAss.dr("N3").ToString
                TxtOSTxAdjAmt.Text = StructAss.dr("TADJ").ToString
                TxtOIntAmt.Text = StructAss.dr("IVAL").ToString

                Try
                    ' Exclusive is set first so that it stays chosen if TAXES cannot be read; the
                    ' line after Try keeps the two options opposite either way.
                    RdExclTax.Checked = True
                    RdInclTax.Checked = IIf(Val(StructAss.dr("TAXES").ToString) = 1, True, False)
                Catch
                    RdExclTax.Checked = True
                End Try
                RdExclTax.Checked = Not RdInclTax.Checked
                Try
                    ChkServPrvdPart.Checked = IIf(Val(StructAss.dr("LSTAX1").ToString) = 1, True, False)
                    TxtServPrvdSRate.Text = StructAss.dr("LSTAXRAT1").ToString
                    TxtCVOthDesc.Text = StructAss.dr("OTHDESC").ToString
                    TxtORDCess.Text = StructAss.dr("RDCESS").ToString
                    TxtPAODate.SetDateInShowFormat(StructAss.dr("PAODATE").ToString, False)

                    CboNSerNo1.Text = StructAss.dr("NSRNO1").ToString
                    CboNSerNo2.Text = StructAss.dr("NSRNO2").ToString
                    CboNSerNo3.Text = StructAss.dr("NSRNO3").ToString
                Catch
                End Try
                Try
                    txtKCCVal.Text = StructAss.dr("KCCESS").ToString
                    ' REVOPT 1 selects RdRevCh1, and any other value, 0 included, selects
                    ' RdRevCh2.
                    RdRevCh2.Checked = IIf(Val(StructAss.dr("REVOPT").ToString) <> 1, True, False)
                    RdRevCh1.Checked = IIf(Val(StructAss.dr("REVOPT").ToString) = 1, True, False)
                    TxtRevDed.Text = StructAss.dr("REVDED").ToString
                Catch
                End Try
                ' The total-row amounts are reached by column position: cells 7 to 9 are added and
                ' 10 to 12 subtracted. For example, 100 + 50 + 20 - 5 - 0 - 0 gives 165.
                If DGrdOpPercDet.Rows.Count > 0 Then
                TxtOServTotI.Text = Val(DGrdOpPercDet.Rows(DGrdOpPercDet.Rows.Count - 1).Cells(7).Value) + Val(DGrdOpPercDet.Rows(DGrdOpPercDet.Rows.Count - 1).Cells(8).Value) + Val(DGrdOpPercDet.Rows(DGrdOpPercDet.Rows.Count - 1).Cells(9).Value)

                TxtOServTotI.Text = TxtOServTotI.Value - Val(DGrdOpPercDet.Rows(DGrdOpPercDet.Rows.Count - 1).Cells(10).Value) - Val(DGrdOpPercDet.Rows(DGrdOpPercDet.Rows.Count - 1).Cells(11).Value) - Val(DGrdOpPercDet.Rows(DGrdOpPercDet.Rows.Count - 1).Cells(12).Value)
                Else
                TxtOServTotI.Text = 0
                End If
                ' Each call rebuilds the serial list of the right-hand box for the notification
                ' number typed in the left one, keeping that box's text.
                SetNotifications(CboOAbatNotifNo1, TxtOAbtNotifNo)

                SetNotifications(CboOExmpNotifNo1, CboNSerNo1)
                SetNotifications(CboOExmpNotifNo2, CboNSerNo2)
                SetNotifications(CboOExmpNotifNo3, CboNSerNo3)
                ' The abatement serial is set from N1 again after its list has been rebuilt.
                TxtOAbtNotifNo.Text = StructAss.dr("N1").ToString
            End If
            Finally
            ' Runs whether or not a row was found, releasing the shared StructAss command and
            ' reader.
            DisposeCmd(StructAss.cmd, StructAss.dr, Nothing)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Fills Target with the serial numbers NOTIF holds for the notification in Cbo, keeping the one chosen.
    ''' </summary>
    Sub SetNotifications(ByVal Cbo As ComboBox, ByVal Target As ComboBox)
        ' The chosen serial is saved before the items are cleared and put back after the list is
        ' rebuilt.
        Dim SrNo As String = Target.Text
        ' Reads through the StructSM connection, unlike ShowRec, which uses StructAss.
        Dim cmd As New OleDbCommand("SELECT NOTSRNO FROM NOTIF WHERE NOTNO = ?", StructSM.con), dr As OleDbDataReader
        ' The number is trimmed, so padding in the box's text still matches the stored NOTNO.
        cmd.Parameters.AddWithValue("@NOTNO", Cbo.Text.Trim)
        Target.Items.Clear()
        dr = cmd.ExecuteReader
        While dr.Read
            ' Duplicate serials from several NOTIF rows are added only once.
            If Not Target.Items.Contains(dr("NOTSRNO").ToString) Then Target.Items.Add(dr("NOTSRNO").ToString)
        End While
        DisposeCmd(cmd, dr)
        Target.Text = SrNo
    End Sub

    ''' <summary>
    ''' Lists once the numbers of the notifications of one type (NTYPE 1 abatement, 2 exemption, as FrmNotif saves them).
    ''' </summary>
    Private Sub FillNotifList(ByVal Cbo As ComboBox, ByVal NType As Integer)
        ' A box that already has items is not reloaded, so the list is read once per box.
        If Cbo.Items.Count > 0 Then Exit Sub
        ' Only rows with FLAG = 1 are listed, and DISTINCT leaves one entry per notification
        ' number.
        Dim cmd As New OleDbCommand("SELECT DISTINCT NOTNO FROM NOTIF WHERE FLAG = 1 AND NTYPE = ? ORDER BY NOTNO", StructSM.con), dr As OleDbDataReader
        cmd.Parameters.AddWithValue("@NTYPE", NType)
        dr = cmd.ExecuteReader
        While dr.Read
            Cbo.Items.Add(dr("NOTNO").ToString)
        End While
        DisposeCmd(cmd, dr)
    End Sub

    ''' <summary>
    ''' Partial reverse charge: its rate, the value it is reckoned on and the reverse-charge invoices are open only while
    ''' ChkServPrvdPart is ticked.
    ''' </summary>
    Sub ChkReversal()
        TxtServPrvdSRate.Enabled = ChkServPrvdPart.Checked
        RdRevCh1.Enabled = ChkServPrvdPart.Checked : RdRevCh2.Enabled = ChkServPrvdPart.Checked
        BtnRevCharg.Enabled = ChkServPrvdPart.Checked
    End Sub

    ''' <summary>
    ''' The amounts typed in (the ...I columns when tax is included, else the others) are white and open; the set CalOPutDet
    ''' works out from them is grey and read-only, as is P.Reverse when not under partial reverse charge.
    ''' </summary>
    Sub ChngColorColumn()
        For Each Col As DataGridViewColumn In DGrdOpPercDet.Columns
            ' Only the amount columns from OpProv through OpOtherI by position are changed; rate
            ' and date columns keep their own settings.
            If Col.Index >= OpProv.Index And Col.Index <= OpOtherI.Index Then
                Col.ReadOnly = (Col.Name.EndsWith("I") <> RdInclTax.Checked) Or (Col.Name.StartsWith("OpPReverse") And Not ChkServPrvdPart.Checked)
                Col.DefaultCellStyle.BackColor = IIf(Col.ReadOnly, Color.WhiteSmoke, Color.White)
            End If
        Next
    End Sub
#End Region
End Class
