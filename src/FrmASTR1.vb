' Keeps records for several service tax forms in one window, switching between a grid of saved
' records and an entry panel. FormFlag picks the kind of form: 1 and 2 use the ASTR1 table and the
' claim fields, and any other value uses the FORMST table and the appeal fields. Each record's
' FLAG column ties it to one kind. Load sets which controls show for the kind, then FillGrd lists
' the records. Entering a grid cell reads that record again by its hidden TABID and fills the
' entry controls. New clears them, Modify opens them as filled, and Remove deletes the current
' record from its table and from the grid.
Imports myNTOOL
Imports myNTOOL.imsTools
Imports System.Data.OleDb

Partial Public Class FrmASTR1
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Must be set by the caller before the form loads, since Load, FillGrd and every button
    ''' handler branch on it. FillGrd also uses it as the FLAG value to filter on.
    ''' </summary>
    Public FormFlag As Integer
    ''' <summary>
    ''' True when the entry panel was opened by New on cleared fields, False when it was opened by
    ''' Modify on the fields of the current grid row.
    ''' </summary>
    Private AddFlg As Boolean
    ''' <summary>
    ''' The FormFlag values this code tests. 1 and 2 are the claim forms stored in ASTR1, and 5, 6
    ''' and 7 are appeal forms in FORMST that also carry the extra order and party details.
    ''' </summary>
    Public ReadOnly FORMASTR1 = 1, FORMASTR2 = 2, FORMST5 = 5, FORMST6 = 6, FORMST7 = 7

    ''' <summary>
    ''' PnlEntr and PnlDGrd are shown one at a time. New and Modify hide the grid panel and bring
    ''' the entry panel to the front.
    ''' </summary>
    Friend WithEvents PnlEntr As System.Windows.Forms.Panel
    Friend WithEvents TxtDocEncl As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents PnlDGrd As System.Windows.Forms.Panel
    Friend WithEvents DGrdLst As System.Windows.Forms.DataGridView
    Friend WithEvents BtnMod As System.Windows.Forms.Button
    Friend WithEvents BtnRem As System.Windows.Forms.Button
    Friend WithEvents DtClaim As myNTOOL.imsTools.Mydate1.MyDate
    Friend WithEvents TxtSTaxAmt As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents TxtECESAMT As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents TxtSERVCNM As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents TxtADDRCOMS As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents TxtSERVCNTR As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents TxtRECPTDET As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents BtnPrnt As System.Windows.Forms.Button
    Friend WithEvents TxtPlace As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents TxtDUTYAMT As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents TxtWRKNNO As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents TxtPERMCNO As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents DtWork As myNTOOL.imsTools.Mydate1.MyDate
    Friend WithEvents DtPerm As myNTOOL.imsTools.Mydate1.MyDate
    Friend WithEvents TxtIntAmt As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents TxtPlace1 As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents TxtGrndApl As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents TxtAplNo As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents TxtNotcAddr As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents TxtDesgAdr As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents TxtRfndAmt As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents TxtSTaxAmt1 As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents DtComm As myNTOOL.imsTools.Mydate1.MyDate
    Friend WithEvents TxtAplYr As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents TxtDispTo As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents TxtPnltAmt As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents TxtVlTxSrvAmt As myNTOOL.imsTools.myTextbox1.MyTextbox
    ''' <summary>
    ''' Check boxes such as this one are loaded from text columns, where "Y" means checked and any
    ''' other value, including an empty one, means unchecked.
    ''' </summary>
    Friend WithEvents ChkSTxAmtDep As System.Windows.Forms.CheckBox
    Friend WithEvents ChkHpersn As System.Windows.Forms.CheckBox
    Friend WithEvents TxtRelfClm As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents TxtNODTORD As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents TxtDispFrom As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents ChkISDECORD As System.Windows.Forms.CheckBox
    Friend WithEvents TxtCOMMSTATE As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents TxtDESGADRAUT As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents TxtRSPADDR As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents TxtOBJCTYR As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents TxtOBJCTNO As myNTOOL.imsTools.myTextbox1.MyTextbox
    ''' <summary>
    ''' Holds the extra details that are read from FORMST only for FormFlag 5, 6 and 7. New clears
    ''' it separately for every non-claim form, because clearing PnlEntr alone does not reach it.
    ''' </summary>
    Friend WithEvents PnlST5OthDet As System.Windows.Forms.Panel
    Friend WithEvents TxtApplant As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents TxtRespnd As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents TxtMoreComNm As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents TxtNegSrvNm As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents TxtPenltyDep As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents TxtIntrDep As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents TxtSTaxDep As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents ChkDispns As System.Windows.Forms.CheckBox
    Friend WithEvents ChkStaxDep As System.Windows.Forms.CheckBox
    Friend WithEvents ChkCDutyPnlt As System.Windows.Forms.CheckBox
    Friend WithEvents ChkExcsPnlt As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' The two priority boxes are loaded by setting Text to the stored value, so a value that is
    ''' not in the list still shows as typed.
    ''' </summary>
    Friend WithEvents CboPrior2 As System.Windows.Forms.ComboBox
    Friend WithEvents CboPrior1 As System.Windows.Forms.ComboBox
    Friend WithEvents TxtExciseCd As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents TxtImpExpDet As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents ChkRespnd As System.Windows.Forms.CheckBox
    Friend WithEvents TxtRespDet As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents ChkOrdApl As System.Windows.Forms.CheckBox
    Friend WithEvents TxtNoOrdinOrg As myNTOOL.imsTools.myTextbox1.MyTextbox

    Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNew.Click
        ' Clears the entry fields and fills only the place field with PremCity. The claim forms
        ' use TxtPlace and the appeal forms use TxtPlace1.
        AddFlg = True
        PnlDGrd.Visible = False : PnlEntr.Visible = True : PnlEntr.BringToFront()
        ClearText(Me, PnlEntr)
        If FormFlag = FORMASTR1 OrElse FormFlag = FORMASTR2 Then
            TxtPlace.Text = PremCity
            TxtADDRCOMS.Focus()
        Else
            ClearText(Me, PnlST5OthDet)
            TxtPlace1.Text = PremCity
            ' TxtOBJCTNO is visible only for FormFlag 6 (set in Load), so the ST-6 entry starts at
            ' the cross objection number and other appeals start at the appeal number.
            If TxtOBJCTNO.Visible = True Then TxtOBJCTNO.Focus() Else TxtAplNo.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Runs on every cell entry, including the moves FillGrd causes, so the entry controls always
    ''' hold the current row's record. Modify relies on this because it does not reload anything.
    ''' </summary>
    Private Sub DGrdLst_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGrdLst.CellEnter
        Try
            If DGrdLst.Rows.Count > 0 Then
                ' Val gives 0 for an empty or non-numeric TABID, so such rows load nothing and
                ' leave the controls as they were.
                If Val(DGrdLst.CurrentRow.Cells("TABID").Value) > 0 Then
                    If FormFlag = FORMASTR1 OrElse FormFlag = FORMASTR2 Then
                        StructAss.cmd = New OleDbCommand("SELECT * FROM ASTR1 WHERE [TABID] = " & Val(DGrdLst.CurrentRow.Cells("TABID").Value), StructAss.con)
                        ' A single Read is enough because TABID selects at most one row. HasRows
                        ' stays False on no match, which also leaves the controls unchanged.
                        StructAss.dr = StructAss.cmd.ExecuteReader() : StructAss.dr.Read()
                        If StructAss.dr.HasRows Then
                            TxtADDRCOMS.Text = StructAss.dr("ADDRCOMS").ToString
                            TxtSERVCNM.Text = StructAss.dr("SERVCNM").ToString
                            TxtSERVCNTR.Text = StructAss.dr("SERVCNTR").ToString
                            TxtSTaxAmt.Text = StructAss.dr("STAXAMT").ToString
                            TxtECESAMT.Text = StructAss.dr("ECESAMT").ToString
                            TxtRECPTDET.Text = StructAss.dr("RECPTDET").ToString
                            TxtDocEncl.Text = StructAss.dr("DOCENCL").ToString
                            ' Dates are stored as text and converted to the display format by
                            ' SetDateInShowFormat before going into the date controls.
                            DtClaim.Text = SetDateInShowFormat(CStr(StructAss.dr("DTCLAIM").ToString))
                            TxtPlace.Text = StructAss.dr("PLACE").ToString
                            TxtDUTYAMT.Text = StructAss.dr("DUTYAMT").ToString
                            TxtPERMCNO.Text = StructAss.dr("PERMCNO").ToString
                            DtPerm.Text = SetDateInShowFormat(CStr(StructAss.dr("PERMCDT").ToString))
                            TxtWRKNNO.Text = StructAss.dr("WRKNNO").ToString
                            DtWork.Text = SetDateInShowFormat(CStr(StructAss.dr("WRKNDT").ToString))
                        End If
                    Else
                        StructAss.cmd = New OleDbCommand("SELECT * FROM FORMST WHERE [TABID] = " & Val(DGrdLst.CurrentRow.Cells("TABID").Value), StructAss.con)
                        StructAss.dr = StructAss.cmd.ExecuteReader() : StructAss.dr.Read()
                        If StructAss.dr.HasRows Then
                            TxtOBJCTNO.Text = StructAss.dr("OBJCTNO").ToString
                            TxtOBJCTYR.Text = StructAss.dr("OBJCTYR").ToString
                            TxtAplNo.Text = StructAss.dr("APLNO").ToString
                            TxtAplYr.Text = StructAss.dr("APLYR").ToString
                            TxtDesgAdr.Text = StructAss.dr("DESGADR").ToString
                            DtComm.Text = SetDateInShowFormat(CStr(StructAss.dr("DTCOMM").ToString))
                            TxtNotcAddr.Text = StructAss.dr("NTCADDR").ToString
                            TxtDispFrom.Text = StructAss.dr("DISPFROM").ToString
                            TxtDispTo.Text = StructAss.dr("DISPTO").ToString
                            TxtSTaxAmt1.Text = StructAss.dr("STAXAMT").ToString
                            TxtRfndAmt.Text = StructAss.dr("RFNDAMT").ToString
                            TxtIntAmt.Text = StructAss.dr("INTRAMT").ToString
                            TxtPnltAmt.Text = StructAss.dr("PNLTAMT").ToString
                            TxtVlTxSrvAmt.Text = StructAss.dr("TXABLEAMT").ToString
                            ChkSTxAmtDep.Checked = IIf(StructAss.dr("ISSTXDEP").ToString = "Y", True, False)
                            ChkHpersn.Checked = IIf(StructAss.dr("ISHRDPRS").ToString = "Y", True, False)
                            TxtRelfClm.Text = StructAss.dr("RELFCAMT").ToString
                            TxtGrndApl.Text = StructAss.dr("GRNDAPL").ToString
                            TxtPlace1.Text = StructAss.dr("PLACE").ToString
                            TxtNODTORD.Text = StructAss.dr("NODTORD").ToString
                            TxtCOMMSTATE.Text = StructAss.dr("COMMSTATE").ToString
                            TxtDESGADRAUT.Text = StructAss.dr("DESGADRAUT").ToString
                            TxtRSPADDR.Text = StructAss.dr("RSPADDR").ToString
                            ChkISDECORD.Checked = IIf(StructAss.dr("ISDECORD").ToString = "Y", True, False)
                            ' FORMST columns that only forms 5, 6 and 7 fill. For other appeal
                            ' kinds these controls keep whatever they held before.
                            If FormFlag = FORMST5 Or FormFlag = FORMST6 Or FormFlag = FORMST7 Then
                                TxtApplant.Text = StructAss.dr("APPLANT").ToString
                                TxtRespnd.Text = StructAss.dr("RESPND").ToString
                                TxtMoreComNm.Text = StructAss.dr("MORECOMNM").ToString
                                TxtNegSrvNm.Text = StructAss.dr("NEGSRVNM").ToString
                                ChkStaxDep.Checked = IIf(StructAss.dr("ISSTAXDEP").ToString = "Y", True, False)
                                TxtSTaxDep.Text = StructAss.dr("STAXDEP").ToString
                                TxtIntrDep.Text = StructAss.dr("INTRDEP").ToString
                                TxtPenltyDep.Text = StructAss.dr("PENLTYDEP").ToString
                                ChkDispns.Checked = IIf(StructAss.dr("ISDISPN").ToString = "Y", True, False)
                                ChkExcsPnlt.Checked = IIf(StructAss.dr("ISEXCSPNLT").ToString = "Y", True, False)
                                ChkCDutyPnlt.Checked = IIf(StructAss.dr("ISCDUTYPNLT").ToString = "Y", True, False)
                                CboPrior1.Text = StructAss.dr("PRIOR1").ToString
                                CboPrior2.Text = StructAss.dr("PRIOR2").ToString
                                TxtExciseCd.Text = StructAss.dr("EXCISECD").ToString
                                TxtImpExpDet.Text = StructAss.dr("IMPEXPDET").ToString
                                ' Flipping the box first means its CheckedChanged event is raised
                                ' at least once. The following assignment either flips it back or
                                ' leaves it, whichever matches the stored value, so any handler
                                ' tied to it runs even when the stored value equals the current
                                ' state.
                                ChkOrdApl.Checked = Not ChkOrdApl.Checked
                                ChkOrdApl.Checked = IIf(StructAss.dr("ISORDAPL").ToString = "Y", True, False)
                                TxtNoOrdinOrg.Text = StructAss.dr("NOORDINORG").ToString
                                ChkRespnd.Checked = IIf(StructAss.dr("ISRESPND").ToString = "Y", True, False)
                                TxtRespDet.Text = StructAss.dr("RESPDET").ToString
                            End If
                        End If
                    End If
                    ' Releases the shared command and reader of StructAss once the record has been
                    ' copied into the controls.
                    DisposeCmd(StructAss.cmd, StructAss.dr, Nothing)
                End If
            End If
        Catch ex As Exception : MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub BtnMod_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnMod.Click
        AddFlg = False
        PnlDGrd.Visible = False : PnlEntr.Visible = True : PnlEntr.BringToFront()
        ' Does not clear or reload the fields, so the panel shows the record last loaded by
        ' DGrdLst_CellEnter. The focus target follows the same choice as New.
        If FormFlag = FORMASTR1 OrElse FormFlag = FORMASTR2 Then TxtADDRCOMS.Focus() Else If TxtOBJCTNO.Visible = True Then TxtOBJCTNO.Focus() Else TxtAplNo.Focus()
    End Sub

    Private Sub BtnRem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRem.Click
        If DGrdLst.Rows.Count > 0 Then
            ' DefaultButton2 makes No the default answer, so pressing Enter does not delete.
            If MsgBox("Would you like to remove this record ?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) = MsgBoxResult.Yes Then
                If FormFlag = FORMASTR1 OrElse FormFlag = FORMASTR2 Then
                    ' Deletes from the table that matches the form kind, by the hidden TABID of
                    ' the current row, using the Access-style DELETE * syntax passed to DBQuery on
                    ' the shared connection.
                    DBQuery(StructAss.con, "DELETE * FROM ASTR1 WHERE TABID = " & Val(Convert.ToString(DGrdLst.CurrentRow.Cells("TABID").Value)), True)
                Else
                    DBQuery(StructAss.con, "DELETE * FROM FORMST WHERE TABID = " & Val(Convert.ToString(DGrdLst.CurrentRow.Cells("TABID").Value)), True)
                End If
                ' The grid row is removed directly instead of calling FillGrd again. SetContr4Grid
                ' then gets the shorter grid with the same buttons as after FillGrd.
                DGrdLst.Rows.Remove(DGrdLst.CurrentRow)
                SetContr4Grid(DGrdLst, BtnMod, BtnRem, BtnPrnt, True, Nothing)
            End If
        End If
        DGrdLst.Focus()
    End Sub

    Private Sub BtnOExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Close()
    End Sub

    ''' <summary>
    ''' Opens on the list of the chosen form's saved records, with the entry panel of that form:
    ''' the claim panel for ASTR-1 and ASTR-2 (with the duty, permission and work order of ASTR-2),
    ''' the appeal panel for ST-4 to ST-7.
    ''' </summary>
    Private Sub FrmASTR1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetMdiChild(Me)
        ' The title copies the text of ServMDI's tStripFrmNm, so it shows whatever that item held
        ' when this form was opened.
        LblTitle.Text = ServMDI.tStripFrmNm.Text
        PnlASTR12Ent.Visible = (FormFlag = FORMASTR1 OrElse FormFlag = FORMASTR2)
        ' Only form 2 shows its own panel and the duty amount with its label. Form 1 shares the
        ' claim panel without them.
        PnlASTR2.Visible = (FormFlag = FORMASTR2) : TxtDUTYAMT.Visible = (FormFlag = FORMASTR2) : Label7.Visible = (FormFlag = FORMASTR2)
        PnlFSTEnt.Visible = Not (FormFlag = FORMASTR1 OrElse FormFlag = FORMASTR2)
        BtnSTOthDet.Visible = (FormFlag = FORMST5 Or FormFlag = FORMST6 Or FormFlag = FORMST7)
        ' The fields each form's print reads: relief on ST-4 to ST-7 (the panel of these forms), the order and parties
        ' on ST-5 to ST-7, the cross objection on ST-6.
        TxtRelfClm.Visible = True : LblRelfClm.Visible = True
        For Each C As Control In New Control() {TxtNODTORD, LblNODTORD, TxtCOMMSTATE, LblCOMMSTATE, TxtDESGADRAUT, LblDESGADRAUT, TxtRSPADDR, LblRSPADDR, ChkISDECORD} : C.Visible = (FormFlag = FORMST5 Or FormFlag = FORMST6 Or FormFlag = FORMST7) : Next
        For Each C As Control In New Control() {TxtOBJCTNO, LblOBJCTNO, TxtOBJCTYR, LblOBJCTYR} : C.Visible = (FormFlag = FORMST6) : Next
        FillGrd()
    End Sub

    Private Sub FrmASTR1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        FrmSetKeyDown(e, Me, PnlDGrd, PnlEntr, BtnNew, BtnMod, BtnRem, Nothing, BtnPrnt, BtnExit, BtnSave, BtnBack)
    End Sub

    ''' <summary>
    ''' Lists the records of this form: ASTR1 rows for ASTR-1 and ASTR-2, FORMST rows for the others,
    ''' each table's rows of FLAG = FormFlag.
    ''' </summary>
    Sub FillGrd()
        Dim Claim As Boolean = (FormFlag = FORMASTR1 OrElse FormFlag = FORMASTR2)
        ' IIf evaluates both arrays and returns an Object that is converted to the string array.
        ' Index 0 is the first grid column, index 1 the second and index 2 the third. Worked
        ' example: FormFlag 5 gives APLNO, APLYR and DTCOMM.
        Dim Col() As String = IIf(Claim, New String() {"DTCLAIM", "SERVCNM", "STAXAMT"}, New String() {"APLNO", "APLYR", "DTCOMM"})
        DGrdLst.Columns.Clear()
        ' Columns are named "DG" plus the field name. The hidden TABID column keeps the plain name
        ' "TABID", because DGrdLst_CellEnter and BtnRem_Click look it up by that name.
        DGrdLst.Columns.Add("DG" & Col(0), IIf(Claim, "Date of Claim", "Appeal No."))
        DGrdLst.Columns.Add("DG" & Col(1), IIf(Claim, "Service", "Year"))
        DGrdLst.Columns.Add("DG" & Col(2), IIf(Claim, "Service Tax", "Date of Communication"))
        DGrdLst.Columns.Add("TABID", "TABID")
        DGrdLst.Columns("TABID").Visible = False
        ' The table name is chosen in code, and only FLAG is passed as an OleDb parameter, matched
        ' by position to the single "?". Ordering by TABID lists records in their stored key
        ' order.
        Dim Cmd As New OleDbCommand("SELECT * FROM " & IIf(Claim, "ASTR1", "FORMST") & " WHERE [FLAG] = ? ORDER BY TABID", StructAss.con)
        Cmd.Parameters.AddWithValue("?", FormFlag)
        Dim Dr As OleDbDataReader = Cmd.ExecuteReader
        Do While Dr.Read
            ' Only the date column goes through SetDateInShowFormat. That is column 0 (DTCLAIM)
            ' for claims and column 2 (DTCOMM) for appeals. TABID is stored unformatted for the
            ' later lookups.
            DGrdLst.Rows.Add(IIf(Claim, SetDateInShowFormat(Dr(Col(0)).ToString), Dr(Col(0)).ToString), Dr(Col(1)).ToString, _
                             IIf(Claim, Dr(Col(2)).ToString, SetDateInShowFormat(Dr(Col(2)).ToString)), Dr("TABID"))
        Loop
        ' The local command and reader are disposed before SetContr4Grid runs.
        DisposeCmd(Cmd, Dr)
        SetContr4Grid(DGrdLst, BtnMod, BtnRem, BtnPrnt, True, Nothing)
    End Sub

End Class
