' Lists the records of the CHAL table in a grid and lets the user delete one of them. Load swaps
' FrmMain for ServMDI and docks this form into it, and FormClosing swaps them back. FillGrd reads
' the rows through the command and reader shared on StructAss, and looks up each service name on
' StructSM's connection. Deletion uses the hidden TABID cell of the current row to remove the
' record from CHAL before the grid row is dropped.
Imports FenraVo.Tool
Imports myNTOOL.imsTools.ToolModule
Public Class FrmRectify

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs on every close path, including the exit button and Escape, and undoes the window swap
    ''' done in Load.
    ''' </summary>
    Private Sub FrmRectify_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ServMDI.Hide()
        FrmMain.Show()
    End Sub

    Private Sub FrmRectify_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            ' Escape goes through the same close path, so FormClosing restores FrmMain.
            BtnExit_Click(sender, e)
        End If
    End Sub

    Private Sub FrmRectify_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        FrmMain.Hide()
        ' ServMDI is shown before SetMdiChild attaches this form to it.
        ServMDI.Show()
        Call Tool.SetMdiChild(Me)
        Call FillGrd()
    End Sub

    ''' <summary>
    ''' Clears the grid and rebuilds it from CHAL ordered by MONTH, using RowInd to track the next
    ''' row to fill.
    ''' </summary>
    Sub FillGrd(Optional ByVal xShowAll As Boolean = False)
        Dim RowInd As Integer = 0
        DGrdLst.Rows.Clear()
        StructAss.cmd = New OleDb.OleDbCommand("SELECT * FROM CHAL ORDER BY MONTH", StructAss.con)
        StructAss.dr = StructAss.cmd.ExecuteReader
        While StructAss.dr.Read
            Try
                DGrdLst.Rows.Add(1)
                ' MONTH is 1-based and indexes the label array at MONTH - 1. For example, with
                ' AssRetType 2, MONTH 5 shows QtrArr(4) and tints the row; otherwise MONTH 13
                ' shows MonArr(12) and is tinted.
                If AssRetType = 2 Then
                    DGrdLst.Rows(RowInd).Cells("DGMONTH").Value = QtrArr(StructAss.dr("MONTH") - 1)
                    If StructAss.dr("MONTH") > 4 Then
                        '   MARKING THE NEXT YRS DATA
                        DGrdLst.Rows(RowInd).DefaultCellStyle.BackColor = Color.MistyRose
                    End If
                Else
                    DGrdLst.Rows(RowInd).Cells("DGMONTH").Value = MonArr(StructAss.dr("MONTH") - 1)
                    If StructAss.dr("MONTH") > 12 Then
                        '   MARKING THE NEXT YRS DATA
                        DGrdLst.Rows(RowInd).DefaultCellStyle.BackColor = Color.MistyRose
                    End If
                End If
                DGrdLst.Rows(RowInd).Cells("DCHALDATE").Value = SetDateInShowFormat(StructAss.dr("CHALDATE").ToString)
                DGrdLst.Rows(RowInd).Cells("CHALDATE").Value = StructAss.dr("CHALDATE").ToString
                DGrdLst.Rows(RowInd).Cells("CHALNO").Value = StructAss.dr("CHALNO").ToString
                DGrdLst.Rows(RowInd).Cells("STPAID").Value = StructAss.dr("STPAID").ToString
                DGrdLst.Rows(RowInd).Cells("TAXPAID").Value = StructAss.dr("TAXPAID").ToString
                DGrdLst.Rows(RowInd).Cells("CESSPAID").Value = StructAss.dr("CESSPAID").ToString
                DGrdLst.Rows(RowInd).Cells("HSE").Value = StructAss.dr("HSE").ToString
                DGrdLst.Rows(RowInd).Cells("INTPAID").Value = StructAss.dr("INTPAID").ToString
                DGrdLst.Rows(RowInd).Cells("OTHPAID").Value = StructAss.dr("OTHPAID").ToString
                DGrdLst.Rows(RowInd).Cells("TAXCRED").Value = StructAss.dr("TAXCRED").ToString
                DGrdLst.Rows(RowInd).Cells("CESSCRED").Value = StructAss.dr("CESSCRED").ToString
                DGrdLst.Rows(RowInd).Cells("HSECRED").Value = StructAss.dr("HSECRED").ToString
                DGrdLst.Rows(RowInd).Cells("PENLAMT").Value = StructAss.dr("PENLAMT").ToString
                ' Runs one lookup per record against PAY. Val turns a blank or non-numeric SERV
                ' into 0.
                DGrdLst.Rows(RowInd).Cells("SERVNAME").Value = Tool.GetValue(StructSM.con, "SELECT NAME FROM PAY WHERE TABID = " & Val(StructAss.dr("SERV").ToString), True)
                DGrdLst.Rows(RowInd).Cells("CHLTYPE").Value = StructAss.dr("CTYPE").ToString
                DGrdLst.Rows(RowInd).Cells("SERV").Value = StructAss.dr("SERV").ToString
                DGrdLst.Rows(RowInd).Cells("TABID").Value = StructAss.dr("TABID").ToString
                RowInd += 1
            Catch
                ' A failed record leaves its half-filled row behind, so that row is removed.
                ' RowInd is not advanced, and the next record reuses the index.
                If RowInd < DGrdLst.Rows.Count AndAlso Not DGrdLst.Rows(RowInd).IsNewRow Then DGrdLst.Rows.RemoveAt(RowInd)
            End Try
        End While
        ' Releases the shared command and reader so that later queries can reuse StructAss.
        DisposeCmd(StructAss.cmd, StructAss.dr, Nothing)
    End Sub

    Private Sub DGrdLst_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DGrdLst.KeyDown
        ' The Delete key reuses the button handler, including its confirmation prompt.
        If e.KeyCode = Keys.Delete Then BtnDel_Click(sender, e)
    End Sub

    Private Sub BtnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDel.Click
        If DGrdLst.Rows.Count > 0 Then
            ' DefaultButton2 makes No the default answer.
            If MsgBox("Would you like to remove Challan Details ?", MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2) = MsgBoxResult.Yes Then
                ' The database row is deleted first, and only then is the grid row removed, keyed
                ' by the hidden TABID cell.
                DBQuery(StructAss.con, "DELETE * FROM CHAL WHERE TABID = " & Val(DGrdLst.CurrentRow.Cells("TABID").Value), True)
                DGrdLst.Rows.Remove(DGrdLst.CurrentRow)
            End If
        End If
    End Sub
End Class
