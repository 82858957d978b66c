' Stand-in for the Jet OLE DB provider (System.Data.OleDb, "Microsoft.Jet.OLEDB.4.0"): each .mdb path is one SQLite
' file opened through Mono.Data.Sqlite, the Jet password is ignored and the Jet dialect the program's SQL uses is
' translated. Results are read whole at once, so any number of open readers and writes can share a connection.
Imports System.IO
Imports System.Linq
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Private ConnectionString As String = ""
        Private Db As SqliteConnection

        Shared Sub New()
            For Each t In {GetType(JetVal), GetType(JetMid), GetType(JetLen)}
                SqliteFunction.RegisterFunction(t)
            Next
        End Sub
        Public Sub New()
        End Sub
        Public Sub New(connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Public ReadOnly Property State As ConnectionState
            Get
                Return If(Db Is Nothing, ConnectionState.Closed, ConnectionState.Open)
            End Get
        End Property

        Public Sub Open()
            If Db IsNot Nothing Then Throw New InvalidOperationException("The connection is already open.")
            Dim src = Regex.Match(ConnectionString, "(?:^|;)\s*Data Source\s*=([^;]*)", RegexOptions.IgnoreCase).Groups(1).Value.Trim
            Dim p = MapPath(src.Replace("\"c, "/"c))
            If p = "" OrElse Not File.Exists(p) Then Throw New OleDbException("Could not find file '" & src & "'.", Nothing)
            Db = New SqliteConnection("Data Source=" & p)
            Db.Open()
        End Sub

        ' The commands run on this connection until Commit or Rollback belong to the transaction.
        Public Function BeginTransaction() As OleDbTransaction
            Return New OleDbTransaction(Db.BeginTransaction())
        End Function

        Public Sub Close()
            If Db IsNot Nothing Then Db.Dispose()
            Db = Nothing
        End Sub

        Public Sub Dispose()
            Close()
        End Sub

        ' Finds each part of the path as it is spelled on disk, ignoring case as Windows does.
        Private Shared Function MapPath(p As String) As String
            If p = "" Then Return p
            p = Path.GetFullPath(p)
            Dim d = Path.GetDirectoryName(p), n = Path.GetFileName(p)
            If String.IsNullOrEmpty(d) Then Return p
            d = MapPath(d)
            If Directory.Exists(d) Then
                Dim es = Directory.GetFileSystemEntries(d)
                Dim hit = If(Array.Find(es, Function(e) Path.GetFileName(e) = n), Array.Find(es, Function(e) String.Equals(Path.GetFileName(e), n, StringComparison.OrdinalIgnoreCase)))
                If hit IsNot Nothing Then Return hit
            End If
            Return Path.Combine(d, n)
        End Function

        ' Runs the statement(s) of one command; with rd it reads the rows into rd.
        Friend Function Run(sql As String, pars As OleDbParameterCollection, rd As OleDbDataReader) As Integer
            If Db Is Nothing Then Throw New InvalidOperationException("The connection is not open.")
            Try
                Dim n = 0
                For Each s In Jet(sql)
                    Using c As New SqliteCommand(s, Db)
                        For Each p In pars
                            c.Parameters.Add(New SqliteParameter With {.Value = If(p.Value, DBNull.Value)})
                        Next
                        If rd Is Nothing Then
                            n = c.ExecuteNonQuery()
                        Else
                            Using r = c.ExecuteReader()
                                rd.Load(r)
                            End Using
                        End If
                    End Using
                Next
                Return n
            Catch ex As SqliteException
                Throw New OleDbException(ex.Message.Substring(ex.Message.IndexOf(vbLf) + 1), ex)
            End Try
        End Function

        ' Jet to SQLite: ISNULL(x), DELETE * FROM, Jet column types in CREATE TABLE, and ALTER TABLE ... ADD [COLUMN]
        ' with several columns, which Jet fails as a whole when one of them exists.
        Private Function Jet(sql As String) As List(Of String)
            Dim t = Toks(sql)
            For i = 0 To t.Count - 1
                If t(i).ToUpper <> "ISNULL" Then Continue For
                Dim k = i + 1
                While k < t.Count AndAlso t(k).Trim = ""
                    k += 1
                End While
                Dim e = If(k < t.Count AndAlso t(k) = "(", Closing(t, k), -1)
                If e > 0 Then t(i) = "" : t(e) = ") IS NULL"
            Next
            sql = Regex.Replace(String.Concat(t).Trim.TrimEnd(";"c).Trim, "^DELETE\s+\*\s*FROM\b", "DELETE FROM", RegexOptions.IgnoreCase)
            Const Nm = "(\[[^\]]*\]|\w+)"
            Dim m = Regex.Match(sql, "^CREATE\s+TABLE\s+" & Nm & "\s*\((.*)\)$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            If m.Success Then Return New List(Of String) From {"CREATE TABLE " & m.Groups(1).Value & " (" & String.Join(",", Defs(m.Groups(2).Value).Select(AddressOf ColDef)) & ")"}
            m = Regex.Match(sql, "^ALTER\s+TABLE\s+" & Nm & "\s+ADD\s+(?:COLUMN\s+)?(.*)$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            If Not m.Success Then Return New List(Of String) From {sql}
            Dim tb = m.Groups(1).Value, have As New List(Of String)
            Using c As New SqliteCommand("PRAGMA table_info(" & tb & ")", Db), r = c.ExecuteReader()
                While r.Read()
                    have.Add(r("name").ToString.ToUpper)
                End While
            End Using
            Dim ds = Defs(m.Groups(2).Value)
            For Each d In ds
                Dim f = Regex.Match(d, "^\s*" & Nm).Groups(1).Value.Trim("["c, "]"c)
                If have.Contains(f.ToUpper) Then Throw New OleDbException("Field '" & f & "' already exists in table '" & tb.Trim("["c, "]"c) & "'.", Nothing)
            Next
            Return ds.Select(Function(d) "ALTER TABLE " & tb & " ADD COLUMN " & ColDef(d)).ToList
        End Function

        Private Shared Function Toks(s As String) As List(Of String)
            Return Regex.Matches(s, "'(?:[^']|'')*'|\[[^\]]*\]|\w+|\s+|.", RegexOptions.Singleline).Cast(Of Match).Select(Function(x) x.Value).ToList
        End Function

        Private Shared Function Closing(t As List(Of String), k As Integer) As Integer
            Dim depth = 0
            For j = k To t.Count - 1
                If t(j) = "(" Then depth += 1
                If t(j) = ")" Then depth -= 1
                If depth = 0 Then Return j
            Next
            Return -1
        End Function

        ' Splits a column list at its top-level commas.
        Private Shared Function Defs(s As String) As List(Of String)
            Dim r As New List(Of String), cur = "", depth = 0
            For Each x In Toks(s)
                If x = "(" Then depth += 1
                If x = ")" Then depth -= 1
                If x = "," AndAlso depth = 0 Then r.Add(cur) : cur = "" Else cur &= x
            Next
            r.Add(cur)
            Return r
        End Function

        ' "[F] NUMBER" gives DOUBLE, "[F] TEXT (50)" / "TEXT ()" give TEXT compared without regard to case, as Jet does.
        Private Shared Function ColDef(d As String) As String
            Dim m = Regex.Match(d, "^\s*(\[[^\]]*\]|\w+)\s+(\w+)(\s*\(\s*\d*\s*\))?(.*)$", RegexOptions.Singleline)
            If Not m.Success Then Return d
            Dim ty = m.Groups(2).Value.ToUpper
            ty = If(ty = "NUMBER", "DOUBLE", If(JetType(ty) Is GetType(String), "TEXT COLLATE NOCASE", m.Groups(2).Value & m.Groups(3).Value))
            Return m.Groups(1).Value & " " & ty & " " & m.Groups(4).Value
        End Function

        ' The .NET type Jet gives for a declared column type (Nothing when there is none).
        Friend Shared Function JetType(d As String) As Type
            d = d.ToUpper
            If d = "" Then Return Nothing
            If d.StartsWith("TEXT") OrElse d.Contains("CHAR") OrElse d.StartsWith("MEMO") Then Return GetType(String)
            If d.StartsWith("YESNO") OrElse d.StartsWith("BOOL") OrElse d.StartsWith("BIT") Then Return GetType(Boolean)
            If d.StartsWith("DATE") Then Return GetType(DateTime)
            If d.Contains("INT") Then Return GetType(Int32)
            Return GetType(Double)
        End Function
    End Class

    ' Jet's VAL, MID and LEN (VBA semantics; Null gives Null).
    <SqliteFunction(Name:="VAL", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend Class JetVal
        Inherits SqliteFunction
        Public Overrides Function Invoke(args() As Object) As Object
            Return If(IsDBNull(args(0)), args(0), Val(args(0)))
        End Function
    End Class

    <SqliteFunction(Name:="MID", Arguments:=3, FuncType:=FunctionType.Scalar)>
    Friend Class JetMid
        Inherits SqliteFunction
        Public Overrides Function Invoke(args() As Object) As Object
            Return If(IsDBNull(args(0)), args(0), Mid(args(0).ToString, CInt(args(1)), CInt(args(2))))
        End Function
    End Class

    <SqliteFunction(Name:="LEN", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend Class JetLen
        Inherits SqliteFunction
        Public Overrides Function Invoke(args() As Object) As Object
            Return If(IsDBNull(args(0)), args(0), Len(args(0).ToString))
        End Function
    End Class

End Namespace
