Imports System.Data.OleDb

Public Class FrmDateSetup
  ''' <summary>
  ''' YSETUP due-date columns in the order GetDueDtArr puts them into DueDtArr: the monthly
  ''' payments April to March, the four quarters, then the two half-yearly returns.
  ''' </summary>
  ReadOnly DueFld() As String = {"D4", "D5", "D6", "D7", "D8", "D9", "D10", "D11", "D12", "D1", "D2", "D3", "DQ1", "DQ2", "DQ3", "DQ4", "DR1", "DR2"}
  ''' <summary>
  ''' Entries 12 to 17 of DueFld take their labels from here at index i - 12, so DQ1 to DQ4 get the
  ''' four quarters and DR1, DR2 the two returns.
  ''' </summary>
  ReadOnly DuePrd() As String = {"Quarter April - June", "Quarter July - September", "Quarter October - December", "Quarter January - March", _
    "Return April - September", "Return October - March"}

  Private Sub FrmDateSetup_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    ServMDI.Hide()
  End Sub

  Private Sub FrmDateSetup_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
    Select Case e.KeyCode
      Case Keys.F10
        BtnSave.PerformClick()
      ' Handled is set so the key goes no further once Back has been clicked.
      Case Keys.Escape, Keys.F6
        e.Handled = True
        BtnBack.PerformClick()
    End Select
  End Sub

  Private Sub FrmDateSetup_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    SetMdiChild(Me)
    GrdColAdd(DGrdDue, "PERIOD", "DUE DATE FOR", 250)
    GrdColAdd(DGrdDue, "DUEDATE", "DUE DATE", 110, True, True, False, False, False)
    ShowRec()
  End Sub

  ''' <summary>
  ''' Shows the due dates as GetDueDtArr reads them (its built-in dates when YSETUP has no row),
  ''' the YSETUP flags (1 = on) and the program paths of SOFTSETUP row 1.
  ''' </summary>
  Sub ShowRec()
    GetDueDtArr()
    DGrdDue.Rows.Clear()
    For i As Integer = 0 To DueFld.Length - 1
      ' Months run April to March: i = 0 gives (0 + 3) Mod 12 + 1 = 4, i = 9 gives 1 and i = 11
      ' gives 3. IIf evaluates both branches, so Math.Max keeps the DuePrd index at 0 or above
      ' while i is below 12.
      DGrdDue.Rows.Add(IIf(i < 12, "Payment for " & MonthName((i + 3) Mod 12 + 1), DuePrd(Math.Max(i - 12, 0))), SetDateInShowFormat(DueDtArr(i)))
    Next
    ' Only a stored value of 1 ticks a box. Blank or any other number leaves it clear.
    ChkRndOff.Checked = Val(GetValue(StructY.con, "SELECT RNDOFF FROM YSETUP", False).ToString) = 1
    ChkOPTaxes.Checked = Val(GetValue(StructY.con, "SELECT OPTAXES FROM YSETUP", False).ToString) = 1
    ChkCVTaxes.Checked = Val(GetValue(StructY.con, "SELECT CVTAXES FROM YSETUP", False).ToString) = 1
    TxtExplorer.Text = IexplorerPath : TxtExcel.Text = ExcelPath : TxtWord.Text = WordPath : TxtAcrobat.Text = Acrobat
  End Sub

  Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
    Dim Dt(DueFld.Length - 1) As String
    ' EndEdit commits a cell still being edited, so the loop reads the typed value.
    DGrdDue.EndEdit()
    For i As Integer = 0 To DueFld.Length - 1
      Dt(i) = SetDateInSaveFormat(DGrdDue("DUEDATE", i).Value & "")
      ' An empty save-format result counts as invalid. The save stops at the first such row and
      ' focuses it, before anything is written.
      If Dt(i) = "" Then
        MsgBox("Please enter a valid due date for " & DGrdDue("PERIOD", i).Value & " !", MsgBoxStyle.Information)
        DGrdDue.CurrentCell = DGrdDue("DUEDATE", i) : DGrdDue.Focus()
        Exit Sub
      End If
    Next
    ' YSETUP holds one row; the first save creates it.
    If Val(GetValue(StructY.con, "SELECT COUNT(*) FROM YSETUP", False).ToString) = 0 Then DBQuery(StructY.con, "INSERT INTO YSETUP (RNDOFF) VALUES (0)", True)
    ' The SQL reads [D4] = ?,[D5] = ?, ... [DR2] = ?, then the three flags, with no WHERE. OLE DB
    ' binds ? by position, so parameters must be added in DueFld order and then RNDOFF, OPTAXES,
    ' CVTAXES. Their names are not used for binding.
    Dim cmd As New OleDbCommand("UPDATE YSETUP SET [" & String.Join("] = ?,[", DueFld) & "] = ?,[RNDOFF] = ?,[OPTAXES] = ?,[CVTAXES] = ?", StructY.con)
    For i As Integer = 0 To DueFld.Length - 1
      cmd.Parameters.AddWithValue("@" & DueFld(i), Dt(i))
    Next
    cmd.Parameters.AddWithValue("@RNDOFF", IIf(ChkRndOff.Checked, 1, 0))
    cmd.Parameters.AddWithValue("@OPTAXES", IIf(ChkOPTaxes.Checked, 1, 0))
    cmd.Parameters.AddWithValue("@CVTAXES", IIf(ChkCVTaxes.Checked, 1, 0))
    ' The program paths are written to SOFTSETUP row 1 through a separate connection, StructM.
    Dim PathCmd As New OleDbCommand("UPDATE SOFTSETUP SET [EXPLORER] = ?,[EXCEL] = ?,[WORD] = ?,[ACROBAT] = ? WHERE TABID = ?", StructM.con)
    With PathCmd.Parameters
      .AddWithValue("@EXPLORER", TxtExplorer.Text.Trim)
      .AddWithValue("@EXCEL", TxtExcel.Text.Trim)
      .AddWithValue("@WORD", TxtWord.Text.Trim)
      .AddWithValue("@ACROBAT", TxtAcrobat.Text.Trim)
      .AddWithValue("@TABID", 1)
    End With
    ' Both updates share one Try. If the first throws, the second is skipped and the error text is
    ' shown.
    Try
      cmd.ExecuteNonQuery()
      PathCmd.ExecuteNonQuery()
    Catch
      MsgBox(Err.Description, MsgBoxStyle.Critical)
    End Try
    cmd.Dispose() : PathCmd.Dispose()
    ' The in-memory paths take the trimmed box values. ShowRec then rebuilds the grid from
    ' GetDueDtArr.
    IexplorerPath = TxtExplorer.Text.Trim : ExcelPath = TxtExcel.Text.Trim : WordPath = TxtWord.Text.Trim : Acrobat = TxtAcrobat.Text.Trim
    ShowRec()
  End Sub

  Private Sub BtnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBack.Click
    Me.Close()
  End Sub

  ''' <summary>
  ''' One handler serves the text boxes and check boxes, and passes each key to ContKyDwn.
  ''' </summary>
  Private Sub TxtExplorer_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtExplorer.KeyDown, TxtExcel.KeyDown, TxtWord.KeyDown, TxtAcrobat.KeyDown, ChkRndOff.KeyDown, ChkOPTaxes.KeyDown, ChkCVTaxes.KeyDown
    ContKyDwn(sender, e)
  End Sub
End Class
