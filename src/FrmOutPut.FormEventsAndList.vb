' Lets the user pick a month or quarter, lists that period's output records from the OPUT table in
' a grid, and switches between that list and an entry panel for new or changed records. On load
' the period combo and the service list are filled, and choosing a period sets the date range.
' BtnMonSel then loads the grid and either focuses it or opens a blank entry. AddFlg, set by
' BtnNew and BtnMod, decides whether leaving the service combo resets the entry fields.
' ReduceGridFlag keeps the column shrink from repeating.
Imports myNTOOL.imsTools
Imports System.Data.OleDb
Partial Public Class FrmOutPut
    Inherits System.Windows.Forms.Form

    Private Sub FrmOutPut_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ServMDI.Hide()
    End Sub

    Private Sub FrmOutPut_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' While period selection is still enabled, only F5 (load) and F6, Escape or F10 (close)
        ' are handled here; once BtnMonSel disables that panel, keys go to FrmSetKeyDown.
        If PnlMonSel.Enabled Then
            Select Case e.KeyCode
                Case Keys.F5
                    BtnMonSel_Click(sender, e)
                Case Keys.F6, Keys.Escape, Keys.F10
                    e.Handled = True
                    Me.Close()
                Case Else
            End Select
        Else
            FrmSetKeyDown(e, Me, PnlDGrd, PnlEntr, BtnNew, BtnMod, BtnRem, Nothing, BtnPrnt, BtnExit, BtnSave, BtnBack)
        End If
    End Sub
    Private Sub FrmOutPut_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The form stays hidden until MDI parenting and combo filling are done, so it appears only
        ' once it is ready.
        Me.Hide()
        SetMdiChild(Me)
        FillMonQtr(1, CmbMonQtr)
        FillMastDet()
        Me.Show()
    End Sub
    Sub FillMastDet()
        Dim I As Integer = 0
        Dim SCatgArr1 = SCatgArr
        Dim Ctr As String = ""
        If Not IsNothing(SCatgArr1) Then
            For I = 0 To SCatgArr1.Length - 1
                ' Only positive IDs are listed; each item is the PAY name padded to 150 characters
                ' with the ID appended after it.
                If SCatgArr1(I) > 0 Then
                    Ctr = GetValue(StructSM.con, "SELECT NAME FROM PAY WHERE TABID = " & SCatgArr1(I), True)
                    CmbOServLst.Items.Add(Tool.padright(Ctr, 150, " "c) & SCatgArr1(I))
                End If
            Next

        End If
    End Sub
    Private Sub CmbMonQtr_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbMonQtr.SelectedIndexChanged
        Dim MonQtr() As String = Nothing
        If CmbMonQtr.Text.Trim <> "" Then
            MonQtr = GetMonQtrPrd(CmbMonQtr.Text)
            TxtFDate.Text = MonQtr(0)
            TxtTDate.Text = MonQtr(1)
            RdExclTax_CheckedChanged(sender, e)
            ' Financial year 2012 from the fourth period (index 3) onward, or any later year,
            ' shows the new service-type panel. For example, 2012 with index 2 hides it and
            ' unchecks ChkServPrvdPart.
            If (FinYear = 2012 And CmbMonQtr.SelectedIndex >= 3) Or (FinYear > 2012) Then
                PnlNServType.Visible = True
                TxtServPrvdSRate.Text = 0
            Else
                PnlNServType.Visible = False
                ChkServPrvdPart.Checked = False
            End If
        End If
    End Sub
    Private Sub BtnMonSel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnMonSel.Click
        ' Disabling the selection panel also switches KeyDown handling to the grid and entry keys.
        PnlMonSel.Enabled = False
        Dim I As Integer = 0
        CheckNewService(CmbOServLst, CmbMonQtr, 3)
        FillGrd()
        PnlDGrd.Visible = True
        Label25.Visible = False
        Try

            If (FinYear = 2012 And CmbMonQtr.SelectedIndex >= 3) Or (FinYear > 2012) Then
                ' The flag makes the 70% shrink run only once per form, so 100 becomes 70 and
                ' never 49; an index past the last column throws and is skipped.
                If ReduceGridFlag = False Then
                    I = 0
                    For I = 0 To 20
                        Try
                            DGrdOpPercDet.Columns(I).Width = DGrdOpPercDet.Columns(I).Width * 70 / 100
                            ReduceGridFlag = True
                        Catch

                        End Try
                    Next
                End If
            Else

            End If
        Catch

        End Try
        ' An empty period goes straight into a new entry.
        If DGrdLst.Rows.Count > 0 Then
            DGrdLst.Focus()
        Else
            BtnNew_Click(sender, e)
        End If
    End Sub
    Sub FillGrd()
        Dim I = 0
        DGrdLst.Rows.Clear()
        ' Periods are stored as combo index plus one, so the first entry queries month 1.
        StructAss.cmd = New OleDbCommand("SELECT * FROM OPUT WHERE [MONTH] = " & CmbMonQtr.SelectedIndex + 1, StructAss.con)
        StructAss.dr = StructAss.cmd.ExecuteReader
        While StructAss.dr.Read
            Try
                DGrdLst.Rows.Add(1)
                DGrdLst.Rows(I).Cells("ServName").Value = GetValue(StructSM.con, "SELECT NAME FROM PAY WHERE TABID = " & Val(StructAss.dr("SERV").ToString), True)
                DGrdLst.Rows(I).Cells("NETRCV").Value = StructAss.dr("NETRCV").ToString
                DGrdLst.Rows(I).Cells("STPay").Value = StructAss.dr("STPAY").ToString
                DGrdLst.Rows(I).Cells("TCess").Value = StructAss.dr("TCESS").ToString
                DGrdLst.Rows(I).Cells("HSECess").Value = StructAss.dr("HSECESS").ToString
                DGrdLst.Rows(I).Cells("SERV").Value = StructAss.dr("SERV").ToString
                DGrdLst.Rows(I).Cells("TABID").Value = StructAss.dr("TABID").ToString

                ' CESS and KCCESS are read separately, so if they fail those cells stay empty but
                ' the row is still kept.
                Try
                    DGrdLst.Rows(I).Cells("SBC").Value = StructAss.dr("CESS").ToString
                    DGrdLst.Rows(I).Cells("KCC").Value = StructAss.dr("KCCESS").ToString
                Catch
                End Try


                I = I + 1
            Catch
                If DGrdLst.Rows.Count > I Then DGrdLst.Rows.RemoveAt(I)
            End Try

        End While
        DisposeCmd(StructAss.cmd, StructAss.dr)
        SetContr4Grid(DGrdLst, BtnMod, BtnRem, BtnPrnt, True)

    End Sub

    Private Sub BtnNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnNew.Click
        AddFlg = True
        PnlDGrd.Visible = False
        PnlEntr.Visible = True
        ClearText(Me, PnlEntr)

        CmbOServLst.Enabled = True
        ChkCompSchm.Checked = False
        ChkCompSchm.Visible = False
        DGrdOpPercDet.Rows.Clear()
        RdExclTax.Checked = True
        ' Tax defaults to exclusive unless YSETUP.OPTAXES is 1, so a value of 1 selects inclusive.
        RdExclTax.Checked = IIf(Val(GetValue(StructY.con, "SELECT OPTAXES FROM YSETUP", False).ToString.Trim) <> 1, True, False)
        RdInclTax.Checked = Not RdExclTax.Checked
        ChkServPrvdPart.Checked = False
        ChkReversal()
        ChngColorColumn()
        CboOAbatNotifNo1.Text = ""
        CboOExmpNotifNo1.Text = ""
        CboOExmpNotifNo2.Text = ""
        CboOExmpNotifNo3.Text = ""
        CboNSerNo1.Text = ""
        CboNSerNo2.Text = ""
        CboNSerNo3.Text = ""
        TxtOAbtNotifNo.Text = ""
        CmbOServLst.SelectedIndex = -1
        RdServPrvd.Focus()
    End Sub

    Private Sub BtnMod_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnMod.Click
        ' In modify mode the service cannot change, and leaving the combo does not reset the
        ' abatement and scheme fields.
        AddFlg = False
        PnlDGrd.Visible = False
        PnlEntr.Visible = True
        CmbOServLst.Enabled = False
        ShowRec()
        ChkReversal()
        ChngColorColumn()
        DGrdOpPercDet.Focus()
    End Sub

    Private Sub CmbOServLst_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbOServLst.LostFocus
        ' The category grid is refilled on every focus loss. Only add mode also resets abatement
        ' and shows the composition-scheme box when CheckWorkCont is true.
        Dim ID As Double = GetSetComboId(CmbOServLst.Text, True)
        FillCatgGrid(ID, StructAss.dr)
        If AddFlg Then
            ChkAbtApl.Checked = False
            ChkCompSchm.Visible = False
            If CheckWorkCont(ID) = True Then
                ChkCompSchm.Visible = True
            Else
                ChkCompSchm.Checked = False
            End If
            TxtOAbtRt1.Text = 0
        End If
    End Sub


End Class
