Imports System.Data.OleDb

Partial Module Tool

    ''' <summary>
    ''' Blank test: Nothing, DBNull, a string of spaces only and a numeric zero are empty. Any other value,
    ''' including a string of printer codes, is not.
    ''' </summary>
    Public Function empty(ByVal v As Object) As Boolean
        If IsNothing(v) OrElse IsDBNull(v) Then Return True
        If TypeOf v Is String OrElse TypeOf v Is Char Then Return v.ToString.Trim = ""
        If IsNumeric(v) Then Return CDbl(v) = 0
        Return False
    End Function

    ''' <summary>Closes the reader, disposes the command (both left Nothing) and, when one is given, closes the connection.</summary>
    Public Sub DisposeCmd(ByRef cmd As OleDbCommand, ByRef dr As OleDbDataReader, Optional ByVal con As OleDbConnection = Nothing)
        Try
            If Not IsNothing(dr) Then dr.Close() : dr = Nothing
            If Not IsNothing(cmd) Then cmd.Dispose() : cmd = Nothing
            If Not IsNothing(con) Then con.Close() : con.Dispose()
        Catch
        End Try
    End Sub

    ''' <summary>Puts a form inside ServMDI, showing ServMDI first (which hides FrmMain).</summary>
    Public Sub SetMdiChild(ByVal frm As Form)
        If Not ServMDI.Visible Then ServMDI.Show()
        ' ServMDI takes the focus back when the child closes, so that Esc reaches it.
        AddHandler frm.FormClosed, Sub() ServMDI.Focus()
        If Not frm.IsHandleCreated Then frm.MdiParent = ServMDI : Exit Sub
        ' Under Mono a form whose window exists (as in its Load) gets a new window when it becomes a child; made a
        ' child before it is shown, its old window lingers on after it closes. So it becomes one once it has been
        ' shown: hidden meanwhile, so that its new window takes the focus, with the Load its new window raises held
        ' back, and below ServMDI's header, which lies over the MDI area.
        Dim Make As MethodInvoker = Nothing
        Make = Sub()
                If frm.IsDisposed Then Exit Sub
                ' A Load that asks something (InputBox) runs its box's messages, this one too, while the form's first
                ' window is still being made; remade then, the form would keep that window's handle. It waits for it.
                If GetType(Control).GetField("creator_thread", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(frm) Is Nothing Then
                    Dim Wait As New Timer With {.Interval = 100, .Enabled = True}
                    AddHandler Wait.Tick, Sub()
                                              Wait.Dispose() : Make()
                                          End Sub
                    Exit Sub
                End If
                Dim Key As Object = GetType(Form).GetField("LoadEvent", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).GetValue(Nothing)
                Dim Handlers As System.ComponentModel.EventHandlerList = GetType(System.ComponentModel.Component).GetProperty("Events", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(frm)
                Dim Load As [Delegate] = Handlers(Key)
                Handlers(Key) = Nothing
                Dim Vis As Boolean = frm.Visible
                ' Mono draws a caption on a child that takes from its client area: the child grows back to the area its
                ' screen was laid out in, and ServMDI grows to hold it, as far as the screen allows.
                Dim Client As Size = frm.ClientSize
                frm.Hide() : frm.MdiParent = ServMDI : frm.Top = Math.Max(frm.Top, frm.Parent.PointToClient(ServMDI.lblRegNo.PointToScreen(New Point(0, ServMDI.lblRegNo.Height))).Y)
                frm.Visible = Vis : frm.Size += Client - frm.ClientSize
                Dim Over As Size = New Size(frm.Right, frm.Bottom) - frm.Parent.ClientSize, Area As Rectangle = Screen.FromControl(ServMDI).WorkingArea
                ServMDI.Size = New Size(Math.Min(Area.Right - ServMDI.Left, ServMDI.Width + Math.Max(0, Over.Width)), Math.Min(Area.Bottom - ServMDI.Top, ServMDI.Height + Math.Max(0, Over.Height)))
                Handlers(Key) = Load
                ' Its controls' windows, made again one by one, each on top of the last: restacked as the controls stand.
                Dim ZOrder As Reflection.MethodInfo = GetType(Control).GetMethod("UpdateChildrenZOrder", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                Dim Restack As Action(Of Control) = Nothing
                Restack = Sub(c)
                              ZOrder.Invoke(c, Nothing)
                              For Each x As Control In c.Controls : Restack(x) : Next
                          End Sub
                Restack(frm)
                ' Shown again as the active child, it is activated again (Mono raises no Activated for it then).
                If Vis Then GetType(Form).GetMethod("OnActivated", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm, New Object() {EventArgs.Empty})
            End Sub
        AddHandler frm.Shown, Sub() frm.BeginInvoke(Make)
    End Sub

    ''' <summary>Enter moves the focus on to the next control in tab order.</summary>
    Public Sub ContKyDwn(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True : e.SuppressKeyPress = True
            CType(sender, Control).FindForm.SelectNextControl(sender, True, True, True, True)
        End If
    End Sub

    ''' <summary>
    ''' A text field's help button (the F1/F2 button just right of it) shows while the field has the focus:
    ''' Show shows or hides it; FocusField puts the cursor in the field. ctl is the field or its button.
    ''' </summary>
    Public Sub HlpVis(ByVal ctl As Object, ByVal Show As Boolean, ByVal FocusField As Boolean)
        Dim Fld As Control = ctl, Btn As Control = Nothing
        If TypeOf ctl Is Button Then Btn = ctl : Fld = HlpPair(Btn, False) Else Btn = HlpPair(Fld, True)
        ' Leaving the field to click its button keeps the button.
        If Not IsNothing(Btn) AndAlso (Show OrElse Not Btn.ClientRectangle.Contains(Btn.PointToClient(Control.MousePosition))) Then Btn.Visible = Show
        If FocusField AndAlso Not IsNothing(Fld) Then Fld.Focus()
    End Sub

    Private Function HlpPair(ByVal c As Control, ByVal FindBtn As Boolean) As Control
        If IsNothing(c.Parent) Then Return Nothing
        For Each o As Control In c.Parent.Controls
            Dim Gap As Integer = IIf(FindBtn, o.Left - c.Right, c.Left - o.Right)
            If o IsNot c AndAlso (TypeOf o Is Button) = FindBtn AndAlso Gap >= 0 AndAlso Gap <= 10 AndAlso Math.Abs(o.Top - c.Top) <= 5 Then Return o
        Next
        Return Nothing
    End Function

    ''' <summary>Sets the NULL fields of a table to 0 (numeric) or '' (text), so later reads and sums work.</summary>
    Public Sub UpdtDBNullField(ByVal con As OleDbConnection, ByVal TableName As String)
        Dim Cmd As OleDbCommand = Nothing, Dr As OleDbDataReader = Nothing, Sets As New List(Of String)
        Try
            Cmd = New OleDbCommand("SELECT * FROM " & TableName, con)
            Dr = Cmd.ExecuteReader
            For i As Integer = 0 To Dr.FieldCount - 1
                Dim Nm As String = "[" & Dr.GetName(i) & "]"
                Select Case Type.GetTypeCode(Dr.GetFieldType(i))
                    Case TypeCode.String : Sets.Add(Nm & " = '' WHERE " & Nm)
                    Case TypeCode.Double, TypeCode.Single, TypeCode.Decimal, TypeCode.Int16, TypeCode.Int32, TypeCode.Int64, TypeCode.Byte
                        Sets.Add(Nm & " = 0 WHERE " & Nm)
                End Select
            Next
        Catch
        End Try
        DisposeCmd(Cmd, Dr)
        For Each s As String In Sets
            DBQuery(con, "UPDATE " & TableName & " SET " & s & " IS NULL", False)
        Next
    End Sub

    ''' <summary>Lists the months (RetType 1) or, for any other return type, the quarters of the financial year.</summary>
    Public Sub FillMonQtr(ByVal RetType As Integer, ByVal cmb As ComboBox)
        Dim Arr() As String = IIf(RetType = enm_AssRetType.Monthly_Assessee, MonArr, QtrArr)
        cmb.Items.Clear()
        cmb.Items.AddRange(Arr)
    End Sub

    ''' <summary>Grid look for pick lists: whole-row selection (FullRow) and multi-selection (MultiSel).</summary>
    Public Sub DGridSkin(ByVal dg As DataGridView, ByVal FullRow As Boolean, ByVal MultiSel As Boolean)
        dg.SelectionMode = IIf(FullRow, DataGridViewSelectionMode.FullRowSelect, DataGridViewSelectionMode.CellSelect)
        dg.MultiSelect = MultiSel
    End Sub

    Public Function IsLeapYr(ByVal yr As Integer) As Boolean
        Return Date.IsLeapYear(yr)
    End Function

    ''' <summary>
    ''' Makes the service-tax taxpayer row (MASTERS SASS) for AssId from the suite's taxpayer row (ASSESSEE)
    ''' when it is missing, so that the SASS updates and reads that follow find it.
    ''' </summary>
    Public Sub InsertETaxToSTax()
        Dim Cmd As OleDbCommand = Nothing, Dr As OleDbDataReader = Nothing, Row() As Object = Nothing
        Try
            Cmd = New OleDbCommand("SELECT NAME, PAN, STATUS FROM ASSESSEE WHERE TABID = ? AND TABID NOT IN (SELECT TABID FROM SASS)", StructM.con)
            Cmd.Parameters.AddWithValue("?", AssId)
            Dr = Cmd.ExecuteReader
            If Dr.Read Then Row = New Object() {Dr("NAME"), Dr("PAN"), Dr("STATUS")}
        Catch
        End Try
        DisposeCmd(Cmd, Dr)
        If IsNothing(Row) Then Exit Sub
        Try
            Cmd = New OleDbCommand("INSERT INTO SASS (TABID, NAME, PANO, CATEGORY) VALUES (?, ?, ?, ?)", StructM.con)
            Cmd.Parameters.AddWithValue("?", AssId)
            For Each v As Object In Row
                Cmd.Parameters.AddWithValue("?", v)
            Next
            Cmd.ExecuteNonQuery()
        Catch
        End Try
        DisposeCmd(Cmd, Nothing)
        UpdtDBNullField(StructM.con, "SASS")
    End Sub

End Module
