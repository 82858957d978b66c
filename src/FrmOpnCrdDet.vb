Imports System.Data.OleDb

Public Class FrmOpnCrdDet
  ''' <summary>
  ''' OSET columns per grid row (service tax, education cess, SHE cess, KKC): the CENVAT credit
  ''' openings of April and October, then the input service distributor's, as GetOSet(1) and
  ''' GetOSet(2) return them.
  ''' </summary>
  ReadOnly OSetFld(,) As String = {{"STAX1", "STAX2", "DSTAX1", "DSTAX2"}, {"ECESS1", "ECESS2", "DECESS1", "DECESS2"}, _
    {"SHECESS1", "SHECESS2", "DSHECESS1", "DSHECESS2"}, {"KCC1", "KCC2", "DKCC1", "DKCC2"}}

  Private Sub FrmOpnCrdDet_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    ' Closing this screen also hides the MDI parent window ServMDI.
    ServMDI.Hide()
  End Sub

  Private Sub FrmOpnCrdDet_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
    Select Case e.KeyCode
      Case Keys.F10
        BtnSave.PerformClick()
      Case Keys.Escape, Keys.F6
        e.Handled = True
        BtnBack.PerformClick()
    End Select
  End Sub

  Private Sub FrmOpnCrdDet_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    SetMdiChild(Me)
    ServMDI.tStripFrmNm.Text = LblTitle.Text
    GrdColAdd(DGrdOpn, "HEAD", "OPENING BALANCE OF", 200)
    ' The four numeric columns follow the order of each inner array of OSetFld, which
    ' BtnSave_Click relies on when it reads cell (j + 1, i).
    GrdColAdd(DGrdOpn, "CV1", "CENVAT 1ST HALF", 130, False, True, False, False, False)
    GrdColAdd(DGrdOpn, "CV2", "CENVAT 2ND HALF", 130, False, True, False, False, False)
    GrdColAdd(DGrdOpn, "DS1", "DISTRIBUTOR 1ST HALF", 145, False, True, False, False, False)
    GrdColAdd(DGrdOpn, "DS2", "DISTRIBUTOR 2ND HALF", 145, False, True, False, False, False)
    ShowRec()
  End Sub

  Sub ShowRec()
    ' Values are read in pairs from index 1: head i takes 2*i+1 and 2*i+2, so Education Cess (i =
    ' 1) reads 3 and 4. Val turns blank or non-numeric values into 0.
    Dim Cv As Object = GetOSet(1), Ds As Object = GetOSet(2)
    Dim Head() As String = {"Service Tax", "Education Cess", "SHE Cess", "Krishi Kalyan Cess"}
    DGrdOpn.Rows.Clear()
    For i As Integer = 0 To 3
      DGrdOpn.Rows.Add(Head(i), Val(Cv(2 * i + 1).ToString), Val(Cv(2 * i + 2).ToString), Val(Ds(2 * i + 1).ToString), Val(Ds(2 * i + 2).ToString))
    Next
  End Sub

  Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
    ' Commits a cell still being edited so its typed value is read below.
    DGrdOpn.EndEdit()
    Dim SetStr As String = ""
    ' For Each walks a 2-D array row by row (STAX1, STAX2, DSTAX1, ... DKCC2). OleDb matches ?
    ' placeholders by position, so this order must equal the order the nested loop adds
    ' parameters.
    For Each Fld As String In OSetFld
      SetStr &= IIf(SetStr = "", "", ",") & "[" & Fld & "] = ?"
    Next
    ' OSET keeps one row, which GetOSet created when the screen opened.
    Dim cmd As New OleDbCommand("UPDATE OSET SET " & SetStr, StructAss.con)
    For i As Integer = 0 To 3
      For j As Integer = 0 To 3
        ' Column j + 1 skips the HEAD column. Appending "" turns an empty cell into text, so Val
        ' gives 0.
        cmd.Parameters.AddWithValue("@" & OSetFld(i, j), Val(DGrdOpn(j + 1, i).Value & ""))
      Next
    Next
    Try
      cmd.ExecuteNonQuery()
    Catch
      MsgBox(Err.Description, MsgBoxStyle.Critical)
    End Try
    cmd.Dispose()
    ' Runs even after a failed update, so the grid then shows the stored values and the typed ones
    ' are lost.
    ShowRec()
  End Sub

  Private Sub BtnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBack.Click
    Me.Close()
  End Sub
End Class
