' Lets the user list, add, change and remove the Rule 6 credit entries (RULE6CHL rows) of one
' kind, EntFlg, for the period chosen on the challan entry form, and sends their totals back to
' that form on close. Load copies the period from FrmChalDet, fills the service combo and then the
' grid. New and Modify switch to the entry panel, where leaving the service or bill date looks up
' rates (GetPTRate), and leaving the bill value or a rate box recalculates the amounts
' (CalRule6Chal). Save writes the panel into the row chosen by GetTabId, reloads the grid and
' returns to the list. Every query filters on ENTFLG and on MONTH, which is the period combo's
' SelectedIndex plus one, so EntFlg and that combo must stay the same across Load, FillGrd, Save
' and FormClosing.
Imports System.Data.OleDb
Imports myNTOOL.imsTools
Partial Public Class FrmRule6Chl
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' EntFlg picks which kind of entry the form works on and must hold one of the RULE6x constants
    ''' before Load runs, since Load, FillGrd, Save and FormClosing all read it; CHALID is written
    ''' into every saved row.
    ''' </summary>
    Public EntFlg, CHALID As Int32
    ''' <summary>
    ''' True after New and False after Modify; Save passes it to GetTabId, which picks the row to
    ''' update.
    ''' </summary>
    Dim AddFlg As Boolean
    ''' <summary>
    ''' ENTFLG values of RULE6CHL rows: Rule 6(3), 6(4A) and 6(4C) adjustments, in the order the reports print them.
    ''' </summary>
    Public Const RULE63 As Integer = 1, RULE64A As Integer = 2, RULE64C As Integer = 3

    Friend WithEvents PnlEntr As System.Windows.Forms.Panel
    Friend WithEvents TxtIBillDt As myNTOOL.imsTools.Mydate1.MyDate
    Friend WithEvents TxtIPAddr As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents TxtIRegNo As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents TxtICrdDate As myNTOOL.imsTools.Mydate1.MyDate
    Friend WithEvents TxtIDocNo As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents TxtITotCrdt As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents TxtISheCess As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents TxtIEduCess As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents TxtISTax As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents TxtIBillVal As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents CmbIAllServ As System.Windows.Forms.ComboBox
    Friend WithEvents TxtIpSearch As System.Windows.Forms.TextBox
    Friend WithEvents DGrdLst As System.Windows.Forms.DataGridView
    Friend WithEvents BtnMod As System.Windows.Forms.Button
    Friend WithEvents BtnRem As System.Windows.Forms.Button
    Friend WithEvents TxtSheRate As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents TxtEdRate As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents TxtSRate As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents CmbIPName As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents PnlDGrd As myNTOOL.imsTools.MyPnlDGrdLst
    Friend WithEvents BtnPrnt As System.Windows.Forms.Button
    Friend WithEvents TxtTDate As System.Windows.Forms.TextBox
    Friend WithEvents CmbMonQtr As System.Windows.Forms.ComboBox
    Friend WithEvents TxtCCEssRate As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents TxtCCEss As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents DOCNO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IVAL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ICR As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TAXVAL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CESSVAL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SHEVAL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents REGNO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PNAME As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BDATE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IADDR As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TAXR As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CESSR As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SHERATE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CCessR As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ISERV As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TABID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtKCCRate As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents txtKCC As myNTOOL.imsTools.myTextbox1.MyTextbox

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub FrmRule6Chl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Opened from the challan entry, whose period and kind (EntFlg) it takes; the period panel stays disabled.
        Me.Hide()
        SetMdiChild(Me)
        FillMonQtr(AssRetType, CmbMonQtr)
        ' Taking the challan form's index keeps MONTH here equal to the period chosen there, since
        ' every query uses SelectedIndex + 1.
        CmbMonQtr.SelectedIndex = FrmChalDet.CmbMonQtr.SelectedIndex
        TxtFDate.Text = FrmChalDet.TxtFDate.Text
        TxtTDate.Text = FrmChalDet.TxtTDate.Text
        ' Any EntFlg other than RULE63 or RULE64A gets the 6 (4C) caption.
        Label6.Text = "RULE " & IIf(EntFlg = RULE63, "6 (3)", IIf(EntFlg = RULE64A, "6 (4A)", "6 (4C)"))
        FillComboWithId(CmbIAllServ, "SELECT NAME,TABID FROM PAY ORDER BY NAME", StructSM.con, 150, False)
        FillGrd()
        Me.Show()
        ' With no entries for the period, the form opens straight into a new entry.
        If DGrdLst.Rows.Count > 0 Then DGrdLst.Focus() Else BtnNew_Click(sender, e)
    End Sub

    Private Sub FrmRule6Chl_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' The form's keys go to the shared handler together with both panels and their buttons; F1
        ' on the entry panel also opens the party list.
        FrmSetKeyDown(e, Me, PnlDGrd, PnlEntr, BtnNew, BtnMod, BtnRem, Nothing, BtnPrnt, BtnExit, BtnSave, BtnBack)
        If PnlEntr.Visible And e.KeyCode = Keys.F1 Then BtnPartyHelp_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Gives the challan entry back its screen, with this kind's totals for the period in its Rule 6 boxes when any
    ''' entry exists (ShowRec then keeps those boxes read-only).
    ''' </summary>
    Private Sub FrmRule6Chl_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        FrmChalDet.Enabled = True
        ' With no entries, the challan form's boxes are left as they are rather than set to zero.
        If DGrdLst.Rows.Count = 0 Then Exit Sub
        Dim Tot(4) As Double
        StructAss.cmd = New OleDb.OleDbCommand("SELECT SUM(TAXVAL),SUM(CESSVAL),SUM(SHEVAL),SUM(KCCVAL),SUM(CNCESS) FROM RULE6CHL WHERE ENTFLG = ? AND [MONTH] = ?", StructAss.con)
        StructAss.cmd.Parameters.AddWithValue("?", EntFlg)
        StructAss.cmd.Parameters.AddWithValue("?", CmbMonQtr.SelectedIndex + 1)
        StructAss.dr = StructAss.cmd.ExecuteReader
        If StructAss.dr.Read Then
            For I As Integer = 0 To 4
                ' Val of an empty string is 0, so a SUM that comes back null leaves that total at
                ' 0.
                Tot(I) = Val(StructAss.dr(I).ToString)
            Next
        End If
        DisposeCmd(StructAss.cmd, StructAss.dr, Nothing)
        With FrmChalDet
            Select Case EntFlg
                Case RULE63
                    .TxtChlTxR63.Text = Tot(0) : .TxtChlEduR63.Text = Tot(1) : .TxtChlSheR63.Text = Tot(2) : .TxtChlKCCR63.Text = Tot(3) : .TxtChlCCR63.Text = Tot(4)
                Case RULE64A
                    .TxtChlTxR64a.Text = Tot(0) : .TxtChlEduR64a.Text = Tot(1) : .TxtChlSheR64a.Text = Tot(2) : .TxtChlKCCR64a.Text = Tot(3) : .TxtChlCCR64a.Text = Tot(4)
                Case RULE64C
                    ' The 6(4C) kind fills only the tax, education cess and secondary cess boxes;
                    ' its KCCVAL and CNCESS sums are not carried back.
                    .TxtChlTxR64c.Text = Tot(0) : .TxtChlEduR64c.Text = Tot(1) : .TxtChlSheR64c.Text = Tot(2)
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Lists the entries of this kind (EntFlg) for the period. The service name is taken from the service combo, which
    ''' Load fills first.
    ''' </summary>
    Sub FillGrd()
        Dim i As Integer = 0
        DGrdLst.Rows.Clear()
        ' ShowRec also reads the KKC rate and amount from the list, which the designer gives no columns.
        If IsNothing(DGrdLst.Columns("KCCRATE")) Then DGrdLst.Columns.Add("KCCRATE", "KKC Rate") : DGrdLst.Columns.Add("KCCVAL", "KKC")
        With StructAss
            .cmd = New OleDb.OleDbCommand("SELECT * FROM RULE6CHL WHERE ENTFLG = ? AND [MONTH] = ?", .con)
            .cmd.Parameters.AddWithValue("?", EntFlg)
            .cmd.Parameters.AddWithValue("?", CmbMonQtr.SelectedIndex + 1)
            .dr = .cmd.ExecuteReader
            Do While .dr.Read
                Try
                    ' Each record gets a new row at index i, and i moves on only after the whole
                    ' row is filled.
                    DGrdLst.Rows.Add(1)
                    ' Grid column names match the table's field names, so each value is copied by
                    ' name as text.
                    For Each Col As String In New String() {"DOCNO", "IVAL", "ICR", "TAXVAL", "CESSVAL", "SHEVAL", "REGNO", "CNCESS", "IADDR", "TAXR", "CESSR", "SHERATE", "CCessR", "ISERV", "TABID", "KCCRATE", "KCCVAL"}
                        DGrdLst.Rows(i).Cells(Col).Value = .dr.Item(Col).ToString
                    Next
                    DGrdLst.Rows(i).Cells("DCrDate").Value = SetDateInShowFormat(.dr.Item("DATE").ToString)
                    DGrdLst.Rows(i).Cells("CrDate").Value = .dr.Item("DATE").ToString
                    DGrdLst.Rows(i).Cells("PNAME").Value = .dr.Item("NAME").ToString
                    DGrdLst.Rows(i).Cells("BDATE").Value = SetDateInShowFormat(.dr.Item("BDATE").ToString)
                    For Each Itm As String In CmbIAllServ.Items
                        ' Each combo item is read as a 150-character name followed by the service
                        ' id. The cell gets the name of the item whose id matches ISERV, and stays
                        ' empty if no item matches.
                        If Val(Itm.Substring(150)) = Val(.dr.Item("ISERV").ToString) Then DGrdLst.Rows(i).Cells("IPServName").Value = Itm.Substring(0, 150).Trim
                    Next
                    i += 1
                Catch
                    ' Any failure while filling a row, such as a field missing from the table,
                    ' drops that partly filled row. Because i is not advanced, the next record
                    ' reuses the index.
                    If DGrdLst.Rows.Count > i Then DGrdLst.Rows.RemoveAt(i)
                End Try
            Loop
            DisposeCmd(.cmd, .dr, Nothing)
        End With
        ' Sets the list's buttons for the new row count.
        SetContr4Grid(DGrdLst, BtnMod, BtnRem, BtnPrnt, True, Nothing)
    End Sub

    Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNew.Click
        AddFlg = True
        PnlDGrd.Visible = False
        PnlEntr.Visible = True
        ClearText(Me, PnlEntr)
        TxtICrdDate.Focus()
    End Sub

    Private Sub BtnMod_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnMod.Click
        ' Save will update the grid's current row, whose values ShowRec loads into the panel.
        AddFlg = False
        PnlDGrd.Visible = False
        PnlEntr.Visible = True
        ShowRec()
        TxtICrdDate.Focus()
    End Sub

    Public Sub ShowRec()
        If DGrdLst.Rows.Count > 0 Then
            ' The credit date and bill date come from the display-format cells that FillGrd
            ' filled.
            TxtICrdDate.Text = DGrdLst.CurrentRow.Cells("DCrDate").Value
            TxtIDocNo.Text = DGrdLst.CurrentRow.Cells("DOCNO").Value
            CmbIPName.Text = DGrdLst.CurrentRow.Cells("PNAME").Value
            TxtIRegNo.Text = DGrdLst.CurrentRow.Cells("REGNO").Value
            TxtIPAddr.Text = DGrdLst.CurrentRow.Cells("IADDR").Value
            CmbIAllServ.Text = padright(DGrdLst.CurrentRow.Cells("IPServName").Value, 150, " "c) & DGrdLst.CurrentRow.Cells("ISERV").Value
            TxtIBillDt.Text = DGrdLst.CurrentRow.Cells("BDATE").Value
            TxtIBillVal.Text = DGrdLst.CurrentRow.Cells("IVAL").Value

            TxtSRate.Text = DGrdLst.CurrentRow.Cells("TAXR").Value
            TxtEdRate.Text = DGrdLst.CurrentRow.Cells("CESSR").Value
            TxtSheRate.Text = DGrdLst.CurrentRow.Cells("SHERATE").Value
            TxtISTax.Text = DGrdLst.CurrentRow.Cells("TAXVAL").Value
            TxtIEduCess.Text = DGrdLst.CurrentRow.Cells("CESSVAL").Value
            TxtISheCess.Text = DGrdLst.CurrentRow.Cells("SHEVAL").Value
            TxtITotCrdt.Text = DGrdLst.CurrentRow.Cells("ICR").Value

            ' Reading a missing column or a null value throws and is ignored here, leaving these
            ' fields at zero.
            TxtCCEssRate.Text = "0"
            TxtCCEss.Text = "0"
            txtKCCRate.Text = "0"
            txtKCC.Text = "0"
            Try
                TxtCCEssRate.Text = DGrdLst.CurrentRow.Cells("CCessR").Value
                TxtCCEss.Text = DGrdLst.CurrentRow.Cells("CNCESS").Value
            Catch
            End Try
            Try
                txtKCCRate.Text = DGrdLst.CurrentRow.Cells("KCCRATE").Value
                txtKCC.Text = DGrdLst.CurrentRow.Cells("KCCVAL").Value
            Catch
            End Try
            ' The amount boxes just loaded are recalculated from the bill value and the rates, so
            ' the panel shows computed amounts rather than stored ones wherever the two differ.
            Call CalRule6Chal()
        End If
    End Sub

    Public Sub GetPTRate(ByVal PDate As String)
        Dim ServId As Double, IArr(0 To 6) As Object, TArr As ArrayList, I As Integer, FlgDef As Boolean = True
        ' The service id is read from the combo's text, which carries the id after the padded
        ' name.
        ServId = GetSetComboId(CmbIAllServ.Text, True, 0)
        afill(IArr, 0, 0)
        ' Rate history for the service, fetched up to the period's end date. Each entry holds a
        ' date at 0, the tax rate at 2, the education and secondary cess rates at 3 and 4, and
        ' further rates at 7 and 8.
        TArr = GetCatgDateRateArr(ServId, False, SetDateInSaveFormat(TxtTDate.Text))
        For I = 0 To TArr.Count - 1
            ' Entries with a blank date or a zero tax rate are skipped. Each entry dated on or
            ' before the bill date overwrites the rates, so the last qualifying entry in list
            ' order wins; dates are compared in their save format.
            If TArr(I)(0).ToString.Trim <> "" And TArr(I)(2) <> 0 Then
                If PDate >= TArr(I)(0) Then
                    IArr(1) = TArr(I)(2)
                    IArr(2) = TArr(I)(3)
                    IArr(4) = TArr(I)(4)
                    IArr(5) = TArr(I)(7)
                    IArr(6) = TArr(I)(8)
                    IArr(3) = (TArr(I)(2) + TArr(I)(7) + TArr(I)(8)) + ((TArr(I)(2) * (TArr(I)(3) + IArr(4))) / 100)
                    FlgDef = False
                End If
            End If
        Next
        ' From 25/02/2009, a looked-up tax rate of 5 or more is replaced by fixed rates of 10, 2
        ' and 1. A rate below 5, including 0 when nothing matched, keeps the looked-up values.
        If PDate >= SetDateInSaveFormat("25/02/2009") And IArr(1) >= 5.0 Then
            IArr(1) = 10
            IArr(2) = 2
            IArr(4) = 1
            ' Before these dates, the values at 5 and 6 keep whatever the rate history gave.
            If PDate >= SetDateInSaveFormat("15/11/2015") Then
                IArr(5) = 0.5
            End If
            If PDate >= SetDateInSaveFormat("01/06/2016") Then
                IArr(6) = 0.5
            End If
            IArr(3) = (IArr(1) + IArr(5) + IArr(6)) + ((IArr(1) * (IArr(2) + IArr(4))) / 100)
            FlgDef = False
        End If
        ' Any rates typed by the user are replaced, then the amounts are recalculated.
        TxtSRate.Text = IArr(1)
        TxtEdRate.Text = IArr(2)
        TxtSheRate.Text = IArr(4)
        TxtCCEssRate.Text = IArr(5)
        txtKCCRate.Text = IArr(6)
        Call CalRule6Chal()
    End Sub

    Public Sub CalRule6Chal()
        ' Tax and the CCess and KCC amounts are taken on the bill value, and the education and
        ' secondary cess on the rounded tax. Each is rounded to whole units with Math.Round's
        ' default round-half-to-even, so 12.5 becomes 12.
        TxtISTax.Text = Math.Round((TxtIBillVal.Value * TxtSRate.Value) / 100, 0)
        TxtIEduCess.Text = Math.Round((TxtISTax.Value * TxtEdRate.Value) / 100, 0)
        TxtISheCess.Text = Math.Round((TxtISTax.Value * TxtSheRate.Value) / 100, 0)
        TxtCCEss.Text = Math.Round((TxtIBillVal.Value * TxtCCEssRate.Value) / 100, 0)
        txtKCC.Text = Math.Round((TxtIBillVal.Value * txtKCCRate.Value) / 100, 0)
        ' For example, a bill of 10000 at rates of 10, 2, 1, 0.5 and 0.5 gives tax 1000, cesses 20
        ' and 10, then 50 and 50, for a total credit of 1130.
        TxtITotCrdt.Text = TxtISTax.Value + TxtIEduCess.Value + TxtISheCess.Value + TxtCCEss.Value + txtKCC.Value
    End Sub

    Private Sub BtnRem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRem.Click
        If DGrdLst.Rows.Count > 0 Then
            ' The confirmation defaults to No.
            If MsgBox("Would you like to remove Input Service Credit Details ?", MsgBoxStyle.DefaultButton2 Or MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                ' The record is deleted from the table by its TABID first, then its row is removed
                ' from the grid.
                Call DBQuery(StructAss.con, "DELETE * FROM RULE6CHL WHERE TABID = " & DGrdLst.CurrentRow.Cells("TABID").Value, True)
                DGrdLst.Rows.Remove(DGrdLst.CurrentRow)
                Call SetContr4Grid(DGrdLst, BtnMod, BtnRem, BtnPrnt, True, Nothing)
            End If
        End If
        DGrdLst.Focus()
    End Sub

    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Close()
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        Dim RecId As Int32
        ' Every field is then written by an UPDATE on the TABID returned here, so that row must
        ' already exist for the save to take effect.
        RecId = GetTabId(AddFlg, StructAss.con, "RULE6CHL", DGrdLst)
        ' Text fields are quoted with single quotes doubled, dates go in their save format, and
        ' numbers go in as the boxes' values. MONTH and ENTFLG tie the row to this period and
        ' kind.
        DBQuery(StructAss.con, "UPDATE RULE6CHL SET [CHALID] = " & CHALID & ",[MONTH] = " & CmbMonQtr.SelectedIndex + 1 & ",[ENTFLG] = " & EntFlg & "," &
                                                "[DATE] = '" & TxtICrdDate.SetDateInSaveFormat & "',[DOCNO] = '" & Replace(TxtIDocNo.Text, "'", "''") & "',[NAME] = '" & Replace(CmbIPName.Text, "'", "''") & "',[REGNO] = '" & Replace(TxtIRegNo.Text, "'", "''") & "',[IADDR] = '" & Replace(TxtIPAddr.Text, "'", "''") & "'," &
                                                "[ISERV] = " & GetSetComboId(CmbIAllServ.Text, True, 0) & ",[BDATE] = '" & TxtIBillDt.SetDateInSaveFormat & "',[IVAL] = " & TxtIBillVal.Value & "," &
                                                "[TAXR] = " & TxtSRate.Value & ",[CESSR] = " & TxtEdRate.Value & ",[SHERATE] = " & TxtSheRate.Value & ",[TAXVAL] = " & TxtISTax.Value & ",[CESSVAL] = " & TxtIEduCess.Value & ",[SHEVAL] = " & TxtISheCess.Value & "," &
                                                "[ICR] = " & TxtITotCrdt.Value & " WHERE TABID = " & RecId, True)
        ' The CCess and KCC pairs are written in statements of their own after the main update,
        ' with DBQuery's last argument False.
        DBQuery(StructAss.con, "UPDATE RULE6CHL SET [CCessR] = " & TxtCCEssRate.Value & ", [CNCess] = " & TxtCCEss.Value & " WHERE TABID = " & RecId, False)
        DBQuery(StructAss.con, "UPDATE RULE6CHL SET [KCCRATE] = " & txtKCCRate.Value & ", [KCCVAL] = " & txtKCC.Value & " WHERE TABID = " & RecId, False)
        ' Reloading the grid shows the saved row with its service name, and the list's buttons are
        ' refreshed.
        Call FillGrd()
        Call BtnBack_Click(sender, e)
    End Sub

    Private Sub BtnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBack.Click
        PnlEntr.Visible = False
        PnlDGrd.Visible = True
        DGrdLst.Focus()
    End Sub

    Private Sub TxtIBillVal_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtIBillVal.LostFocus
        ' A new bill value recalculates every amount from the current rates.
        Call CalRule6Chal()
    End Sub

    Private Sub CmbIAllServ_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbIAllServ.KeyDown
        Call ContKyDwn(sender, e)
    End Sub

    Private Sub TxtIBillDt_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbIAllServ.LostFocus, TxtIBillDt.LostFocus
        ' Leaving either the service or the bill date looks up the rates for that pair, with the
        ' bill date in save format.
        GetPTRate(TxtIBillDt.SetDateInSaveFormat)
    End Sub

    Private Sub BtnPartyHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPartyHelp.Click
        ' Both this form and the challan form are disabled while the party list is open.
        FrmChalDet.Enabled = False
        Enabled = False
        ' Places the party list at the height of the name box.
        CommPMast.FrmTop = Top + CmbIPName.Top
        CommPMast.Show()
    End Sub

    Private Sub CmbIAllServ_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CmbIAllServ.KeyPress
        Call ContKyPress(sender, e)
    End Sub

    Private Sub DGrdLst_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGrdLst.CellEnter
        ClearSearchTB(e, TxtIpSearch, Nothing)
    End Sub

    Private Sub DGrdLst_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DGrdLst.KeyDown
        Select Case e.KeyCode
            Case Keys.PageUp, Keys.PageDown, Keys.Left, Keys.Up, Keys.Right, Keys.Down
                ' Moving through the list clears the typed search text.
                TxtIpSearch.Text = ""
        End Select
    End Sub

    Private Sub DGrdLst_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DGrdLst.KeyPress
        ' Characters typed in the list go to the search box, whose change event runs the search.
        DGrdForSearch(e.KeyChar, TxtIpSearch)
    End Sub

    Private Sub TxtSearch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtIpSearch.KeyDown
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.PageUp Then
            ' The same navigation keys clear the search text when typed in the search box itself.
            TxtIpSearch.Text = ""
        End If
    End Sub

    Private Sub TxtSearch_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtIpSearch.TextChanged
        check4Search(DGrdLst, colindex, TxtIpSearch, False, False)
    End Sub

    Private Sub TxtSCessRate_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSRate.LostFocus, TxtEdRate.LostFocus, TxtSheRate.LostFocus, TxtCCEssRate.LostFocus, txtKCCRate.LostFocus
        ' Changing any rate recalculates all amounts, overwriting amounts typed by hand.
        Call CalRule6Chal()
    End Sub

End Class
