' Jet stand-in (stubs/OleDb): the Jet dialect the program's SQL uses, run through Tool.DBQuery/GetValue, and the error
' number CreateDB reads for a missing table. OleDb types are not named here, as FenraVo's and System.Data's would clash.
Public Class OleDbTests

    Private Shared Function Blank() As Tool.myDatabase
        Dim d As String = Path.Combine(Path.GetTempPath(), "oledb-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(d)
        ' An empty file is written as blank.mdb and is opened as BLANK.MDB through a path with
        ' backslashes.
        File.WriteAllBytes(Path.Combine(d, "blank.mdb"), New Byte() {})
        Dim T As New Tool.myDatabase
        T.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & d.Replace("/", "\") & "\BLANK.MDB;Jet OLEDB:Database Password=x;")
        Return T
    End Function

    <Fact> Sub JetDialectOfTheProgramsSqlRuns()
        Dim c = Blank().con
        Assert.True(Tool.DBQuery(c, "CREATE TABLE CHAL ([TABID] NUMBER  PRIMARY KEY,[CHALNO] TEXT (50) ,[BSRCODE] TEXT () ,[FLAG] YESNO,[DT] DATETIME );", False))
        ' On an empty table, GetValue is expected to give "0".
        Assert.Equal("0", Tool.GetValue(c, "SELECT TABID FROM CHAL", False))
        Assert.True(Tool.DBQuery(c, "ALTER TABLE [CHAL] ADD [CSRNO] TEXT,[CCPENALTY] DOUBLE", False))
        ' This fails because CSRNO already exists, and FYEAR is not added either, since the next
        ' ALTER adds it again and succeeds.
        Assert.False(Tool.DBQuery(c, "ALTER TABLE CHAL ADD COLUMN [FYEAR] TEXT(5), [CSRNO] TEXT", False))
        Assert.True(Tool.DBQuery(c, "ALTER TABLE CHAL ADD COLUMN [FYEAR] TEXT(5), KC NUMBER DEFAULT 0", False))
        Tool.DBQuery(c, "INSERT INTO CHAL (TABID, CHALNO, BSRCODE, FYEAR) VALUES (1, '05103081505201500001', '', '2016a')", False)
        Tool.DBQuery(c, "INSERT INTO CHAL (TABID, FYEAR) VALUES (2, '2005')", False)
        ' For the 20-character challan number, characters 1 to 7 become BSRCODE (0510308) and
        ' characters 16 to 20 become CSRNO (00001).
        Assert.True(Tool.DBQuery(c, "UPDATE CHAL SET [BSRCODE]=MID(CHALNO,1,7), CSRNO=MID(CHALNO,16,5), FLAG=True WHERE LEN(CHALNO) = 20 AND LEN(BSRCODE) = 0", False))
        Assert.True(Tool.DBQuery(c, "UPDATE CHAL SET CCPENALTY=0 WHERE ISNULL(CCPENALTY)", False))
        ' VAL reads the leading digits, so row 2 (2005) is deleted and row 1 ('2016a', read as
        ' 2016) stays.
        Assert.True(Tool.DBQuery(c, "DELETE * FROM CHAL WHERE VAL(FYEAR) < 2006", False))
        Assert.Equal("1", Tool.GetValue(c, "SELECT COUNT(*) FROM CHAL WHERE CCPENALTY = 0", False))
        ' '2016A' matches the stored '2016a', so the comparison ignores case.
        Assert.Equal({1.0, "0510308", "00001", "True", 0.0}, Tool.GetValue(c, "SELECT TABID, BSRCODE, CSRNO, FLAG, KC FROM CHAL WHERE FYEAR = '2016A'", False))
        c.Close()
    End Sub

    <Fact> Sub MissingTableGivesTheErrNumberCreateDBTests()
        Dim T = Blank()
        T.Adapter = Activator.CreateInstance(GetType(Tool.myDatabase).GetField("Adapter").FieldType, "SELECT * FROM CHAL", T.con)
        Dim n As Integer = 0
        Try
            T.Adapter.Fill(New DataTable)
        Catch
            ' The failed Fill on a table that does not exist is expected to leave Err.Number at 5.
            n = Err.Number
        End Try
        T.con.Close()
        Assert.Equal(5, n)
    End Sub
End Class
