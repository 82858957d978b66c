' Provides helpers for an OleDb-backed Windows Forms app: keyboard search in a DataGridView
' column, SQL helpers that run statements or read values, fixed-width string padding, loading
' query results into grids or combo boxes, and clearing input controls. For the search,
' DGrdForSearch builds the search text from key presses, check4Search selects the first visible
' matching row, and ClearSearchTB empties the search boxes when the user moves to another column.
' GetTabId uses GetNextId and DBQuery to reserve a new id, and padcentre and padleft use padright
' and Replicate. Most failures are caught inside and reported with MsgBox or ignored, so callers
' get a default result instead of an exception.
Imports System.Data.OleDb

Partial Module Tool
#Region "DataGrid Search"
    ''' <summary>
    ''' Compares TxtBx text against column ColId without regard to case and selects the first
    ''' visible row that matches, either in full (SearchExct) or as a prefix. Blank or
    ''' whitespace-only search text does nothing, and any exception silently ends the scan.
    ''' </summary>
    Public Sub check4Search(ByRef dgview As DataGridView, ByRef ColId As Integer, ByRef TxtBx As Object, Optional ByVal TrimFlg As Boolean = False, Optional ByVal SearchExct As Boolean = False)
        If TxtBx.Text.Trim <> "" Then
            Dim s As String = ""
            Try
                For i As Integer = 0 To dgview.Rows.Count - 1
                    ' Clearing on every pass means at most the matched cell is left selected when
                    ' the loop exits.
                    dgview.ClearSelection()
                    If TrimFlg Then
                        s = dgview.Rows(i).Cells(ColId).Value.ToString.Trim
                    Else
                        If IsDBNull(dgview.Rows(i).Cells(ColId).Value) Then
                            s = ""
                        Else
                            s = dgview.Rows(i).Cells(ColId).Value
                        End If
                    End If


                    If SearchExct Then
                        If TxtBx.Text.ToUpper = s.ToUpper Then
                            ' A matching row that is hidden is passed over and the scan moves on
                            ' to the next row.
                            If dgview.Rows(i).Visible = True Then
                                dgview.Item(ColId, i).Selected = True
                                Exit For
                            End If
                        End If
                    Else

                        ' Prefix test: for search text "AB" and cell "ABC", Mid gives "AB", which
                        ' matches. For search text "ABC" and cell "AB", Mid returns the whole
                        ' "AB", which does not match.
                        If TxtBx.Text.ToUpper = Mid(s, 1, TxtBx.Text.Length).TrimEnd.ToUpper Then
                            If dgview.Rows(i).Visible = True Then
                                dgview.Item(ColId, i).Selected = True
                                Exit For
                            End If
                        End If
                    End If

                Next
            Catch
            End Try

        End If


    End Sub
    ''' <summary>
    ''' Records the clicked cell in rowindex and colindex, and empties the search boxes only when
    ''' the column differs from PrevColid, so typed search text keeps growing while the user stays
    ''' in one column.
    ''' </summary>
    Public Sub ClearSearchTB(ByRef e As DataGridViewCellEventArgs, ByRef txtsearch As Object, Optional ByRef txtsearch1 As TextBox = Nothing)
        Try

            rowindex = e.RowIndex

            colindex = e.ColumnIndex
            If PrevColid <> colindex Then
                PrevColid = colindex
                txtsearch.Text = ""
                ' If txtsearch1 is omitted this line raises and the empty Catch ends the method,
                ' after PrevColid and the first box have already been updated.
                txtsearch1.Text = ""
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Builds the search text by hand from each key press: backspace removes the last character,
    ''' the listed control keys are ignored, and any other character is appended in upper case.
    ''' </summary>
    Public Sub DGrdForSearch(ByVal CharVl As Char, ByVal TxtBx As Object)

        If Asc(CharVl) = 8 Then    'allow backspace
            ' VB treats Nothing as an empty string in this comparison, so an empty box is left as
            ' it is instead of being cut.
            If TxtBx.Text <> Nothing Then TxtBx.Text = Mid(TxtBx.Text, 1, TxtBx.Text.Length - 1)
            Exit Sub
        ElseIf Asc(CharVl) = 13 Or Asc(CharVl) = 27 Or Asc(CharVl) = 9 Then  'allow enter,escape,tab
            Exit Sub
        Else
            TxtBx.Text += UCase(CharVl)
            Exit Sub
        End If

    End Sub

#End Region


    ''' <summary>
    ''' This Function returns NEXT ID for a Table
    ''' </summary>
    ''' <param name="con"></param>
    ''' <param name="Tablenm"></param>
    ''' <param name="CondStr"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetNextId(ByRef con As OleDbConnection, ByVal Tablenm As String, Optional CondStr As String = "") As Integer
        ' The starting value 1 is returned when the table has no rows, because MAX then yields
        ' NULL.
        Dim NextId As Integer = 1
        Try
            If CondStr.Trim = "" Then
                CondStr = "SELECT MAX(tabid) FROM " & Tablenm
            Else
                ' CondStr is placed right after the table name, so it must be a complete clause
                ' such as a WHERE condition.
                CondStr = "SELECT MAX(tabid) FROM " & Tablenm & " " & CondStr
            End If
            Dim cmd As OleDbCommand = New OleDbCommand(CondStr, con)
            Dim dr As OleDbDataReader
            dr = cmd.ExecuteReader()
            dr.Read()
            If IsDBNull(dr(0)) = False Then
                ' For example, a largest tabid of 41 gives 42.
                NextId = Val(dr(0)) + 1
            End If
            DisposeCmd(cmd, dr, Nothing)
            Return NextId
        Catch
            ' After the message the function reaches its end with no Return, so it yields the
            ' Integer default 0.
            MsgBox(Err.Description, MsgBoxStyle.Critical, "NEXT ID ERROR")
            GoTo errexit
        End Try
errexit:
    End Function
    ''' <summary>
    ''' In add mode, reserves the next id by inserting a row that holds only that TABID. Otherwise
    ''' it reads TabId from the grid's current row, and any failure there returns 0.
    ''' </summary>
    Public Function GetTabId(ByVal AddFlg As Boolean, ByVal Con As OleDbConnection, ByVal TblNm As String, ByVal DGrdNm As DataGridView) As Double
        Dim TABID As Double = 0
        Try
            If AddFlg = True Then
                TABID = GetNextId(Con, TblNm)
                ' The check skips the insert when GetNextId failed and returned 0.
                If TABID > 0 Then DBQuery(Con, "INSERT INTO " & TblNm & " (TABID) VALUES (" & TABID & ")")
            Else
                TABID = DGrdNm.CurrentRow.Cells("TabId").Value
            End If
        Catch

        End Try
        Return TABID
    End Function
    ''' <summary>
    ''' EXECUTES COMMAND STR ON CONNECTION CON
    ''' </summary>
    ''' <param name="con"></param>
    ''' <param name="cmdstr"></param>
    ''' <param name="MsgFlg"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function DBQuery(ByRef con As OleDbConnection, ByVal cmdstr As String, Optional ByVal MsgFlg As Boolean = True) As Boolean
        Dim cmd As New OleDbCommand
        Try

            cmd = New OleDbCommand(cmdstr, con)
            ' Returns True when the statement runs. Any exception returns False, and the error is
            ' shown only when MsgFlg is set.
            cmd.ExecuteNonQuery()
            cmd.Dispose()
            Return True
        Catch
            If MsgFlg = True Then MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
            Return False
        End Try

    End Function
    ''' <summary>
    ''' EXECUTES CMD STR AND RETUNS THE ANSWER ON Con connection
    ''' </summary>
    ''' <param name="con"></param>
    ''' <param name="cmdstr"></param>
    ''' <param name="MsgDispFlg"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetValue(ByRef con As OleDbConnection, ByVal cmdstr As String, Optional ByVal MsgDispFlg As Boolean = True) As Object
        ' Starts as an empty string, so a failed query returns "".
        GetValue = ""

        Try
            Dim CurRow As Integer
            Dim cmd As OleDbCommand = Nothing
            cmd = New OleDbCommand(cmdstr, con)
            Dim dr As OleDbDataReader
            dr = cmd.ExecuteReader()
            dr.Read()
            ' A one-column result comes back as a single value. A wider result comes back as an
            ' Object array with one entry per column, taken from the first row only.
            If dr.FieldCount <= 1 Then
                ' A Double column defaults to "0", so an empty result gives "0" rather than "".
                If dr.GetFieldType(0).ToString = "System.Double" Then GetValue = "0"
                If dr.HasRows Then
                    If dr.GetFieldType(0).ToString = "System.Double" Then
                        GetValue = Val(dr(0).ToString)
                    Else
                        GetValue = dr(0).ToString
                    End If

                End If
            Else
                Dim ar(dr.FieldCount - 1) As Object


                For CurRow = 0 To dr.FieldCount - 1
                    ar(CurRow) = ""
                    Try

                        If dr.GetFieldType(CurRow).ToString = "System.Double" Then ar(CurRow) = "0"
                        If dr.HasRows Then
                            If dr.GetFieldType(CurRow).ToString = "System.Double" Then
                                ar(CurRow) = Val(dr(CurRow).ToString)

                            Else
                                ar(CurRow) = dr(CurRow).ToString
                            End If
                        End If
                    Catch
                        ' A failing column is reported and the loop goes on with the remaining
                        ' columns.
                        MsgBox("Please Check value of " & dr(CurRow).ToString)
                    End Try

                Next
                GetValue = ar


            End If

            DisposeCmd(cmd, dr, Nothing)

        Catch
            If MsgDispFlg = True Then MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try

    End Function
    ''' <summary>
    ''' Pads with PadChar and then cuts, so the result is exactly wid characters: ("AB",4) gives "AB
    ''' " and ("ABCDE",3) gives "ABC". Nothing is treated as "".
    ''' </summary>
    Public Function padright(ByVal oname As String, ByVal wid As Integer, Optional ByVal PadChar As Char = " ") As String
        Dim tval As String
        If IsNothing(oname) Then oname = ""

        tval = oname.PadRight(wid, PadChar)
        tval = tval.Substring(0, wid)
        padright = tval


    End Function
    Public Function padcentre(ByVal intstr As String, ByVal wid As Integer) As String
        padcentre = ""
        ' Assigning to an Integer rounds half to even. For "ABC" in width 10, 3.5 becomes 4, which
        ' gives 4+3+4=11 characters, and padright then trims the result to 10. A string longer
        ' than wid is simply cut to wid.
        Dim tmpVl As Integer = (wid - intstr.Length) / 2
        If tmpVl >= 0 Then
            padcentre = Space(tmpVl) + intstr + Space(tmpVl)
        Else
            padcentre = intstr
        End If
        padcentre = padright(padcentre, wid, " ")

    End Function
    Public Function Replicate(ByVal PrChr As Char, ByVal PrnLen As Integer) As String
        ' If PrnLen is negative, PadRight raises, and resuming makes the function return "".
        On Error Resume Next
        Dim wrkstr As String = ""
        wrkstr = wrkstr.PadRight(PrnLen, PrChr)
        Return wrkstr

    End Function
    ''' <summary>
    ''' Right-aligns oname within wid. A longer string keeps its rightmost wid characters:
    ''' ("12345",3) gives tmpVl -2 and then "345". On an exception the starting single space is
    ''' returned.
    ''' </summary>
    Public Function padleft(ByVal oname As String, ByVal wid As Integer, Optional ByVal PadChar As Char = " ") As String
        Dim tval As String
        Dim tmpVl As Integer
        tval = " "
        Try
            ' Len returns 0 for Nothing, so Nothing in width 3 gives three pad characters.
            tmpVl = wid - Len(oname)
            If tmpVl >= 0 Then
                tval = Replicate(PadChar, tmpVl)
                tval = tval + oname
            Else
                tmpVl = -tmpVl
                tval = oname.Substring(tmpVl)
            End If
        Catch
            MsgBox("PLEFT/01  " & Err.Description)
        End Try

        Return tval

    End Function

    ''' <summary>
    ''' Loads query results into a DataGridView, column by column by position, or into a ComboBox,
    ''' using the first field with an optional second one. The control is recognised only by its
    ''' exact full type name, so other control types are left untouched.
    ''' </summary>
    Public Sub FillList(ByRef con As OleDbConnection, ByVal cmdstr As String, ByRef FlContr As Object, Optional ByVal AddBlank As Boolean = False, Optional ByVal RemItm As Boolean = True, Optional ByVal SetColor As Boolean = False, Optional ByVal ColorFld() As Integer = Nothing, Optional ByVal AmtChk As Boolean = False, Optional ByVal TotRecFlg As Boolean = False)
        Dim cmd As OleDbCommand = Nothing
        Dim dr As OleDbDataReader = Nothing
        Try
            Dim RowCtr As Integer = 0
            Dim ColCtr As Integer
            Dim FldCtr As Integer
            Dim ItmStr As String

            If UCase(FlContr.GetType().ToString) = UCase("System.Windows.Forms.DataGridView") Then
                ' When appending, rows are written after the existing ones. When clearing, writing
                ' starts at row 0, or after the blank row when one is added.
                RowCtr = FlContr.Rows.Count
                If RemItm Then RowCtr = 0
                If RemItm Then FlContr.Rows.Clear()
                If AddBlank Then
                    FlContr.Rows.Add(1)
                    RowCtr += 1
                End If
            ElseIf UCase(FlContr.GetType().ToString) = UCase("System.Windows.Forms.ComboBox") Then
                If RemItm Then FlContr.Items.Clear()
                If AddBlank Then FlContr.Items.Add(" ")
            End If

            cmd = New OleDbCommand(cmdstr, con)
            dr = cmd.ExecuteReader()
            If RowCtr < 0 Then RowCtr = 0
            If dr.HasRows Then
                While dr.Read()
                    If UCase(FlContr.GetType().ToString) = UCase("System.Windows.Forms.DataGridView") Then
                        ' A row is added for each record and then filled at index RowCtr, which
                        ' advances only on the grid path.
                        FlContr.Rows.Add(1)
                        For ColCtr = 0 To dr.FieldCount - 1
                            FlContr.Item(ColCtr, RowCtr).Value = dr(ColCtr).ToString.Trim
                            If TotRecFlg Then
                                ' TotRecFlg shades every loaded row dark gray.
                                FlContr.rows(RowCtr).DefaultCellStyle.BackColor = Color.DarkGray
                            End If
                            ' With AmtChk, a cell whose column index appears in ColorFld and whose
                            ' value is above 0 is highlighted, so ColorFld must be supplied in
                            ' that case.
                            If AmtChk Then
                                For FldCtr = 0 To ColorFld.Length - 1
                                    If ColCtr = ColorFld(FldCtr) Then
                                        If Val(dr(ColCtr).ToString) > 0 Then
                                            FlContr.Item(ColCtr, RowCtr).Style.BackColor = Color.AliceBlue
                                            Exit For
                                        End If
                                    End If
                                Next
                            End If
                        Next
                        RowCtr += 1
                    ElseIf UCase(FlContr.GetType().ToString) = UCase("System.Windows.Forms.ComboBox") Then
                        ItmStr = dr(0).ToString.Trim
                        ' For example, the fields "Smith" and "12" become "Smith  (12)".
                        If dr.FieldCount > 1 Then ItmStr = ItmStr & "  (" & dr(1).ToString.Trim & ")"
                        FlContr.Items.Add(ItmStr)
                    End If
                End While
            End If
            DisposeCmd(cmd, dr, Nothing)
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
            ' DisposeCmd is skipped on failure, so the reader and command are released here.
            If dr IsNot Nothing Then dr.Close()
            If cmd IsNot Nothing Then cmd.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Expects a query whose first field on the first row is a count, such as COUNT(*). A count of
    ''' 1 or more returns True, and an error shows a message and returns False.
    ''' </summary>
    Public Function Check4Duplicate(ByVal con As OleDbConnection, ByVal cmdstr As String) As Boolean
        Try
            Dim cmd As OleDbCommand = Nothing
            cmd = New OleDbCommand(cmdstr, con)
            Dim dr As OleDbDataReader = cmd.ExecuteReader()
            dr.Read()
            If Val(dr(0)) >= 1 Then
                DisposeCmd(cmd, dr, Nothing)
                Return True
            End If
            DisposeCmd(cmd, dr, Nothing)
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
        Return False
    End Function

    ''' <summary>
    ''' Clears every control tree on the form or, when pnl is given, only the top-level control
    ''' whose Name equals pnl's Name.
    ''' </summary>
    Public Sub ClearText(ByRef frm As Form, Optional ByRef pnl As Panel = Nothing)
        Dim iCtr As Integer
        For iCtr = 0 To frm.Controls.Count - 1
            If IsNothing(pnl) Then
                FindTxt(frm.Controls(iCtr))
            Else
                If frm.Controls(iCtr).Name = pnl.Name Then
                    FindTxt(frm.Controls(iCtr))
                End If
            End If

        Next

    End Sub

    ''' <summary>
    ''' Recursively blanks text-style controls, matched by their exact full type name. It empties a
    ''' ComboBox's text and then selects item 0 when there are items, and it descends into child
    ''' controls so nested containers are covered.
    ''' </summary>
    Private Sub FindTxt(ByRef cntrl As Control)
        Dim CurControlType As String = cntrl.GetType().ToString.ToUpper
        If CurControlType = "System.Windows.Forms.TextBox".ToUpper Or _
            CurControlType = "System.Windows.Forms.MaskedTextBox".ToUpper Or _
            CurControlType = "myNTOOL.imsTools.myTextbox1.MyTextbox".ToUpper Or _
            CurControlType = "myNTOOL.imsTools.Mydate1.MyDate".ToUpper Then
            cntrl.Text = ""

        ElseIf CurControlType = "System.Windows.Forms.ComboBox".ToUpper Then
            Dim CurCombo As New ComboBox
            CurCombo = cntrl
            CurCombo.Text = ""
            If CurCombo.Items.Count > 0 Then
                CurCombo.SelectedIndex = 0
            End If
            cntrl = CurCombo
        End If

        If cntrl.Controls.Count > 0 Then
            Dim iCtr As Integer
            For iCtr = 0 To cntrl.Controls.Count - 1

                FindTxt(cntrl.Controls(iCtr))
            Next
        End If


    End Sub

End Module
