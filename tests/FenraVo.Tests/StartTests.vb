Imports System.Reflection

' The start: as `mono FenraVo.exe` runs it, and the assessee grid of the start screen.
Public Class StartTests
    Private Shared ReadOnly Forms As FenraVo.My.MyProject.MyForms = FenraVo.My.MyProject.Forms

    <Fact> Sub StartShowsTheStartScreenInTheDemoState()
        TestTree.Lay()
        Dim App As Object = FenraVo.My.MyProject.Application
        App.GetType().GetMethod("OnCreateMainForm", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(App, Nothing)
        Forms.FrmMain.Show() : Application.DoEvents()
        Assert.False(Forms.SplashScrn.Visible)
        Assert.True(Tool.IsDemoFlag)
        Assert.False(Forms.FrmMain.CmbFinYr.Enabled)
        Assert.Equal("FY 2016 - 2017", Forms.FrmMain.lblFYMain.Text)
        Assert.Equal(Tool.GetValue(Tool.StructM.con, "SELECT NAME FROM SASS WHERE TABID = 3", False), Forms.FrmMain.lblAssName.Text)
    End Sub

    <Fact> Sub AssesseeChosenInTheGridGetsItsServtaxDatabase()
        TestTree.Start(False)
        Dim M As FrmMain = Forms.FrmMain
        M.Show() : M.BtnChngAss.PerformClick()
        Dim Db As String = Tool.YEARPATH & "\3\SERVTAX.mdb"
        Assert.False(File.Exists(Db))
        M.dg.CurrentCell = M.dg.Rows.Cast(Of DataGridViewRow).First(Function(R) R.Cells("id").Value = 3).Cells("assessee")
        M.btnproceed.PerformClick()
        Assert.True(File.Exists(Db))
        Assert.False(M.PnlGrid.Visible)
        For Each Tbl As String In {"OPUT", "OPUTDET", "CHAL", "CRED", "IPUT", "DOCS", "SRET", "RULE6CHL"}
            Assert.Equal("0", Tool.GetValue(Tool.StructAss.con, "SELECT COUNT(*) FROM " & Tbl, False).ToString)
        Next
    End Sub

    ' A challan saved before its SB cess field (CCPAID) existed keeps its paid tax when the step that sums STPAID runs.
    <Fact> Sub ChallanWithoutSbCessKeepsItsPaidTaxWhenTheAssesseeIsUpdated()
        TestTree.Start()
        Tool.DBQuery(Tool.StructAss.con, "INSERT INTO CHAL (TABID,TAXPAID,CESSPAID,HSE,CCPAID,STPAID) VALUES (901,1000,20,10,NULL,1030)", False)
        File.Delete(Tool.ASSPATH & "\Updt15_S06.txt")
        Tool.StructAss.con.Close()
        Tool.OpnAssCon()
        Assert.Equal(1030.0, Val(Tool.GetValue(Tool.StructAss.con, "SELECT STPAID FROM CHAL WHERE TABID = 901", False).ToString))
    End Sub

    ' The start on the tree laid out, with the assessee.
    Private Shared Sub Opened()
        Tool.SetServTaxConn() : Tool.OpnAssCon()
    End Sub

    ' The schema catalogue (SDATADEF) as the start's upgrade reads it: a new date field of an existing table, and a
    ' database that cannot be made.
    <Fact> Sub UpgradeMakesEachFieldOfTheCatalogueInItsOwnDatabase()
        TestTree.Lay()
        Dim Def As New Tool.myDatabase()
        Def.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & TestTree.Root & "\SRVSUPPORT\SDATADEF.mdb")
        Tool.DBQuery(Def.con, "INSERT INTO field1 (fid,tid,fname,dtype,dsize,keyfield,srno) VALUES (9001,13,'SEENON','DATETIME',0,0,999)", False)
        Def.con.Close()
        Assert.Equal(0, TestTree.Answering(AddressOf Opened))
        Assert.Equal("0", Tool.GetValue(Tool.StructSM.con, "SELECT COUNT(SEENON) FROM CMAST", False).ToString)

        ' The upgrade run again on a catalogue that names one more database, whose copy from blank.mdb fails.
        Def.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & TestTree.Root & "\SRVSUPPORT\SDATADEF.mdb")
        Tool.DBQuery(Def.con, "INSERT INTO db VALUES (9, 'EXTRA.mdb', 2)", False)
        Tool.DBQuery(Def.con, "INSERT INTO table1 VALUES (99, 'EXTRATAB', 9)", False)
        Tool.DBQuery(Def.con, "INSERT INTO field1 (fid,tid,fname,dtype,dsize,keyfield,srno) VALUES (9002,99,'TABID','DOUBLE',0,0,1)", False)
        Def.con.Close()
        File.Delete(Tool.eSUPPORTPATH & "\blank.mdb") : Directory.CreateDirectory(Tool.eSUPPORTPATH & "\blank.mdb")
        File.Delete(Tool.DATAPATH & "\" & CreateDB.UpDtFileNm)
        TestTree.Answering(Sub() CreateDB.CheckDatabase(2))
        Assert.Equal("", Tool.GetValue(Tool.StructSM.con, "SELECT COUNT(*) FROM EXTRATAB", False).ToString)
    End Sub
End Class
