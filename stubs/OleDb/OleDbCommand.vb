' Stand-in for the Jet OLE DB provider (System.Data.OleDb): command, transaction, positional parameters, data reader,
' data adapter and exception, as the program uses them, over the SQLite connection in OleDbConnection.vb.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbCommand
        Public Property CommandText As String = ""
        Private Connection As OleDbConnection
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Sub New()
        End Sub
        Public Sub New(cmdText As String, Optional connection As OleDbConnection = Nothing)
            CommandText = cmdText
            Me.Connection = connection
        End Sub

        ''' <summary>
        ''' This stub drops the transaction argument; the real OleDbCommand stores it in its
        ''' Transaction property, and it throws when a command runs on a connection that has a
        ''' pending transaction but the command has no Transaction set.
        ''' </summary>
        Public Sub New(cmdText As String, connection As OleDbConnection, transaction As OleDbTransaction)
            Me.New(cmdText, connection)
        End Sub

        Private Function Con() As OleDbConnection
            If Connection Is Nothing Then Throw New InvalidOperationException("Connection property has not been initialized.")
            Return Connection
        End Function

        Public Function ExecuteNonQuery() As Integer
            Return Con.Run(CommandText, Parameters, Nothing)
        End Function

        Public Function ExecuteReader() As OleDbDataReader
            Dim r As New OleDbDataReader
            Con.Run(CommandText, Parameters, r)
            Return r
        End Function

        ''' <summary>
        ''' Dispose does nothing in this stub; the real command releases its provider resources
        ''' here.
        ''' </summary>
        Public Sub Dispose()
        End Sub
    End Class

    Public Class OleDbTransaction
        Private ReadOnly Tr As SqliteTransaction
        Friend Sub New(tr As SqliteTransaction)
            Me.Tr = tr
        End Sub
        Public Sub Commit()
            Tr.Commit()
        End Sub
        Public Sub Rollback()
            Tr.Rollback()
        End Sub
    End Class

    ' Parameters are bound by position to the ? marks; their names are ignored, as Jet does.
    Public Class OleDbParameterCollection
        Inherits List(Of OleDbParameter)
        Public Function AddWithValue(parameterName As String, value As Object) As OleDbParameter
            Dim p As New OleDbParameter With {.Value = value}
            Add(p)
            Return p
        End Function
    End Class

    Public Class OleDbParameter
        Public Property Value As Object
    End Class

    ' Holds the whole result; GetFieldType follows the declared column type even when there are no rows.
    Public Class OleDbDataReader
        Private names() As String = {}
        Private types() As Type = {}
        Private ReadOnly rows As New List(Of Object())
        Private pos As Integer = -1
        Private closed As Boolean

        Friend Sub Load(r As SqliteDataReader)
            Dim n = r.FieldCount
            ReDim names(n - 1), types(n - 1)
            For i = 0 To n - 1
                names(i) = r.GetName(i)
                types(i) = OleDbConnection.JetType(r.GetDataTypeName(i))
            Next
            While r.Read()
                Dim v(n - 1) As Object
                For i = 0 To n - 1
                    Try
                        v(i) = r.GetValue(i)
                    Catch ex As FormatException
                        v(i) = r.GetString(i)
                    End Try
                Next
                rows.Add(v)
            End While
            For i = 0 To n - 1
                Dim k = i
                If types(k) Is Nothing Then types(k) = If(names(k).ToUpper.StartsWith("COUNT("), GetType(Int32), If(rows.Exists(Function(x) TypeOf x(k) Is String), GetType(String), GetType(Double)))
                For Each v In rows
                    If Not (IsDBNull(v(k)) OrElse types(k) Is GetType(DateTime) OrElse TypeOf v(k) Is String) Then v(k) = Convert.ChangeType(v(k), types(k))
                Next
            Next
        End Sub

        Public ReadOnly Property FieldCount As Integer
            Get
                Return names.Length
            End Get
        End Property

        Public ReadOnly Property HasRows As Boolean
            Get
                Return rows.Count > 0
            End Get
        End Property

        Public Function Read() As Boolean
            If closed Then Throw New InvalidOperationException("Invalid attempt to call Read when reader is closed.")
            If pos < rows.Count Then pos += 1
            Return pos < rows.Count
        End Function

        Default Public ReadOnly Property Item(i As Integer) As Object
            Get
                If pos < 0 OrElse pos >= rows.Count Then Throw New InvalidOperationException("No data exists for the row/column.")
                Return rows(pos)(i)
            End Get
        End Property

        Default Public ReadOnly Property Item(name As String) As Object
            Get
                Dim i = Array.FindIndex(names, Function(x) String.Equals(x, name, StringComparison.OrdinalIgnoreCase))
                If i < 0 Then Throw New IndexOutOfRangeException(name)
                Return Item(i)
            End Get
        End Property

        Public Function GetName(i As Integer) As String
            Return names(i)
        End Function

        Public Function GetFieldType(i As Integer) As Type
            Return types(i)
        End Function

        Public Sub Close()
            closed = True
        End Sub
    End Class

    ' Fill gives the columns, with their Jet types, even when there are no rows.
    Public Class OleDbDataAdapter
        Private SelectCommand As OleDbCommand

        Public Sub New()
        End Sub
        Public Sub New(selectCommandText As String, selectConnection As OleDbConnection)
            SelectCommand = New OleDbCommand(selectCommandText, selectConnection)
        End Sub

        ''' <summary>
        ''' Fill here needs the connection to be open already, and it throws through Run otherwise;
        ''' the real adapter opens a closed connection itself and closes it again afterwards.
        ''' </summary>
        Public Function Fill(dataTable As DataTable) As Integer
            Dim r = SelectCommand.ExecuteReader()
            Dim cols(r.FieldCount - 1) As DataColumn
            For i = 0 To cols.Length - 1
                cols(i) = If(dataTable.Columns(r.GetName(i)), dataTable.Columns.Add(r.GetName(i), r.GetFieldType(i)))
            Next
            Dim n = 0
            While r.Read()
                Dim row = dataTable.NewRow()
                For i = 0 To cols.Length - 1
                    row(cols(i)) = r(i)
                Next
                dataTable.Rows.Add(row)
                n += 1
            End While
            Return n
        End Function

        Public Function Fill(dataSet As DataSet) As Integer
            Return Fill(If(dataSet.Tables("Table"), dataSet.Tables.Add("Table")))
        End Function
    End Class

    Public Class OleDbException
        Inherits Common.DbException
        Friend Sub New(message As String, inner As Exception)
            MyBase.New(message, inner)
        End Sub
    End Class

End Namespace
