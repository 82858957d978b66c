Namespace Global.myNTOOL.imsTools
    ''' <summary>Which database a list panel reads; SetHelpPath sets DbSourcePath from it. The
    ''' designers' names are aliases: servtax.mdb panels ServTax (4), STAXMAST.mdb Assessment,
    ''' staxyear.mdb STaxYear.</summary>
    Public Enum DbSrcTy
        Master = 1
        Assessment = 2
        STaxYear = 3
        ServTax = 4
        MsAccess = ServTax
        mdbtab = ServTax
        mDAT = ServTax
        MDBFile = Assessment
        AccessDB = STaxYear
        OleDb_DB = Assessment
        Access = Assessment
    End Enum

    ''' <summary>The list panel of a master screen: its grid is filled from DbTableName by
    ''' ToolModule.SetDllGridFld. The buttons handed to it print the list (F8) and query it (F9).</summary>
    Public Class MyPnlDGrdLst
        Inherits Panel

        Public WithEvents BtnPrnt As Button
        Public WithEvents BtnQry As Button
        Public Property DGrdLst As DataGridView
        Public Property TxtSearch As TextBox
        Public Property DbFieldNames As String()
        Public Property DbSourceFile As String
        Public Property DbSourcePath As String
        Public Property DbSourceType As DbSrcTy
        Public Property DbTableName As String
        Public Property DesignChngOn As Boolean
        Public Property SetDbFldToQry As Boolean

        Private PrnCols As New List(Of DataGridViewColumn), PrnRows As New List(Of DataGridViewRow), PrnInd As Integer

        ' The list: the grid handed to the panel, else the grid inside it.
        Private Function Grid() As DataGridView
            If DGrdLst IsNot Nothing Then Return DGrdLst
            For Each C As Control In Controls
                If TypeOf C Is DataGridView Then Return C
            Next
            Return Nothing
        End Function

        ' A list screen's Rows.Remove of a list row: .NET deletes the row from the table's view that SetDllGridFld binds.
        ' Mono's grid drops only its own row and shows the view's rows by position, so the row is deleted from the view
        ' here and the grid bound again; the cursor stays on the row after the removed one.
        Friend Sub ListRowRemoved(ByVal sender As Object, ByVal e As ComponentModel.CollectionChangeEventArgs)
            Dim Tbl As DataTable = DGrdLst.DataSource
            If e.Action <> ComponentModel.CollectionChangeAction.Remove OrElse Tbl.DefaultView.Count <= DGrdLst.Rows.Count - If(DGrdLst.AllowUserToAddRows, 1, 0) Then Exit Sub
            DGrdLst.DataSource = Nothing
            Tbl.DefaultView(CType(e.Element, DataGridViewRow).Index).Delete()
            DGrdLst.DataSource = Tbl
        End Sub

        ''' <summary>F8: the list as shown, the visible columns' headers over the visible rows, on the default printer.</summary>
        Private Sub BtnPrnt_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnPrnt.Click
            PrnCols.Clear() : PrnRows.Clear() : PrnInd = 0
            For Each C As DataGridViewColumn In Grid().Columns
                If C.Visible Then PrnCols.Add(C)
            Next
            PrnCols.Sort(Function(a, b) a.DisplayIndex.CompareTo(b.DisplayIndex))
            For Each R As DataGridViewRow In Grid().Rows
                If R.Visible And Not R.IsNewRow Then PrnRows.Add(R)
            Next
            Try
                Using Pd As New Printing.PrintDocument
                    AddHandler Pd.PrintPage, AddressOf PrintPage
                    Pd.Print()
                End Using
            Catch
                MsgBox(Err.Description, vbCritical)
            End Try
        End Sub

        ' A page: the headers, then the rows that fit; the columns as on screen (a pixel 3/4 point), narrowed with the font
        ' to the page's width. It is laid out in points (the margins are in hundredths of an inch): Mono's print graphics
        ' draw in points whatever PageUnit says.
        Private Sub PrintPage(ByVal sender As Object, ByVal e As Printing.PrintPageEventArgs)
            Dim Wd As Single = 0, Mrg As New RectangleF(e.MarginBounds.X * 0.72F, e.MarginBounds.Y * 0.72F, e.MarginBounds.Width * 0.72F, e.MarginBounds.Height * 0.72F), Y As Single = Mrg.Top
            e.Graphics.PageUnit = GraphicsUnit.Point
            For Each C As DataGridViewColumn In PrnCols
                Wd += C.Width
            Next
            Using Fnt As New Font(FontFamily.GenericSansSerif, 8 * Math.Min(1, Mrg.Width / (Wd * 0.75F))), Bold As New Font(Fnt, FontStyle.Bold)
                Dim Ht As Single = Fnt.GetHeight(e.Graphics)
                PrintLine(e.Graphics, Mrg, Wd, Y, Bold, Nothing) : Y += Ht * 1.5F
                While PrnInd < PrnRows.Count AndAlso Y + Ht <= Mrg.Bottom
                    PrintLine(e.Graphics, Mrg, Wd, Y, Fnt, PrnRows(PrnInd)) : Y += Ht : PrnInd += 1
                End While
            End Using
            e.HasMorePages = PrnInd < PrnRows.Count
        End Sub

        Private Sub PrintLine(ByVal G As Graphics, ByVal Mrg As RectangleF, ByVal Wd As Single, ByVal Y As Single, ByVal Fnt As Font, ByVal Row As DataGridViewRow)
            Dim X As Single = Mrg.Left
            For Each C As DataGridViewColumn In PrnCols
                Dim W As Single = C.Width * Math.Min(0.75F, Mrg.Width / Wd)
                G.DrawString(If(Row Is Nothing, C.HeaderText, Row.Cells(C.Index).FormattedValue & ""), Fnt, Brushes.Black, New RectangleF(X, Y, W, Fnt.GetHeight(G)))
                X += W
            Next
        End Sub

        ''' <summary>F9: asks for a column of the list (DbFieldNames where given, else the visible columns) and a value, and
        ''' shows only the rows whose value in that column starts with it; an empty value shows all rows again. The list then has the focus.</summary>
        Private Sub BtnQry_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnQry.Click
            Dim Flds As New List(Of String), Names As New List(Of String), Prompt As String = "Query on column:", No As Integer, Vl As String
            If DbFieldNames IsNot Nothing AndAlso DbFieldNames.Length > 0 Then
                Flds.AddRange(DbFieldNames) : Names.AddRange(DbFieldNames)
            Else
                For Each C As DataGridViewColumn In Grid().Columns
                    If C.Visible Then Flds.Add(C.DataPropertyName) : Names.Add(C.HeaderText)
                Next
            End If
            For i As Integer = 0 To Names.Count - 1
                Prompt &= vbCrLf & (i + 1) & "  " & Names(i)
            Next
            No = Val(InputBox(Prompt, "QUERY", "1"))
            If No < 1 Or No > Flds.Count Then Grid().Focus() : Exit Sub
            Vl = InputBox(Names(No - 1) & " starts with (empty: all rows)", "QUERY")
            Try
                ' The list is the table SetDllGridFld binds; LIKE's wildcards in the value are taken as they are.
                Dim View As DataView = CType(Grid().DataSource, DataTable).DefaultView
                View.RowFilter = If(Vl = "", "", "CONVERT([" & Flds(No - 1) & "], 'System.String') LIKE '" & System.Text.RegularExpressions.Regex.Replace(Vl.Replace("'", "''"), "[\[\]*%]", "[$0]") & "*'")
                QryViews.Add(View)
            Catch
                MsgBox(Err.Description, vbCritical)
            End Try
            Grid().Focus()
        End Sub
    End Class
End Namespace
