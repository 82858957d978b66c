' Merges one service into another. After checking that two different names were picked, it
' rewrites the service slots of the SASS row for Tool.AssId. It then repoints the OPUT, CHAL, IPUT
' and IDIST records that hold the old service id to the new one. On load, both combo boxes are
' filled from PAY with each name's TABID, and GetSetComboId reads that id back. Errors, including
' a rolled-back transaction, end in the outer catch, which shows the message and leaves the form
' open.
Imports System.Data.OleDb

Public Class FrmMergeServ
    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        Try
            Dim tempid As Double
            Dim tocode As Double
            If CboFrom.Text.Trim = "" Then
                MsgBox("SELECT FROM SERVICE NAME !", MsgBoxStyle.Critical) : CboFrom.Focus() : Exit Sub
            End If
            If CboTo.Text.Trim = "" Then
                MsgBox("SELECT TO SERVICE NAME !", MsgBoxStyle.Critical) : CboTo.Focus() : Exit Sub
            End If
            tempid = Tool.GetSetComboId(CboFrom.Text, True, 0)
            tocode = Tool.GetSetComboId(CboTo.Text, True, 0)
            ' Merging a service into itself is refused before any table is touched.
            If tempid = tocode Then
                MsgBox("BOTH SERVICE NAME MUST BE DIFFERENT !", MsgBoxStyle.Critical) : CboTo.Focus() : Exit Sub
            End If
            Dim i As Integer = 0
            Dim isUpdate As Boolean = False
            Dim flg1 As Integer
            Dim idx As Integer
            ' Scans slots CAT01 to CAT08 of this row to see whether the target service is already
            ' assigned there.
            For idx = 1 To 8
                flg1 = Tool.GetValue(Tool.StructM.con, "SELECT CAT0" & idx & " FROM SASS WHERE TABID = " & Tool.AssId, True)
                If flg1 = tocode Then
                    isUpdate = True
                End If
            Next

            ' This read and the slot update use Tool.StructM.con and run before the transaction
            ' below, so a later rollback does not undo them.
            Tool.StructM.cmd = New OleDbCommand("SELECT * FROM SASS WHERE TABID= " & Tool.AssId, Tool.StructM.con)
            Tool.StructM.dr = Tool.StructM.cmd.ExecuteReader
            Try
            Tool.StructM.dr.Read()
            If Tool.StructM.dr.HasRows Then
                For i = 1 To 8
                    If tempid = Tool.StructM.dr("CAT0" & i) Then
                        ' Only the first slot holding the old id changes. It gets the new id, or 0
                        ' when the new id already sits in a slot, so the new id is not added a
                        ' second time. For example, with 7 in CAT03 and 9 in CAT05, merging 7 into
                        ' 9 sets CAT03 to 0.
                        Tool.DBQuery(Tool.StructM.con, "UPDATE SASS SET CAT0" & i & _
                                     " = " & IIf(isUpdate = False, tocode, 0) & _
                                     " WHERE TABID = " & Tool.AssId, True)
                        Exit For
                    End If
                Next
            End If
            Finally
                Tool.DisposeCmd(Tool.StructM.cmd, Tool.StructM.dr, Nothing)
            End Try
            ' The four updates run in one transaction: if one fails, none is kept and the catch
            ' shows the error.
            Dim Tr As OleDbTransaction = Tool.StructAss.con.BeginTransaction()
            Try
                Call New OleDbCommand("UPDATE OPUT SET SERV = " & tocode & " WHERE SERV = " & tempid, Tool.StructAss.con, Tr).ExecuteNonQuery()
                Call New OleDbCommand("UPDATE CHAL SET SERV = " & tocode & " WHERE SERV = " & tempid, Tool.StructAss.con, Tr).ExecuteNonQuery()
                Call New OleDbCommand("UPDATE IPUT SET ISERV = " & tocode & " WHERE ISERV = " & tempid, Tool.StructAss.con, Tr).ExecuteNonQuery()
                Call New OleDbCommand("UPDATE IDIST SET ISERV = " & tocode & " WHERE ISERV = " & tempid, Tool.StructAss.con, Tr).ExecuteNonQuery()
                Tr.Commit()
            Catch
                ' Rethrowing after the rollback sends the error to the outer catch, so the success
                ' message and Close are skipped.
                Tr.Rollback() : Throw
            End Try

            MsgBox("Service Merged successfully ...", MsgBoxStyle.Information)
            Me.Close()
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub FrmMergeServ_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' However the form closes, whether by Escape, after a merge or otherwise, FrmMain is shown
        ' again.
        FrmMain.Show()
    End Sub
    Private Sub FrmMergeServ_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case Keys.F10
                BtnSave_Click(sender, e)
            Case Keys.Escape
                Me.Close()
        End Select
    End Sub

    Private Sub FrmMergeServ_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Tool.SetMdiChild(Me)
        Tool.FillComboWithId(CboFrom, "SELECT NAME,TABID FROM PAY ORDER BY NAME", Tool.StructSM.con, 150, False)
        Tool.FillComboWithId(CboTo, "SELECT NAME,TABID FROM PAY ORDER BY NAME", Tool.StructSM.con, 150, False)
        CboFrom.Focus()
    End Sub

    Private Sub CboFrom_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CboTo.KeyDown, CboFrom.KeyDown
        Tool.ContKyDwn(sender, e)
    End Sub
End Class
