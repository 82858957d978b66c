Imports System.Linq

' Slips of one line seen by use: the April-June 2012 direct XML, ST-7's printed penalty, the bulk download
' of a notification typed in the program, and a service category saved without a name.
Public Class SlipTests
    Private Shared ReadOnly Forms As FenraVo.My.MyProject.MyForms = FenraVo.My.MyProject.Forms

    ' A key on the form; each message box it raises is answered. Gives their count.
    Private Shared Function Key(f As Form, k As Keys) As Integer
        Key = TestTree.Answering(Sub() TestTree.Key(f, k))
        Application.DoEvents()
    End Function

    ' Output of 100000 in April and 50000 in May, then e-RETURN's direct XML for the first period: April-June when started
    ' on "3 2013" (FY 2012-13, the older layout with three months), April-September when started on "3 2012" (its six).
    <Fact> Sub AprilToJune2012XmlHoldsTheOutput()
        For Each Yr As String In {"2013", "2012"}
            TestTree.Lay() : TestTree.SetArgs("3", Yr, TestTree.Root) : Tool.SetServTaxConn() : Tool.OpnAssCon()
            Dim F As FrmOutPut = Forms.FrmOutPut
            F.Show()
            For m As Integer = 0 To 1
                F.CmbMonQtr.SelectedIndex = m : TestTree.Fire(F.BtnMonSel, "Click") : TestTree.Fire(F.BtnNew, "Click")
                F.CmbOServLst.SelectedIndex = 0
                F.DGrdOpPercDet.Rows(0).Cells("OpProv").Value = 100000 / (m + 1) : F.CalOPutDet()
                TestTree.Fire(F.BtnSave, "Click") : TestTree.Fire(F.BtnSave, "Click")
            Next
            F.Close() : Application.DoEvents()
            TestTree.Choose("RdeRetST3")
            Assert.Equal(1, TestTree.Answering(Sub() TestTree.Fire(Forms.FrmPrntDet.BtnXMLFile, "Click"), DialogResult.Yes))
            Forms.PrintOpt.Close()
            Dim Xml As String = File.ReadAllText(Tool.XMLLocation)
            Assert.Contains("<SRV-PROVIDED Duration=""Apr_Oct"">100000.00</SRV-PROVIDED>", Xml)
            Assert.Contains("<SRV-PROVIDED Duration=""May_Nov"">50000.00</SRV-PROVIDED>", Xml)
            Assert.Contains("<VALUE Duration=""May_Nov"">50000.00</VALUE>", Xml)
        Next
    End Sub

    ' ST-7 with a penalty of 5000 and the amounts-deposited box ticked: F8 prints 5000 as the penalty.
    <Fact> Sub St7PrintsThePenaltyAmount()
        TestTree.Start()
        Forms.FrmMain.ST7ToolStripMenuItem.PerformClick() : Application.DoEvents()
        Dim A As FrmASTR1 = Forms.FrmASTR1
        Key(A, Keys.F2)
        A.TxtPnltAmt.Text = "5000" : A.ChkSTxAmtDep.Checked = True
        Key(A, Keys.F10) : Key(A, Keys.F8)
        Assert.Contains("<td>Penalty</td><td>5000</td>", File.ReadAllText(Forms.PrintOpt.LblFlName.Text))
        Forms.PrintOpt.Close() : A.Close()
    End Sub

    ' A notification typed on NOTIFICATION with file name n25.es, which the box holds as N25.ES: Download fetches it.
    <Fact> Sub TypedNotificationIsDownloaded()
        TestTree.Start()
        TestTree.Choose("rdNotification")
        Dim N As FrmNotif = Forms.FrmNotif
        Key(N, Keys.F2)
        N.TxtNotifNo.Text = "25/2012-ST" : N.TxtFileName.Text = "N25.ES"
        Key(N, Keys.F10)
        WebTests.Serve("www.vendor.example/ncs/N25.txt", "typed")
        Assert.Equal(1, TestTree.Answering(Sub() N.btnDownload.PerformClick()))
        Assert.Equal("typed", File.ReadAllText(Tool.LanFilePath & "\STAXLIB\NOTIFICATION\" & N.CmbFY.Text & "\N25.ES"))
        N.Close()
    End Sub

    ' SERVICE CATEGORY, F2 and F10 with the name empty: a message, the entry stays open, no PAY row is added.
    <Fact> Sub NamelessCategoryIsRefused()
        TestTree.Start()
        Dim F As ServCtgMast = TestTree.Opened(Of ServCtgMast)("RdServCatg")
        Dim Rows As Object = Tool.GetValue(Tool.StructSM.con, "SELECT COUNT(*) FROM PAY", False)
        Key(F, Keys.F2)
        Assert.Equal(1, Key(F, Keys.F10))
        Assert.True(F.PnlEntr.Visible)
        Assert.Equal(Rows, Tool.GetValue(Tool.StructSM.con, "SELECT COUNT(*) FROM PAY", False))
        F.Close()
    End Sub
End Class
