' Builds and upgrades database files from a schema catalogue kept in a master database, where the
' tables db, table1 and field1 list each level's database files, their tables and their fields.
' CheckDatabase uses a marker file in the level's folder so the work runs once per marker name,
' then calls CreateUpdateDB, which opens the master through the shared connection con. For each
' listed database, selectDb copies blank.mdb into place if the file is absent and opens it through
' the shared myDBcon. Each listed table is then created if absent; otherwise any listed field it
' lacks is added and filled. getCount and mapDbType serve this loop through the shared con and
' DTYPE, so con must be open before getCount runs, and mapDbType must run before DTYPE is read.
Imports System.Data.OleDb

Module CreateDB

    ''' <summary>
    ''' Holds the type name set by the most recent mapDbType call; CreateUpdateDB reads it right
    ''' after each call to build a column definition.
    ''' </summary>
    Private DTYPE As String = "" 'D/TYPE MAPPING WITH ACCESS
    ''' <summary>
    ''' Connection to the master catalogue. CreateUpdateDB opens and closes it; getCount and
    ''' selectDb query through it while it is open.
    ''' </summary>
    Private con As OleDbConnection
    Private cmd As OleDbCommand
    Private dr As OleDbDataReader
    ''' <summary>
    ''' Connection to the target database being built. selectDb replaces it for each database in
    ''' CreateUpdateDB's loop.
    ''' </summary>
    Private myDBcon As OleDbConnection
    Public eNetVerNumber As String = ""
    Public SoftSrNo As String = ""
    Public SoftVerNumber As String = "S.17.02"
    Public SoftVerDate As String = "20170529"
    Public SWAutoUpdate As Boolean = True
    Public AllowAss As Integer = 0
    Public SwOwnerName As String = ""
    Public IsLANFlag As Boolean = False
    ''' <summary>
    ''' Name of the marker file CheckDatabase looks for. A level folder that holds a file with this
    ''' name is not built again, so a new name makes every folder run once more.
    ''' </summary>
    Public UpDtFileNm As String = "SUpdate15.txt"

    '''''' DATA TYPE MAPPING WITH ACCESS DB
    Public Sub mapDbType(ByVal dbtype As String)

        ' INTEGER and DOUBLE both become NUMBER, and BOOLEAN becomes YESNO. Any other name leaves
        ' DTYPE as the previous call set it, so a column of an unlisted type gets the previous
        ' column's type.
        If dbtype = "INTEGER" Or dbtype = "DOUBLE" Then
            DTYPE = "NUMBER"
        ElseIf dbtype = "TEXT" Then
            DTYPE = "TEXT"
        ElseIf dbtype = "DATETIME" Then
            DTYPE = "DATETIME"
        ElseIf dbtype = "BOOLEAN" Then
            DTYPE = "YESNO"
        End If

    End Sub
    ''' <summary>
    ''' Runs str on con and returns the first column of the first row. If the query fails or returns
    ''' no row, the error is swallowed and 0 is returned, which CreateUpdateDB treats as nothing
    ''' listed.
    ''' </summary>
    Public Function getCount(ByVal str As String) As Integer
        Dim cnt As Integer
        Dim cmd As New OleDbCommand(str, con) 'command
        Dim dr As OleDbDataReader 'datareader
        Try
            dr = cmd.ExecuteReader
            dr.Read()
            ' The value is converted implicitly to Integer, so a count of 7 returns 7.
            cnt = dr.Item(0)
        Catch
        End Try
        Return cnt
    End Function
    ''' <summary>
    ''' Looks up the file name for DbId at levelid by joining level1 with db, then opens myDBcon on
    ''' that file. Level 1 uses LanFilePath, level 2 uses DATAPATH, level 3 uses YEARPATH and level
    ''' 4 uses ASSPATH.
    ''' </summary>
    Private Sub selectDb(ByVal levelid As Integer, ByVal DbId As Integer)
        cmd = New OleDbCommand(" SELECT d.dbname FROM level1 l1,db d WHERE l1.lid = d.lid and l1.lid=" & levelid & " and d.dbid=" & DbId, con)
        dr = cmd.ExecuteReader
        ' The read happens outside the Try. When no row is found, reading dr.Item(0) below raises
        ' an error inside the Try, and that error is reported.
        dr.Read()
        Try
            If My.Computer.FileSystem.FileExists(eSUPPORTPATH & "\blank.mdb") Then
                ' The template's attributes are reset to Normal before copying, so a read-only
                ' flag is not carried into the copies.
                My.Computer.FileSystem.GetFileInfo(eSUPPORTPATH & "\blank.mdb").Attributes = System.IO.FileAttributes.Normal
            End If
            ' A null name leaves myDBcon as the caller created it, with no connection string. Open
            ' then fails and the error is reported.
            If Not IsDBNull(dr.Item(0)) Then
                If levelid = 1 Then
                    ' Level 1 only creates the file; its folder must already exist.
                    If Not System.IO.File.Exists(LanFilePath & "\" & dr.Item(0).ToString) Then
                        System.IO.File.Copy(eSUPPORTPATH & "\blank.mdb", LanFilePath & "\" & dr.Item(0).ToString)
                    End If
                    myDBcon = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & LanFilePath & "\" & dr.Item(0).ToString)
                ElseIf levelid = 2 Then
                    ' For levels 2 to 4, a missing folder is created and the template copied into
                    ' it; otherwise the template is copied only when the file is absent. Existing
                    ' files are never overwritten.
                    If Not System.IO.Directory.Exists(DATAPATH) Then
                        System.IO.Directory.CreateDirectory(DATAPATH)
                        System.IO.File.Copy(eSUPPORTPATH & "\blank.mdb", DATAPATH & "\" & dr.Item(0).ToString)
                    ElseIf Not System.IO.File.Exists(DATAPATH & "\" & dr.Item(0).ToString) Then
                        System.IO.File.Copy(eSUPPORTPATH & "\blank.mdb", DATAPATH & "\" & dr.Item(0).ToString)
                    End If
                    ' The name is compared in upper case, so any casing matches. Only this file
                    ' takes RegModule.STaxPswd; other level-2 files take RegModule.MstrPswd, and
                    ' levels 1, 3 and 4 open without a password.
                    If dr.Item(0).ToString.ToUpper = "STAXMAST.MDB" Then
                        myDBcon = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & DATAPATH & "\" & dr.Item(0).ToString & ";Jet OLEDB:Database Password=" & RegModule.STaxPswd & ";")
                    Else
                        myDBcon = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & DATAPATH & "\" & dr.Item(0).ToString & ";Jet OLEDB:Database Password=" & RegModule.MstrPswd & ";")
                    End If
                ElseIf levelid = 3 Then
                    If Not System.IO.Directory.Exists(YEARPATH) Then
                        System.IO.Directory.CreateDirectory(YEARPATH)
                        System.IO.File.Copy(eSUPPORTPATH & "\blank.mdb", YEARPATH & "\" & dr.Item(0).ToString)
                    ElseIf Not System.IO.File.Exists(YEARPATH & "\" & dr.Item(0).ToString) Then
                        System.IO.File.Copy(eSUPPORTPATH & "\blank.mdb", YEARPATH & "\" & dr.Item(0).ToString)
                    End If
                    myDBcon = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & YEARPATH & "\" & dr.Item(0).ToString)
                ElseIf levelid = 4 Then
                    If Not System.IO.Directory.Exists(ASSPATH) Then
                        System.IO.Directory.CreateDirectory(ASSPATH)
                        System.IO.File.Copy(eSUPPORTPATH & "\blank.mdb", ASSPATH & "\" & dr.Item(0).ToString)
                    ElseIf Not System.IO.File.Exists(ASSPATH & "\" & dr.Item(0).ToString) Then
                        System.IO.File.Copy(eSUPPORTPATH & "\blank.mdb", ASSPATH & "\" & dr.Item(0).ToString)
                    End If
                    myDBcon = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & ASSPATH & "\" & dr.Item(0).ToString)
                End If
            End If
            ' For a levelid outside 1 to 4, myDBcon is left as passed in, so this Open fails and
            ' is reported.
            myDBcon.Open()
        Catch
            ' Failures are shown and not rethrown. The caller skips a database left unopened.
            MsgBox(Err.Description, MsgBoxStyle.Information, Err.Source)
        End Try
    End Sub
    ''' <summary>
    ''' For levels 2 to 4, makes sure the folder exists and uses the marker file as a run-once
    ''' guard: if the marker is present the method returns at once, otherwise it creates the marker
    ''' empty and runs the build from SDATADEF.Mdb. The marker is written before the build, so a
    ''' build that fails partway is not repeated on the next call while the marker remains.
    ''' </summary>
    Public Sub CheckDatabase(ByVal Levelid As Integer)
        Dim tw As System.IO.StreamWriter = Nothing
        Dim FileNm As String
        Try
            If Levelid = 2 Then
                If Not My.Computer.FileSystem.DirectoryExists(DATAPATH) Then
                    My.Computer.FileSystem.CreateDirectory(DATAPATH)
                End If
                If My.Computer.FileSystem.FileExists(DATAPATH & "\" & UpDtFileNm) Then
                    Exit Sub
                Else
                    tw = System.IO.File.CreateText(DATAPATH & "\" & UpDtFileNm)
                End If
            ElseIf Levelid = 3 Then
                If Not My.Computer.FileSystem.DirectoryExists(YEARPATH) Then
                    My.Computer.FileSystem.CreateDirectory(YEARPATH)
                End If
                If My.Computer.FileSystem.FileExists(YEARPATH & "\" & UpDtFileNm) Then
                    Exit Sub
                Else
                    tw = System.IO.File.CreateText(YEARPATH & "\" & UpDtFileNm)
                End If
            ElseIf Levelid = 4 Then
                If Not My.Computer.FileSystem.DirectoryExists(ASSPATH) Then
                    My.Computer.FileSystem.CreateDirectory(ASSPATH)
                End If
                If My.Computer.FileSystem.FileExists(ASSPATH & "\" & UpDtFileNm) Then
                    Exit Sub
                Else
                    tw = System.IO.File.CreateText(ASSPATH & "\" & UpDtFileNm)
                End If
            End If
            ' For any other level, tw is still Nothing, so Close raises an error that is
            ' swallowed; the level check further down then skips the build.
            tw.Close()
        Catch
        End Try
        ' The progress form is shown before the build and closed after it. CreateUpdateDB also
        ' closes it itself when the master lists no database for the level.
        FrmPrgBar.Show()
        FrmPrgBar.lblWait.Refresh()
        FrmPrgBar.ProgressBar1.Refresh()
        If Levelid = 2 Or Levelid = 3 Or Levelid = 4 Then
            FileNm = "SDATADEF.Mdb"
            CreateUpdateDB(FileNm, Levelid)
        End If
        FrmPrgBar.Close()
    End Sub
    ''' <summary>
    ''' Opens the master file FileNm from eSUPPORTPATH and walks it in three nested levels:
    ''' databases for Levelid, then tables per database, then fields per table. The DataTable filled
    ''' from each target table holds its current columns and decides between the create path and the
    ''' add-field path.
    ''' </summary>
    Public Sub CreateUpdateDB(ByVal FileNm As String, ByVal Levelid As Integer)
        Dim tstr As String = "" 'TEMP STRING
        Dim dbstr As String = ""
        Dim dtstr As String = ""
        Dim addstr As String
        Dim rs As OleDbDataReader
        Dim dbcode() As Integer
        Dim db_name() As String
        Dim dbfnd As Integer
        Dim i As Integer
        Dim tbcode() As Integer
        Dim tb_name() As String
        Dim tbfnd As Integer
        Dim fcnt As Integer
        Dim fichk As Integer
        Dim dbid As Short
        Dim fnm() As String
        Dim g As Integer
        Dim errmsg As String
        Dim tdc As String
        Dim DT As DataTable
        Dim da As OleDbDataAdapter
        Dim tblcmd As OleDbCommand
        Dim k, m As Integer
        Dim f, tdf As String
        Try
            'CONNECTION ESTABLISHED WITH E-SERVE MASTER DB
            'PLEASE SPECIFY THE E-SERVE MASTER DB NAME & PATH
            con = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & eSUPPORTPATH & "\" & FileNm & ";Persist Security Info=True")
            con.Open()
            addstr = ""
            da = New OleDbDataAdapter
            tblcmd = New OleDbCommand
            DT = New DataTable
            g = 0 : i = 0 : k = 0 : m = 0 : fcnt = 0
            f = "" : tdf = ""
            ' Returning when the count is 0 also covers a failed count, because getCount returns 0
            ' on error.
            dbfnd = getCount("select count(d.dbid) from db d where d.lid=" & Levelid)
            If dbfnd = 0 Then
                con.Close()
                con.Dispose()
                con = Nothing
                FrmPrgBar.Close()
                Exit Sub
            End If
            tbfnd = 0 : fichk = 0
            ' The arrays are sized from the count so the reader loop fills slots 0 to dbfnd-1; for
            ' example, three databases fill indices 0, 1 and 2.
            ReDim dbcode(dbfnd - 1)
            ReDim db_name(dbfnd - 1)
            i = 0
            cmd = New OleDbCommand("select dbid,dbname from db where lid=" & Levelid, con)
            rs = cmd.ExecuteReader
            While (rs.Read())
                dbcode(i) = rs.Item(0)
                db_name(i) = rs.Item(1)
                i = i + 1
            End While
            ' The progress maximum is the database count here, but it is reset to the field count
            ' for each existing table further down.
            FrmPrgBar.ProgressBar1.Maximum = dbfnd
            For dbid = 0 To dbfnd - 1
                dbstr = db_name(dbid).ToString
                ' myDBcon is pointed at this database for every table below. A database that
                ' selectDb cannot open is skipped, so its tables are not made in the one before.
                myDBcon = New OleDbConnection
                selectDb(Levelid, dbcode(dbid))
                If myDBcon.State <> ConnectionState.Open Then Continue For
                ' A count of 0 gives ReDim(-1), an empty array, so the table loop for this
                ' database does not run.
                tbfnd = getCount("select count(t.tid) from table1 t where t.dbid=" & dbcode(dbid))
                ReDim tbcode(tbfnd - 1)
                ReDim tb_name(tbfnd - 1)
                i = 0
                cmd = New OleDbCommand("select tid,tname from table1 where dbid=" & dbcode(dbid), con)
                rs = cmd.ExecuteReader
                While (rs.Read())
                    tbcode(i) = rs.Item(0)
                    tb_name(i) = rs.Item(1)
                    i = i + 1
                End While
                For i = 0 To tbfnd - 1
                    tstr = tb_name(i).ToString
                    k = 0
                    ' fichk is reused as the last-field test while building CREATE TABLE and as
                    ' the progress maximum for field updates.
                    fichk = getCount("select count(f.fid) from field1 f where f.tid =" & tbcode(i))
                    ReDim fnm(fichk - 1)
                    ' Fields are ordered by srno and then keyfield, the same order used by the
                    ' later field queries, so positions k match across them.
                    cmd = New OleDbCommand("select fname from field1 where tid=" & tbcode(i) & " order by srno,keyfield ", con)
                    rs = cmd.ExecuteReader
                    For k = 0 To fichk - 1
                        rs.Read()
                        fnm(k) = rs.Item(0)
                    Next k
                    'CHECK EXISTANCE OF TABLES
                    Try
                        DT = New DataTable
                        ' SELECT * serves as an existence test and also loads DT's column list,
                        ' which the field-matching loop compares against.
                        da = New OleDbDataAdapter("SELECT * FROM " & Trim(tb_name(i)), myDBcon)
                        da.Fill(DT)
                    Catch ex As Exception
                        ' Only Err.Number 5 leads to the create path.
                        If Err.Number = 5 Then
                            'TABLE DOES NOT EXIT THEN CREATE A NEW TABLE
                            addstr = "CREATE TABLE " & Trim(tb_name(i)) & " ("
                            fichk = getCount("select count(f.fid) from field1 f where f.tid =" & tbcode(i))
                            cmd = New OleDbCommand("select fname,dtype,dsize,defaultval,keyfield from field1 where tid=" & tbcode(i) & " order by srno,keyfield ", con)
                            rs = cmd.ExecuteReader
                            k = 0
                            While (rs.Read())
                                'CREATE TABLE STRUCTURE BASED ON E-SERVE MANAGER DB
                                dtstr = rs.Item(0).ToString
                                Call mapDbType(UCase(rs.Item(1).ToString))
                                tdf = 0
                                tdf = Val(rs.Item(2).ToString)
                                ' tdc is "(size) " only when the size is positive; size 50 gives
                                ' "(50) ", while a blank or zero size gives no size clause.
                                tdc = IIf(tdf > 0, "(" & rs.Item(2).ToString & ") ", "")
                                If UCase(rs.Item(1).ToString) = "TEXT" Then
                                    If k = 0 Then ' TO CHECK FIRST FIELD 
                                        ' The keyfield text is converted to Boolean. A key field
                                        ' gets PRIMARY KEY, and any default it has is not written.
                                        If rs.Item(4).ToString Then ' IF KEY FIELD THEN
                                            addstr = addstr & "[" & rs.Item(0).ToString & "] " & DTYPE & " " & tdc & "PRIMARY KEY"
                                        ElseIf rs.Item(3).ToString = " " Or rs.Item(3).ToString = "" Then ' IF NO DEFAULT VALUE 
                                            addstr = addstr & "[" & rs.Item(0).ToString & "] " & DTYPE & " " & tdc
                                        Else
                                            addstr = addstr & "[" & rs.Item(0).ToString & "] " & DTYPE & " " & tdc & " DEFAULT " & rs.Item(3).ToString
                                        End If
                                    ElseIf k = fichk - 1 Then ' TO CHECK LAST FIELD
                                        If rs.Item(4).ToString Then
                                            addstr = addstr & ",[" & rs.Item(0).ToString & "] " & DTYPE & " " & tdc & "PRIMARY KEY"
                                        ElseIf rs.Item(3).ToString = " " Or rs.Item(3).ToString = "" Then
                                            addstr = addstr & ",[" & rs.Item(0).ToString & "] " & DTYPE & " " & tdc
                                        Else
                                            addstr = addstr & ",[" & rs.Item(0).ToString & "] " & DTYPE & " " & tdc & " DEFAULT " & rs.Item(3).ToString
                                        End If
                                    Else
                                        If rs.Item(4).ToString Then
                                            addstr = addstr & ",[" & rs.Item(0).ToString & "] " & DTYPE & " " & tdc & "PRIMARY KEY"
                                        ElseIf rs.Item(3).ToString.ToString = " " Or rs.Item(3).ToString = "" Then
                                            addstr = addstr & ",[" & rs.Item(0).ToString & "] " & DTYPE & " " & tdc
                                        Else
                                            addstr = addstr & ",[" & rs.Item(0).ToString & "] " & DTYPE & " " & tdc & " DEFAULT " & rs.Item(3).ToString
                                        End If
                                    End If
                                ElseIf UCase(rs.Item(1).ToString) = "BOOLEAN" Then
                                    If k = 0 Then ' TO CHECK FIRST FIELD 
                                        ' Boolean columns are written with no size, default or
                                        ' key.
                                        addstr = addstr & "[" & rs.Item(0).ToString & "] " & DTYPE
                                    ElseIf k = fichk - 1 Then ' TO CHECK LAST FIELD
                                        addstr = addstr & ",[" & rs.Item(0).ToString & "] " & DTYPE
                                    Else
                                        addstr = addstr & ",[" & rs.Item(0).ToString & "] " & DTYPE
                                    End If
                                Else
                                    If k = 0 Then ' TO CHECK FIRST FIELD 
                                        If rs.Item(4).ToString Then ' IF KEY FIELD THEN
                                            ' Types other than text and Boolean never get a size
                                            ' clause, only an optional key or default.
                                            addstr = addstr & "[" & rs.Item(0).ToString & "] " & DTYPE & "  PRIMARY KEY"
                                        ElseIf rs.Item(3).ToString = " " Or rs.Item(3).ToString = "" Then ' IF NO DEFAULT VALUE 
                                            addstr = addstr & "[" & rs.Item(0).ToString & "] " & DTYPE & " "
                                        Else
                                            addstr = addstr & "[" & rs.Item(0).ToString & "] " & DTYPE & "  DEFAULT " & rs.Item(3).ToString
                                        End If
                                    ElseIf k = fichk - 1 Then ' TO CHECK LAST FIELD
                                        If rs.Item(4).ToString Then
                                            addstr = addstr & ",[" & rs.Item(0).ToString & "] " & DTYPE & "  PRIMARY KEY"
                                        ElseIf rs.Item(3).ToString = " " Or rs.Item(3).ToString = "" Then
                                            addstr = addstr & ",[" & rs.Item(0).ToString & "] " & DTYPE & " "
                                        Else
                                            addstr = addstr & ",[" & rs.Item(0).ToString & "] " & DTYPE & "  DEFAULT " & rs.Item(3).ToString
                                        End If
                                    Else
                                        If rs.Item(4).ToString Then
                                            addstr = addstr & ",[" & rs.Item(0).ToString & "] " & DTYPE & "  PRIMARY KEY"
                                        ElseIf rs.Item(3).ToString = " " Or rs.Item(3).ToString = "" Then
                                            addstr = addstr & ",[" & rs.Item(0).ToString & "] " & DTYPE & " "
                                        Else
                                            addstr = addstr & ",[" & rs.Item(0).ToString & "] " & DTYPE & "  DEFAULT " & rs.Item(3).ToString
                                        End If
                                    End If
                                End If
                                k = k + 1
                            End While
                            ' Closes the column list. With no field rows the statement ends as an
                            ' empty list, which the CREATE call then rejects and reports.
                            addstr = addstr & ");"
                            'CREATE TABLE IF NOT FOUND
                            Try
                                ' A failed CREATE is reported with the field name read last, and
                                ' the loop moves on to the next table.
                                tblcmd = New OleDbCommand(addstr, myDBcon)
                                tblcmd.ExecuteNonQuery()
                            Catch
                                errmsg = Err.Description & vbNewLine & "LEVEL NO : " & Levelid & vbNewLine & "Database : " & dbstr & vbNewLine & "Table: " & tstr & vbNewLine & "Field : " & dtstr
                                MsgBox(errmsg, MsgBoxStyle.Critical, "ERROR")
                            End Try
                            ' Jumps past the field-update path, so a table just created is not
                            ' checked for missing fields.
                            GoTo NextTbl '------------------------------- GO TO NEXT TABLE
                        End If
                    End Try

                    'ELSE NO NEED TO CREATE NEW TABLE THEN PROCEED FOR UPDATION OF EXISTING TABLE
                    cmd = New OleDbCommand("select fname,dtype,dsize,defaultval,keyfield from field1 where tid=" & tbcode(i) & " order by srno,keyfield ", con)
                    rs = cmd.ExecuteReader
                    k = 0
                    FrmPrgBar.ProgressBar1.Value = 0
                    FrmPrgBar.ProgressBar1.Maximum = fichk
                    While (rs.Read())
                        Call mapDbType(UCase(rs.Item(1).ToString))
                        dtstr = rs.Item(0).ToString
                        g = 0
                        ' The outer loop repeats the same inner scan. The first match sets g to 1
                        ' and leaves both loops, so g stays 0 only when no column name matches the
                        ' field name, compared in lower case.
                        For k = 0 To fichk - 1
                            For m = 0 To DT.Columns.Count - 1
                                If LCase(rs.Item(0)) = LCase(DT.Columns(m).Caption) Then
                                    g = g + 1
                                    GoTo NextLS
                                End If
                            Next m
NextLS:
                            If g >= 1 Then
                                GoTo NextFld
                            End If
                        Next k
NextFld:
                        ' For a missing field, builds an ALTER TABLE ADD statement and a value f
                        ' used to fill the existing rows.
                        If g = 0 Then
                            f = Nothing
                            If rs.Item(1).ToString.ToUpper = "TEXT" Then
                                tdf = 0
                                tdf = Val(rs.Item(2).ToString)
                                tdc = IIf(tdf > 0, "(" & rs.Item(2).ToString & ") ", "")
                                ' A text field with a null default is added without a default and
                                ' its rows are set to a quoted blank. Otherwise its default is
                                ' used, so default abc fills the rows with 'abc'.
                                If IsDBNull(rs.Item(3)) Then
                                    f = "' '"
                                    cmd = New OleDbCommand("ALTER TABLE " & Trim(tb_name(i)) & " ADD " & rs.Item(0) & " " & DTYPE & " " & tdc & "; ", myDBcon)
                                Else
                                    f = "'" & rs.Item(3) & "'"
                                    cmd = New OleDbCommand("ALTER TABLE " & Trim(tb_name(i)) & " ADD " & rs.Item(0) & " " & DTYPE & " " & tdc & " DEFAULT " & rs.Item(3) & "; ", myDBcon)
                                End If
                            ElseIf rs.Item(1).ToString.ToUpper = "BOOLEAN" Then
                                If IsDBNull(rs.Item(3)) Then
                                    ' f is a String, so False is stored as its text form. The
                                    ' Boolean default below is also written as True or False text
                                    ' through CType.
                                    f = False
                                    cmd = New OleDbCommand("ALTER TABLE " & Trim(tb_name(i)) & " ADD " & rs.Item(0) & " " & DTYPE, myDBcon)
                                Else
                                    cmd = New OleDbCommand("ALTER TABLE " & Trim(tb_name(i)) & " ADD " & rs.Item(0) & " " & DTYPE & " DEFAULT " & CType(rs.Item(3), Boolean) & " " & " ;", myDBcon)
                                    f = rs.Item(3)
                                End If
                            ElseIf rs.Item(1).ToString.ToUpper = "DATETIME" Then
                                ' Date fields never get a default, and their existing rows are set
                                ' to Null.
                                f = "Null"
                                cmd = New OleDbCommand("ALTER TABLE " & Trim(tb_name(i)) & " ADD " & rs.Item(0) & " " & DTYPE & " ;", myDBcon)
                            Else
                                ' A numeric field whose default is null or blank is added without
                                ' a default and its rows are set to 0; otherwise the default is
                                ' used for both.
                                If IsDBNull(rs.Item(3)) Then
                                    f = 0
                                    cmd = New OleDbCommand("ALTER TABLE " & Trim(tb_name(i)) & " ADD " & rs.Item(0) & " " & DTYPE & " ;", myDBcon)
                                Else
                                    If rs.Item(3).ToString.Trim = "" Then
                                        f = 0
                                        cmd = New OleDbCommand("ALTER TABLE " & Trim(tb_name(i)) & " ADD " & rs.Item(0) & " " & DTYPE & " ;", myDBcon)
                                    Else
                                        f = rs.Item(3)
                                        cmd = New OleDbCommand("ALTER TABLE " & Trim(tb_name(i)) & " ADD " & rs.Item(0) & " " & DTYPE & " DEFAULT " & rs.Item(3) & " " & " ;", myDBcon)
                                    End If
                                End If
                            End If
                            ' An ALTER failure is reported, but the fill query below still runs
                            ' for that field.
                            Try
                                cmd.ExecuteNonQuery()
                                cmd.Dispose()
                            Catch
                                errmsg = "ERR/CREATEDB/006" & vbNewLine & Err.Description & vbNewLine & "LEVEL NO : " & Levelid & vbNewLine & "Database : " & dbstr & vbNewLine & "Table: " & tstr & vbNewLine & "Field : " & dtstr
                                MsgBox(errmsg, MsgBoxStyle.Critical, Err.Source)
                            End Try
                            ' Fills the new column in the existing rows with f.
                            Call DBQuery(myDBcon, "update " & Trim(tb_name(i)) & " set " & rs.Item(0) & "=" & f, True)
                        End If
                        FrmPrgBar.ShowProgress() 'SHOW PROGRESS BAR FOR FIELD UPDATION
                    End While 'END OF FIELDS UPDATION
                    Call DisposeCmd(cmd, rs, Nothing)
                    DT.Clear()
                    FrmPrgBar.ShowProgress() 'SHOW PROGRESS BAR FOR TABLES
NextTbl:
                Next 'END OF TABLES UPDATION
                FrmPrgBar.ShowProgress() 'SHOW PROGRESS BAR FOR DB'S
            Next 'END OF DB'S UPDATION
            ' Only the connection left by the last database is closed here, together with the
            ' master connection.
            myDBcon.Close()
            myDBcon.Dispose()
            myDBcon = Nothing
            con.Close()
            con.Dispose()
            con = Nothing
        Catch
            ' Any error not handled inside the loops ends the whole run. It is shown with the
            ' level, database, table and field reached last.
            errmsg = Err.Description & vbNewLine & "LEVEL NO : " & Levelid & vbNewLine & "Database : " & dbstr & vbNewLine & "Table: " & tstr & vbNewLine & "Field : " & dtstr
            MsgBox(errmsg, MsgBoxStyle.Critical, "ERROR")
        End Try
    End Sub
End Module
