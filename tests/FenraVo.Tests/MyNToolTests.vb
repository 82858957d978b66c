Imports myNTOOL.imsTools
Imports myNTOOL.imsTools.ToolModule
Imports myNTOOL.imsTools.myTextbox1

Public Class MyNToolTests
    ''' <summary>
    ''' Box subclasses MyTextbox only to reach its protected OnKeyPress, so that typed characters
    ''' pass the same filter as real key presses.
    ''' </summary>
    Private Class Box
        Inherits MyTextbox
        Sub Typ(ByVal s As String)
            For Each c As Char In s
                Dim e As New KeyPressEventArgs(c)
                OnKeyPress(e)
                ' A character the box does not mark as handled is put in at the caret, as a real
                ' key would be, and handled ones are dropped.
                If Not e.Handled Then SelectedText = e.KeyChar
            Next
        End Sub
    End Class

    <Fact> Sub DatesConvertBetweenSaveAndShowFormat()
        Dim d As New Mydate1.MyDate
        ' With True the date in show format is returned; with False it is written into the box's
        ' Text instead.
        Assert.Equal("15/04/2016", d.SetDateInShowFormat("20160415", True))
        Assert.True(d.IsBlankDate("", False))
        d.SetDateInShowFormat("20160415", False)
        Assert.Equal("15/04/2016", d.Text)
        Assert.Equal("20160415", d.SetDateInSaveFormat())
        Assert.Equal("01/04/2016", SetDateInShowFormat(New Date(2016, 4, 1)))
    End Sub

    <Fact> Sub BlankAndImpossibleDatesSaveEmpty()
        Dim d As New Mydate1.MyDate
        Assert.Equal("", d.SetDateInSaveFormat())
        ' 31/02/2016 is not blank but is not a real date either, so it saves as an empty string,
        ' just like a blank box.
        d.Text = "31/02/2016"
        Assert.False(d.IsBlankDate("", False))
        Assert.Equal("", d.SetDateInSaveFormat())
        Assert.Equal("", SetDateInShowFormat(DBNull.Value))
    End Sub

    <Fact> Sub DateRangeChecksAreStrict()
        Dim d As New Mydate1.MyDate With {.Text = "15/04/2016"}
        ' Both checks are strict: 15/04 is after 14/04 and before 16/04, but a date equal to the
        ' limit passes neither.
        Assert.True(d.IsMaxDate("14/04/2016") And d.IsMinDate("16/04/2016"))
        Assert.False(d.IsMaxDate("15/04/2016") Or d.IsMinDate("15/04/2016"))
    End Sub

    <Fact> Sub DayDiffReadsSaveOrShowFormat()
        ' 1 April to 1 May 2016 is 30 days in either format, and the last argument tells which
        ' format the strings are in.
        Assert.Equal(30L, GetDayDiff("20160401", "20160501", True))
        Assert.Equal(30L, GetDayDiff("01/04/2016", "01/05/2016", False))
        Assert.Equal(11, GetMon("20161105", True))
    End Sub

    <Fact> Sub RoundingTakesHalvesAwayFromZero()
        ' Halves go away from zero: 2.675 to two places gives 2.68, and 2.5 gives 3 rather than
        ' the 2 of round-half-to-even.
        Assert.Equal(2.68, GetRoundedVal(2.675, 2, RoundType.Round))
        Assert.Equal(3.0, GetRoundedVal(2.5))
    End Sub

    <Fact> Sub AmountBoxTakesOnlyANumberAndReadsMoneyText()
        Dim t As New Box With {.DecimalsPlaces = 2, .myFlag = MyTextbox.myFlag1.Money}
        ' From 1a2.345-, the letter and the minus are dropped and a third decimal is refused under
        ' DecimalsPlaces 2, which leaves 12.34.
        t.Typ("1a2.345-")
        Assert.Equal(12.34, t.Value)
        ' Value reads past the commas of the 1,23,456 grouping.
        t.Text = "1,23,456.50"
        Assert.Equal(123456.5, t.Value)
    End Sub

    <Fact> Sub ListPanelShowsTheRowsTheConditionSelects()
        ' The file is an SQLite database with an .mdb name, and its path is what SetDllGridFld is
        ' given.
        Dim f As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".mdb")
        Using c As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & f)
            c.Open()
            Using cmd = c.CreateCommand()
                cmd.CommandText = "CREATE TABLE PSET (NAME TEXT, TYPE INTEGER, R1DATE TEXT); INSERT INTO PSET VALUES ('B',3,'20160425'),('A',3,''),('C',1,'20160101')"
                cmd.ExecuteNonQuery()
            End Using
        End Using
        Dim g As New DataGridView With {.AllowUserToAddRows = False, .BindingContext = New BindingContext}
        g.Columns.Add("CNAME", "") : g.Columns(0).DataPropertyName = "NAME"
        ' PSET has no DR1DATE column, and the test expects it to show R1DATE in show format.
        g.Columns.Add("DR1DATE", "") : g.Columns(1).DataPropertyName = "DR1DATE"
        ' The table is named in lower case and the condition keeps the TYPE 3 rows in NAME order,
        ' so C is left out.
        SetDllGridFld(New MyPnlDGrdLst With {.DGrdLst = g, .DbTableName = "pset"}, f, " WHERE TYPE = 3 ORDER BY NAME", "", False)
        Assert.Equal(2, g.Rows.Count)
        ' Expected: A with a blank date, then B with 20160425 shown as 25/04/2016.
        Assert.Equal("A||B|25/04/2016", g(0, 0).Value & "|" & g(1, 0).Value & "|" & g(0, 1).Value & "|" & g(1, 1).Value)
    End Sub
End Class
