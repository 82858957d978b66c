''' <summary>
''' A Windows form that lists, edits and previews notification or circular records from the NOTIF
''' table for a chosen financial year. Each record's document file sits in a per-year folder under
''' LanFilePath. OptFlag picks the kind (1 or 2); it feeds the FLAG filter of every query and the
''' folder name, so it must be set before Load runs. Selecting a year fills the grid, and entering a
''' grid row loads that record into the entry panel and previews its file, downloading it from
''' NCOPlace when it is not on disk. New and Modify open the entry panel, and Save writes every
''' field through one parameterized UPDATE and refills the grid.
''' </summary>
Public Class FrmNotif
  ''' <summary>
  ''' Folder for this kind's documents; each year's files live in a subfolder named after
  ''' CmbFY.Text. Load sets it and CreateEDwnldDir sets it again.
  ''' </summary>
  Dim STAXLIBPath As String = ""
  ''' <summary>
  ''' True from New until Save, which then inserts a fresh row before updating; Modify clears it so
  ''' Save updates the current grid row.
  ''' </summary>
  Dim AddFlg As Boolean = False
  ''' <summary>
  ''' Row index last previewed by CellEnter, so moving between cells of one row does not reload the
  ''' document; FillGrd resets it to -1 so the first row entered after a refill previews again.
  ''' </summary>
  Dim PrevRowId As Integer = -1
  Public ReadOnly NOTIFICATION = 1, CIRCULARS = 2
  ''' <summary>
  ''' Decides the title, the folder (NOTIFICATION or CIRCULAR) and the FLAG value written and read,
  ''' so callers must change it before the form loads.
  ''' </summary>
  Public OptFlag As Integer = NOTIFICATION

  Sub New()
    InitializeComponent()
  End Sub

  Private Sub FrmNotif_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    ' Returns to the pre-validation screen when FrmPreValid.FormId1 is set, otherwise hides
    ' ServMDI.
    If FrmPreValid.FormId1 > 0 Then
      FrmPreValid.ShowPreValidation()
    Else
      ServMDI.Hide()
    End If
  End Sub

  Private Sub FrmNotif_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

    ' While the service picker is open only Escape is handled, closing it as its Back button does;
    ' otherwise the shared FrmSetKeyDown handles the list and entry keys.
    If PnlServLst.Visible Then
      Select Case e.KeyCode
        Case Keys.Escape
          BtnServBack_Click(sender, e)
      End Select
    Else
      FrmSetKeyDown(e, Me, PnlDGrdLst, PnlEntr, BtnNew, BtnMod, BtnRem, Nothing, Nothing, Nothing, BtnSave, BtnBack)
    End If
  End Sub

  Private Sub FrmNotif_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    ' Kept hidden while the folder and combos are prepared, then shown at the end.
    Me.Hide()

    SetMdiChild(Me)
    If OptFlag = CIRCULARS Then Label1.Text = "CIRCULARS"
    ' For example, LanFilePath "C:\Data" with OptFlag 2 gives "C:\Data\STAXLIB\CIRCULAR".
    STAXLIBPath = LanFilePath + "\STAXLIB\" & IIf(OptFlag = NOTIFICATION, "NOTIFICATION", "CIRCULAR")
    If Not My.Computer.FileSystem.DirectoryExists(STAXLIBPath) Then
      My.Computer.FileSystem.CreateDirectory(STAXLIBPath)
    End If
    ' btnServSave reads this combo's text as a name in the first 150 characters followed by the
    ' id, so the width passed here must stay 150.
    FillComboWithId(CmbCatgLst, "Select Name,TabId from Pay ORDER BY NAME", StructSM.con, 150, True)

    ' Changing the index raises SelectedIndexChanged, which fills the grid through FillGrd.
    CmbFY.SelectedIndex = 0

    Me.Show()
  End Sub

  ''' <summary>
  ''' Rebuilds the grid from NOTIF for the current kind and year, including hidden columns for the
  ''' record id and the file's full local path.
  ''' </summary>
  Sub FillGrd()
    Dim i As Integer = 0

    DGrdLst.Rows.Clear()
    ' The last year entry stands for all years before 2006, newest first; any other entry matches
    ' FYEAR text exactly.
    If CmbFY.SelectedIndex = CmbFY.Items.Count - 1 Then
      StructSM.cmd = New OleDb.OleDbCommand("SELECT * FROM NOTIF WHERE FLAG = " & OptFlag & " AND VAL(FYEAR) < 2006 ORDER BY FYEAR DESC", StructSM.con)
    Else
      StructSM.cmd = New OleDb.OleDbCommand("SELECT * FROM NOTIF WHERE FLAG = " & OptFlag & " AND FYEAR = '" & CmbFY.Text & "'", StructSM.con)
    End If
    ' StructSM.cmd and dr are shared with other methods, so this reader must be closed by
    ' DisposeCmd before another query uses them.
    StructSM.dr = StructSM.cmd.ExecuteReader
    Do While StructSM.dr.Read
      ' A record that throws is skipped. Because i advances only after a full row is written, its
      ' partly filled row is removed.
      Try
        DGrdLst.Rows.Add(1)
        DGrdLst.Rows(i).Cells(NOTNO.Index).Value = StructSM.dr("NOTNO").ToString
        DGrdLst.Rows(i).Cells(NOTSRNO.Index).Value = StructSM.dr("NOTSRNO").ToString
        DGrdLst.Rows(i).Cells(NOTDESC.Index).Value = StructSM.dr("NOTDESC").ToString
        DGrdLst.Rows(i).Cells(NOTEFDATE.Index).Value = TxtEffDate.SetDateInShowFormat(StructSM.dr("NOTEFDATE").ToString, True)
        DGrdLst.Rows(i).Cells(SCATID.Index).Value = StructSM.dr("SCATID").ToString
        DGrdLst.Rows(i).Cells(SCATNM.Index).Value = StructSM.dr("SCATNM").ToString
        ' Only NTYPE 1 (abatement) shows "Y"; both 0 (other) and 2 (exempt) show "N".
        DGrdLst.Rows(i).Cells(NTYPE.Index).Value = IIf(StructSM.dr("NTYPE") = 1, "Y", "N")
        DGrdLst.Rows(i).Cells(TABID.Index).Value = StructSM.dr("TABID").ToString
        ' FullLoc is folder, FYEAR and FILENM joined with backslashes; CellEnter and BtnOpen open
        ' this path.
        DGrdLst.Rows(i).Cells(FullLoc.Index).Value = STAXLIBPath + "\" + StructSM.dr("FYEAR").ToString + "\" + StructSM.dr("FILENM").ToString
        DGrdLst.Rows(i).Cells(FileName.Index).Value = StructSM.dr("FILENM").ToString
        i += 1
      Catch
        If DGrdLst.Rows.Count > i AndAlso Not DGrdLst.Rows(i).IsNewRow Then DGrdLst.Rows.RemoveAt(i)
      End Try
    Loop
    DisposeCmd(StructSM.cmd, StructSM.dr, Nothing)
    SetContr4Grid(DGrdLst, BtnMod, BtnRem, Nothing, True, Nothing)

    ' Forces the next CellEnter to preview even if it lands on the same row index as before.
    PrevRowId = -1
  End Sub

  ''' <summary>
  ''' Starts a blank record: service list emptied, entry fields cleared and the type set to Other.
  ''' </summary>
  Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNew.Click
    AddFlg = True
    PnlDGrdLst.Enabled = False
    PnlEntr.Enabled = True
    PnlEntr.BringToFront()
    DGrdServCatg.Rows.Clear()
    rdOther.Checked = True
    rdAbatement.Checked = False
    ClearText(Me, PnlEntr)
    TxtNotifNo.Focus()
  End Sub

  ''' <summary>
  ''' Keeps the values ShowRec already loaded from the current row and only hides the preview so the
  ''' fields can be edited.
  ''' </summary>
  Private Sub BtnMod_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnMod.Click
    AddFlg = False
    PnlDGrdLst.Enabled = False
    PnlEntr.Enabled = True
    PnlView.Visible = False
    PnlEntr.BringToFront()
    TxtNotifNo.Focus()
  End Sub

  ''' <summary>
  ''' Loads the current grid row's record by TabId into the entry fields and service grid, then
  ''' previews its file; runs on every CellEnter.
  ''' </summary>
  Private Sub ShowRec()
    If Not IsNothing(DGrdLst.CurrentRow) Then
      Dim lcServId As String
      Dim lcCatgName As String
      Dim lcServTyp As Double

      DGrdServCatg.Rows.Clear()
      StructSM.cmd = New OleDb.OleDbCommand("Select * from NOTIF where TabId = " & DGrdLst.CurrentRow.Cells(TABID.Index).Value, StructSM.con)
      StructSM.dr = StructSM.cmd.ExecuteReader

      ' When no row matches, Read returns False and HasRows is False, so the fields keep their old
      ' values.
      StructSM.dr.Read() : If StructSM.dr.HasRows Then
        TxtNotifNo.Text = StructSM.dr("NOTNO").ToString
        TxtNotifSr.Text = StructSM.dr("NOTSRNO").ToString
        TxtNotifDesc.Text = StructSM.dr("NOTDESC").ToString
        TxtEffDate.SetDateInShowFormat(StructSM.dr("NOTEFDATE").ToString, False)

        TxtFileName.Text = StructSM.dr("FILENM").ToString

        ' NTYPE 1 selects Abatement, 2 Exempt; anything else, including an empty value that Val
        ' turns into 0, selects Other.
        lcServTyp = Val(StructSM.dr("NTYPE").ToString)
        If lcServTyp = 1 Then
          rdAbatement.Checked = True
        ElseIf lcServTyp = 2 Then
          rdExempt.Checked = True
        Else
          rdOther.Checked = True
        End If

        Try
          lcServId = StructSM.dr("SCATID").ToString
          lcCatgName = StructSM.dr("SCATNM").ToString

          ' SCATID and SCATNM are parallel comma lists: "12,15," with "Audit,Rent," gives rows
          ' (12, Audit) and (15, Rent), and the trailing comma leaves an empty remainder so no
          ' extra row is added. If the name list has fewer commas, Substring throws and the Catch
          ' stops loading the remaining pairs.
          While lcServId.IndexOf(",") > -1
            DGrdServCatg.Rows.Add(1)
            DGrdServCatg.Item(DgSCATID.Index, DGrdServCatg.RowCount - 1).Value = lcServId.Substring(0, lcServId.IndexOf(","))
            DGrdServCatg.Item(DgSCATNM.Index, DGrdServCatg.RowCount - 1).Value = lcCatgName.Substring(0, lcCatgName.IndexOf(","))
            lcServId = lcServId.Substring(lcServId.IndexOf(",") + 1)
            lcCatgName = lcCatgName.Substring(lcCatgName.IndexOf(",") + 1)
          End While
          If lcServId.Trim <> "" Then
            DGrdServCatg.Rows.Add(1)
            DGrdServCatg.Item(DgSCATID.Index, DGrdServCatg.RowCount - 1).Value = lcServId
            DGrdServCatg.Item(DgSCATNM.Index, DGrdServCatg.RowCount - 1).Value = lcCatgName
          End If
        Catch : End Try

        Try
          ' The path uses the year in the combo; when the file is not there the preview is
          ' blanked.
          If My.Computer.FileSystem.FileExists(STAXLIBPath + "\" + CmbFY.Text + "\" + TxtFileName.Text) Then
            WebBrowser1.Navigate(STAXLIBPath + "\" + CmbFY.Text + "\" + TxtFileName.Text)
          Else
            WebBrowser1.DocumentText = ""
          End If
        Catch
        End Try

        If Not PnlView.Visible Then PnlView.Visible = True
        If PnlView.Visible Then PnlView.BringToFront()
      End If
      ' Disposed whether or not a row was found, freeing the shared command and reader.
      DisposeCmd(StructSM.cmd, StructSM.dr, Nothing)
    End If
  End Sub

  Private Sub BtnRem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRem.Click

    If DGrdLst.Rows.Count > 0 Then
      If MsgBox("Would you like to remove Notification No. : " & DGrdLst.CurrentRow.Cells(NOTNO.Index).Value & " ?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) = MsgBoxResult.Yes Then
        ' Deletes by TabId after a prompt that defaults to No, and removes just that grid row
        ' instead of refilling.
        DBQuery(StructSM.con, "Delete * from NOTIF where TabId = " & DGrdLst.CurrentRow.Cells(TABID.Index).Value, True)
        DGrdLst.Rows.Remove(DGrdLst.CurrentRow)
      End If
    End If
    DGrdLst.Focus()
  End Sub

  ''' <summary>
  ''' Validates the number, gets the record id, joins the service rows into comma lists and writes
  ''' all fields in one UPDATE, then refills the grid and returns to the list.
  ''' </summary>
  Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
    Dim i As Integer
    Dim lcSSERVID As String
    Dim lcSSERVNM As String
    Dim NewId As Integer
    Dim lcServTy As Integer

    If TxtNotifNo.Text.Trim = "" Then
      MsgBox("Please enter Notification No. !", MsgBoxStyle.Information) : TxtNotifNo.Focus()
      Exit Sub
    End If

    NewId = 1

    If AddFlg Then
      ' New ids start at 5001: a next id of 12 becomes 5001, while 5000 and above are kept as
      ' given.
      NewId = GetNextId(StructSM.con, "NOTIF", "")
      NewId = IIf(NewId < 5000, 5001, NewId)
      ' Creates a row holding only the id and kind, so new and modified records share the UPDATE
      ' below for every other column.
      DBQuery(StructSM.con, "INSERT INTO NOTIF (TABID,FLAG) VALUES (" & NewId & "," & OptFlag & ")", True)
    Else
      ' Modify takes the id from the current grid row's TABID column.
      NewId = DGrdLst.CurrentRow.Cells("TABID").Value
    End If

    lcSSERVID = ""
    lcSSERVNM = ""

    ' Each value gets a trailing comma: rows (12, Audit) and (15, Rent) give "12,15," and
    ' "Audit,Rent,", the form ShowRec splits back; an empty service grid stores "".
    For i = 0 To DGrdServCatg.RowCount - 1
      lcSSERVID += DGrdServCatg.Item(DgSCATID.Index, i).Value & ","
      lcSSERVNM += DGrdServCatg.Item(DgSCATNM.Index, i).Value & ","
    Next i

    ' Codes match ShowRec's reading: 0 Other, 1 Abatement, 2 Exempt.
    lcServTy = 0
    If rdAbatement.Checked = True Then
      lcServTy = 1
    ElseIf rdExempt.Checked = True Then
      lcServTy = 2
    End If

    ' OleDb binds ? placeholders by position, not by name, so the AddWithValue calls below must
    ' stay in this exact column order with TabId last.
    Dim lcUpdCmd As New OleDb.OleDbCommand( _
            "Update NOTIF Set " & _
            "[NTYPE] = ?," & _
            "[NOTNO] = ?," & _
            "[NOTSRNO] = ?," & _
            "[NOTDESC] = ?," & _
            "[NOTEFDATE] = ?," & _
            "[SCATID] = ?," & _
            "[SCATNM] = ?," & _
            "[FILENM] = ?," & _
            "[FYEAR] = ? " & _
            "where TabId = ?", StructSM.con)
    With lcUpdCmd.Parameters
      .AddWithValue("@NTYPE", lcServTy)
      .AddWithValue("@NOTNO", TxtNotifNo.Text)
      .AddWithValue("@NOTSRNO", TxtNotifSr.Text)
      .AddWithValue("@NOTDESC", TxtNotifDesc.Text)
      ' Concatenating "" turns a Nothing date into an empty string so the parameter always has a
      ' value.
      .AddWithValue("@NOTEFDATE", TxtEffDate.SetDateInSaveFormat & "")
      .AddWithValue("@SCATID", lcSSERVID)
      .AddWithValue("@SCATNM", lcSSERVNM)
      .AddWithValue("@FILENM", TxtFileName.Text)
      .AddWithValue("@FYEAR", CmbFY.Text)
      .AddWithValue("@TABID", NewId)
    End With
    ' A failed update only shows the error; the grid is still refilled and the entry panel closed.
    Try
      lcUpdCmd.ExecuteNonQuery()
    Catch
      MsgBox(Err.Description, MsgBoxStyle.Critical)
    End Try
    lcUpdCmd.Dispose()

    UpdtDBNullField(StructSM.con, "NOTIF")
    FillGrd()
    BtnBack_Click(sender, e)
  End Sub

  Private Sub BtnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBack.Click
    PnlEntr.Enabled = False
    PnlDGrdLst.Enabled = True
    PnlDGrdLst.BringToFront()
    DGrdLst.Focus()
  End Sub

  ''' <summary>
  ''' Opens the category picker over the entry panel, which stays disabled until the picker is
  ''' closed.
  ''' </summary>
  Private Sub btnSrvAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSrvAdd.Click
    PnlEntr.Enabled = False
    PnlServLst.Visible = True
    PnlServLst.BringToFront()
    CmbCatgLst.SelectedIndex = 0
    CmbCatgLst.Focus()
  End Sub

  ''' <summary>
  ''' Adds the picked category to the service grid unless a row with the same name (compared without
  ''' case) already exists.
  ''' </summary>
  Private Sub btnServSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnServSave.Click
    Dim i As Integer
    For i = 0 To DGrdServCatg.Rows.Count - 1
      If UCase(DGrdServCatg.Rows(i).Cells(DgSCATNM.Index).Value.ToString.Trim) = UCase(Mid(CmbCatgLst.Text.Trim, 1, 150).Trim) Then
        MsgBox(padright(CmbCatgLst.Text, 150, " "c).Trim & " is already Available !" & vbCrLf & "Duplicate Service Not Allowed ?", MsgBoxStyle.Critical, "Duplicate Service")
        CmbCatgLst.Focus()
        Exit Sub
      End If
    Next i
    DGrdServCatg.Rows.Add(1)
    ' A combo text of "Audit" padded to 150 characters followed by "12" stores name "Audit" and id
    ' "12".
    DGrdServCatg.Rows(DGrdServCatg.RowCount - 1).Cells(DgSCATNM.Index).Value = Mid(CmbCatgLst.Text, 1, 150).Trim
    DGrdServCatg.Rows(DGrdServCatg.RowCount - 1).Cells(DgSCATID.Index).Value = Mid(CmbCatgLst.Text, 151).Trim

    BtnServBack_Click(sender, e)
  End Sub

  Private Sub BtnServBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnServBack.Click
    PnlEntr.Enabled = True
    PnlServLst.Visible = False
    DGrdServCatg.Focus()
  End Sub

  Private Sub btnServRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnServRemove.Click
    If DGrdServCatg.RowCount > 0 Then
      ' Removes the highlighted service row; nothing is stored until Save joins the remaining
      ' rows.
      DGrdServCatg.Rows.RemoveAt(DGrdServCatg.CurrentRow.Index)
    End If
  End Sub

  ''' <summary>
  ''' ShowRec runs on every cell entered, but the document preview reloads only when the row index
  ''' changes.
  ''' </summary>
  Private Sub DGrdLst_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGrdLst.CellEnter
    Try
      ShowRec()
      Try
        If DGrdLst.RowCount >= 1 Then
          Dim FileToOpen As String
          ClearSearchTB(e, TxtSearch, Nothing)
          If PrevRowId <> e.RowIndex Then
            PrevRowId = e.RowIndex
            ' A file already on disk is shown at once; otherwise it is downloaded from NCOPlace
            ' into FullLoc.
            If My.Computer.FileSystem.FileExists(DGrdLst.CurrentRow.Cells("FullLoc").Value) Then
              WebBrowser1.Navigate(DGrdLst.CurrentRow.Cells("FullLoc").Value)
              DGrdLst.Select()
            Else
              FileToOpen = ""
              FileToOpen = DGrdLst.CurrentRow.Cells("FullLoc").Value
              If Not IsNothing(FileToOpen) Then
                WebBrowser1.DocumentText = " PLEASE WAIT ... "
                If FileToOpen.Trim <> "" Then
                  CreateEDwnldDir()
                  Try
                    ' Same remote naming as btnDownload: upper-cased, ".ES" replaced by ".txt";
                    ' the timeout is 1000000 ms and an existing file is overwritten.
                    My.Computer.Network.DownloadFile(NCOPlace & DGrdLst.CurrentRow.Cells("FileName").Value.ToString.ToUpper.Trim.Replace(".ES", ".txt"), FileToOpen, "", "", False, 1000000, True)
                  Catch
                    ' Removes a partial download; if no file was written, DeleteFile itself throws
                    ' and the outer Catch shows the not-connected message.
                    My.Computer.FileSystem.DeleteFile(FileToOpen)
                  End Try
                  If My.Computer.FileSystem.FileExists(FileToOpen) Then
                    WebBrowser1.Navigate(FileToOpen) : DGrdLst.Focus()
                  Else
                    WebBrowser1.DocumentText = ""
                  End If
                Else
                  WebBrowser1.DocumentText = " Document Not Found !"
                End If

              End If
            End If
          End If
        End If
      Catch
        WebBrowser1.DocumentText = " YOUR INTERNET IS NOT CONNECTED ... <br> Connect Internet and Try Again ..."
      End Try
    Catch
    End Try

  End Sub

  ''' <summary>
  ''' Each year change reloads the grid for that year.
  ''' </summary>
  Private Sub CmbFY_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbFY.SelectedIndexChanged
    FillGrd()
  End Sub

  ''' <summary>
  ''' Copies the chosen file into the current year's folder under its bare name, and uses that name
  ''' as the notification number when none is typed; copying onto an existing file throws and the
  ''' message is shown.
  ''' </summary>
  Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
    Dim objODLG As OpenFileDialog

    If Not My.Computer.FileSystem.DirectoryExists(STAXLIBPath + "\" + CmbFY.Text) Then
      My.Computer.FileSystem.CreateDirectory(STAXLIBPath + "\" + CmbFY.Text)
    End If
    Try
      objODLG = New OpenFileDialog
      If objODLG.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
        TxtFileName.Text = objODLG.FileName.Substring(objODLG.FileName.LastIndexOf("\") + 1)
        My.Computer.FileSystem.CopyFile(objODLG.FileName, STAXLIBPath + "\" + CmbFY.Text + "\" + TxtFileName.Text)
        If TxtNotifNo.Text.Trim = "" Then TxtNotifNo.Text = TxtFileName.Text
      End If
    Catch
      MsgBox(Err.Description, MsgBoxStyle.Critical)
    End Try
  End Sub

  Private Sub ChkAbtApl_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbFY.KeyDown, CmbCatgLst.KeyDown
    ContKyDwn(sender, e)
  End Sub

  Private Sub BtnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOpen.Click
    Try
      If My.Computer.FileSystem.FileExists(DGrdLst.CurrentRow.Cells(FullLoc.Index).Value) Then
        ' The path is quoted so names with spaces reach explorer as one argument.
        Shell("explorer """ & DGrdLst.CurrentRow.Cells(FullLoc.Index).Value & """", AppWinStyle.NormalFocus)
      End If
    Catch
      MsgBox(Err.Description, MsgBoxStyle.Critical)
    End Try
  End Sub

  ''' <summary>
  ''' Downloads every missing file of this kind and year; names that fail, and error texts, are
  ''' appended to slib&lt;year&gt;.txt in the year folder.
  ''' </summary>
  Private Sub btnDownload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDownload.Click
    Dim lcCurrFileName As String
    Dim lcSQLCmd As OleDb.OleDbCommand
    Dim lcSQLrdr As OleDb.OleDbDataReader
    Dim lcSLIBDestPath As String

    ' Ensures the kind and year folders exist before any file is written into them.
    CreateEDwnldDir()
    lcSLIBDestPath = STAXLIBPath + "\" + CmbFY.Text.Trim

    Try
      lblprocessing.Visible = True : lblprocessing.BringToFront()
      ProgressBar1.Visible = True : ProgressBar1.BringToFront()

      ' The bar counts one step per record of this kind and year, the same filter as the SELECT
      ' below.
      ProgressBar1.Maximum = GetValue(StructSM.con, "SELECT COUNT(*) from NOTIF WHERE FLAG=" & OptFlag & " AND FYEAR='" & CmbFY.Text.Trim & "'", True)
      ProgressBar1.Minimum = 1
      ProgressBar1.Step = 1
      ProgressBar1.Value = 1
      ProgressBar1.Style = ProgressBarStyle.Blocks

      ' The log is deleted first so it lists only this run's failures; a missing log is ignored.
      Try : My.Computer.FileSystem.DeleteFile(lcSLIBDestPath & "\slib" & CmbFY.Text.Trim & ".txt") : Catch : End Try
      lcSQLCmd = New OleDb.OleDbCommand("SELECT FILENM from NOTIF WHERE FLAG=" & OptFlag & " AND FYEAR = '" & CmbFY.Text & "' ORDER BY NOTEFDATE DESC", StructSM.con)
      lcCurrFileName = ""
      lcSQLrdr = lcSQLCmd.ExecuteReader
      Do While lcSQLrdr.Read
        Try

          lcCurrFileName = lcSLIBDestPath & "\" & lcSQLrdr.Item("FILENM")
          ' Files already on disk are skipped, so rerunning fetches only what is still missing.
          If Not My.Computer.FileSystem.FileExists(lcCurrFileName) Then
            Try
              ' The name asked for is the grid preview's: upper-cased, with ".ES" replaced by
              ' ".txt", so "n25.es" and "N25.ES" both ask for "N25.txt".
              My.Computer.Network.DownloadFile(NCOPlace & lcSQLrdr.Item("FILENM").ToString.ToUpper.Trim.Replace(".ES", ".txt"), lcCurrFileName, "", "", False, 1000000, True)
            Catch
              ' Drops any partial file and logs the record's FILENM.
              My.Computer.FileSystem.DeleteFile(lcCurrFileName)
              My.Computer.FileSystem.WriteAllText(lcSLIBDestPath & "\slib" & CmbFY.Text.Trim & ".txt", lcSQLrdr.Item("FILENM").ToString, True)
            End Try
          End If
        Catch ex As Exception
          My.Computer.FileSystem.WriteAllText(lcSLIBDestPath & "\slib" & CmbFY.Text.Trim & ".txt", Err.Description, True)
        End Try
        ' Capped at Maximum so the last step cannot go past the bar's range.
        If ProgressBar1.Value < ProgressBar1.Maximum Then ProgressBar1.Value += 1
      Loop
    Catch ex As Exception
      My.Computer.FileSystem.WriteAllText(lcSLIBDestPath & "\slib" & CmbFY.Text.Trim & ".txt", Err.Description, True)
    End Try
    If lcSQLrdr IsNot Nothing Then lcSQLrdr.Close()
    If lcSQLCmd IsNot Nothing Then lcSQLCmd.Dispose()

    ' The message appears in every case; failures are recorded only in the log file.
    MsgBox("Download Process Completed Successfully !", MsgBoxStyle.Information)
    ProgressBar1.Value = 1
    ProgressBar1.SendToBack()
    lblprocessing.SendToBack()
    ProgressBar1.Visible = False : lblprocessing.Visible = False
  End Sub

  ''' <summary>
  ''' Builds STAXLIB, the kind folder and the year folder in turn, and leaves STAXLIBPath at the
  ''' kind folder that FillGrd and ShowRec build paths from.
  ''' </summary>
  Private Sub CreateEDwnldDir()
    STAXLIBPath = LanFilePath + "\STAXLIB"
    If Not My.Computer.FileSystem.DirectoryExists(STAXLIBPath) Then
      My.Computer.FileSystem.CreateDirectory(STAXLIBPath)
    End If
    STAXLIBPath = LanFilePath + "\STAXLIB\" & IIf(OptFlag = NOTIFICATION, "NOTIFICATION", "CIRCULAR")
    If Not My.Computer.FileSystem.DirectoryExists(STAXLIBPath) Then
      My.Computer.FileSystem.CreateDirectory(STAXLIBPath)
    End If
    If Not My.Computer.FileSystem.DirectoryExists(STAXLIBPath + "\" + CmbFY.Text) Then
      My.Computer.FileSystem.CreateDirectory(STAXLIBPath + "\" + CmbFY.Text)
    End If
  End Sub

  Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
    WebBrowser1.ShowPrintDialog()
  End Sub

  Private Sub DGrdLst_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DGrdLst.KeyDown
    Select Case e.KeyCode
      ' Left To Down covers Left, Up, Right and Down, so any navigation key restarts the typed
      ' search.
      Case Keys.PageUp, Keys.PageDown, Keys.Left To Keys.Down
        TxtSearch.Text = ""
    End Select
  End Sub

  Private Sub DGrdLst_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DGrdLst.KeyPress
    DGrdForSearch(e.KeyChar, TxtSearch)
  End Sub

  Private Sub TxtSearch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtSearch.KeyDown
    ' Moving with Up, Down, PageUp or PageDown from the search box clears it as well.
    If ((e.KeyCode = Windows.Forms.Keys.Up) Or (e.KeyCode = Windows.Forms.Keys.Down) Or (e.KeyCode = Windows.Forms.Keys.PageDown) Or (e.KeyCode = Windows.Forms.Keys.PageUp)) Then TxtSearch.Text = ""
  End Sub

  Private Sub TxtSearch_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSearch.TextChanged
    ' Each change of the search text searches the grid again.
    check4Search(DGrdLst, colindex, TxtSearch, False, False)
  End Sub

End Class
