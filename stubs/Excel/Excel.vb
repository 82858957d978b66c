' Stand-in for Microsoft Excel automation (Microsoft.Office.Interop.Excel): a plain in-memory workbook with the
' members FenraVo calls. SaveCopyAs writes it as text and Workbooks.Add reads that text back: a line "[Sheet name]"
' starts a sheet, "A1<Tab>value" sets a cell ('\\', '\r', '\n' escaped; a leading ' keeps a number as text),
' "Hidden<Tab>row" hides a row. A file not in this form opens as an empty workbook. Macros (Run) and sheet
' protection do nothing.
Imports System.Globalization
Imports System.IO
Imports System.Linq
Imports System.Text.RegularExpressions

Namespace Global.Microsoft.Office.Interop.Excel

    <System.Runtime.InteropServices.ProgId("Excel.Application")>
    Public Class Application
        Public ReadOnly Property Workbooks As New Workbooks(Me)
        Public Property ActiveWorkbook As Workbook
        Public ReadOnly Property Worksheets As Sheets
            Get
                Return ActiveWorkbook.Worksheets
            End Get
        End Property
        Public Function Run(Macro As Object) As Object
            Return Nothing
        End Function
        ''' <summary>
        ''' SendKeys does nothing here, while Excel passes the keys to the active window, so the
        ''' Enter that RunExcelMacro sends has no effect.
        ''' </summary>
        Public Sub SendKeys(Keys As Object)
        End Sub
        Public Sub Quit()
            Workbooks.List.Clear()
            ActiveWorkbook = Nothing
        End Sub
    End Class

    Public Class ApplicationClass
        Inherits Application
    End Class

    Public Class Workbooks
        Friend ReadOnly List As New List(Of Workbook), App As Application
        Friend Sub New(xApp As Application)
            App = xApp
        End Sub
        Public ReadOnly Property Count As Integer
            Get
                Return List.Count
            End Get
        End Property
        Default Public ReadOnly Property Item(Index As Object) As Workbook
            Get
                ' Only a number is taken: a workbook name goes to CInt and fails, where Excel's
                ' Workbooks also finds a workbook by name.
                Return List(CInt(Index) - 1)
            End Get
        End Property
        ' Opens a new workbook based on the file at Template; a missing file throws, as in Excel.
        Public Function Add(Template As Object) As Workbook
            Dim Lines() As String = File.ReadAllLines(CStr(Template))
            Dim Wb As New Workbook(App), Ws As Worksheet = Nothing
            List.Add(Wb)
            Wb.Activate()
            If Lines.Length = 0 OrElse Not (Lines(0).StartsWith("[") And Lines(0).EndsWith("]")) Then Return Wb
            For Each L As String In Lines
                Dim T As Integer = L.IndexOf(vbTab)
                If L.StartsWith("[") And L.EndsWith("]") Then
                    Ws = Wb.Worksheets(L.Substring(1, L.Length - 2))
                ElseIf T > 0 And L.StartsWith("Hidden" & vbTab) Then
                    Ws.HiddenRows.Add(CInt(L.Substring(T + 1)))
                ElseIf T > 0 Then
                    Dim V As String = Regex.Replace(L.Substring(T + 1), "\\([\\rn])", Function(m) If(m.Value = "\r", vbCr, If(m.Value = "\n", vbLf, "\")))
                    Dim D As Double
                    Ws.Range(L.Substring(0, T)).Value = If(V.StartsWith("'"), V.Substring(1), If(Double.TryParse(V, NumberStyles.Float, CultureInfo.InvariantCulture, D), CObj(D), V))
                End If
            Next
            Wb.Worksheets.List(0).Activate()
            Return Wb
        End Function
    End Class

    Public Class Workbook
        Friend ReadOnly App As Application
        Public ReadOnly Property Worksheets As New Sheets(Me)
        Public Property ActiveSheet As Object
        Friend Sub New(xApp As Application)
            App = xApp
        End Sub
        Public Sub Activate()
            App.ActiveWorkbook = Me
        End Sub
        ''' <summary>
        ''' SaveChanges is ignored and nothing is written, while Excel saves the workbook when it is
        ''' True.
        ''' </summary>
        Public Sub Close(Optional SaveChanges As Object = Nothing)
            App.Workbooks.List.Remove(Me)
            If App.ActiveWorkbook Is Me Then App.ActiveWorkbook = App.Workbooks.List.LastOrDefault
        End Sub
        Public Sub SaveCopyAs(Filename As Object)
            Dim Sb As New System.Text.StringBuilder
            For Each Ws As Worksheet In Worksheets.List
                Sb.AppendLine("[" & Ws.Name & "]")
                For Each R As Integer In Ws.HiddenRows
                    Sb.AppendLine("Hidden" & vbTab & R)
                Next
                For Each K As Long In Ws.Values.Keys.OrderBy(Function(x) x)
                    Dim V As Object = Ws.Values(K), S As String = Convert.ToString(V, CultureInfo.InvariantCulture)
                    If TypeOf V Is Double Then S = CDbl(V).ToString("R", CultureInfo.InvariantCulture)
                    If TypeOf V Is String AndAlso (S.StartsWith("'") Or Double.TryParse(S, NumberStyles.Float, CultureInfo.InvariantCulture, Nothing)) Then S = "'" & S
                    Sb.AppendLine(Range.ColName(CInt(K Mod 100000)) & (K \ 100000) & vbTab & S.Replace("\", "\\").Replace(vbCr, "\r").Replace(vbLf, "\n"))
                Next
            Next
            File.WriteAllText(CStr(Filename), Sb.ToString)
        End Sub
    End Class

    ' Worksheets by position (1-based) or name. A name not in the workbook is added empty: the e-return asks for
    ' numbered payable sheets, "Payable-Service (1)" etc., that the templates lack.
    Public Class Sheets
        Friend ReadOnly List As New List(Of Worksheet), Book As Workbook
        Friend Sub New(xBook As Workbook)
            Book = xBook
        End Sub
        Default Public ReadOnly Property Item(Index As Object) As Worksheet
            Get
                If TypeOf Index Is String Then
                    Dim Ws As Worksheet = List.Find(Function(x) String.Equals(x.Name, CStr(Index), StringComparison.OrdinalIgnoreCase))
                    ' Excel raises an error for a sheet name it lacks instead of adding one.
                    If Ws Is Nothing Then Ws = New Worksheet(Book, CStr(Index)) : List.Add(Ws)
                    Return Ws
                End If
                Return List(CInt(Index) - 1)
            End Get
        End Property
    End Class

    Public Class _Worksheet
        Friend ReadOnly Book As Workbook, Values As New Dictionary(Of Long, Object), HiddenRows As New SortedSet(Of Integer)
        Friend ReadOnly Interiors As New Dictionary(Of Long, Interior)
        Public ReadOnly Property Name As String
        Friend Sub New(xBook As Workbook, xName As String)
            Book = xBook : Name = xName
        End Sub
        Public ReadOnly Property Cells As Range
            Get
                Return New Range(Me, 1, 1, 65536, 256)
            End Get
        End Property
        Public ReadOnly Property Rows As Range
            Get
                Return New Range(Me, 1, 1, 65536, 256, True)
            End Get
        End Property
        ' Range("A1") or Range("A1:B2").
        Public ReadOnly Property Range(Cell1 As Object) As Range
            Get
                ' Only one cell or one rectangle in A1 form is read; named ranges, whole columns
                ' and several areas, which Excel accepts, throw here.
                Dim M As Match = Regex.Match(CStr(Cell1).ToUpper, "^\$?([A-Z]+)\$?(\d+)(?::\$?([A-Z]+)\$?(\d+))?$")
                If Not M.Success Then Throw New ArgumentException("Invalid range " & CStr(Cell1))
                Dim C1 As Integer = Global.Microsoft.Office.Interop.Excel.Range.ColNum(M.Groups(1).Value), R1 As Integer = CInt(M.Groups(2).Value)
                If Not M.Groups(3).Success Then Return New Range(Me, R1, C1, R1, C1)
                Return New Range(Me, R1, C1, CInt(M.Groups(4).Value), Global.Microsoft.Office.Interop.Excel.Range.ColNum(M.Groups(3).Value))
            End Get
        End Property
        Public Sub Activate()
            Book.ActiveSheet = Me
            Book.Activate()
        End Sub
        Public Sub Protect(Optional Password As Object = Nothing)
        End Sub
        Public Sub Unprotect(Optional Password As Object = Nothing)
        End Sub
    End Class

    Public Class Worksheet
        Inherits _Worksheet
        Private ReadOnly Box1 As New OLEObject
        Public ReadOnly Checkbox2 As New OLEObject, Checkbox3 As New OLEObject, Checkbox4 As New OLEObject, Checkbox5 As New OLEObject
        Friend Sub New(xBook As Workbook, xName As String)
            MyBase.New(xBook, xName)
        End Sub
        ' The sheet's ActiveX check boxes; assigning to Checkbox1 sets its Value.
        Public Property Checkbox1 As Object
            Get
                Return Box1
            End Get
            Set(v As Object)
                Box1.Value = v
            End Set
        End Property
    End Class

    Public Class OLEObject
        Public Property Value As Object
    End Class

    Public Class Interior
        Public Property ColorIndex As Object
    End Class

    ' Rows R1..R2, columns C1..C2 of a sheet; IsRows when it is a sheet's Rows collection.
    Public Class Range
        Private ReadOnly Ws As _Worksheet, R1, C1, R2, C2 As Integer, IsRows As Boolean
        Friend Sub New(xWs As _Worksheet, xR1 As Integer, xC1 As Integer, xR2 As Integer, xC2 As Integer, Optional xIsRows As Boolean = False)
            Ws = xWs : R1 = xR1 : C1 = xC1 : R2 = xR2 : C2 = xC2 : IsRows = xIsRows
        End Sub
        Friend Shared Function ColNum(xCol As String) As Integer
            For Each Ch As Char In xCol.ToUpper
                ColNum = ColNum * 26 + AscW(Ch) - 64
            Next
        End Function
        Friend Shared Function ColName(xCol As Integer) As String
            ColName = ""
            Do While xCol > 0
                ColName = ChrW(65 + (xCol - 1) Mod 26) & ColName
                xCol = (xCol - 1) \ 26
            Loop
        End Function
        ' Cells(row, col) with col a number or letters like "AK"; on Rows, Item(row) is that row.
        Default Public ReadOnly Property Item(RowIndex As Object, Optional ColumnIndex As Object = Nothing) As Range
            Get
                Dim R As Integer = R1 + CInt(RowIndex) - 1
                If IsRows And ColumnIndex Is Nothing Then Return New Range(Ws, R, C1, R, C2)
                Dim C As Integer = If(TypeOf ColumnIndex Is String AndAlso Not IsNumeric(ColumnIndex), ColNum(CStr(ColumnIndex)), CInt(ColumnIndex))
                Return New Range(Ws, R, C1 + C - 1, R, C1 + C - 1)
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return If(IsRows, R2 - R1 + 1, (R2 - R1 + 1) * (C2 - C1 + 1))
            End Get
        End Property
        ' The top left cell's value; setting it fills every cell of the range, and "" or Nothing empties them.
        Public Property Value As Object
            Get
                ' Excel gives a two-dimensional array for a range of more than one cell; this
                ' gives only the top left value.
                Dim V As Object = Nothing
                Ws.Values.TryGetValue(R1 * 100000L + C1, V)
                Return V
            End Get
            Set(v As Object)
                For R As Integer = R1 To R2
                    For C As Integer = C1 To C2
                        If v Is Nothing OrElse (TypeOf v Is String AndAlso CStr(v) = "") Then Ws.Values.Remove(R * 100000L + C) Else Ws.Values(R * 100000L + C) = v
                    Next
                Next
            End Set
        End Property
        ''' <summary>
        ''' Value2 equals Value here, while in Excel it differs by giving dates and currency as
        ''' plain numbers.
        ''' </summary>
        Public Property Value2 As Object
            Get
                Return Value
            End Get
            Set(v As Object)
                Value = v
            End Set
        End Property
        Public ReadOnly Property Interior As Interior
            Get
                ' Colour is kept only for the top left cell, so setting ColorIndex on a larger
                ' range colours one cell, where Excel colours them all.
                If Not Ws.Interiors.ContainsKey(R1 * 100000L + C1) Then Ws.Interiors(R1 * 100000L + C1) = New Interior
                Return Ws.Interiors(R1 * 100000L + C1)
            End Get
        End Property
        ''' <summary>
        ''' Read-only and based on the first row alone, while Excel lets Hidden be set.
        ''' </summary>
        Public ReadOnly Property Hidden As Boolean
            Get
                Return Ws.HiddenRows.Contains(R1)
            End Get
        End Property
        Public Sub Activate()
            Ws.Activate()
        End Sub
    End Class

End Namespace
