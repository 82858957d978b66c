' Reads the assessee id, assessment year and data-folder path from the command line, or uses fixed
' values when none are given, and then opens the master and service-tax Access databases through
' the Jet OLE DB provider. After both connections are open, it derives the data, support, XML and
' per-year folders from the data-folder path and the financial year. It then runs a long series of
' one-time schema and data updates. Each update is guarded by a marker text file that is written
' once the update has been applied, so later starts skip it. Every result is left in module-level
' variables and open connections that later code reads. Any missing prerequisite ends the process
' with a message box.
Partial Module Tool

    ''' <summary>
    ''' Returns nothing and leaves all of its results in shared variables and open connections. The
    ''' order matters: arguments first, then paths, then the MASTERS connection, then the STaxMast
    ''' connection, then the migrations, and the year connection only after those. Three failure
    ''' paths call End, and nothing after this method runs when they are taken.
    ''' </summary>
    Public Sub SetServTaxConn()

        ' With any argument present, arguments 0 and 1 must both exist and convert with CInt.
        ' Arguments 2 to 4, 6, 7 and 8 are optional and are each checked against Count before
        ' being read. Index 5 is never read.
        If My.Application.CommandLineArgs.Count > 0 Then
            AssId = CInt(My.Application.CommandLineArgs(0))
            AssYear = CInt(My.Application.CommandLineArgs(1))
            ' When argument 2 is absent, LanFilePath keeps its earlier value, and it is passed
            ' through RetLanActPath further down in either case.
            If My.Application.CommandLineArgs.Count > 2 Then LanFilePath = My.Application.CommandLineArgs(2)
            If My.Application.CommandLineArgs.Count > 3 Then MstrPswd = My.Application.CommandLineArgs(3)
            If My.Application.CommandLineArgs.Count > 4 Then MainPCFlag = My.Application.CommandLineArgs(4)
            ' SoftSrNo is cleared explicitly when argument 6 is absent, so it never carries a
            ' value left over from an earlier call.
            If My.Application.CommandLineArgs.Count > 6 Then
                SoftSrNo = My.Application.CommandLineArgs(6)
            Else
                SoftSrNo = ""
            End If
            ' Reset before the Try, so a missing argument 7 or a failure inside RetLanActPath
            ' leaves the owner name empty.
            SwOwnerName = ""
            Try
                If My.Application.CommandLineArgs.Count > 7 Then SwOwnerName = RetLanActPath(My.Application.CommandLineArgs(7).ToString.Trim)
            Catch
            End Try
            ' Defaults to 0. The argument text is assigned through an implicit conversion, and a
            ' conversion failure is swallowed, so the default stays.
            AllowAss = 0
            Try
                If My.Application.CommandLineArgs.Count > 8 Then AllowAss = My.Application.CommandLineArgs(8).ToString.Trim

            Catch
            End Try


            ' Normalises the path taken from argument 2. If it ends up empty, it is filled later
            ' from SoftPath.Tax.
            LanFilePath = RetLanActPath(LanFilePath)

            ' The financial year is one less than the assessment year, so 2018 gives 2017. It
            ' drives the XSD choice, the XML subfolder name and YEARPATH.
            FinYear = AssYear - 1
            SoftFlg = FROMEASYTAX

            Try
                ' Overwrites arg.syt (the False argument means replace, not append) with eight
                ' CRLF-separated lines in this order: AssId, AssYear, the resolved LanFilePath,
                ' the literal PPPP, MainPCFlag followed by 5TH, SoftSrNo, SwOwnerName and
                ' AllowAss. A write failure is ignored.
                My.Computer.FileSystem.WriteAllText(Application.StartupPath & "\arg.syt", AssId & vbCrLf & AssYear & vbCrLf & LanFilePath & vbCrLf & "PPPP" & vbCrLf & MainPCFlag & "5TH" & vbCrLf & SoftSrNo & vbCrLf & SwOwnerName & vbCrLf & AllowAss, False)
            Catch
            End Try
        Else
            ' The no-argument branch uses fixed values, AssId 3 and AssYear 2017. The password is
            ' built by joining three pieces spread across this branch. SoftFlg is not set on this
            ' path.
            MstrPswd = "<MASTER_PASSWORD_PART1>"
            AssId = 3
            AssYear = 2017
            MstrPswd = MstrPswd & "<MASTER_PASSWORD_PART2>"
            LanFilePath = ""
            ' With AssYear 2017, FinYear becomes 2016. LanFilePath is empty here, so the folder is
            ' always read from SoftPath.Tax below.
            FinYear = AssYear - 1
            MstrPswd = MstrPswd & "<MASTER_PASSWORD_PART3>"
        End If

        ' Copies the password into ToolModule's field, so code that reads it there sees the same
        ' value as this module.
        myNTOOL.imsTools.ToolModule.MstrPswd = MstrPswd


        ' The program folder. SoftPath.Tax and the STAXFILE folder are looked up here, not under
        ' the data folder.
        EXEPATH = Application.StartupPath

        ' SoftPath.Tax must exist even when a path was passed on the command line. Without it, the
        ' File Missing message is shown and the process ends.
        If My.Computer.FileSystem.FileExists(EXEPATH & "\SoftPath.Tax") Then
            ' The file is read only when no path came from the arguments, and its content is
            ' trimmed to drop surrounding whitespace and line breaks.
            If LanFilePath.Trim = "" Then
                LanFilePath = My.Computer.FileSystem.ReadAllText(EXEPATH & "\SoftPath.Tax").Trim
            End If
            ' For a base folder D, this gives D\Data and D\Data\TXTDATA. STAXFILEPATH is built
            ' from EXEPATH, not from the base folder.
            DATAPATH = LanFilePath & "\Data"
            TXTDATAPATH = DATAPATH & "\TXTDATA"
            STAXFILEPATH = EXEPATH & "\STAXFILE"

            ' MASTERS.mdb is the gate for everything below. When it is absent, the installation
            ' message is shown and the process ends.
            If My.Computer.FileSystem.FileExists(DATAPATH & "\MASTERS.mdb") Then
                ' Any exception in this block that is not caught by an inner Try lands in the
                ' final Catch. That Catch closes StructM, shows the installation message and ends
                ' the process, so a single failing migration stops startup.
                Try

                    ' Opens the master database with MstrPswd. This must happen first, because the
                    ' SoftSetup reads and the SASS column changes below all run on StructM.con.
                    StructM.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & DATAPATH & "\MASTERS.mdb;Jet OLEDB:Database Password=" & MstrPswd & ";")

                    MainSUPPORTPATH = LanFilePath & "\TAXSUPPORT"
                    eSUPPORTPATH = LanFilePath & "\SRVSUPPORT"
                    BLANKRETPATH = eSUPPORTPATH & "\STAXRETURN"

                    ' On first use, the template copy from the support folder is placed in the
                    ' data folder. An existing file is never overwritten, which keeps local
                    ' changes, and the copy must come before the connection is opened on it.
                    If My.Computer.FileSystem.FileExists(DATAPATH & "\STaxMast.mdb") = False Then
                        My.Computer.FileSystem.CopyFile(eSUPPORTPATH & "\STaxMast.mdb", DATAPATH & "\STaxMast.mdb")
                    End If

                    ' Opens the service-tax master with STaxPswd, which is not assigned in this
                    ' method. Most of the migrations below run on this connection.
                    StructSM.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & DATAPATH & "\STaxMast.mdb;Jet OLEDB:Database Password=" & STaxPswd & ";")

                    XMLpath = LanFilePath & "\XML"
                    ' The schema file name depends on the financial year: 2012 or later gives
                    ' ACES_ST3V2.xsd, and 2011 gives ACES_ST3.xsd.
                    XSDlocation = eSUPPORTPATH & "\ST3Schema\ACES_ST3" & IIf(FinYear >= 2012, "V2", "") & ".xsd"

                    CheckNewFold_Files()

                    If My.Computer.FileSystem.DirectoryExists(XMLpath) = False Then My.Computer.FileSystem.CreateDirectory(XMLpath)
                    ' Builds a per-year subfolder name from the year and the last two digits of
                    ' the following year. FinYear 2016 gives CStr(2017) = "2017", and Mid from
                    ' position 3 for length 2 gives "17", so the folder is STF2016_17. The parent
                    ' folder is created first, because CreateDirectory is called on each level in
                    ' turn.
                    XMLpath = XMLpath & "\STF" & FinYear & "_" & Mid(CStr(FinYear + 1), 3, 2)
                    If My.Computer.FileSystem.DirectoryExists(XMLpath) = False Then My.Computer.FileSystem.CreateDirectory(XMLpath)

                    ' Four external program paths are read from the single SoftSetup row with
                    ' TABID 1, one query per column.
                    IexplorerPath = GetValue(StructM.con, "Select Explorer from SoftSetup WHERE TABID = 1", True)
                    ExcelPath = GetValue(StructM.con, "Select Excel from SoftSetup WHERE TABID = 1", True)
                    WordPath = GetValue(StructM.con, "Select Word from SoftSetup WHERE TABID = 1", True)
                    Acrobat = GetValue(StructM.con, "Select Acrobat from SoftSetup WHERE TABID = 1", True)


                    CreateDB.CheckDatabase(2)

                    ' The per-year data folder, for example Data\2016. It is created when missing,
                    ' and it holds the marker for the year-database migration further down.
                    YEARPATH = DATAPATH & "\" & FinYear

                    If My.Computer.FileSystem.DirectoryExists(YEARPATH) = False Then My.Computer.FileSystem.CreateDirectory(YEARPATH)

                    'New Service Tax Rate record is Added
                    If My.Computer.FileSystem.FileExists(DATAPATH & "\nRate15_1.txt") = False Then
                        ' Marker-file pattern, used by every block below: the block runs only when
                        ' its marker file is absent and writes the marker afterwards, so each
                        ' change is applied once per data folder. Deleting a marker makes its
                        ' block run again at the next start. Here the period starting 20120401 is
                        ' closed at 20150531, so that the new period begins the next day.
                        DBQuery(StructSM.con, "UPDATE STAXRATE SET TODATE = '20150531' WHERE FROMDATE = '20120401'", True)
                        ' GetValue yields 0 when no row matches. In that case an empty row with
                        ' the next TABID is inserted, and the UPDATE below fills it in. If a
                        ' 20150601 row already exists, it is rewritten with the same values.
                        Dim mNextId As Integer = GetValue(StructSM.con, "SELECT TABID FROM STAXRATE WHERE FROMDATE = '20150601'", True)
                        If mNextId = 0 Then
                            mNextId = GetNextId(StructSM.con, "STAXRATE", "")
                            DBQuery(StructSM.con, "INSERT INTO STAXRATE (TABID) VALUES (" & mNextId & ")", True)
                        End If
                        ' TODATE is left empty to mark the open-ended current period. TOTEFFRATE
                        ' 14 equals STRATE 14, because ECRATE and SHERATE are both 0.
                        DBQuery(StructSM.con, "UPDATE STAXRATE SET FROMDATE = '20150601', TODATE = '',[STRATE] = 14,[ECRATE] = 0,[SHERATE] = 0,[TOTEFFRATE] = 14, [RATETYPE] = " & ServRateMast.SERVTAXRATE & " WHERE TABID = " & mNextId, True)
                        My.Computer.FileSystem.WriteAllText(DATAPATH & "\nRate15_1.txt", "New Service Tax Rate record is Added", False)
                    End If

                    'New Service Tax Rate record FIELDS Added
                    If My.Computer.FileSystem.FileExists(DATAPATH & "\nRate15_2.txt") = False Then
                        ' The SBCRATE column has to exist before the UPDATE below can set it. On a
                        ' rerun, adding a column that already exists has no effect beyond the
                        ' DBQuery call itself.
                        DBQuery(StructSM.con, "ALTER TABLE STAXRATE ADD COLUMN SBCRATE DOUBLE", False)

                        ' Closes the 20150601 period at 20151114. The new row is created and
                        ' filled only when no 20151115 row exists, so an existing one keeps its
                        ' values. The total is STRATE 14 plus SBCRATE 0.5, which gives 14.5.
                        DBQuery(StructSM.con, "UPDATE STAXRATE SET TODATE = '20151114' WHERE FROMDATE = '20150601'", True)
                        If GetValue(StructSM.con, "SELECT TABID FROM STAXRATE WHERE FROMDATE = '20151115'", True) = 0 Then
                            Dim mNextId As Integer = GetNextId(StructSM.con, "STAXRATE", "")
                            DBQuery(StructSM.con, "INSERT INTO STAXRATE (TABID) VALUES (" & mNextId & ")", True)
                            DBQuery(StructSM.con, "UPDATE STAXRATE SET FROMDATE = '20151115', TODATE = '',[STRATE] = 14,[ECRATE] = 0,[SHERATE] = 0,[TOTEFFRATE] = 14.5, [RATETYPE] = " & ServRateMast.SERVTAXRATE & ",[SBCRATE] = 0.5 WHERE TABID = " & mNextId, True)
                        End If

                        ' Called after the new column and rows are written, so the rows added in
                        ' this block are included.
                        UpdtDBNullField(StructSM.con, "STAXRATE")
                        My.Computer.FileSystem.WriteAllText(DATAPATH & "\nRate15_2.txt", "New Service Tax Rate record FIELDS Added", False)
                    End If

                    If My.Computer.FileSystem.FileExists(DATAPATH & "\nRate15_3.txt") = False Then
                        ' Adds KCCRATE before use and closes the 20151115 period at 20160531.
                        ' Unlike the previous block, an existing 20160601 row is found by a second
                        ' lookup and rewritten. The total is 14 + 0.5 + 0.5 = 15.
                        DBQuery(StructSM.con, "ALTER TABLE STAXRATE ADD COLUMN KCCRATE DOUBLE", False)

                        DBQuery(StructSM.con, "UPDATE STAXRATE SET TODATE = '20160531' WHERE FROMDATE = '20151115'", True)
                        Dim mNextId As Integer = 0
                        If GetValue(StructSM.con, "SELECT TABID FROM STAXRATE WHERE FROMDATE = '20160601'", True) = 0 Then
                            mNextId = GetNextId(StructSM.con, "STAXRATE", "")
                            DBQuery(StructSM.con, "INSERT INTO STAXRATE (TABID) VALUES (" & mNextId & ")", True)
                        Else
                            mNextId = GetValue(StructSM.con, "SELECT TABID FROM STAXRATE WHERE FROMDATE = '20160601'", True)
                        End If
                        DBQuery(StructSM.con, "UPDATE STAXRATE SET FROMDATE = '20160601', TODATE = '',[STRATE] = 14,[ECRATE] = 0,[SHERATE] = 0,[TOTEFFRATE] = 15, [RATETYPE] = " & ServRateMast.SERVTAXRATE & ",[SBCRATE] = 0.5,[KCCRATE] = 0.5 WHERE TABID = " & mNextId, True)

                        UpdtDBNullField(StructSM.con, "STAXRATE")
                        My.Computer.FileSystem.WriteAllText(DATAPATH & "\nRate15_3.txt", "New Service Tax Rate record FIELDS Added", False)
                    End If

                    Try
                        'Range - address,jurisdiction
                        If My.Computer.FileSystem.FileExists(DATAPATH & "\SnSRange.txt") = False Then
                            ' Wrapped in its own Try: an exception skips the marker, so the step
                            ' is tried again at the next start instead of reaching the outer
                            ' handler.
                            DBQuery(StructSM.con, "ALTER TABLE CMAST ADD COLUMN [ADDR] TEXT, [JURISD] TEXT", False)
                            My.Computer.FileSystem.WriteAllText(DATAPATH & "\SnSRange.txt", "Range - address,jurisdiction is Updated", False)
                        End If
                    Catch
                    End Try


                    'HUF - IND
                    If My.Computer.FileSystem.FileExists(DATAPATH & "\SnHUFIND.txt") = False Then
                        ' SASS lives in MASTERS.mdb, so this change goes through StructM.con, not
                        ' the service-tax connection.
                        DBQuery(StructM.con, "ALTER TABLE SASS ADD COLUMN HUFIND DOUBLE", False)
                        My.Computer.FileSystem.WriteAllText(DATAPATH & "\SnHUFIND.txt", "HUF - IND UPDATED SUCCESSFULLY ...", False)
                    End If

                    If My.Computer.FileSystem.FileExists(DATAPATH & "\SnSNotif1.txt") = False Then
                        ' Adds DISPFLG to NOTIF. That column is later filled by the notification
                        ' sync and is part of what that sync copies.
                        DBQuery(StructSM.con, "ALTER TABLE NOTIF ADD COLUMN DISPFLG TEXT", False)
                        My.Computer.FileSystem.WriteAllText(DATAPATH & "\SnSNotif1.txt", "NTYPE = 1 (EXEMPTED) AND NTYPE = 2 (ABATMENT) UPDATED SUCCESSFULLY ...", False)
                    End If

                    Try
                        'Penalties of Service Category
                        If My.Computer.FileSystem.FileExists(DATAPATH & "\SnSCatgr5.txt") = False Then
                            ' The two columns are added before the copy calls, so the copied data
                            ' has somewhere to go. An exception skips the marker and leaves the
                            ' block to be retried at the next start.
                            DBQuery(StructSM.con, "ALTER TABLE Pay ADD COLUMN [PENACCD] TEXT, [DEPTDESC] TEXT", False)
                            CopySTaxMastData("PAY", "")
                            CopyETaxMastData("HELPLIST", " Where HlpTy = 5002")
                            My.Computer.FileSystem.WriteAllText(DATAPATH & "\SnSCatgr5.txt", "Penalties of Service Category is Updated", False)
                        End If

                    Catch
                    End Try

                    ' Copies three tables through CopyDataMastData, then writes the marker. There
                    ' is no Try here, so an exception falls through to the outer handler.
                    If My.Computer.FileSystem.FileExists(DATAPATH & "\SDataUpdt.txt") = False Then
                        'Copy from OLD Master
                        CopyDataMastData("PAY", "")
                        CopyDataMastData("STAXRATE", "")
                        CopyDataMastData("CMAST", "")
                        My.Computer.FileSystem.WriteAllText(DATAPATH & "\SDataUpdt.txt", "Copy from OLD Master is Updated", False)
                    End If

                    If My.Computer.FileSystem.FileExists(DATAPATH & "\SnRate12.txt") = False Then
                        Dim mNextId As Integer
                        ' Closes the 20090224 period at 20120331 and adds the 20120401 period only
                        ' when it is missing. The total is 12 plus 2% of 12 (0.24) plus 1% of 12
                        ' (0.12), which gives 12.36.
                        DBQuery(StructSM.con, "UPDATE STAXRATE SET TODATE = '20120331' WHERE FROMDATE = '20090224'", True)
                        If GetValue(StructSM.con, "SELECT TABID FROM STAXRATE WHERE FROMDATE = '20120401'", True) = 0 Then
                            mNextId = GetNextId(StructSM.con, "STAXRATE", "")
                            DBQuery(StructSM.con, "INSERT INTO STAXRATE (TABID) VALUES (" & mNextId & ")", True)
                            DBQuery(StructSM.con, "UPDATE STAXRATE SET FROMDATE = '20120401', TODATE = '',[STRATE] = 12,[ECRATE] = 2,[SHERATE] = 1,[TOTEFFRATE] = 12.36, [RATETYPE] = " & ServRateMast.SERVTAXRATE & " WHERE TABID = " & mNextId, True)
                        End If
                        My.Computer.FileSystem.WriteAllText(DATAPATH & "\SnRate12.txt", "New Service Tax Rate record is Added", False)
                    End If

                    'Premises - Phone,Mobile,Email
                    If My.Computer.FileSystem.FileExists(DATAPATH & "\SnPrmDet.txt") = False Then
                        ' The only block whose marker depends on the result DBQuery returns. If
                        ' the ALTER reports failure, no marker is written and the change is
                        ' attempted again at every start.
                        If DBQuery(StructM.con, "ALTER TABLE [SAss] ADD [PPHONE] TEXT,[PMOBILE] TEXT,[PEMAIL] TEXT", False) Then
                            My.Computer.FileSystem.WriteAllText(DATAPATH & "\SnPrmDet.txt", "Premises - Phone,Mobile,Email is Added", False)
                        End If
                    End If

                    'New Password Setup
                    If My.Computer.FileSystem.FileExists(DATAPATH & "\SnServAss.txt") = False Then
                        ' Adds three text columns to SASS in the master database.
                        DBQuery(StructM.con, "ALTER TABLE SASS ADD COLUMN [RembrPass] TEXT, [UserName] TEXT, [passwd] TEXT", False)
                        My.Computer.FileSystem.WriteAllText(DATAPATH & "\SnServAss.txt", "New Password Setup is added", False)
                    End If

                    If My.Computer.FileSystem.FileExists(DATAPATH & "\SnSCatgr.txt") = False Then
                        ' Rows 123 and 124 are overwritten with fixed names, start dates, clause
                        ' text and account codes. ACCODE is cleared, while ACCODE1 to ACCODE3
                        ' receive the values shown.
                        DBQuery(StructSM.con, "UPDATE PAY SET NAME='RESTAURANT SERVICE',EFILETEXT='RESTAURANT SERVICE',FROMDATE='20110501',AMENT=70,CLAUSE65='(zzzzv)',ACCODE='',ACCODE1='00441067',ACCODE2='00441068',ACCODE3='00441069' WHERE TABID=123", True)
                        DBQuery(StructSM.con, "UPDATE PAY SET NAME='ACCOMMODATION SERVICE',EFILETEXT='ACCOMMODATION SERVICE',FROMDATE='20110501',CLAUSE65='(zzzzw)',ACCODE='',ACCODE1='00441070',ACCODE2='00441071',ACCODE3='00441072' WHERE TABID=124", True)
                        My.Computer.FileSystem.WriteAllText(DATAPATH & "\SnSCatgr.txt", "New Category of Services from 01/05/2011 is Added", False)
                    End If

                    If My.Computer.FileSystem.FileExists(DATAPATH & "\SnSCatgr3.txt") = False Then
                        ' Renames two PAY categories. The marker text repeats the one from the
                        ' previous block.
                        DBQuery(StructSM.con, "UPDATE PAY SET NAME='ARCHITECTS SERVICES',EFILETEXT='ARCHITECTS SERVICES' WHERE TABID=6", True)
                        DBQuery(StructSM.con, "UPDATE PAY SET NAME='AIR TRAVEL AGENCY',EFILETEXT='AIR TRAVEL  AGENCY' WHERE TABID=4", True)
                        My.Computer.FileSystem.WriteAllText(DATAPATH & "\SnSCatgr3.txt", "New Category of Services from 01/05/2011 is Added", False)
                    End If


                    If My.Computer.FileSystem.FileExists(DATAPATH & "\SnSCatgr6.txt") = False Then
                        ' The SERVCODE column must exist before the inserts and the per-row
                        ' updates below write to it.
                        DBQuery(StructSM.con, "ALTER TABLE [PAY] ADD [SERVCODE] TEXT(50)", False)
                        Try
                            ' Each insert runs only when COUNT(*) for that TABID is 0, so a rerun
                            ' never duplicates rows 125 to 127. An exception here is swallowed,
                            ' and the per-row updates still run.
                            If GetValue(StructSM.con, "SELECT COUNT(*) FROM PAY WHERE TABID=125", True) = 0 Then DBQuery(StructSM.con, "INSERT INTO PAY (TABID,SERVCODE,NAME,CLAUSE65,EFILETEXT,FROMDATE) VALUES (125,'5841986','INSURANCE AUXILIARY - LIFE INSURANCE','(zy)','INSURANCE AUXILIARY - LIFE INSURANCE','20010716')", False)
                            If GetValue(StructSM.con, "SELECT COUNT(*) FROM PAY WHERE TABID=126", True) = 0 Then DBQuery(StructSM.con, "INSERT INTO PAY (TABID,SERVCODE,NAME,CLAUSE65,EFILETEXT,FROMDATE) VALUES (126,'5841987','PORT SERVICES - OTHER PORTS','(zzl)','PORT SERVICES - OTHER PORTS','20010716')", False)
                            If GetValue(StructSM.con, "SELECT COUNT(*) FROM PAY WHERE TABID=127", True) = 0 Then DBQuery(StructSM.con, "INSERT INTO PAY (TABID,SERVCODE,NAME,CLAUSE65,EFILETEXT,FROMDATE) VALUES (127,'5841985','FOREIGN EXCHANGE BROKING','(zzk)','FOREIGN EXCHANGE BROKING','20030701')", False)

                            UpdtDBNullField(StructSM.con, "PAY")
                        Catch
                        End Try


                        ' SRNOTIF is cleared for TABIDs 14 and 10 before the service codes are
                        ' assigned.
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SRNOTIF]='' WHERE TABID = 14", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SRNOTIF]='' WHERE TABID = 10", False)

                        ' One UPDATE per TABID sets its service code as text. TABIDs 1 to 121 each
                        ' get a code, and 122 is not touched. An UPDATE for a row that does not
                        ' exist changes nothing.
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='388' WHERE TABID = 1", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='471' WHERE TABID = 2", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='473' WHERE TABID = 3", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='455' WHERE TABID = 4", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='446' WHERE TABID = 5", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='395' WHERE TABID = 6", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='487' WHERE TABID = 7", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='469' WHERE TABID = 8", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='476' WHERE TABID = 9", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='415' WHERE TABID = 10", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='430' WHERE TABID = 11", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='413' WHERE TABID = 12", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='445' WHERE TABID = 13", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='442' WHERE TABID = 14", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='475' WHERE TABID = 15", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='389' WHERE TABID = 16", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='431' WHERE TABID = 17", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='425' WHERE TABID = 18", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='387' WHERE TABID = 19", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='461' WHERE TABID = 20", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='390' WHERE TABID = 21", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='438' WHERE TABID = 22", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='346712' WHERE TABID = 23", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='397' WHERE TABID = 24", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='465' WHERE TABID = 25", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='453' WHERE TABID = 26", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='391' WHERE TABID = 27", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='474' WHERE TABID = 28", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='411' WHERE TABID = 29", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='346714' WHERE TABID = 30", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='495' WHERE TABID = 31", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='409' WHERE TABID = 32", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='392' WHERE TABID = 33", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='481' WHERE TABID = 34", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='400' WHERE TABID = 35", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='403' WHERE TABID = 36", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='488' WHERE TABID = 37", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='486' WHERE TABID = 38", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='459' WHERE TABID = 39", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='432' WHERE TABID = 40", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='346713' WHERE TABID = 41", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='441' WHERE TABID = 42", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='427' WHERE TABID = 43", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='422' WHERE TABID = 44", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='433' WHERE TABID = 45", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='449' WHERE TABID = 46", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='444' WHERE TABID = 47", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='346708' WHERE TABID = 48", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='404' WHERE TABID = 49", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='435' WHERE TABID = 50", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='429' WHERE TABID = 51", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='346709' WHERE TABID = 52", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='489' WHERE TABID = 53", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='414' WHERE TABID = 54", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='451' WHERE TABID = 55", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='385' WHERE TABID = 56", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='443' WHERE TABID = 57", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='479' WHERE TABID = 58", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='423' WHERE TABID = 59", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='497' WHERE TABID = 60", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='434' WHERE TABID = 61", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='464' WHERE TABID = 62", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='346710' WHERE TABID = 63", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='440' WHERE TABID = 64", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='386' WHERE TABID = 65", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='490' WHERE TABID = 66", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='393' WHERE TABID = 67", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='405' WHERE TABID = 68", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='401' WHERE TABID = 69", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='462' WHERE TABID = 70", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='483' WHERE TABID = 71", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='412' WHERE TABID = 72", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='448' WHERE TABID = 73", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='436' WHERE TABID = 74", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='463' WHERE TABID = 75", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='394' WHERE TABID = 76", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='437' WHERE TABID = 77", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='410' WHERE TABID = 78", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='416' WHERE TABID = 79", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='346715' WHERE TABID = 80", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='493' WHERE TABID = 81", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='346711' WHERE TABID = 82", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='477' WHERE TABID = 83", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='428' WHERE TABID = 84", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='398' WHERE TABID = 85", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='492' WHERE TABID = 86", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='470' WHERE TABID = 87", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='467' WHERE TABID = 88", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='484' WHERE TABID = 89", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE] = '424' WHERE TABID = 90", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='399' WHERE TABID = 91", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='417' WHERE TABID = 92", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='468' WHERE TABID = 93", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='478' WHERE TABID = 94", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='458' WHERE TABID = 95", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='419' WHERE TABID = 96", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='472' WHERE TABID = 97", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='406' WHERE TABID = 98", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='407' WHERE TABID = 99", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='491' WHERE TABID = 100", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='426' WHERE TABID = 101", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='494' WHERE TABID = 102", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='450' WHERE TABID = 103", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='460' WHERE TABID = 104", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='439' WHERE TABID = 105", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='578020' WHERE TABID = 106", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='482' WHERE TABID = 107", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='420' WHERE TABID = 108", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='408' WHERE TABID = 109", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='421' WHERE TABID = 110", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='396' WHERE TABID = 111", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='480' WHERE TABID = 112", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='447' WHERE TABID = 113", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='457' WHERE TABID = 114", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='456' WHERE TABID = 115", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='496' WHERE TABID = 116", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='454' WHERE TABID = 117", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='452' WHERE TABID = 118", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='402' WHERE TABID = 119", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='418' WHERE TABID = 120", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='485' WHERE TABID = 121", False)
                        ' After the 1 to 121 run, codes are set for 123 and 124, for the three
                        ' rows 2001 to 2003, and again for 125 to 127.
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE] = '1462427' WHERE TABID = 123", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='1462428' WHERE TABID = 124", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='396' WHERE TABID = 2001", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='396' WHERE TABID = 2002", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='465' WHERE TABID = 2003", False)
                        ' Setting 125 to 127 again means that rows which already existed before
                        ' the guarded inserts also carry their codes.
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='5841986' WHERE TABID = 125", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='5841987' WHERE TABID = 126", False)
                        DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='5841985' WHERE TABID = 127", False)

                        My.Computer.FileSystem.WriteAllText(DATAPATH & "\SnSCatgr6.txt", "Category Code of Services is Updated", False)
                    End If

                    Try
                        If My.Computer.FileSystem.FileExists(DATAPATH & "\nSCatgr2016.txt") = False Then
                            ' Adds two numeric columns to PAY. An exception skips the marker, so
                            ' the step is retried at the next start.
                            DBQuery(StructSM.con, "ALTER TABLE PAY ADD COLUMN [SBC] NUMBER, [KC] NUMBER", False)
                            My.Computer.FileSystem.WriteAllText(DATAPATH & "\nSCatgr2016.txt", "", False)
                        End If
                    Catch
                    End Try

                    Try
                        If My.Computer.FileSystem.FileExists(DATAPATH & "\nAbatRate16.txt") = False Then
                            ' Writes fixed AMENT values for six TABIDs. Rows 111 and 2001 share
                            ' one statement, both set to 70.
                            DBQuery(StructSM.con, "UPDATE PAY SET AMENT = 90 WHERE TABID = 124", True)
                            DBQuery(StructSM.con, "UPDATE PAY SET AMENT = 70 WHERE TABID = 111 OR TABID = 2001", True)
                            DBQuery(StructSM.con, "UPDATE PAY SET AMENT = 90 WHERE TABID = 2002", True)
                            DBQuery(StructSM.con, "UPDATE PAY SET AMENT = 40 WHERE TABID = 89", True)
                            DBQuery(StructSM.con, "UPDATE PAY SET AMENT = 70 WHERE TABID = 115", True)
                            My.Computer.FileSystem.WriteAllText(DATAPATH & "\nAbatRate16.txt", "", False)
                        End If
                    Catch
                    End Try

                    If My.Computer.FileSystem.FileExists(DATAPATH & "\nSNotif_15.txt") = False Then
                        ' A second, short-lived connection to the template STAXMAST.mdb in the
                        ' support folder, opened with the same password. It is used as the source
                        ' for the notification sync.
                        Dim mNewCon As New myDatabase, mNextId As Integer = 0
                        Try
                            mNewCon.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & eSUPPORTPATH & "\STAXMAST.mdb;Jet OLEDB:Database Password=" & STaxPswd & ";")
                            ' The template reader stays open for the whole loop, while the lookups
                            ' and writes go through StructSM, which is a separate connection.
                            mNewCon.cmd = New OleDb.OleDbCommand("SELECT * FROM NOTIF WHERE FLAG = 1", mNewCon.con)
                            mNewCon.dr = mNewCon.cmd.ExecuteReader
                            While mNewCon.dr.Read
                                ' A local row matches a template row on NOTNO and NTYPE among FLAG
                                ' 1 rows. NOTNO is quoted with its quotes doubled, while NTYPE
                                ' goes in unquoted as a number.
                                StructSM.cmd = New OleDb.OleDbCommand("SELECT * FROM NOTIF WHERE FLAG = 1 AND NOTNO = '" & mNewCon.dr("NOTNO").ToString.Replace("'", "''") & "' AND NTYPE = " & mNewCon.dr("NTYPE").ToString, StructSM.con)
                                StructSM.dr = StructSM.cmd.ExecuteReader
                                ' Read is called once, and HasRows then decides the case: no match
                                ' inserts a new FLAG 1 row with the next TABID, and a match reuses
                                ' the TABID of the first matching row.
                                StructSM.dr.Read()
                                If Not StructSM.dr.HasRows Then
                                    mNextId = GetNextId(StructSM.con, "NOTIF", "")
                                    DBQuery(StructSM.con, "INSERT INTO NOTIF (TABID,FLAG) VALUES (" & mNextId & ",1)", True)
                                Else
                                    mNextId = StructSM.dr("TABID")
                                End If
                                ' The lookup command and reader are released before the UPDATE
                                ' runs on the same connection.
                                DisposeCmd(StructSM.cmd, StructSM.dr, Nothing)
                                ' Overwrites seven fields of the matched or new row with the
                                ' template values, so a rerun converges to the template. Each text
                                ' value has its quotes doubled, and NTYPE stays numeric.
                                DBQuery(StructSM.con, "UPDATE NOTIF SET SCATID = '" & mNewCon.dr("SCATID").ToString.Replace("'", "''") & "',SCATNM='" & mNewCon.dr("SCATNM").ToString.Replace("'", "''") & "',NTYPE = " & mNewCon.dr("NTYPE").ToString & ",NOTNO = '" & mNewCon.dr("NOTNO").ToString.Replace("'", "''") & "',NOTSRNO = '" & mNewCon.dr("NOTSRNO").ToString.Replace("'", "''") & "',FYEAR = '" & mNewCon.dr("FYEAR").ToString.Replace("'", "''") & "',DISPFLG = '" & mNewCon.dr("DISPFLG").ToString.Replace("'", "''") & "' WHERE TABID = " & mNextId, True)
                            End While
                        Catch
                        Finally
                            Try
                                ' Runs whether or not the loop succeeded, so the template database
                                ' is always closed. A failure while closing is ignored.
                                mNewCon.CloseConnection(mNewCon)
                            Catch
                            End Try
                        End Try
                        ' Written after the Try, so the marker is set even when the loop stopped
                        ' part way through. The sync is then not repeated at later starts.
                        My.Computer.FileSystem.WriteAllText(DATAPATH & "\nSNotif_15.txt", "NEW NOTIFICATION SR.NO UPDATED SUCCESSFULLY ...", False)
                    End If

                    If My.Computer.FileSystem.FileExists(DATAPATH & "\SnSNotif20163.txt") = False Then
                        ' Removes rows whose FYEAR is '2016' before CopySTaxMastData runs on the
                        ' same table.
                        DBQuery(StructSM.con, "DELETE * FROM NOTIF WHERE FYEAR = '2016'", False)

                        CopySTaxMastData("NOTIF", "")
                        My.Computer.FileSystem.WriteAllText(DATAPATH & "\SnSNotif20163.txt", "NTYPE = 1 (EXEMPTED) AND NTYPE = 2 (ABATMENT) UPDATED SUCCESSFULLY ...", False)
                    End If

                    ' Opens the year database. It must come before the YSETUP change below, which
                    ' uses StructY.con.
                    OpnYearCon()

                    ' This marker sits in YEARPATH, not in DATAPATH, so the column is added once
                    ' for each financial-year folder.
                    If My.Computer.FileSystem.FileExists(YEARPATH & "\SnSCatgr2.txt") = False Then
                        DBQuery(StructY.con, "ALTER TABLE YSETUP ADD RNDOFF NUMBER DEFAULT 0", False)
                        My.Computer.FileSystem.WriteAllText(YEARPATH & "\SnSCatgr2.txt", "New Field Add in Setup - Rndoff", False)

                    End If

                    If My.Computer.FileSystem.FileExists(DATAPATH & "\nRate16_4.txt") = False Then
                        ' Works only on rows of the interest rate type, so the service-tax rate
                        ' periods are left alone. The 20141001 period is closed at 20160513, and a
                        ' 20160514 row is added only if it is missing.
                        DBQuery(StructSM.con, "UPDATE STAXRATE SET TODATE = '20160513' WHERE FROMDATE = '20141001' AND RATETYPE = " & ServRateMast.INTERESTRATE, True)
                        If GetValue(StructSM.con, "SELECT TABID FROM STAXRATE WHERE FROMDATE = '20160514' AND RATETYPE = " & ServRateMast.INTERESTRATE, True) = 0 Then
                            Dim mNextId As Integer = GetNextId(StructSM.con, "STAXRATE", "")
                            DBQuery(StructSM.con, "INSERT INTO STAXRATE (TABID,RATETYPE) VALUES (" & mNextId & "," & ServRateMast.INTERESTRATE & ")", True)
                            ' The insert sets RATETYPE directly, unlike the service-tax inserts
                            ' above, which set it in the UPDATE. The row stores 15, 24 and 12 in
                            ' the three rate columns and 0 as the total.
                            DBQuery(StructSM.con, "UPDATE STAXRATE SET FROMDATE = '20160514', TODATE = '',[STRATE] = 15,[ECRATE] = 24,[SHERATE] = 12,[TOTEFFRATE] = 0 WHERE TABID = " & mNextId, True)
                        End If
                        UpdtDBNullField(StructSM.con, "STAXRATE")
                        My.Computer.FileSystem.WriteAllText(DATAPATH & "\nRate16_4.txt", "New Service Tax Rate record FIELDS Added", False)
                    End If

                    If My.Computer.FileSystem.FileExists(DATAPATH & "\nRate15.txt") = False Then
                        ' Copies STAXRATE and CMAST from the service-tax master, then adds two
                        ' text(50) columns to SASS on the master connection.
                        CopySTaxMastData("STAXRATE", "")
                        CopySTaxMastData("CMAST", "")
                        DBQuery(StructM.con, "ALTER TABLE SASS ADD COLUMN OLCODE TEXT(50), NLCODE TEXT(50)", False)
                        My.Computer.FileSystem.WriteAllText(DATAPATH & "\nRate15.txt", "New Service Tax Rate record is Added", False)
                    End If

                    ' Called only after every migration has run, still inside the outer Try, so a
                    ' failure here also ends the process through the handler below.
                    SetDefDosPrintSetup()

                    SetFldrFile()

                Catch
                    ' The handler for any uncaught failure after MASTERS.mdb opened. It closes the
                    ' master connection, shows the installation-not-found message and terminates
                    ' the process.
                    StructM.CloseConnection(StructM)
                    MsgBox("MAST/ERR/010  FENRAVO Installation not found !" & vbCrLf & "Please Check Location !", vbInformation, "FenraVo Open Error")
                    End
                End Try
            Else
                ' Reached when SoftPath.Tax exists but DATAPATH has no MASTERS.mdb. The message is
                ' shown and the process ends.
                MsgBox("MAST/ERR/020  EASYOFFICE Installation not found !" & vbCrLf & vbCrLf & "Please Check Path !", vbInformation, "EasyOffice Path")
                End
            End If
        Else
            ' Reached when SoftPath.Tax is missing from the program folder. The message is shown
            ' and the process ends.
            MsgBox("FILEERR/015/File Missing Error !", vbCritical, "FILE MISSING")
            End
        End If
    End Sub

End Module
