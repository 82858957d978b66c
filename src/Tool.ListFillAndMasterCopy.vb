' Fills a combo box with one dash-joined line per query row, fills an array with a value, and
' copies tables or rows from one database into another. CopyTable rebuilds a destination table
' with SELECT INTO, but only when the destination holds no rows. The three Copy*MastData routines
' share one merge pattern keyed on TabId: for each source row they make sure a target row exists
' by inserting the bare TabId, then run one UPDATE per non-null column. The module-level StructM
' and StructSM connections must already be open before those routines are called.
Imports System.Data.OleDb
Imports iTextSharp.text
Imports iTextSharp.text.pdf

Partial Module Tool

    'To Create a Filter List From a Particular List 
    Public Sub FillMultiList(ByRef con As OleDbConnection, ByVal cmdstr As String, ByRef cbo As System.Windows.Forms.ComboBox, Optional ByVal PadArr As Object = Nothing)
        ' Declared outside the Try so the Finally block can dispose whatever was created before a
        ' failure.
        Dim cmd As OleDbCommand = Nothing
        Dim dr As OleDbDataReader = Nothing
        Try
            cbo.Items.Clear()
            cmd = New OleDbCommand(cmdstr, con)

            dr = cmd.ExecuteReader()
            Dim i As Integer

            cbo.Items.Clear()
            Dim sttr As String, fld As String
            i = 0
            ' Each row becomes one item: every column value in ordinal order, with "-" placed
            ' before every column except the first.
            If dr.HasRows Then
                While dr.Read()
                    sttr = ""
                    For i = 0 To dr.FieldCount - 1
                        ' IsNothing does not match DBNull, so null columns are still visited here.
                        If Not IsNothing(dr(i)) Then
                            fld = dr.GetName(i)
                            ' STATUS is tested first, in any letter case, so that column goes
                            ' through GetStStr whether or not padding is requested.
                            If UCase(fld) = "STATUS" AndAlso IsNothing(PadArr) Then
                                sttr += IIf(i > 0, "-", "") & GetStStr(dr(fld), False)
                            ElseIf UCase(fld) = "STATUS" Then ' if the field is Status
                                ' PadArr is indexed by column ordinal, so when it is supplied it
                                ' needs an entry for every column the query returns.
                                sttr += IIf(i > 0, "-", "") & padright(GetStStr(dr(fld), False), PadArr(i), " "c)
                            ElseIf Not IsNothing(PadArr) Then
                                sttr += IIf(i > 0, "-", "") & padright(dr(fld), PadArr(i), " "c)
                            Else
                                sttr += IIf(i > 0, "-", "") & dr(fld)
                            End If
                        End If
                    Next
                    cbo.Items.Add(sttr)
                End While
            End If

            Call DisposeCmd(cmd, dr, Nothing)

        Catch ex As Exception
            ' Items added before the error stay in the list, because it was only cleared at the
            ' start.
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        Finally
            ' Repeats the disposal so the exception path also releases cmd and dr.
            DisposeCmd(cmd, dr, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Sets every slot from StartPos to the end to ArVal. For example, a 4-element array with
    ''' StartPos 2 changes only slots 2 and 3. A StartPos at or past the length changes nothing.
    ''' </summary>
    Public Sub afill(ByVal PArr As Object, ByVal ArVal As Object, Optional ByVal StartPos As Integer = 0)
        For i As Integer = StartPos To PArr.Length - 1
            PArr(i) = ArVal
        Next
    End Sub

    Public Sub CopyTable(ByRef SrcStruct As myDatabase, ByRef DestStruct As myDatabase, ByVal DestPth As String, ByVal SourceTbl As String, ByVal DestTbl As String, Optional ByVal FldCmdStr As String = "")

        Dim SQLstr As String
        ' Val turns a non-numeric or empty result into 0, so a count that cannot be read is
        ' treated like an empty table.
        If Val(GetValue(DestStruct.con, "Select count(*) from " + DestTbl, True)) = 0 Then

            ' The destination is dropped so SELECT INTO can recreate it. Errors are ignored
            ' because the table may not exist yet.
            Try
                DestStruct.cmd = New OleDbCommand("Drop Table " + DestTbl, DestStruct.con)
                DestStruct.cmd.ExecuteNonQuery()
            Catch
            End Try

            Try
                ' FldCmdStr must be a column clause with no FROM. For example, an empty FldCmdStr
                ' with DestTbl "Items", DestPth "D.mdb" and SourceTbl "Items" gives "Select *
                ' Into Items In 'D.mdb' From Items", executed on the source connection.
                If FldCmdStr.Trim = "" Then FldCmdStr = "Select * "
                SQLstr = FldCmdStr + " Into " + DestTbl + " In '" + DestPth + "' From " + SourceTbl
                SrcStruct.cmd = New OleDbCommand(SQLstr, SrcStruct.con)
                SrcStruct.cmd.ExecuteNonQuery()
            Catch
            End Try

        End If


    End Sub
    ''' <summary>
    ''' Reads TblNm from MASTERS.mdb under MainSUPPORTPATH and merges each row into the same table
    ''' on StructM.con.
    ''' </summary>
    Public Sub CopyETaxMastData(ByVal TblNm As String, Optional ByVal CondStr As String = "")
        Dim T As myDatabase = New myDatabase()

        Try
            T.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + MainSUPPORTPATH + "\MASTERS.mdb;Jet OLEDB:Database Password=" + MstrPswd + ";")

            ' CondStr is appended directly, so it must begin with a space, as in " where TabId >
            ' 10".
            T.cmd = New OleDbCommand("SELECT * FROM " + TblNm & CondStr, T.con)
            T.dr = T.cmd.ExecuteReader()

            While T.dr.Read()
                Try


                    ' A row whose TabId is missing or not convertible raises inside the inner Try,
                    ' so that row is skipped and the loop goes on.
                    Dim TabId As Integer = T.dr("TabId")

                    If Val(GetValue(StructM.con, "Select TabId from " & TblNm & " where TabId = " & TabId, False)) = 0 Then
                        DBQuery(StructM.con, "Insert Into " & TblNm & " (TabId) Values (" & TabId & ")", False)
                    End If

                    ' Null source values are skipped, so the target keeps its existing value
                    ' instead of being cleared. Only Double and String columns are copied; any
                    ' other type is left unchanged.
                    Dim i As Integer = 0
                    For i = 0 To T.dr.FieldCount - 1
                        If UCase(T.dr.GetName(i)) <> "TABID" Then
                            If Not IsDBNull(T.dr(i)) Then
                                ' Doubles use the invariant culture so the SQL always has "." as
                                ' the decimal mark: 1234.5 stays "1234.5" on a comma locale.
                                ' Strings have quotes doubled, so O'Neil becomes 'O''Neil'.
                                If UCase(T.dr.GetFieldType(i).ToString) = UCase("System.Double") Then
                                    'Update Table
                                    DBQuery(StructM.con, "Update " + TblNm + " Set " + T.dr.GetName(i) + " = " & CDbl(T.dr(i)).ToString(System.Globalization.CultureInfo.InvariantCulture) & " where TabId = " & TabId, True)

                                ElseIf UCase(T.dr.GetFieldType(i).ToString) = UCase("System.String") Then
                                    'Update Table
                                    DBQuery(StructM.con, "Update " + TblNm + " Set " + T.dr.GetName(i) + " = '" + T.dr(i).ToString.Replace("'", "''") + "' where TabId = " & TabId, True)
                                End If
                            End If
                        End If
                    Next

                Catch ex As Exception
                End Try

            End While
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ex.Source)
        End Try
        ' Runs on both paths because the Catch does not rethrow. It passes T.con, so the
        ' connection opened here is released too.
        Call DisposeCmd(T.cmd, T.dr, T.con)
    End Sub
    ''' <summary>
    ''' Same merge as CopyETaxMastData, but the source is STAXMAST.mdb under eSUPPORTPATH and the
    ''' target is StructSM.con.
    ''' </summary>
    Public Sub CopySTaxMastData(ByVal TblNm As String, Optional ByVal CondStr As String = "")
        Dim T As myDatabase = New myDatabase()

        Try
            T.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + eSUPPORTPATH + "\STAXMAST.mdb;Jet OLEDB:Database Password=" + STaxPswd + ";")

            T.cmd = New OleDbCommand("SELECT * FROM " + TblNm & CondStr, T.con)
            T.dr = T.cmd.ExecuteReader()

            While T.dr.Read()
                Try


                    Dim TabId As Integer = T.dr("TabId")

                    If Val(GetValue(StructSM.con, "Select TabId from " & TblNm & " where TabId = " & TabId, False)) = 0 Then
                        DBQuery(StructSM.con, "Insert Into " & TblNm & " (TabId) Values (" & TabId & ")", False)
                    End If

                    Dim i As Integer = 0
                    ' Unlike the other two copies, Int32 columns are also written. They are
                    ' concatenated as-is, since integers have no decimal separator to localise.
                    For i = 0 To T.dr.FieldCount - 1
                        If UCase(T.dr.GetName(i)) <> "TABID" Then
                            If Not IsDBNull(T.dr(i)) Then
                                If UCase(T.dr.GetFieldType(i).ToString) = UCase("System.Double") Then
                                    'Update Table
                                    DBQuery(StructSM.con, "Update " + TblNm + " Set " + T.dr.GetName(i) + " = " & CDbl(T.dr(i)).ToString(System.Globalization.CultureInfo.InvariantCulture) & " where TabId = " & TabId, False)
                                ElseIf UCase(T.dr.GetFieldType(i).ToString) = UCase("System.Int32") Then
                                    'Update Table
                                    DBQuery(StructSM.con, "Update " + TblNm + " Set " + T.dr.GetName(i) + " = " & T.dr(i) & " where TabId = " & TabId, False)
                                ElseIf UCase(T.dr.GetFieldType(i).ToString) = UCase("System.String") Then
                                    'Update Table
                                    DBQuery(StructSM.con, "Update " + TblNm + " Set " + T.dr.GetName(i) + " = '" + T.dr(i).ToString.Replace("'", "''") + "' where TabId = " & TabId, False)
                                End If
                            End If
                        End If
                    Next

                Catch ex As Exception
                End Try

            End While
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ex.Source)
        End Try
        Call DisposeCmd(T.cmd, T.dr, T.con)

    End Sub
    ''' <summary>
    ''' The source is the already open StructM.con and the target is StructSM.con. The command and
    ''' reader are kept in StructM's own cmd and dr fields, replacing whatever they held before.
    ''' </summary>
    Public Sub CopyDataMastData(ByVal TblNm As String, Optional ByVal CondStr As String = "")

        Try
            StructM.cmd = New OleDbCommand("SELECT * FROM " + TblNm & CondStr, StructM.con)
            StructM.dr = StructM.cmd.ExecuteReader()
            While StructM.dr.Read()
                Try


                    ' A failure on one row only skips that row.
                    Dim TabId As Integer = StructM.dr("TabId")

                    If Val(GetValue(StructSM.con, "Select TabId from " & TblNm & " where TabId = " & TabId, False)) = 0 Then
                        DBQuery(StructSM.con, "Insert Into " & TblNm & " (TabId) Values (" & TabId & ")", False)
                    End If

                    Dim i As Integer = 0
                    For i = 0 To StructM.dr.FieldCount - 1
                        If UCase(StructM.dr.GetName(i)) <> "TABID" Then
                            If Not IsDBNull(StructM.dr(i)) Then
                                If UCase(StructM.dr.GetFieldType(i).ToString) = UCase("System.Double") Then
                                    'Update Table
                                    DBQuery(StructSM.con, "Update " + TblNm + " Set " + StructM.dr.GetName(i) + " = " & CDbl(StructM.dr(i)).ToString(System.Globalization.CultureInfo.InvariantCulture) & " where TabId = " & TabId, False)

                                ElseIf UCase(StructM.dr.GetFieldType(i).ToString) = UCase("System.String") Then
                                    'Update Table
                                    DBQuery(StructSM.con, "Update " + TblNm + " Set " + StructM.dr.GetName(i) + " = '" + StructM.dr(i).ToString.Replace("'", "''") + "' where TabId = " & TabId, False)
                                End If
                            End If
                        End If
                    Next

                Catch ex As Exception
                End Try

            End While
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ex.Source)
        Finally
            ' Nothing is passed for the connection, so StructM.con stays open for later callers
            ' while cmd and dr are released.
            DisposeCmd(StructM.cmd, StructM.dr, Nothing)
        End Try

    End Sub
End Module
