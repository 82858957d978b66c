Imports System.Data.OleDb

Public Class FrmDocDet
  ''' <summary>
  ''' AddFlg is True after BtnNew and False after BtnMod. BtnSave reads it to decide whether to
  ''' fetch a fresh TABID or reuse RecTabId.
  ''' </summary>
  Dim AddFlg As Boolean = False
  ''' <summary>
  ''' RecTabId holds the TABID of the DOCS row being saved. BtnMod sets it for an edit, and BtnSave
  ''' sets it for a new entry.
  ''' </summary>
  Dim RecTabId As Double = 0

  Sub New()
    InitializeComponent()
    GrdColAdd(DGrdLst, "OPTNO", "PAYMENT TYPE", 330)
    GrdColAdd(DGrdLst, "DOCNO", "DOCUMENT NO. / PERIOD", 220)
    GrdColAdd(DGrdLst, "DOCDATE", "DATE", 90)
    GrdColAdd(DGrdLst, "AMOUNT", "AMOUNT", 100, False)
    ' The hidden-width TabId column carries the DOCS key that BtnMod and BtnRem read back.
    GrdColAdd(DGrdLst, "TabId", "TABID", 10, True, False)
    ' XmlImport and the reports read the payment types without opening this screen.
    FillDocuForList(3)
  End Sub

  ''' <summary>
  ''' The payment heads a source document can refer to; DOCS.OPTNO is the 1-based position in this
  ''' list. x more heads (the Rule 6(4C) adjustments of the later returns) follow the common ones,
  ''' so a number means the same head in both lists.
  ''' </summary>
  Public Sub FillDocuForList(ByVal x As Integer)
    ' Math.Min caps the loop at three extras. With x = 3 the list has 13 + 3 = 16 heads, so OPTNO
    ' 16 is the SHE Cess 6(4C) head. With x of 0 or less, no extras are added.
    Dim Extra() As String = {"Service Tax adjusted under Rule 6(4C)", "Education Cess adjusted under Rule 6(4C)", "SHE Cess adjusted under Rule 6(4C)"}
    ' The list is cleared first, so calling this again rebuilds it instead of appending
    ' duplicates.
    CmbDocFor.Items.Clear()
    CmbDocFor.Items.AddRange(New Object() {"Service Tax adjusted under Rule 6(3)", "Service Tax adjusted under Rule 6(4A)", _
      "Education Cess adjusted under Rule 6(3)", "Education Cess adjusted under Rule 6(4A)", _
      "SHE Cess adjusted under Rule 6(3)", "SHE Cess adjusted under Rule 6(4A)", _
      "Arrears of revenue paid in cash", "Arrears of revenue paid by credit", _
      "Arrears of education cess paid in cash", "Arrears of education cess paid by credit", _
      "Arrears of SHE cess paid in cash", "Arrears of SHE cess paid by credit", "Interest paid"})
    For i As Integer = 0 To Math.Min(x, Extra.Length) - 1
      CmbDocFor.Items.Add(Extra(i))
    Next
  End Sub

  Private Sub FrmDocDet_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    ' A positive FormId1 sends the user back to the pre-validation screen. Otherwise the MDI
    ' parent is hidden.
    If FrmPreValid.FormId1 > 0 Then
      FrmPreValid.ShowPreValidation()
    Else
      ServMDI.Hide()
    End If
  End Sub

  Private Sub FrmDocDet_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
    FrmSetKeyDown(e, Me, PnlDGrd, PnlEntr, BtnNew, BtnMod, BtnRem, Nothing, Nothing, Nothing, BtnSave, BtnBack)
    ' F5 reloads the list only while the grid panel is showing.
    If PnlDGrd.Visible And e.KeyCode = Keys.F5 Then BtnMonSel.PerformClick()
  End Sub

  Private Sub FrmDocDet_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    SetMdiChild(Me)
    ' MONTH counts from April: 1 is April and 12 is March.
    FillMonQtr(1, CmbMonQtr)
    ' Index 0 selects month 1, the first month of the year.
    CmbMonQtr.SelectedIndex = 0
    FillGrd()
  End Sub

  Private Sub BtnMonSel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnMonSel.Click
    FillGrd()
    DGrdLst.Focus()
  End Sub

  Sub FillGrd()
    DGrdLst.Rows.Clear()
    ' Rows come back in TABID order, so the grid lists entries in the order their ids were issued.
    StructAss.cmd = New OleDbCommand("SELECT * FROM DOCS WHERE [MONTH] = ? ORDER BY TABID", StructAss.con)
    StructAss.cmd.Parameters.AddWithValue("@MONTH", CmbMonQtr.SelectedIndex + 1)
    StructAss.dr = StructAss.cmd.ExecuteReader
    Do While StructAss.dr.Read
      Dim Opt As Integer = Val(StructAss.dr("OPTNO").ToString)
      ' An OPTNO of 0, a negative one, or one past the list (such as 15 with only 13 heads loaded)
      ' shows a blank head instead of throwing.
      DGrdLst.Rows.Add(If(Opt > 0 And Opt <= CmbDocFor.Items.Count, CmbDocFor.Items(Opt - 1), ""), StructAss.dr("DOCNO").ToString, _
        SetDateInShowFormat(StructAss.dr("DOCDATE")), Val(StructAss.dr("AMOUNT").ToString), StructAss.dr("TABID"))
    Loop
    ' The shared reader is closed here, before the next command runs on StructAss.con.
    DisposeCmd(StructAss.cmd, StructAss.dr, Nothing)
    SetContr4Grid(DGrdLst, BtnMod, BtnRem, Nothing, True, Nothing)
  End Sub

  Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNew.Click
    AddFlg = True
    ClearText(Me, PnlEntr)
    ShowEntry()
  End Sub

  ''' <summary>
  ''' Edits the selected row; FrmPreValid selects the row it reports before it clicks this.
  ''' </summary>
  Private Sub BtnMod_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnMod.Click
    ' A selected cell's row wins over CurrentRow. With neither, nothing is edited.
    If DGrdLst.SelectedCells.Count > 0 Then
      RecTabId = DGrdLst("TabId", DGrdLst.SelectedCells(0).RowIndex).Value
    ElseIf Not DGrdLst.CurrentRow Is Nothing Then
      RecTabId = DGrdLst.CurrentRow.Cells("TabId").Value
    Else
      Exit Sub
    End If
    AddFlg = False
    StructAss.cmd = New OleDbCommand("SELECT * FROM DOCS WHERE TABID = ?", StructAss.con)
    StructAss.cmd.Parameters.AddWithValue("@TABID", RecTabId)
    StructAss.dr = StructAss.cmd.ExecuteReader
    If StructAss.dr.Read Then
      Dim Opt As Integer = Val(StructAss.dr("OPTNO").ToString)
      ' An out-of-range OPTNO leaves no head selected. Saving then writes OPTNO 0, since -1 + 1 =
      ' 0.
      CmbDocFor.SelectedIndex = If(Opt > 0 And Opt <= CmbDocFor.Items.Count, Opt - 1, -1)
      TxtDocNo.Text = StructAss.dr("DOCNO").ToString
      TxtDocDate.SetDateInShowFormat(StructAss.dr("DOCDATE").ToString, False)
      txtAmount.Text = Val(StructAss.dr("AMOUNT").ToString)
    End If
    DisposeCmd(StructAss.cmd, StructAss.dr, Nothing)
    ShowEntry()
  End Sub

  Private Sub ShowEntry()
    PnlDGrd.Visible = False
    PnlEntr.Visible = True
    PnlEntr.BringToFront()
    CmbDocFor.Focus()
  End Sub

  Private Sub BtnRem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRem.Click
    If DGrdLst.Rows.Count > 0 Then
      ' Removal acts on CurrentRow, not on the selected-cell row that BtnMod prefers.
      If MsgBox("Would you like to remove Document No. : " & DGrdLst.CurrentRow.Cells("DOCNO").Value & " ?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) = MsgBoxResult.Yes Then
        Dim cmd As New OleDbCommand("DELETE FROM DOCS WHERE TABID = ?", StructAss.con)
        cmd.Parameters.AddWithValue("@TABID", DGrdLst.CurrentRow.Cells("TabId").Value)
        cmd.ExecuteNonQuery() : cmd.Dispose()
        ' Only the grid row is dropped; the list is not re-queried.
        DGrdLst.Rows.Remove(DGrdLst.CurrentRow)
        SetContr4Grid(DGrdLst, BtnMod, BtnRem, Nothing, True, Nothing)
      End If
    End If
    DGrdLst.Focus()
  End Sub

  Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
    If TxtDocNo.Text.Trim = "" Then
      MsgBox("Please enter Document No. !", MsgBoxStyle.Information) : TxtDocNo.Focus()
      Exit Sub
    End If
    ' Adding and editing share the UPDATE below. A new entry therefore depends entirely on the id
    ' GetTabId returns.
    If AddFlg Then RecTabId = GetTabId(True, StructAss.con, "DOCS", Nothing)
    Dim cmd As New OleDbCommand("UPDATE DOCS SET [MONTH] = ?,[OPTNO] = ?,[DOCNO] = ?,[DOCDATE] = ?,[AMOUNT] = ? WHERE TABID = ?", StructAss.con)
    With cmd.Parameters
      ' The month is taken from the combo at save time. Changing the combo during an edit moves
      ' the record to that month.
      .AddWithValue("@MONTH", CmbMonQtr.SelectedIndex + 1)
      .AddWithValue("@OPTNO", CmbDocFor.SelectedIndex + 1)
      .AddWithValue("@DOCNO", TxtDocNo.Text.Trim)
      .AddWithValue("@DOCDATE", TxtDocDate.SetDateInSaveFormat())
      ' Val turns non-numeric amount text such as "abc" into 0.
      .AddWithValue("@AMOUNT", Val(txtAmount.Text))
      .AddWithValue("@TABID", RecTabId)
    End With
    Try
      cmd.ExecuteNonQuery()
    Catch
      MsgBox(Err.Description, MsgBoxStyle.Critical)
    End Try
    cmd.Dispose()
    FillGrd()
    ' Back is reused here so the save ends on the same panel state as pressing Back.
    BtnBack_Click(sender, e)
  End Sub

  Private Sub BtnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBack.Click
    PnlEntr.Visible = False
    PnlDGrd.Visible = True
    PnlDGrd.BringToFront()
    DGrdLst.Focus()
  End Sub

  Private Sub CmbDocFor_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbDocFor.KeyDown, TxtDocNo.KeyDown, TxtDocDate.KeyDown, txtAmount.KeyDown, CmbMonQtr.KeyDown
    ' ContKyDwn gives the entry controls and the month combo one shared key behaviour.
    ContKyDwn(sender, e)
  End Sub
End Class
