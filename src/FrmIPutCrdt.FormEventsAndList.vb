' Keeps a list of credit entries of the kind chosen by EntFlg for one date range, and on close
' passes their totals back to FrmCenVat. Load copies the period from FrmCenVat when it is visible
' and disables that form, relabels the entry panel for the input and capital-goods kinds, fills
' the grid, then either focuses the list or starts a new entry. FillGrd reads matching IPUT rows
' into DGrdLst. FormClosing sums four grid columns into the matching FrmCenVat boxes and
' re-enables that form. BtnNew and BtnMod switch from the list panel to the entry panel, setting
' AddFlg for add or modify.
Imports myNTOOL.imsTools

Partial Public Class FrmIPutCrdt
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Totals come from the grid rows as they stand, not from a fresh query. Re-enabling FrmCenVat
    ''' first undoes the disable done in Load.
    ''' </summary>
    Private Sub FrmIPutCrdt_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If FrmCenVat.Enabled = False Then FrmCenVat.Enabled = True
        ' Index 0 is tax, 1 cess, 2 SHE and 3 KCC. Val treats empty or non-numeric cells as 0, so
        ' cells "100", "" and "50.5" total 150.5.
        Dim TotVal(3) As Double
        For i As Integer = 0 To DGrdLst.Rows.Count - 1
            TotVal(0) += Val(DGrdLst.Rows(i).Cells("TAXVAL").Value)
            TotVal(1) += Val(DGrdLst.Rows(i).Cells("CESSVAL").Value)
            TotVal(2) += Val(DGrdLst.Rows(i).Cells("SHEVAL").Value)
            TotVal(3) += Val(DGrdLst.Rows(i).Cells("KCCVal").Value)
        Next
        ' ValLock is set when this kind has at least one IPUT record in the date range, using the
        ' same filter as FillGrd. The matching FrmCenVat boxes then become read-only; with no
        ' records they stay editable.
        Dim ValLock As Boolean = False
        With StructAss
            If Val(GetValue(.con, "SELECT COUNT(*) FROM IPUT WHERE ENTFLG = " & EntFlg & " AND VAL([DATE]) >= " & SetDateInSaveFormat(TxtFDate.Text) & " and VAL([DATE]) <= " & SetDateInSaveFormat(TxtTDate.Text), True)) > 0 Then
                ValLock = True
            End If
        End With
        ' Each case writes the four totals into one group of FrmCenVat boxes and moves focus to
        ' the next group. CREDITBYLTU and CREDITBYOTHER both focus TxtCVOthDesc. If EntFlg matches
        ' no case, nothing is written, but FrmCenVat has already been re-enabled.
        Select Case EntFlg
            Case CREDITINPUT
                FrmCenVat.TxtCVIput.Text = TotVal(0)
                FrmCenVat.TxtCEdIput.Text = TotVal(1)
                FrmCenVat.TxtCSHEIput.Text = TotVal(2)
                FrmCenVat.TxtCVIput.ReadOnly = ValLock
                FrmCenVat.TxtCEdIput.ReadOnly = ValLock
                FrmCenVat.TxtCSHEIput.ReadOnly = ValLock
                FrmCenVat.TxtKCCIput.ReadOnly = ValLock
                FrmCenVat.TxtKCCIput.Text = TotVal(3)
                FrmCenVat.TxtCVCapG.Focus()
            Case CREDITCAPGOODS
                FrmCenVat.TxtCVCapG.Text = TotVal(0)
                FrmCenVat.TxtCEdCapG.Text = TotVal(1)
                FrmCenVat.TxtCSHECapG.Text = TotVal(2)
                FrmCenVat.TxtCVCapG.ReadOnly = ValLock
                FrmCenVat.TxtCEdCapG.ReadOnly = ValLock
                FrmCenVat.TxtCSHECapG.ReadOnly = ValLock
                FrmCenVat.TxtKCCCapG.ReadOnly = ValLock
                FrmCenVat.TxtKCCCapG.Text = TotVal(3)
                FrmCenVat.TxtCVIPutServ.Focus()
            Case CREDITIPSERVICE
                FrmCenVat.TxtCVIPutServ.Text = TotVal(0)
                FrmCenVat.TxtCEdIPutServ.Text = TotVal(1)
                FrmCenVat.TxtCSHEIPutServ.Text = TotVal(2)
                FrmCenVat.TxtCVIPutServ.ReadOnly = ValLock
                FrmCenVat.TxtCEdIPutServ.ReadOnly = ValLock
                FrmCenVat.TxtCSHEIPutServ.ReadOnly = ValLock
                FrmCenVat.TxtKCCIPutServ.ReadOnly = ValLock
                FrmCenVat.TxtKCCIPutServ.Text = TotVal(3)
                FrmCenVat.TxtCVDistr.Focus()
            Case CREDITDISTRIBUTOR
                FrmCenVat.TxtCVDistr.Text = TotVal(0)
                FrmCenVat.TxtCEdDistr.Text = TotVal(1)
                FrmCenVat.TxtCSHEDistr.Text = TotVal(2)
                FrmCenVat.TxtCVDistr.ReadOnly = ValLock
                FrmCenVat.TxtCEdDistr.ReadOnly = ValLock
                FrmCenVat.TxtCSHEDistr.ReadOnly = ValLock
                FrmCenVat.TxtKCCDistr.ReadOnly = ValLock
                FrmCenVat.TxtKCCDistr.Text = TotVal(3)
                FrmCenVat.TxtCVLTU.Focus()
            Case CREDITBYLTU
                FrmCenVat.TxtCVLTU.Text = TotVal(0)
                FrmCenVat.TxtCEdLTU.Text = TotVal(1)
                FrmCenVat.TxtCSHELTU.Text = TotVal(2)
                FrmCenVat.TxtCVLTU.ReadOnly = ValLock
                FrmCenVat.TxtCEdLTU.ReadOnly = ValLock
                FrmCenVat.TxtCSHELTU.ReadOnly = ValLock
                FrmCenVat.TxtKCCLTU.ReadOnly = ValLock
                FrmCenVat.TxtKCCLTU.Text = TotVal(3)
                FrmCenVat.TxtCVOthDesc.Focus()
            Case CREDITBYOTHER
                FrmCenVat.TxtCVOth.Text = TotVal(0)
                FrmCenVat.TxtCVEdOth.Text = TotVal(1)
                FrmCenVat.TxtCVSHEOth.Text = TotVal(2)
                FrmCenVat.TxtCVOth.ReadOnly = ValLock
                FrmCenVat.TxtCVEdOth.ReadOnly = ValLock
                FrmCenVat.TxtCVSHEOth.ReadOnly = ValLock
                FrmCenVat.TxtKCCOth.ReadOnly = ValLock
                FrmCenVat.TxtKCCOth.Text = TotVal(3)
                FrmCenVat.TxtCVOthDesc.Focus()
        End Select
    End Sub

    Private Sub FrmIPutCrdt_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' The panels and buttons are handed to FrmSetKeyDown, with Nothing in one button slot. F1
        ' opens party help only while the entry panel is showing.
        FrmSetKeyDown(e, Me, PnlDGrd, PnlEntr, BtnNew, BtnMod, BtnRem, Nothing, BtnPrnt, BtnExit, BtnSave, BtnBack)
        If PnlEntr.Visible = True Then
            Select Case e.KeyCode
                Case Windows.Forms.Keys.F1 : BtnPartyHelp_Click(sender, e)
            End Select
        End If
    End Sub

    Private Sub FrmIPutCrdt_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' The form stays hidden while MDI setup, combos and the grid are filled, and is shown only
        ' after FillGrd.
        Me.Hide()
        SetMdiChild(Me)
        FillMonQtr(1, CmbMonQtr)
        FillComboWithId(CmbIAllServ, "SELECT NAME,TABID FROM PAY ORDER BY NAME", StructSM.con, 150, False)
        ' ICRndOff is True only when YSETUP RNDOFF evaluates to exactly 1; any other value,
        ' including an empty one, gives False.
        ICRndOff = IIf(Val(GetValue(StructY.con, "SELECT RNDOFF FROM YSETUP", False).ToString.Trim) = 1, True, False)
        ' When FrmCenVat is visible, this list takes its period from there and hides the month
        ' selector, so both forms use the same range. FrmCenVat stays disabled until FormClosing.
        ' Only the input and capital-goods kinds relabel the panel and swap the service combo for
        ' the free-text name box.
        If FrmCenVat.Visible = True Then
            FrmCenVat.Enabled = False
            BtnMonSel.Visible = False
            CmbMonQtr.SelectedIndex = FrmCenVat.CmbMonQtr.SelectedIndex
            TxtFDate.Text = FrmCenVat.TxtFDate.Text
            TxtTDate.Text = FrmCenVat.TxtTDate.Text
            Select Case EntFlg
                Case CREDITINPUT
                    Label265.Text = "Input Name"
                    Label257.Text = "a)  Duty Paid"
                    Label249.Text = "Input Provider Detail"
                    Label250.Text = "Input Detail"
                    txtIName.Visible = True
                    CmbIAllServ.Visible = False
                Case CREDITCAPGOODS
                    Label265.Text = "Capital Goods Name"
                    Label257.Text = "a)  Duty Paid"
                    Label249.Text = "Goods Provider Detail"
                    Label250.Text = "Capital Goods Detail"
                    txtIName.Visible = True
                    CmbIAllServ.Visible = False
            End Select
        Else
        End If
        ' KCC fields show for AssYear 2017 or later, or 2016 with SelectedIndex 2 or more. For
        ' example, 2016 with index 1 keeps them hidden. FillGrd tests the same condition, so the
        ' two must change together.
        If (AssYear >= 2017) Or _
        (AssYear = 2016 And CmbMonQtr.SelectedIndex >= 2) Then
            lblKCC.Visible = True
            txtKCCRate.Visible = True
            txtKCC.Visible = True
        End If
        FillGrd()
        Me.Show()
        ' An empty list goes straight into a new entry instead of focusing the grid.
        If DGrdLst.Rows.Count > 0 Then DGrdLst.Focus() Else BtnNew_Click(sender, e)
    End Sub
    ''' <summary>
    ''' Rebuilds the grid from scratch. i is the index of the row being filled and advances only
    ''' after that row loads.
    ''' </summary>
    Sub FillGrd()
        Dim i As Integer = 0, tmpstr As String = ""
        DGrdLst.Rows.Clear()
        With StructAss
            ' VAL([DATE]) is compared numerically against SetDateInSaveFormat output, so the range
            ' works only if stored dates use that format. CrDate keeps the stored value and
            ' DCrDate the display form.
            .cmd = New OleDb.OleDbCommand("SELECT * FROM IPUT WHERE ENTFLG = " & EntFlg & " AND VAL([DATE]) >= " & SetDateInSaveFormat(TxtFDate.Text) & " and VAL([DATE]) <= " & SetDateInSaveFormat(TxtTDate.Text) & (tmpstr), StructAss.con)
            .dr = StructAss.cmd.ExecuteReader
            Do While StructAss.dr.Read
                Try
                    DGrdLst.Rows.Add(1)
                    DGrdLst.Rows(i).Cells("DCrDate").Value = SetDateInShowFormat(.dr.Item("DATE").ToString)
                    DGrdLst.Rows(i).Cells("CrDate").Value = .dr.Item("DATE").ToString
                    DGrdLst.Rows(i).Cells("DOCNO").Value = .dr.Item("DOCNO").ToString
                    DGrdLst.Rows(i).Cells("IVAL").Value = .dr.Item("IVAL").ToString
                    DGrdLst.Rows(i).Cells("ICR").Value = .dr.Item("ICR").ToString
                    DGrdLst.Rows(i).Cells("TAXVAL").Value = .dr.Item("TAXVAL").ToString
                    DGrdLst.Rows(i).Cells("CESSVAL").Value = .dr.Item("CESSVAL").ToString
                    DGrdLst.Rows(i).Cells("SHEVAL").Value = .dr.Item("SHEVAL").ToString
                    DGrdLst.Rows(i).Cells("REGNO").Value = .dr.Item("REGNO").ToString
                    DGrdLst.Rows(i).Cells("PNAME").Value = .dr.Item("NAME").ToString
                    DGrdLst.Rows(i).Cells("TAXR").Value = .dr.Item("TAXR").ToString
                    DGrdLst.Rows(i).Cells("CESSR").Value = .dr.Item("CESSR").ToString
                    DGrdLst.Rows(i).Cells("SHERATE").Value = .dr.Item("SHERATE").ToString
                    DGrdLst.Rows(i).Cells("IADDR").Value = .dr.Item("IADDR").ToString
                    DGrdLst.Rows(i).Cells("BDATE").Value = SetDateInShowFormat(.dr.Item("BDATE").ToString)
                    DGrdLst.Rows(i).Cells("ISERV").Value = .dr.Item("ISERV").ToString
                    DGrdLst.Rows(i).Cells("TABID").Value = .dr.Item("TABID").ToString
                    ' Each inner Try lets a row load even when a column group such as TAXES/IVALI,
                    ' SBCRATE/SBCVAL or KCC is missing; those cells stay empty. If TAXES fails,
                    ' IVALI is also skipped.
                    Try
                        DGrdLst.Rows(i).Cells("TAXES").Value = Val(.dr.Item("TAXES").ToString)
                        DGrdLst.Rows(i).Cells("IVALI").Value = .dr.Item("IVALI").ToString
                    Catch
                    End Try
                    ' The input and capital-goods kinds store the service name directly in
                    ' ISERVNAME. Other kinds, or a failed ISERVNAME read, look up the PAY name by
                    ' ISERV id. An empty ISERV becomes 0 through Val.
                    Try
                        If (EntFlg = CREDITINPUT) Or (EntFlg = CREDITCAPGOODS) Then
                            DGrdLst.Rows(i).Cells("IPServName").Value = .dr.Item("ISERVNAME").ToString.Trim
                        Else
                            DGrdLst.Rows(i).Cells("IPServName").Value = GetValue(StructSM.con, "SELECT NAME FROM PAY WHERE TABID = " & Val(.dr.Item("ISERV").ToString), True)
                        End If
                    Catch
                        DGrdLst.Rows(i).Cells("IPServName").Value = GetValue(StructSM.con, "SELECT NAME FROM PAY WHERE TABID = " & Val(.dr.Item("ISERV").ToString), True)
                    End Try
                    Try
                        DGrdLst.Rows(i).Cells("SBCRATE").Value = .dr.Item("SBCRATE").ToString
                        DGrdLst.Rows(i).Cells("SBCVAL").Value = Val(.dr.Item("SBCVAL").ToString)
                    Catch ex As Exception

                    End Try
                    If (AssYear >= 2017) Or _
                    (AssYear = 2016 And CmbMonQtr.SelectedIndex >= 2) Then
                        Try
                            DGrdLst.Rows(i).Cells("KCCRate").Value = .dr.Item("KCCRate").ToString
                            DGrdLst.Rows(i).Cells("KCCVal").Value = Val(.dr.Item("KCCVal").ToString)
                        Catch ex As Exception

                        End Try
                    End If
                    ' i moves only after the row filled completely, so it stays aligned with the
                    ' row just added.
                    i += 1
                Catch
                    ' If a required column fails, the partly filled row at index i is removed and
                    ' i is not advanced, so the next record reuses that index.
                    If DGrdLst.Rows.Count > i Then DGrdLst.Rows.RemoveAt(i)
                End Try
            Loop
            ' The reader is disposed before SetContr4Grid runs, so the button states are set from
            ' the final grid.
            DisposeCmd(.cmd, .dr, Nothing)
        End With
        SetContr4Grid(DGrdLst, BtnMod, BtnRem, BtnPrnt, True, Nothing)
    End Sub
    Private Sub BtnNew_Click(sender As System.Object, e As System.EventArgs) Handles BtnNew.Click
        ' AddFlg True marks add mode for the entry panel. The panel is cleared before the tax
        ' radios are set, so their values are not wiped by ClearText.
        AddFlg = True
        PnlDGrd.Visible = False
        PnlEntr.Visible = True
        ClearText(Me, PnlEntr)
        ' Exclusive tax is checked unless YSETUP CVTAXES evaluates to 1; the inclusive radio is
        ' always its opposite.
        RdExclTax.Checked = IIf(Val(GetValue(StructY.con, "SELECT CVTAXES FROM YSETUP", False).ToString.Trim) <> 1, True, False)
        RdInclTax.Checked = Not RdExclTax.Checked
        TxtICrdDate.Focus()
    End Sub

    Private Sub BtnMod_Click(sender As System.Object, e As System.EventArgs) Handles BtnMod.Click
        ' Modify mode: unlike BtnNew, the entry panel is not cleared, and ShowRec is called
        ' instead before focus moves to the date box.
        AddFlg = False
        PnlDGrd.Visible = False
        PnlEntr.Visible = True
        ShowRec()
        TxtICrdDate.Focus()
    End Sub

End Class
