Imports System.Data.OleDb

''' <summary>
''' The party master list over IMAST. It adds, edits and removes parties, and it hands the picked
''' party to an entry screen that waits disabled.
''' </summary>
Public Class CommPMast
  ''' <summary>
  ''' Set by the calling screen so this list opens beside its party name box.
  ''' </summary>
  Public FrmTop As Integer = 0
  ''' <summary>
  ''' True after New and False after Modify. Save passes it to GetTabId to get the TabId its UPDATE
  ''' targets.
  ''' </summary>
  Dim AddFlg As Boolean = False

  ''' <summary>
  ''' The party entry screens that open this list; each disables itself until a party is picked.
  ''' </summary>
  Private Function IsCaller(ByVal f As Form) As Boolean
    Return TypeOf f Is FrmIPutCrdt OrElse TypeOf f Is FrmOPutEnt OrElse TypeOf f Is FrmRule6Chl OrElse TypeOf f Is FrmIPServD
  End Function

  ''' <summary>
  ''' Re-enables every caller screen among the MDI children whether or not a party was picked, so
  ''' none stays disabled after this list closes.
  ''' </summary>
  Private Sub CommPMast_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    For Each f As Form In ServMDI.MdiChildren
      If IsCaller(f) Then f.Enabled = True
    Next
  End Sub

  Private Sub CommPMast_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
    ' Enter on the list picks the party; F3 still edits it.
    If PnlDGrd.Visible And e.KeyCode = Keys.Enter Then
      e.Handled = True
      BtnSel.PerformClick()
    Else
      FrmSetKeyDown(e, Me, PnlDGrd, PnlEntr, BtnNew, BtnMod, BtnRem, Nothing, Nothing, Nothing, BtnSave, BtnBack)
    End If
  End Sub

  Private Sub CommPMast_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    SetMdiChild(Me)
    ' FrmTop 0 keeps the default position.
    If FrmTop > 0 Then Me.Top = FrmTop
    GrdColAdd(DGrdLst, "NAME", "PARTY NAME", 280)
    GrdColAdd(DGrdLst, "REGNO", "REGISTRATION NO.", 150)
    GrdColAdd(DGrdLst, "IADDR", "ADDRESS", 250)
    ' The TabId column carries the key that remove deletes by and that save reads through
    ' GetTabId.
    GrdColAdd(DGrdLst, "TabId", "TABID", 10, True, False)
    FillGrd()
  End Sub

  ''' <summary>
  ''' Reloads the whole list from IMAST, sorted by name, on the shared StructAss connection. Save
  ''' and remove call it so the list shows the table's current rows.
  ''' </summary>
  Sub FillGrd()
    DGrdLst.Rows.Clear()
    StructAss.cmd = New OleDbCommand("SELECT * FROM IMAST ORDER BY NAME", StructAss.con)
    StructAss.dr = StructAss.cmd.ExecuteReader
    Do While StructAss.dr.Read
      ' The values must follow the column order that Load adds: NAME, REGNO, IADDR, TabId.
      DGrdLst.Rows.Add(StructAss.dr("NAME").ToString, StructAss.dr("REGNO").ToString, StructAss.dr("IADDR").ToString, StructAss.dr("TABID"))
    Loop
    DisposeCmd(StructAss.cmd, StructAss.dr, Nothing)
    SetContr4Grid(DGrdLst, BtnMod, BtnRem, Nothing, True, Nothing)
    ' Select follows whatever SetContr4Grid made of Modify.
    BtnSel.Enabled = BtnMod.Enabled
  End Sub

  ''' <summary>
  ''' Puts the chosen party's name, registration number and address into the calling screen.
  ''' </summary>
  Private Sub BtnSel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSel.Click
    If DGrdLst.CurrentRow Is Nothing Then Exit Sub
    ' Pairs a control name with a grid column; both party name boxes get NAME. Find searches
    ' nested controls, and names a screen lacks match nothing, so each caller gets only the fields
    ' it has.
    Dim Flds()() As String = {New String() {"CmbIPName", "NAME"}, New String() {"CmbOPName", "NAME"}, New String() {"TxtIRegNo", "REGNO"}, New String() {"TxtIPAddr", "IADDR"}}
    For Each f As Form In ServMDI.MdiChildren
      ' A disabled caller is the one waiting for this pick.
      If IsCaller(f) AndAlso Not f.Enabled Then
        For Each Fld As String() In Flds
          For Each c As Control In f.Controls.Find(Fld(0), True)
            c.Text = DGrdLst.CurrentRow.Cells(Fld(1)).Value
          Next
        Next
      End If
    Next
    ' Closing runs FormClosing, which enables the caller again.
    Me.Close()
  End Sub

  Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNew.Click
    AddFlg = True
    ClearText(Me, PnlEntr)
    ShowEntry()
  End Sub

  Private Sub BtnMod_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnMod.Click
    If DGrdLst.CurrentRow Is Nothing Then Exit Sub
    AddFlg = False
    TxtName.Text = DGrdLst.CurrentRow.Cells("NAME").Value
    TxtRegNo.Text = DGrdLst.CurrentRow.Cells("REGNO").Value
    TxtAddr.Text = DGrdLst.CurrentRow.Cells("IADDR").Value
    ShowEntry()
  End Sub

  Private Sub ShowEntry()
    PnlDGrd.Visible = False
    PnlEntr.Visible = True
    PnlEntr.BringToFront()
    TxtName.Focus()
  End Sub

  Private Sub BtnRem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRem.Click
    ' An empty list skips the prompt, so CurrentRow is read only when rows exist.
    If DGrdLst.Rows.Count > 0 Then
      If MsgBox("Would you like to remove " & DGrdLst.CurrentRow.Cells("NAME").Value & " ?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) = MsgBoxResult.Yes Then
        Dim cmd As New OleDbCommand("DELETE FROM IMAST WHERE TABID = ?", StructAss.con)
        cmd.Parameters.AddWithValue("@TABID", DGrdLst.CurrentRow.Cells("TabId").Value)
        cmd.ExecuteNonQuery() : cmd.Dispose()
        FillGrd()
      End If
    End If
    DGrdLst.Focus()
  End Sub

  Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
    If TxtName.Text.Trim = "" Then
      MsgBox("Please enter Party Name !", MsgBoxStyle.Information) : TxtName.Focus()
      Exit Sub
    End If
    ' The UPDATE below is the only write for both new and changed parties. The row it changes is
    ' the TabId that GetTabId returns for AddFlg.
    Dim TabId As Double = GetTabId(AddFlg, StructAss.con, "IMAST", DGrdLst)
    Dim cmd As New OleDbCommand("UPDATE IMAST SET [NAME] = ?,[REGNO] = ?,[IADDR] = ? WHERE TABID = ?", StructAss.con)
    With cmd.Parameters
      .AddWithValue("@NAME", TxtName.Text.Trim)
      .AddWithValue("@REGNO", TxtRegNo.Text.Trim)
      .AddWithValue("@IADDR", TxtAddr.Text.Trim)
      .AddWithValue("@TABID", TabId)
    End With
    Try
      cmd.ExecuteNonQuery()
    Catch
      MsgBox(Err.Description, MsgBoxStyle.Critical)
    End Try
    cmd.Dispose()
    FillGrd()
    ' Reuses Back to hide the entry panel and return the focus to the list.
    BtnBack_Click(sender, e)
  End Sub

  Private Sub BtnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBack.Click
    PnlEntr.Visible = False
    PnlDGrd.Visible = True
    PnlDGrd.BringToFront()
    DGrdLst.Focus()
  End Sub

  Private Sub TxtName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtName.KeyDown, TxtRegNo.KeyDown, TxtAddr.KeyDown
    ContKyDwn(sender, e)
  End Sub
End Class
