' Imports a comma-separated output register into the OPUTDET table for the current OPTabId, and
' drives the import panel, template copy and grid search keys. ImportCSVOutput reads the whole
' file and checks the header values on its second line against the form's FinYear, AssName and
' selected service. Only after every check passes does it delete the detail rows for this OPTabId
' and reverse-charge mode, then insert one row per data line. BtnImport runs the import and then
' always returns to the grid through BtnImpBack. The search handlers keep TxtIpSearch in step with
' grid navigation and typing.
Option Strict Off
Imports myNTOOL.imsTools
Imports System.IO

Partial Public Class FrmOPutEnt
    Inherits System.Windows.Forms.Form

    Private Sub ImportCSVOutput()
        Try
            Dim LineRead() As String
            LineRead = File.ReadAllLines(TxtImpPath.Text)
            '''' read line - 2
            Dim Line2RowArray As ArrayList = GetCSVValues(LineRead(1))
            Dim Line3RowArray As ArrayList
            '''' read Financial-Year from Line-2
            Dim CSVFinYear As Integer = (Mid(Line2RowArray(10), 1, 4))
            Dim CSVMonthID As Integer = GetMonthId(Line2RowArray(12))
            Dim TotLines As Integer = 0
            Dim I As Integer = 0
            Dim NewTabId As Integer = 0
            ' Val reads only the leading number, so "15%" gives 15. The result is stored as a
            ' Double, so a fractional rate keeps its decimals.
            Dim CSVTaxRate As Double = Val(Line2RowArray(8))

            Dim CSVServId As Integer = GetServiceID(Line2RowArray(3))

            ' The checks run in this order, and the first failure shows a message and leaves.
            ' Because all of this happens before the DELETE, a rejected file leaves the existing
            ' rows untouched.
            If CSVFinYear <> FinYear Then
                MsgBox("YOUR FINANCIAL YEAR (" & FinYear & ") NOT MATCHED WITH EXCEL SHEET FINANCIAL YEAR (" & CSVFinYear & ") ...", MsgBoxStyle.Critical)
                Exit Sub
            ElseIf Line2RowArray(1) <> AssName Then
                MsgBox("YOUR NAME (" & AssName & ") NOT MATCHED WITH EXCEL SHEET NAME (" & Line2RowArray(1) & ") ...", MsgBoxStyle.Critical) : Exit Sub
            ElseIf CSVServId = 0 Then
                MsgBox("PLEASE SELECT SERVICE CATEGORY FROM LIST IN EXCEL SHEET ...", MsgBoxStyle.Critical) : Exit Sub
            ElseIf CSVMonthID = 0 Then
                MsgBox("PLEASE SELECT MONTH FROM LIST IN EXCEL SHEET ...", MsgBoxStyle.Critical) : Exit Sub
            ElseIf CSVServId <> GetSetComboId(CmbOAllServ.Text, True, 0) Then
                MsgBox("SERVICE CATEGORY IS MISMATCHED IN EXCEL SHEET ...", MsgBoxStyle.Critical) : Exit Sub
            End If
            ' Existing rows are removed before the loop, so importing the same file twice replaces
            ' the rows rather than duplicating them.
            DBQuery(StructAss.con, "DELETE * FROM [OPUTDET] WHERE [RCM] = " & IIf(IsReverseCharge, 1, 0) & " AND OpTABID = " & OPTabId, True)
            ' Data rows start at the fourth line (index 3), so the first three lines are always
            ' skipped.
            For I = 3 To LineRead.Length - 1
                Try
                    Line3RowArray = GetCSVValues(LineRead(I))
                    ' A row with both the name and the total-amount columns blank ends the import,
                    ' so any lines after the first such row are ignored.
                    If Trim(Line3RowArray(1)) = "" And Trim(Line3RowArray(3)) = "" Then Exit For
                    If CSVServId > 0 Then
                        ''NEW RECORD
                        NewTabId = GetNextId(StructAss.con, "OPUTDET", "")
                        DBQuery(StructAss.con, "INSERT INTO OPUTDET (TABID,RCM,OPTABID) VALUES (" & NewTabId & "," & IIf(IsReverseCharge, 1, 0) & "," & OPTabId & ")", True)

                        ' In reverse-charge mode the exempted, advance and other-deduction columns
                        ' are written as 0 instead of being read from columns 5 to 7. Single
                        ' quotes in text fields are doubled so that a name containing an
                        ' apostrophe stays inside the SQL string literal.
                        If IsReverseCharge = True Then
                            DBQuery(StructAss.con, "UPDATE OPUTDET SET [DATE] = '" & Replace(GetImpDateInSaveFormat(Line3RowArray(0)), "'", "''") & "',[NAME] = '" & Replace(Line3RowArray(1), "'", "''") & "',[DOCNO] = '" & Replace(Line3RowArray(2), "'", "''") & "'," &
                                                   "[ISERV] = " & CSVServId & ",[TOTAMT] = " & Val(Line3RowArray(3)) & ",[EXPORT] = " & Val(Line3RowArray(4)) & "," &
                                                   "[Exempted] = 0,[ADVANCE] = 0,[OthrDed] = 0," &
                                                   "[TAXABLEAMT] = " & Val(Line3RowArray(8)) & ",[TAXR] = " & CSVTaxRate & ",[CESSR] = 2,[SHERATE] = 1," &
                                                   "[TAXVAL] = " & Val(Line3RowArray(9)) & ",[CESSVAL] = " & Val(Line3RowArray(10)) & ",[SHEVAL] = " & Val(Line3RowArray(11)) & "," &
                                                   "[TOTTAX1] = " & Val(Line3RowArray(12)) & ",[TOTTAX] = " & Val(Line3RowArray(12)) & "" &
                                                   " WHERE TABID = " & NewTabId, True)
                        Else ''REG
                            ' Regular mode also reads columns 5 to 7. Every numeric cell goes
                            ' through Val, so a blank or non-numeric cell becomes 0 rather than
                            ' failing. TOTTAX1 and TOTTAX both take column 12.
                            DBQuery(StructAss.con, "UPDATE OPUTDET SET [DATE] = '" & Replace(GetImpDateInSaveFormat(Line3RowArray(0)), "'", "''") & "',[NAME] = '" & Replace(Line3RowArray(1), "'", "''") & "',[DOCNO] = '" & Replace(Line3RowArray(2), "'", "''") & "'," &
                                                   "[ISERV] = " & CSVServId & ",[TOTAMT] = " & Val(Line3RowArray(3)) & ",[EXPORT] = " & Val(Line3RowArray(4)) & "," &
                                                   "[Exempted] = " & Val(Line3RowArray(5)) & ",[ADVANCE] = " & Val(Line3RowArray(6)) & ",[OthrDed] = " & Val(Line3RowArray(7)) & "," &
                                                   "[TAXABLEAMT] = " & Val(Line3RowArray(8)) & ",[TAXR] = " & CSVTaxRate & ",[CESSR] = 2,[SHERATE] = 1," &
                                                   "[TAXVAL] = " & Val(Line3RowArray(9)) & ",[CESSVAL] = " & Val(Line3RowArray(10)) & ",[SHEVAL] = " & Val(Line3RowArray(11)) & "," &
                                                   "[TOTTAX1] = " & Val(Line3RowArray(12)) & ",[TOTTAX] = " & Val(Line3RowArray(12)) & "" &
                                                   " WHERE TABID = " & NewTabId, True)
                            ' Column 13 is read in its own Try. If the line has fewer than 14
                            ' fields, the error is swallowed and CURRADV is left unset for that
                            ' row, while the rest of the row still counts.
                            Try
                                DBQuery(StructAss.con, "UPDATE OPUTDET SET [CURRADV] = " & Val(Line3RowArray(13)) & " WHERE TABID = " & NewTabId, False)
                            Catch
                            End Try
                        End If
                        ' Only rows whose main UPDATE completed are counted, so the message can
                        ' report fewer rows than were inserted.
                        TotLines = TotLines + 1
                    End If
                Catch ex As Exception : MsgBox("CSV-OUTPUT/ERR/01" & vbCrLf & Err.Description, MsgBoxStyle.Critical) : End Try
            Next
            ' Runs once over the whole table after the loop, not once per row.
            UpdtDBNullField(StructAss.con, "OPUTDET")
            MsgBox(TotLines & " records are Imported Successfully ...", MsgBoxStyle.Information)
            ' Reloads the grid so that the imported rows appear.
            FillGrd()
        Catch ex As Exception : MsgBox(Err.Description, MsgBoxStyle.Critical) : End Try
    End Sub
    ''' <summary>
    ''' The panel switch runs whether the import succeeded, was rejected or failed, because
    ''' ImportCSVOutput handles its own errors.
    ''' </summary>
    Private Sub BtnImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnImport.Click
        ImportCSVOutput()
        BtnImpBack_Click(sender, e)
    End Sub
    Private Sub BtnImpBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnImpBack.Click
        PnlDGrd.Visible = True : PnlDGrd.BringToFront()
        Panel1.Visible = False : DGrdLst.Focus()
    End Sub
    Private Sub BtnCopyXL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCopyXL.Click
        Try
            ' Copies the blank template for the current mode into the chosen folder. If the
            ' template is missing, nothing happens and no message appears. CopyFile does not
            ' overwrite by default, so an existing file of that name raises an error, which the
            ' Catch shows.
            If FolderBrowserDialog1.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
                Dim XLFILENAM As String = IIf(IsReverseCharge, "RCM.XLS", "OUTPUT.XLS")
                If My.Computer.FileSystem.FileExists(BLANKRETPATH & "\" & XLFILENAM) Then
                    My.Computer.FileSystem.CopyFile(BLANKRETPATH & "\" & XLFILENAM, FolderBrowserDialog1.SelectedPath & "\" & XLFILENAM)
                End If
            End If
        Catch ex As Exception : MsgBox(Err.Description, MsgBoxStyle.Critical) : End Try
    End Sub
#Region "SEARCH TEXT BOX AND DATAGRID"
    Private Sub DGrdLst_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGrdLst.CellEnter
        ClearSearchTB(e, TxtIpSearch, Nothing)
    End Sub

    Private Sub DGrdLst_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DGrdLst.KeyDown
        ' Navigation keys clear the typed search, so the next keystroke starts a new search
        ' instead of extending the old text.
        Select Case e.KeyCode
            Case Keys.Up, Keys.Down, Keys.Left, Keys.Right,
                         Keys.PageDown, Keys.PageUp
                TxtIpSearch.Text = ""
        End Select
    End Sub

    Private Sub DGrdLst_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DGrdLst.KeyPress
        DGrdForSearch(e.KeyChar, TxtIpSearch)
    End Sub

    Private Sub TxtSearch_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtIpSearch.KeyDown
        If e.KeyCode = Windows.Forms.Keys.Up Or e.KeyCode = Windows.Forms.Keys.Down Or
            e.KeyCode = Windows.Forms.Keys.PageDown Or e.KeyCode = Windows.Forms.Keys.PageUp Then
            TxtIpSearch.Text = ""
        End If
    End Sub
    Private Sub TxtSearch_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtIpSearch.TextChanged
        ' Every change to the search text reruns the search over DGrdLst in column colindex,
        ' including the clears made by the key handlers.
        check4Search(DGrdLst, colindex, TxtIpSearch, False, False)
    End Sub
#End Region

End Class
