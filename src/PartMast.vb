''' <summary>
''' Shows one grid of PART rows for the current AssId and switches to an entry panel for New or
''' Modify. Flds and Txts pair field names with text boxes by index, and FillGrd, BtnMod_Click and
''' BtnSave_Click all rely on that pairing. Save always runs an UPDATE keyed by the TabId that
''' GetTabId returns for the AddFlg mode. It then reloads the grid and returns to the list panel.
''' </summary>
Public Class PartMast
  ''' <summary>
  ''' The current assessee's partners / directors (MASTERS PART), as the ST-1 and the e-return read them.
  ''' </summary>
  Dim AddFlg As Boolean = False
  ''' <summary>
  ''' Each entry is both a PART column and a grid column name, and its position must match the text
  ''' box at the same index in Txts.
  ''' </summary>
  Dim Flds() As String = {"NAME", "ADD1", "ADD2", "AREA", "CITY", "STATE", "PIN", "PHONE", "PHONE1", "FAX", "MOBILE", "EMAIL"}

  Private Function Txts() As TextBox()
    ' A new array is built on each call, in the same order as Flds, so index i always pairs
    ' Flds(i) with its box.
    Return New TextBox() {TxtName, TxtAdd1, TxtAdd2, TxtArea, TxtCity, TxtState, TxtPin, TxtPhone, TxtPhone1, TxtFax, TxtMobile, TxtEmail}
  End Function

  Private Sub PartMast_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
    FrmSetKeyDown(e, Me, PnlDGrdLst, PnlEntr, BtnNew, BtnMod, BtnRem, Nothing, Nothing, Nothing, BtnSave, BtnBack)
  End Sub

  Private Sub PartMast_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    SetMdiChild(Me)
    GrdColAdd(DGrdLst, "NAME", "NAME", 250)
    GrdColAdd(DGrdLst, "ADD1", "ADDRESS", 230)
    GrdColAdd(DGrdLst, "CITY", "CITY", 100)
    GrdColAdd(DGrdLst, "PHONE", "PHONE", 90)
    For Each Fld As String In Flds
      ' Skips the four columns already added so no name is repeated, while still giving every Flds
      ' entry a cell for FillGrd and BtnMod_Click to use.
      If IsNothing(DGrdLst.Columns(Fld)) Then GrdColAdd(DGrdLst, Fld, Fld, 10, True, False)
    Next
    ' Holds the row key that delete and save match on.
    GrdColAdd(DGrdLst, "TabId", "TABID", 10, True, False)
    FillGrd()
  End Sub

  Sub FillGrd()
    DGrdLst.Rows.Clear()
    StructM.cmd = New OleDb.OleDbCommand("SELECT * FROM PART WHERE ASSID = ? ORDER BY TABID", StructM.con)
    StructM.cmd.Parameters.AddWithValue("@ASSID", AssId)
    StructM.dr = StructM.cmd.ExecuteReader
    Do While StructM.dr.Read
      Dim i As Integer = DGrdLst.Rows.Add()
      For Each Fld As String In Flds
        ' ToString turns a DBNull value into an empty string, so blank database fields show as
        ' empty cells.
        DGrdLst.Rows(i).Cells(Fld).Value = StructM.dr(Fld).ToString
      Next
      DGrdLst.Rows(i).Cells("TabId").Value = StructM.dr("TABID")
    Loop
    DisposeCmd(StructM.cmd, StructM.dr, Nothing)
    SetContr4Grid(DGrdLst, BtnMod, BtnRem, Nothing, True, Nothing)
  End Sub

  Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNew.Click
    AddFlg = True
    ClearText(Me, PnlEntr)
    ShowEntry()
  End Sub

  Private Sub BtnMod_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnMod.Click
    ' With no row selected there is nothing to load, so the panel stays closed.
    If DGrdLst.CurrentRow Is Nothing Then Exit Sub
    AddFlg = False
    For i As Integer = 0 To Flds.Length - 1
      Txts()(i).Text = DGrdLst.CurrentRow.Cells(Flds(i)).Value
    Next
    ShowEntry()
  End Sub

  Private Sub ShowEntry()
    PnlDGrdLst.Visible = False
    PnlEntr.Visible = True
    PnlEntr.BringToFront()
    TxtName.Focus()
  End Sub

  Private Sub BtnRem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRem.Click
    If DGrdLst.Rows.Count > 0 Then
      ' DefaultButton2 makes No the default answer.
      If MsgBox("Would you like to remove " & DGrdLst.CurrentRow.Cells("NAME").Value & " ?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) = MsgBoxResult.Yes Then
        Dim cmd As New OleDb.OleDbCommand("DELETE FROM PART WHERE TABID = ?", StructM.con)
        cmd.Parameters.AddWithValue("@TABID", DGrdLst.CurrentRow.Cells("TabId").Value)
        cmd.ExecuteNonQuery() : cmd.Dispose()
        ' The row is removed locally rather than by reloading, so the grid keeps its order.
        DGrdLst.Rows.Remove(DGrdLst.CurrentRow)
        SetContr4Grid(DGrdLst, BtnMod, BtnRem, Nothing, True, Nothing)
      End If
    End If
    DGrdLst.Focus()
  End Sub

  Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
    If TxtName.Text.Trim = "" Then
      MsgBox("Please enter Name !", MsgBoxStyle.Information) : TxtName.Focus()
      Exit Sub
    End If
    Dim TabId As Double = GetTabId(AddFlg, StructM.con, "PART", DGrdLst)
    ' The built text reads "UPDATE PART SET [ASSID] = ?,[NAME] = ?, … ,[EMAIL] = ? WHERE TABID =
    ' ?". OleDb matches ? by position, so parameters must be added in the order ASSID, the twelve
    ' fields, then TABID.
    Dim cmd As New OleDb.OleDbCommand("UPDATE PART SET [ASSID] = ?,[" & String.Join("] = ?,[", Flds) & "] = ? WHERE TABID = ?", StructM.con)
    cmd.Parameters.AddWithValue("@ASSID", AssId)
    For i As Integer = 0 To Flds.Length - 1
      cmd.Parameters.AddWithValue("@" & Flds(i), Txts()(i).Text.Trim)
    Next
    cmd.Parameters.AddWithValue("@TABID", TabId)
    Try
      cmd.ExecuteNonQuery()
    Catch
      ' After an error the grid is still reloaded and the panel closed, so unsaved input is lost.
      MsgBox(Err.Description, MsgBoxStyle.Critical)
    End Try
    cmd.Dispose()
    FillGrd()
    BtnBack_Click(sender, e)
  End Sub

  Private Sub BtnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBack.Click
    PnlEntr.Visible = False
    PnlDGrdLst.Visible = True
    PnlDGrdLst.BringToFront()
    DGrdLst.Focus()
  End Sub

  Private Sub TxtName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtName.KeyDown, TxtAdd1.KeyDown, TxtAdd2.KeyDown, TxtArea.KeyDown, TxtCity.KeyDown, TxtState.KeyDown, TxtPin.KeyDown, TxtPhone.KeyDown, TxtPhone1.KeyDown, TxtFax.KeyDown, TxtMobile.KeyDown, TxtEmail.KeyDown
    ContKyDwn(sender, e)
  End Sub
End Class
