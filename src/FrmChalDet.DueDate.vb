' Hides the entry panel to return to the grid list, and looks up a month's due date in DueDtArr,
' formatted for display.
Option Explicit On
Option Strict On

Imports myNTOOL.imsTools.ToolModule
Partial Public Class FrmChalDet
    Inherits System.Windows.Forms.Form

    Private Sub BtnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBack.Click
        PnlEntr.Visible = False : PnlDGrd.Visible = True
        DGrdLst.Focus()
    End Sub
    Function GetDuDt(ByVal RType As Integer, ByVal CMonth As Integer) As String
        Dim MyDuDt As String = ""
        If RType = 1 Then
            MyDuDt = SetDateInShowFormat(CStr(DueDtArr(CMonth - 1)))
        Else
            ' Any RType other than 1 reads the following twelve slots, so CMonth 3 gives index 14
            ' here and index 2 when RType is 1.
            MyDuDt = SetDateInShowFormat(CStr(DueDtArr(11 + CMonth)))
        End If
        Return MyDuDt
    End Function
End Class
