' Shared helpers for Windows Forms screens: building DataGridView columns, filling a grid from an
' OLE DB query, sorting date columns, pointing lookup controls at their database files, mapping
' function keys to form buttons and enabling buttons by grid row count. Date columns work as a
' set: GrdColAdd adds a hidden column named with an "N" prefix beside each visible date column.
' SetGridDateValue fills that hidden copy for a row through DtObj. SortGridDateColumn then sorts
' on the hidden copy when the visible column is clicked, using the one direction flag kept in this
' module.
Imports Microsoft.Office.Interop
Imports System.data
Imports System.Data.OleDb
Imports System.data.sqlclient
Imports System.Windows.Forms
Imports myNTOOL
Module GenModule

    ''' <summary>
    ''' Direction of the next date sort, where False means ascending. It is shared by every grid and
    ''' column, so clicks on different grids or columns keep alternating one common direction.
    ''' </summary>
    Private SortDtColAssd As Boolean = False
    ''' <summary>
    ''' Shared date helper; SetGridDateValue uses its SetDateInSaveFormat to produce the value
    ''' stored in the hidden "N" date column.
    ''' </summary>
    Public DtObj As New myNTOOL.imsTools.Mydate1.MyDate

    ''' <summary>
    ''' Adds one column and styles it from the flags. Date columns ignore SortMd. When a date column
    ''' is visible, it is made unsortable and a hidden companion with the same header is added. For
    ''' example, ColNm "BillDt" with DtFormat True gives a visible "BillDt" and a hidden "NBillDt".
    ''' A hidden date column gets no companion.
    ''' </summary>
    Public Sub GrdColAdd(ByRef Grd As DataGridView, ByRef ColNm As String, ByRef ColHead As String, ByRef ColSz As Integer, Optional ByVal ColLeftAlign As Boolean = True, Optional ByVal ColVis As Boolean = True, Optional ByVal DtFormat As Boolean = False, Optional ByVal SortMd As Boolean = True, Optional ByVal RdOnly As Boolean = True, Optional ByVal ChkBox As Boolean = False)
        Grd.AllowUserToResizeRows = False

        If ChkBox Then
            Dim ChkBxClm As DataGridViewCheckBoxColumn = New DataGridViewCheckBoxColumn
            ChkBxClm.Name = ColNm
            ChkBxClm.HeaderText = ColHead
            ChkBxClm.ReadOnly = False
            Grd.Columns.Add(ChkBxClm)
        Else
            Grd.Columns.Add(ColNm, ColHead)
        End If
        Grd.Columns(ColNm).Width = ColSz
        If Not ChkBox Then
            Grd.Columns(ColNm).DefaultCellStyle.Alignment = IIf(Not ColLeftAlign, DataGridViewContentAlignment.MiddleRight, DataGridViewContentAlignment.MiddleLeft)
        Else
            Grd.Columns(ColNm).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        End If
        ' The header follows ColLeftAlign even for check box columns, whose cells are always
        ' centred.
        Grd.Columns(ColNm).HeaderCell.Style.Alignment = IIf(Not ColLeftAlign, DataGridViewContentAlignment.MiddleRight, DataGridViewContentAlignment.MiddleLeft)
        Grd.Columns(ColNm).Visible = IIf(Not ColVis, False, True)
        If DtFormat Then
            Grd.Columns(ColNm).DefaultCellStyle.Format = "dd/MM/yyyy"
            If Grd.Columns(ColNm).Visible Then
                Grd.Columns(ColNm).SortMode = DataGridViewColumnSortMode.NotSortable
                Grd.Columns.Add("N" & ColNm, ColHead)
                Grd.Columns("N" & ColNm).Visible = False
            End If
        Else
            Grd.Columns(ColNm).SortMode = IIf(SortMd, DataGridViewColumnSortMode.Automatic, DataGridViewColumnSortMode.NotSortable)
        End If

        ' This runs after the check box branch, so with the default RdOnly of True a check box
        ' column ends up read-only even though it was created editable.
        If Not RdOnly Then Grd.Columns(ColNm).ReadOnly = False Else Grd.Columns(ColNm).ReadOnly = True
    End Sub

    ''' <summary>
    ''' Fills a new DataSet through an adapter on con and binds its first table to Grid. Any error,
    ''' including a query that yields no table, is shown in a message box and leaves Grid's data
    ''' source as it was.
    ''' </summary>
    Public Sub FillGridData(ByVal con As OleDbConnection,
             ByVal cmdstr As String,
             ByVal TblNm As String, ByRef Grid As DataGridView)

        Try
            Dim da As OleDbDataAdapter = Nothing
            Dim ds As New DataSet()
            da = New OleDbDataAdapter(cmdstr, con)
            da.Fill(ds)
            Grid.DataSource = ds.Tables(0)
        Catch
            MsgBox(Err.Description, vbCritical)
        End Try

    End Sub
    ''' <summary>
    ''' Copies one row's shown date into its hidden "N" companion. It acts only when the companion
    ''' exists and the column uses the dd/MM/yyyy format, so it does nothing for other columns.
    ''' RowId must be a valid row index. Call it whenever a date cell is set, or sorting will use
    ''' stale values.
    ''' </summary>
    Public Sub SetGridDateValue(ByRef DGrdLst As DataGridView, ByVal RowId As Integer, ByVal ColNm As String)

        Dim RetDesc As String
        If Not IsNothing(DGrdLst.Columns("N" & ColNm)) Then
            If DGrdLst.Columns(ColNm).DefaultCellStyle.Format = "dd/MM/yyyy" Then
                RetDesc = DGrdLst.Rows(RowId).Cells(ColNm).Value
                DGrdLst.Rows(RowId).Cells("N" & ColNm).Value = DtObj.SetDateInSaveFormat(RetDesc)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Header-click handler for date columns. It does nothing on an empty grid, swallows every
    ''' error silently and sorts on the hidden "N" column rather than the displayed text.
    ''' </summary>
    Public Sub SortGridDateColumn(ByRef DGrdLst As DataGridView, ByVal e As DataGridViewCellMouseEventArgs)
        If DGrdLst.Rows.Count > 0 Then
            Try
                DGrdLst.Item(e.ColumnIndex, 0).Selected = True
                Dim CurCell As String = DGrdLst.Columns(DGrdLst.CurrentCell.ColumnIndex).Name
                ' Looks up the column named as the clicked column with an "N" prefix, and
                ' sorts by it only when the clicked column has the dd/MM/yyyy format.
                Dim tmpClmN = "N" & CurCell
                If Not IsNothing(DGrdLst.Columns.Item(tmpClmN)) Then
                    If DGrdLst.Columns(CurCell).DefaultCellStyle.Format = "dd/MM/yyyy" Then
                        Try
                            If Not SortDtColAssd Then
                                DGrdLst.Sort(DGrdLst.Columns(tmpClmN), System.ComponentModel.ListSortDirection.Ascending)
                            Else
                                DGrdLst.Sort(DGrdLst.Columns(tmpClmN), System.ComponentModel.ListSortDirection.Descending)
                            End If
                        Catch
                        End Try
                        ' The flag flips even when the sort threw, so the next click uses the
                        ' other direction regardless.
                        SortDtColAssd = Not SortDtColAssd
                    End If
                End If
            Catch
            End Try
        End If

    End Sub
    ''' <summary>
    ''' Walks the direct children of Frm, which is late bound so any control with Controls works.
    ''' Two control types are matched by exact type name, ignoring case. Each match gets a
    ''' DbSourcePath chosen by its DbSourceType: Master takes Tool.EXEPATH, and the other types join
    ''' a Tool folder with DbName, or with a default file when DbName is blank. For example,
    ''' Assessment with DbName "" gives Tool.DATAPATH &amp; "\MASTERS.MDB".
    ''' </summary>
    Public Sub SetHelpPath(ByRef Frm As Object, ByVal GrdFill As Boolean, Optional ByVal DbName As String = "")

        For ctr As Integer = 0 To Frm.Controls.Count - 1
            Dim typ1 = Frm.Controls(ctr)
            If UCase(typ1.GetType.ToString) = UCase("myNTOOL.imsTools.MyHelpTextBox.MyHelpBox") Or UCase(typ1.GetType.ToString) = UCase("myNTOOL.imsTools.MyPnlDGrdLst") Then
                Select Case typ1.DbSourceType
                    Case imsTools.DbSrcTy.Master
                        Frm.Controls(ctr).DbSourcePath = Tool.EXEPATH
                    Case imsTools.DbSrcTy.Assessment
                        If DbName.Trim = "" Then
                            Frm.Controls(ctr).DbSourcePath = Tool.DATAPATH & "\MASTERS.MDB"
                        Else
                            Frm.Controls(ctr).DbSourcePath = Tool.DATAPATH & "\" & DbName
                        End If
                    Case imsTools.DbSrcTy.STaxYear
                        If DbName.Trim = "" Then
                            Frm.Controls(ctr).DbSourcePath = Tool.YEARPATH & "\STAXYEAR.MDB"
                        Else
                            Frm.Controls(ctr).DbSourcePath = Tool.YEARPATH & "\" & DbName
                        End If
                    Case imsTools.DbSrcTy.ServTax
                        If DbName.Trim = "" Then
                            Frm.Controls(ctr).DbSourcePath = Tool.ASSPATH & "\SERVTAX.MDB"
                        Else
                            Frm.Controls(ctr).DbSourcePath = Tool.ASSPATH & "\" & DbName
                        End If
                End Select

                ' The path has to be set before this point, because SetDllGridFld receives the
                ' DbSourcePath just assigned. ClearAllConditions runs for each grid-list control
                ' whether or not GrdFill is set.
                If UCase(typ1.GetType.ToString) = UCase("myNTOOL.imsTools.MyPnlDGrdLst") Then
                    myNTOOL.imsTools.ToolModule.ClearAllConditions()
                    If GrdFill Then
                        myNTOOL.imsTools.ToolModule.SetDllGridFld(Frm.controls(ctr), Frm.controls(ctr).DbSourcePath, "", MstrPswd, False)
                    End If
                End If
            Else
                ' Recursion covers only plain Panels and the named nested type. It does not pass
                ' DbName, so controls inside them get the default file names.
                If UCase(typ1.GetType.ToString) = UCase("System.Windows.Forms.Panel") Then
                    SetHelpPath(Frm.Controls(ctr), GrdFill)
                ElseIf UCase(typ1.GetType.ToString) = UCase("myNTOOL.imsTools.MyPnlDGrdLst.MyHelpBox") Then
                    SetHelpPath(Frm.Controls(ctr), GrdFill)
                End If
            End If
        Next

    End Sub
    ''' <summary>
    ''' Maps keys to buttons, and the grid panel takes precedence when it is visible and enabled. F2
    ''' and the entry-panel keys click without checking Enabled, while F3/Enter, F4, F8 and F9 click
    ''' only enabled buttons.
    ''' </summary>
    Public Sub FrmSetKeyDown(ByVal e As System.Windows.Forms.KeyEventArgs, ByRef FrmNm As Form, ByRef PnlGrd As Panel,
                                ByRef PnlEntr As Panel, ByRef BtnNew As Button, ByRef BtnMod As Button, ByRef BtnRem As Button, ByRef BtnQry As Button, ByRef BtnPrnt As Button, ByRef BtnExit As Button, ByRef BtnSave As Button, ByRef BtnBack As Button)
        Try
            If PnlGrd.Visible And PnlGrd.Enabled = True Then
                Select Case e.KeyCode
                    Case Keys.F2
                        If Not IsNothing(BtnNew) Then BtnNew.PerformClick()

                    ' Marking Enter handled stops the grid from moving to the next row before
                    ' Modify opens the current one.
                    Case Keys.F3, Keys.Enter
                        e.Handled = True
                        If Not IsNothing(BtnMod) Then If BtnMod.Enabled Then BtnMod.PerformClick()

                    Case Keys.F4
                        If Not IsNothing(BtnRem) Then If BtnRem.Enabled Then BtnRem.PerformClick()

                    Case Keys.F8
                        If Not IsNothing(BtnPrnt) Then If BtnPrnt.Enabled Then BtnPrnt.PerformClick()

                    Case Keys.F9
                        If Not IsNothing(BtnQry) Then If BtnQry.Enabled Then BtnQry.PerformClick()

                    Case Keys.Escape, Keys.F6, Keys.F10
                        e.Handled = True
                        ' When no exit button is given, the form is closed directly.
                        If Not IsNothing(BtnExit) Then BtnExit.PerformClick() Else FrmNm.Close()
                End Select
            ElseIf PnlEntr.Visible And PnlEntr.Enabled = True Then
                Select Case e.KeyCode

                    Case Keys.F6, Keys.Escape 'Previous Menu
                        e.Handled = True
                        If Not IsNothing(BtnBack) Then BtnBack.PerformClick()

                    Case Keys.F10
                        If Not IsNothing(BtnSave) Then BtnSave.PerformClick()
                End Select
            End If
        Catch
            MsgBox(Err.Description, vbCritical)
        End Try
    End Sub
    ''' <summary>
    ''' Refreshes button states after a grid change. When SetArrInGrd is given and NewRowAdd is
    ''' False, it first writes those values over the current row. Buttons are then enabled only if
    ''' rows remain; removing the last row disables all three. BtnMod must not be Nothing.
    ''' </summary>
    Public Sub SetContr4Grid(ByRef DGrdNm As DataGridView, ByRef BtnMod As Button, ByRef BtnRem As Button, Optional ByRef BtnPrnt As Button = Nothing, Optional ByVal NewRowAdd As Boolean = True, Optional ByVal SetArrInGrd() As Object = Nothing)
        If Not IsNothing(SetArrInGrd) Then If Not NewRowAdd Then DGrdNm.CurrentRow.SetValues(SetArrInGrd)
        Dim lEnFlg As Boolean = True
        If DGrdNm.Rows.Count = 0 Then lEnFlg = False
        BtnMod.Enabled = lEnFlg
        If Not IsNothing(BtnRem) Then BtnRem.Enabled = lEnFlg
        If Not IsNothing(BtnPrnt) Then BtnPrnt.Enabled = lEnFlg
    End Sub

End Module
