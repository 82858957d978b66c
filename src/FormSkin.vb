''' <summary>
''' The program's common window look: a window left in the system colour takes the main windows' Gainsboro,
''' and a window without a frame (FrmMain, ServMDI) gets a raised edge drawn round it.
''' </summary>
Module FormSkin
    Public Sub Form_Skin(ByVal frm As Form)
        If frm.BackColor = SystemColors.Control Then frm.BackColor = Color.Gainsboro
        If frm.FormBorderStyle = FormBorderStyle.None Then
            RemoveHandler frm.Paint, AddressOf PaintEdge
            AddHandler frm.Paint, AddressOf PaintEdge
        End If
    End Sub

    Private Sub PaintEdge(ByVal sender As Object, ByVal e As PaintEventArgs)
        ControlPaint.DrawBorder3D(e.Graphics, CType(sender, Form).ClientRectangle, Border3DStyle.Raised)
    End Sub
End Module
