''' <summary>
''' Checks Tool's helpers directly: what empty counts as blank, the round trip from FillMonQtr's
''' period items to GetMonQtrPrd's dates, UpdtDBNullField clearing nulls in a table, and
''' TdStart/TdEnd producing cells that parse as XML. Only the null-field test lays out a data tree;
''' the period test sets the shared Tool.FinYear itself.
''' </summary>
Public Class ToolHelperTests

    <Fact> Sub EmptyIsTrueForNothingDBNullBlankAndZeroOnly()
        Assert.True(Tool.empty(Nothing))
        Assert.True(Tool.empty(DBNull.Value))
        Assert.True(Tool.empty("   "))
        Assert.True(Tool.empty(0.0))
        Assert.False(Tool.empty("A"))
        Assert.False(Tool.empty(Chr(27) & "W1"))
        Assert.False(Tool.empty(12.5))
    End Sub

    <Fact> Sub FillMonQtrGivesPeriodsThatGetMonQtrPrdReadsBack()
        ' FinYear 2016 runs April 2016 to March 2017, so month index 9 is January 2017 and quarter
        ' index 2 is October to December 2016.
        Tool.FinYear = 2016
        Dim cmb As New ComboBox
        Tool.FillMonQtr(Tool.enm_AssRetType.Monthly_Assessee, cmb)
        Assert.Equal(12, cmb.Items.Count)
        Assert.Equal({"01/01/2017", "31/01/2017"}, Tool.GetMonQtrPrd(cmb.Items(9)))
        Tool.FillMonQtr(Tool.enm_AssRetType.Quarterly_Assessee, cmb)
        Assert.Equal(4, cmb.Items.Count)
        Assert.Equal({"01/10/2016", "31/12/2016"}, Tool.GetMonQtrPrd(cmb.Items(2)))
    End Sub

    <Fact> Sub UpdtDBNullFieldSetsNullsToZeroAndBlank()
        TestTree.Start()
        Dim q As String = "SELECT COUNT(*) FROM CHAL WHERE STPAID IS NULL OR CHALNO IS NULL"
        ' Only TABID is given, leaving STPAID and CHALNO null, so the count is 1 before the
        ' update.
        Tool.DBQuery(Tool.StructAss.con, "INSERT INTO CHAL (TABID) VALUES (901)", False)
        Assert.Equal(1.0, Val(Tool.GetValue(Tool.StructAss.con, q, False)))
        Tool.UpdtDBNullField(Tool.StructAss.con, "CHAL")
        Assert.Equal(0.0, Val(Tool.GetValue(Tool.StructAss.con, q, False)))
    End Sub

    <Fact> Sub TdStartAndTdEndMakeAWellFormedReportLine()
        Dim x As New Xml.XmlDocument
        ' LoadXml throws on unbalanced tags, so getting this far shows that each TdStart is closed
        ' by its TdEnd.
        x.LoadXml("<tr>" & Tool.TdStart(10, 0, 0, "J", 1, , "#EDEDE7") & "Date" & Tool.TdEnd() &
                  Tool.TdStart(55, 6, 0, "R", 2, "ARIAL", "", 0) & "5,000" & Tool.TdEnd(True, True) & "</tr>")
        Dim td = x.DocumentElement.ChildNodes
        Assert.Equal(2, td.Count)
        Assert.Equal("#EDEDE7", td(0).Attributes("bgcolor").Value)
        Assert.Equal("right", td(1).Attributes("align").Value)
        Assert.Equal("6", td(1).Attributes("colspan").Value)
        Assert.Equal("5,000", td(1).SelectSingleNode("font[@face='ARIAL']").InnerText)
    End Sub
End Class
