' Prepares the folders and Jet databases for a financial year and an assessee, and keeps their
' schemas current. OpnYearCon sets YEARPATH and opens the year database, then copies assessee
' details from the master connection (StructM) into that year's PSET table. OpnAssCon builds
' ASSPATH from YEARPATH, so it must run after OpnYearCon. It opens the assessee's SERVTAX.mdb and
' applies one-time column additions, each guarded by a marker text file in the assessee folder.
' SetSTaxMastData does the same kind of one-time refresh for the shared master data under
' DATAPATH.
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel
Imports System.Net.Mail
Imports System.Drawing
Imports System.IO
Imports System.Threading
Imports myNT
Partial Module Tool

#Region "Folder Opening Section Start"


#End Region

#Region "Tool Folder Open Section Start "
    Public Sub SetFldrFile()
        ' The existence test is on USERFILESPATH, which OpnAssCon assigns, but the folder created
        ' is USERFILE under LanFilePath.
        If My.Computer.FileSystem.DirectoryExists(USERFILESPATH) = False Then My.Computer.FileSystem.CreateDirectory(LanFilePath & "\USERFILE")
    End Sub
#End Region

#Region "Open Year Section Start"
    Public Sub OpnYearCon()
        ' The year folder is named by the financial year; for example, FinYear 2013 gives
        ' DATAPATH\2013. It is created on first use so the year database has somewhere to live.
        YEARPATH = DATAPATH & "\" & FinYear
        If My.Computer.FileSystem.DirectoryExists(YEARPATH) = False Then My.Computer.FileSystem.CreateDirectory(YEARPATH)
        ' Picks the ST3 schema by year: 2012 or later gives ACES_ST3V2.xsd, and 2011 gives
        ' ACES_ST3.xsd.
        XSDLocation = eSUPPORTPATH & "\" & "ST3Schema\ACES_ST3" & IIf(FinYear >= 2012, "V2", "") & ".xsd"
        ' CheckDatabase runs before the connection is opened on STAXYEAR.mdb in the year folder.
        CheckDatabase(3)
        StructY.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & YEARPATH & "\STAXYEAR.mdb;Persist Security Info=False")
        ' Comes after OpenConnection because RefreshRetDetails writes through StructY.con. Passing
        ' AssId limits the sync to the current assessee's row.
        RefreshRetDetails(AssId)
        GetDueDtArr()
    End Sub
#End Region

#Region "Assessee Refresh Section Start"
    ''' <summary>
    ''' With the default AssTabId of 0, every SASS row is synced into the year's PSET table; a
    ''' positive value syncs only that TABID.
    ''' </summary>
    Public Sub RefreshRetDetails(Optional AssTabId As Double = 0)
        Dim DR As Object
        Try
            If AssTabId > 0 Then StructM.cmd = New OleDbCommand("SELECT * FROM SASS WHERE TABID = " & AssTabId, StructM.con) Else StructM.cmd = New OleDbCommand("SELECT * FROM SASS", StructM.con)
            StructM.dr = StructM.cmd.ExecuteReader
            While StructM.dr.Read
                Try
                    ' Re-reads the name, file number, category and return type of the current
                    ' TABID as one row. DR is then indexed 0 to 3 in that column order.
                    DR = GetValue(StructM.con, "SELECT NAME,FILENO,CATEGORY,RETURN FROM SASS WHERE TABID = " & StructM.dr("TABID"), True)
                    ' Inserts a bare PSET row when none exists, so the UPDATE below always has a
                    ' row to change.
                    If Val(GetValue(StructY.con, "SELECT COUNT(*) FROM PSET WHERE TABID = " & StructM.dr("TABID"), True)) = 0 Then
                        DBQuery(StructY.con, "INSERT INTO PSET (TABID) VALUES (" & StructM.dr("TABID") & ")", True)
                    End If
                    ' Single quotes in the name and file number are doubled to keep the SQL
                    ' literal intact. CHLTYPE takes the combo item at RETURN minus 1, so RETURN 1
                    ' maps to the first item. A RETURN of 0 or beyond the list raises an error,
                    ' and that row is skipped.
                    DBQuery(StructY.con, "UPDATE PSET SET [ASSNAME] = '" & Replace(DR(0) & "", "'", "''") & "',FILENO = '" & Replace(DR(1) & "", "'", "''") & "',[ASSSTATUS] = '" & GetStStr(DR(2), True) & "',[CHLTYPE] = '" & CompMast.CmbChlType.Items(DR(3) - 1) & "' WHERE TABID = " & StructM.dr("TABID"), True)
                Catch
                End Try
            End While
            StructM.cmd.Dispose()
            StructM.dr.Close()
        Catch : End Try
        ' Runs whether or not the sync above succeeded, so PSET is passed to UpdtDBNullField on
        ' every refresh.
        UpdtDBNullField(StructY.con, "PSET")
    End Sub
#End Region

#Region "Open Assessee Section Start"

    Public Sub OpnAssCon()
        ' Depends on YEARPATH from OpnYearCon; each assessee has its own folder under the year,
        ' named by AssId.
        ASSPATH = YEARPATH & "\" & AssId
        CheckDatabase(4)
        STaxAConstr = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & ASSPATH & "\SERVTAX.mdb"
        StructAss.OpenConnection(STaxAConstr)
        InsertETaxToSTax()
        GetAssMastVal()
        ASSREPPATH = ASSPATH & "\STxRep"
        ' USERFILESPATH is set only here, so SetFldrFile sees this value only after an assessee
        ' has been opened.
        USERFILESPATH = EXEPATH & "\USERFILE"
        If My.Computer.FileSystem.DirectoryExists(ASSREPPATH) = False Then My.Computer.FileSystem.CreateDirectory(ASSREPPATH)
        FrmMain.ShowAssInfo()
        ' Each guarded block follows the same pattern. If the marker file is missing, the ALTERs
        ' run and the marker is written, so the block never repeats for this assessee folder.
        ' Deleting a marker makes its block run again.
        If My.Computer.FileSystem.FileExists(ASSPATH & "\Updt13_S13.txt") = False Then
            ' The DBQuery result is ignored, so the marker is written whether or not the ALTER
            ' succeeds.
            DBQuery(StructAss.con, "ALTER TABLE OPUTDET ADD COLUMN [CURRADV] DOUBLE", False)
            My.Computer.FileSystem.WriteAllText(ASSPATH & "\Updt13_S13.txt", "CURRADV FIELDS Added", False)
        End If

        If My.Computer.FileSystem.FileExists(ASSPATH & "\UpdtSRET.txt") = False Then
            DBQuery(StructAss.con, "ALTER TABLE SRET ADD COLUMN [OPT9] DOUBLE,[P9] TEXT(5),[OPT10] DOUBLE , [P10] TEXT(5),NT9 TEXT,NT10 TEXT", False)
            My.Computer.FileSystem.WriteAllText(ASSPATH & "\UpdtSRET.txt", "SRET FIELDS Added", False)
        End If

        If My.Computer.FileSystem.FileExists(ASSPATH & "\SIntEcs.txt") = False Then
            ' Here the marker is written only when DBQuery returns True, so a failed ALTER is
            ' tried again on the next open.
            Dim bol As Boolean = DBQuery(StructAss.con, "ALTER TABLE [CHAL] ADD [INTPAIDEC] DOUBLE,[INTPAIDSHE] DOUBLE", False)
            If bol Then My.Computer.FileSystem.WriteAllText(ASSPATH & "\SIntEcs.txt", "Interest Ecess, Interest SHE is Added", False)
        End If

        If My.Computer.FileSystem.FileExists(ASSPATH & "\Updt13_S12.txt") = False Then
            DBQuery(StructAss.con, "ALTER TABLE IPUT ADD COLUMN [ISERVNAME] TEXT(100)", False)
            My.Computer.FileSystem.WriteAllText(ASSPATH & "\Updt13_S12.txt", "ISERVNAME is Added", False)
        End If

        If My.Computer.FileSystem.FileExists(ASSPATH & "\Updt13_S11.txt") = False Then
            ' After adding the columns, the new OSET and IDIST columns are passed to
            ' UpdtDBNullField before the marker is written.
            DBQuery(StructAss.con, "ALTER TABLE [OSET] ADD [DSHECess1] DOUBLE,[DSHECess2] DOUBLE", False)
            DBQuery(StructAss.con, "ALTER TABLE [IDIST] ADD [SHECessCr] DOUBLE,[NSHE] DOUBLE", False)
            UpdtDBNullField(StructAss.con, "OSET")
            UpdtDBNullField(StructAss.con, "IDIST")
            My.Computer.FileSystem.WriteAllText(ASSPATH & "\Updt13_S11.txt", "SHE is Added", False)
        End If

        If My.Computer.FileSystem.FileExists(ASSPATH & "\Updt13_S10.txt") = False Then
            Dim bol As Boolean = DBQuery(StructAss.con, "ALTER TABLE [CHAL] ADD [CSRNO] TEXT,[BSRCODE] TEXT", False)
            If bol Then My.Computer.FileSystem.WriteAllText(ASSPATH & "\Updt13_S10.txt", "Challan Sr.No, BSR Code is Added", False)
        End If

        ' These ALTERs have no marker and run on every open. Once the columns exist, Jet rejects
        ' adding them again, and the result is ignored.
        DBQuery(StructAss.con, "ALTER TABLE IPUT ADD COLUMN [TAXES] DOUBLE, [IVALI]  DOUBLE", False)

        DBQuery(StructAss.con, "ALTER TABLE OPUT ADD COLUMN [TAXES] DOUBLE, [RSPCI] DOUBLE,[RASPCI] DOUBLE,[RBSPCI] DOUBLE,[RE1SPCI] DOUBLE,[RE2SPCI] DOUBLE,[RE3SPCI] DOUBLE, [RVALI] DOUBLE,[RAVALI] DOUBLE,[RBVALI] DOUBLE,[RE1VALI] DOUBLE,[RE2VALI] DOUBLE,[RE3VALI] DOUBLE, [RVAL1I] DOUBLE,[RAVAL1I] DOUBLE,[RBVAL1I] DOUBLE,[RE1VAL1I] DOUBLE,[RE2VAL1I] DOUBLE,[RE3VAL1I] DOUBLE, [RVAL2I] DOUBLE,[RAVAL2I] DOUBLE,[RBVAL2I] DOUBLE,[RE1VAL2I] DOUBLE,[RE2VAL2I] DOUBLE,[RE3VAL2I] DOUBLE, [RVAL3I] DOUBLE,[RAVAL3I] DOUBLE,[RBVAL3I] DOUBLE,[RE1VAL3I] DOUBLE,[RE2VAL3I] DOUBLE,[RE3VAL3I] DOUBLE, [RVAL4I] DOUBLE,[RAVAL4I] DOUBLE,[RBVAL4I] DOUBLE,[RE1VAL4I] DOUBLE,[RE2VAL4I] DOUBLE,[RE3VAL4I] DOUBLE, [RVAL5I] DOUBLE,[RAVAL5I] DOUBLE,[RBVAL5I] DOUBLE,[RE1VAL5I] DOUBLE,[RE2VAL5I] DOUBLE,[RE3VAL5I] DOUBLE, [RVAL6I] DOUBLE,[RAVAL6I] DOUBLE,[RBVAL6I] DOUBLE,[RE1VAL6I] DOUBLE,[RE2VAL6I] DOUBLE,[RE3VAL6I] DOUBLE, [RVAL7I] DOUBLE,[RAVAL7I] DOUBLE,[RBVAL7I] DOUBLE,[RE1VAL7I] DOUBLE,[RE2VAL7I] DOUBLE,[RE3VAL7I] DOUBLE, [RVAL8I] DOUBLE,[RAVAL8I] DOUBLE,[RBVAL8I] DOUBLE,[RE1VAL8I] DOUBLE,[RE2VAL8I] DOUBLE,[RE3VAL8I] DOUBLE", False)
        ' Alters the year database's YSETUP table, not the assessee database, and is also repeated
        ' on every open.
        DBQuery(StructY.con, "ALTER TABLE YSETUP ADD COLUMN OPTAXES DOUBLE, CVTAXES DOUBLE", False)

        ' IsLLP is True only when the master ASSESSEE row's LLP field reads exactly "Y"; any other
        ' value gives False.
        IsLLP = IIf(GetValue(StructM.con, "SELECT LLP FROM ASSESSEE WHERE TABID = " & AssId, False).ToString = "Y", True, False)

        If My.Computer.FileSystem.FileExists(ASSPATH & "\SUpdtSTax.txt") = False Then
            DBQuery(StructAss.con, "ALTER TABLE DOCS ADD COLUMN [AMOUNT] DOUBLE", False)
            DBQuery(StructAss.con, "ALTER TABLE SRET ADD COLUMN [E6] TEXT(5)", False)
            DBQuery(StructAss.con, "ALTER TABLE SRET ADD COLUMN [INTRDEP] DOUBLE,[LATEFILE] DOUBLE,[RETAUTH] DOUBLE", False)
            DBQuery(StructAss.con, "ALTER TABLE CHAL ADD COLUMN [ST63C] DOUBLE,[EDU63C] DOUBLE,[SHE63C] DOUBLE,[STBYBOOK] DOUBLE,[EDUBYBOOK] DOUBLE,[SHEBYBOOK] DOUBLE,[LATEFEE] DOUBLE,[OTHDESC] TEXT", False)
            DBQuery(StructAss.con, "ALTER TABLE CRED ADD COLUMN [OTHDESC] TEXT,[STOTH] DOUBLE,[EDUOTH] DOUBLE,[SHEOTH] DOUBLE", False)
            DBQuery(StructAss.con, "ALTER TABLE OPUT ADD COLUMN [LSTAX1] DOUBLE,[LSTAX2] DOUBLE,[LSTAXRAT1] DOUBLE,[LSTAXRAT2] DOUBLE,[OTHDESC] TEXT,[RDCESS] DOUBLE,[PAODATE] TEXT(15),[NSRNO1] TEXT(50),[NSRNO2] TEXT(50),[NSRNO3] TEXT(50),[ABATNTNO] TEXT(50), [RULE61SPC] DOUBLE,[WOBILLSPC] DOUBLE,[PARTREVSSPC] DOUBLE,[OTHDEDSPC] DOUBLE, [RULE61SPCI] DOUBLE,[WOBILLSPCI] DOUBLE,[PARTREVSSPCI] DOUBLE,[OTHDEDSPCI] DOUBLE, [RULE61VAL] DOUBLE, [WOBILLVAL] DOUBLE,[PARTREVSVAL] DOUBLE,[OTHDEDVAL] DOUBLE, [RULE61VALI] DOUBLE, [WOBILLVALI] DOUBLE,[PARTREVSVALI] DOUBLE,[OTHDEDVALI] DOUBLE, [RULE61VAL1] DOUBLE, [WOBILLVAL1] DOUBLE,[PARTREVSVAL1] DOUBLE,[OTHDEDVAL1] DOUBLE, [RULE61VAL1I] DOUBLE, [WOBILLVAL1I] DOUBLE,[PARTREVSVAL1I] DOUBLE,[OTHDEDVAL1I] DOUBLE, [RULE61VAL2] DOUBLE, [WOBILLVAL2] DOUBLE,[PARTREVSVAL2] DOUBLE,[OTHDEDVAL2] DOUBLE, [RULE61VAL2I] DOUBLE, [WOBILLVAL2I] DOUBLE,[PARTREVSVAL2I] DOUBLE,[OTHDEDVAL2I] DOUBLE, [RULE61VAL3] DOUBLE, [WOBILLVAL3] DOUBLE,[PARTREVSVAL3] DOUBLE,[OTHDEDVAL3] DOUBLE, [RULE61VAL3I] DOUBLE, [WOBILLVAL3I] DOUBLE,[PARTREVSVAL3I] DOUBLE,[OTHDEDVAL3I] DOUBLE, [RULE61VAL4] DOUBLE, [WOBILLVAL4] DOUBLE,[PARTREVSVAL4] DOUBLE,[OTHDEDVAL4] DOUBLE, [RULE61VAL4I] DOUBLE, [WOBILLVAL4I] DOUBLE,[PARTREVSVAL4I] DOUBLE,[OTHDEDVAL4I] DOUBLE, [RULE61VAL5] DOUBLE, [WOBILLVAL5] DOUBLE,[PARTREVSVAL5] DOUBLE,[OTHDEDVAL5] DOUBLE, [RULE61VAL5I] DOUBLE, [WOBILLVAL5I] DOUBLE,[PARTREVSVAL5I] DOUBLE,[OTHDEDVAL5I] DOUBLE, [RULE61VAL6] DOUBLE, [WOBILLVAL6] DOUBLE,[PARTREVSVAL6] DOUBLE,[OTHDEDVAL6] DOUBLE, [RULE61VAL6I] DOUBLE, [WOBILLVAL6I] DOUBLE,[PARTREVSVAL6I] DOUBLE,[OTHDEDVAL6I] DOUBLE", False)

            ' This update goes to the master connection StructSM, not the assessee database. It
            ' therefore repeats for every assessee folder that lacks the SUpdtSTax marker.
            DBQuery(StructSM.con, "UPDATE [PAY] SET [SERVCODE]='500' WHERE TABID = 2003", False)
            My.Computer.FileSystem.WriteAllText(ASSPATH & "\SUpdtSTax.txt", "", False)
        End If

        If My.Computer.FileSystem.FileExists(ASSPATH & "\Updt15_S01.txt") = False Then
            DBQuery(StructAss.con, "ALTER TABLE CHAL ADD COLUMN LTUST DOUBLE,LTUEC DOUBLE,LTUSHE DOUBLE, INCGST DOUBLE,INCGEC DOUBLE,INCGSHE DOUBLE,OTHPAIDST DOUBLE, OTHPAIDEC DOUBLE,OTHPAIDSHE DOUBLE,DUTYAMT DOUBLE", False)
            UpdtDBNullField(StructAss.con, "CHAL")
            My.Computer.FileSystem.WriteAllText(ASSPATH & "\Updt15_S01.txt", "CHALLAN FIELDS Added", False)
        End If

        If My.Computer.FileSystem.FileExists(ASSPATH & "\Updt15_S02.txt") = False Then
            ' Relies on OTHPAIDST from the Updt15_S01 block, which is why that block comes first.
            ' It zeroes OTHPAIDST wherever it equals OTHPAID.
            DBQuery(StructAss.con, "UPDATE CHAL SET OTHPAIDST=0 WHERE OTHPAIDST=OTHPAID", False)
            My.Computer.FileSystem.WriteAllText(ASSPATH & "\Updt15_S02.txt", "CHALLAN FIELDS Added", False)
        End If

        If My.Computer.FileSystem.FileExists(ASSPATH & "\Updt15_S03.txt") = False Then
            DBQuery(StructAss.con, "ALTER TABLE CHAL ADD COLUMN TAXCREDEC DOUBLE,TAXCREDSC DOUBLE,R63STCR DOUBLE, OCRDESC TEXT", False)
            UpdtDBNullField(StructAss.con, "CHAL")
            My.Computer.FileSystem.WriteAllText(ASSPATH & "\Updt15_S03.txt", "CHALLAN FIELDS Added", False)
        End If

        If My.Computer.FileSystem.FileExists(ASSPATH & "\Updt15_S04.txt") = False Then
            DBQuery(StructAss.con, "ALTER TABLE OPUT ADD COLUMN CESS DOUBLE", False)
            DBQuery(StructAss.con, "ALTER TABLE OPUTDET ADD COLUMN CCessR DOUBLE,CNCess DOUBLE", False)
            DBQuery(StructAss.con, "ALTER TABLE RULE6CHL ADD COLUMN CCessR DOUBLE,CNCess DOUBLE", False)
            DBQuery(StructAss.con, "ALTER TABLE CHAL ADD COLUMN CCPAID DOUBLE,CCADVTAX DOUBLE,CC63 DOUBLE,CC63A DOUBLE,CCBYBOOK DOUBLE,INTPAIDCC DOUBLE", False)
            My.Computer.FileSystem.WriteAllText(ASSPATH & "\Updt15_S04.txt", "CHALLAN FIELDS Added", False)
        End If

        If My.Computer.FileSystem.FileExists(ASSPATH & "\Updt15_S05.txt") = False Then
            DBQuery(StructAss.con, "ALTER TABLE CHAL ADD COLUMN CCPENALTY DOUBLE", False)
            ' New Jet columns start as NULL, so existing challans are set to 0 here.
            DBQuery(StructAss.con, "UPDATE CHAL SET CCPENALTY=0 WHERE ISNULL(CCPENALTY)", False)
            My.Computer.FileSystem.WriteAllText(ASSPATH & "\Updt15_S05.txt", "CHALLAN FIELDS Added", False)
        End If

        If My.Computer.FileSystem.FileExists(ASSPATH & "\Updt15_S06.txt") = False Then
            ' NULL CCPAID values are zeroed first because a NULL operand makes the whole Jet sum
            ' NULL. For example, TAXPAID 1000, CESSPAID 20, HSE 10 and CCPAID 0 give STPAID 1030.
            DBQuery(StructAss.con, "UPDATE CHAL SET CCPAID=0 WHERE ISNULL(CCPAID)", False)
            DBQuery(StructAss.con, "UPDATE CHAL SET STPAID = TAXPAID + CESSPAID + HSE + CCPAID", False)
            My.Computer.FileSystem.WriteAllText(ASSPATH & "\Updt15_S06.txt", "CHALLAN FIELDS Added", False)
        End If

        If My.Computer.FileSystem.FileExists(ASSPATH & "\Updt15_S07.txt") = False Then
            DBQuery(StructAss.con, "ALTER TABLE OPUT ADD COLUMN KCCESS DOUBLE, REVOPT INTEGER, REVDED DOUBLE", False)
            DBQuery(StructAss.con, "ALTER TABLE OPUTDET ADD COLUMN KCCRATE DOUBLE, KCCVAL DOUBLE", False)
            DBQuery(StructAss.con, "ALTER TABLE CRED ADD COLUMN KCCINPUT DOUBLE,KCCCGOOD DOUBLE,KCCISERV DOUBLE,KCCIDIST DOUBLE,KCCLTU DOUBLE,KCCOTH DOUBLE,KCCTOT DOUBLE", False)
            DBQuery(StructAss.con, "ALTER TABLE CHAL ADD COLUMN KCCPAID DOUBLE,KCCCRED DOUBLE,KCCADVTAX DOUBLE,KCC63 DOUBLE,KCC63A DOUBLE,KCCBYBOOK DOUBLE,KCCINTPAID DOUBLE,KCCPENALTY DOUBLE", False)
            DBQuery(StructAss.con, "ALTER TABLE RULE6CHL ADD COLUMN KCCRATE DOUBLE, KCCVAL DOUBLE", False)
            DBQuery(StructAss.con, "ALTER TABLE IPUT ADD COLUMN KCCRATE DOUBLE, KCCVAL DOUBLE", False)
            ' Each table that just received columns is passed to UpdtDBNullField before the marker
            ' is written.
            UpdtDBNullField(StructAss.con, "OPUT")
            UpdtDBNullField(StructAss.con, "OPUTDET")
            UpdtDBNullField(StructAss.con, "CRED")
            UpdtDBNullField(StructAss.con, "CHAL")
            UpdtDBNullField(StructAss.con, "RULE6CHL")
            UpdtDBNullField(StructAss.con, "IPUT")
            My.Computer.FileSystem.WriteAllText(ASSPATH & "\Updt15_S07.txt", "", False)
        End If

        If My.Computer.FileSystem.FileExists(ASSPATH & "\Updt15_S08.txt") = False Then
            DBQuery(StructAss.con, "ALTER TABLE OSET ADD COLUMN KCC1 NUMBER,KCC2 NUMBER,DKCC1 NUMBER,DKCC2 NUMBER", False)
            DBQuery(StructAss.con, "ALTER TABLE IDIST ADD COLUMN KCCCRED NUMBER,KCCDIST NUMBER", False)
            My.Computer.FileSystem.WriteAllText(ASSPATH & "\Updt15_S08.txt", "", False)
        End If

        If My.Computer.FileSystem.FileExists(ASSPATH & "\Updt15_S09.txt") = False Then
            DBQuery(StructAss.con, "ALTER TABLE IPUT ADD COLUMN SBCRATE DOUBLE, SBCVAL DOUBLE", False)
            UpdtDBNullField(StructAss.con, "IPUT")
            My.Computer.FileSystem.WriteAllText(ASSPATH & "\Updt15_S09.txt", "CHALLAN FIELDS Added", False)
        End If

    End Sub

#End Region

#Region "Service Tax Master Data Section Start"
    Public Sub SetSTaxMastData()

        ' The marker sits in DATAPATH, so this copy runs once for the whole data folder rather
        ' than once per assessee.
        If My.Computer.FileSystem.FileExists(DATAPATH & "\SMastUpdt5.Txt") = False Then
            ' Pauses the calling thread for two seconds before the master tables are copied.
            Thread.Sleep(2000)
            CopySTaxMastData("PAY", "")
            CopySTaxMastData("STAXRATE", "")
            CopySTaxMastData("CMAST", "")
            My.Computer.FileSystem.WriteAllText(DATAPATH & "\SMastUpdt5.Txt", "Service Tax Master Update Successfully !", False)
        End If

        ' These three updates run on every call. After the first run no row matches 'SD 0n', so
        ' repeats change nothing.
        DBQuery(StructSM.con, "UPDATE CMAST SET CODE ='SD01' WHERE CODE = 'SD 01'", False)
        DBQuery(StructSM.con, "UPDATE CMAST SET CODE ='SD02' WHERE CODE = 'SD 02'", False)
        DBQuery(StructSM.con, "UPDATE CMAST SET CODE ='SD03' WHERE CODE = 'SD 03'", False)
    End Sub
#End Region


End Module
