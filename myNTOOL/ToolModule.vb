Imports System.Data.OleDb
Imports System.Globalization

Namespace Global.myNTOOL.imsTools
    Public Module ToolModule

        Public MstrPswd As String

        Public Enum RoundType
            Round
        End Enum

        Private ReadOnly ShowFmts() As String = {"dd/MM/yyyy", "d/M/yyyy"}

        ' Reads a Date, or text in save (yyyymmdd) or show (dd/MM/yyyy) format.
        Private Function ToDate(ByVal DateVal As Object, ByVal SaveFmt As Boolean, ByRef d As Date) As Boolean
            If TypeOf DateVal Is Date Then d = DateVal : Return True
            Return Date.TryParseExact(Trim(DateVal & ""), If(SaveFmt, {"yyyyMMdd"}, ShowFmts), CultureInfo.InvariantCulture, DateTimeStyles.None, d)
        End Function

        Private Function FormatDate(ByVal DateVal As Object, ByVal Fmt As String) As String
            Dim d As Date
            If ToDate(DateVal, True, d) OrElse ToDate(DateVal, False, d) Then Return d.ToString(Fmt, CultureInfo.InvariantCulture)
            Return ""
        End Function

        ''' <summary>dd/MM/yyyy of a yyyymmdd text, a dd/MM/yyyy text or a Date; "" otherwise.</summary>
        Public Function SetDateInShowFormat(ByVal DateVal As Object) As String
            Return FormatDate(DateVal, "dd/MM/yyyy")
        End Function

        ''' <summary>yyyymmdd of a dd/MM/yyyy text, a yyyymmdd text or a Date; "" otherwise.</summary>
        Public Function SetDateInSaveFormat(ByVal DateVal As Object) As String
            Return FormatDate(DateVal, "yyyyMMdd")
        End Function

        ''' <summary>Days from D1 to D2 (D2 - D1). SaveFmt: the dates are yyyymmdd (text or
        ''' number), else dd/MM/yyyy; Date values are taken as they are. 0 if either is no date.</summary>
        Public Function GetDayDiff(ByVal D1 As Object, ByVal D2 As Object, ByVal SaveFmt As Boolean) As Long
            Dim a, b As Date
            If Not ToDate(D1, SaveFmt, a) OrElse Not ToDate(D2, SaveFmt, b) Then Return 0
            Return (b - a).Days
        End Function

        ''' <summary>Month (1-12) of a date, yyyymmdd if SaveFmt else dd/MM/yyyy; 0 if no date.</summary>
        Public Function GetMon(ByVal DateVal As Object, ByVal SaveFmt As Boolean) As Integer
            Dim d As Date
            If ToDate(DateVal, SaveFmt, d) Then Return d.Month
            Return 0
        End Function

        ''' <summary>Value rounded to Decimals places, halves away from zero.</summary>
        Public Function GetRoundedVal(ByVal Value As Double, Optional ByVal Decimals As Integer = 0, Optional ByVal How As RoundType = RoundType.Round) As Double
            Return Math.Round(CDec(Value), Decimals, MidpointRounding.AwayFromZero)
        End Function

        ''' <summary>Fills the panel's grid from its table in the database at DbPath; Condition is
        ''' appended to the SELECT (" WHERE ...", " ORDER BY ..."). A grid column bound to "D" +
        ''' a table column gets that column's stored date in show format.</summary>
        Public Sub SetDllGridFld(ByVal Pnl As MyPnlDGrdLst, ByVal DbPath As String, ByVal Condition As String, ByVal Password As String, ByVal Flag As Boolean)
            Try
                Dim dt As New DataTable
                Dim con As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & DbPath & ";Jet OLEDB:Database Password=" & Password & ";")
                Try
                    con.Open()
                    Dim da As New OleDbDataAdapter("SELECT * FROM " & Pnl.DbTableName & Condition, con)
                    da.Fill(dt)
                Finally
                    con.Close()
                End Try
                For Each c As DataGridViewColumn In Pnl.DGrdLst.Columns
                    Dim f As String = c.DataPropertyName
                    If f.StartsWith("D") AndAlso Not dt.Columns.Contains(f) AndAlso dt.Columns.Contains(f.Substring(1)) Then
                        dt.Columns.Add(f)
                        For Each r As DataRow In dt.Rows
                            r(f) = SetDateInShowFormat(r(f.Substring(1)))
                        Next
                    End If
                Next
                Pnl.DGrdLst.AutoGenerateColumns = False
                Pnl.DGrdLst.DataSource = dt
                RemoveHandler Pnl.DGrdLst.Rows.CollectionChanged, AddressOf Pnl.ListRowRemoved
                AddHandler Pnl.DGrdLst.Rows.CollectionChanged, AddressOf Pnl.ListRowRemoved
            Catch
                MsgBox(Err.Description, vbCritical)
            End Try
        End Sub

        ' The lists a query (F9 of a list panel) has filtered.
        Friend QryViews As New List(Of DataView)

        ''' <summary>Clears the list panels' queries: their lists show all rows again.</summary>
        Public Sub ClearAllConditions()
            For Each View As DataView In QryViews
                View.RowFilter = ""
            Next
            QryViews.Clear()
        End Sub
    End Module
End Namespace
