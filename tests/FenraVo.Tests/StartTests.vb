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
End Class
