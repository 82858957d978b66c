Imports System.Linq

' The assessee's partners / directors: F8 on ASSESSEE DETAIL, and the ST-1 that lists them.
Public Class PartnerTests
    ''' <summary>
    ''' Shared handle on the program's default form instances, so the partner screen and PrintOpt
    ''' found below are the same forms the keys open.
    ''' </summary>
    Private Shared ReadOnly Forms As FenraVo.My.MyProject.MyForms = FenraVo.My.MyProject.Forms

    ' A key on the form; each message box it raises is answered Yes. Gives their count.
    Private Shared Function Key(f As Form, k As Keys) As Integer
        Key = TestTree.Answering(Sub() TestTree.Key(f, k), DialogResult.Yes)
        Application.DoEvents()
    End Function

    <Fact> Sub PartnersEnteredThroughF8AreInTheST1()
        TestTree.Start()
        Dim C As CompMast = TestTree.Opened(Of CompMast)("RdAssessee")
        Key(C, Keys.F8)
        Dim P As PartMast = Forms.ServMDI.MdiChildren.OfType(Of PartMast).First()
        For Each Nm As String In {"RAMESH KUMAR", "SITA DEVI", "GONE PARTNER"}
            Key(P, Keys.F2) : P.TxtName.Text = Nm : P.TxtAdd1.Text = "12 MG ROAD" : P.TxtPhone.Text = "04424401234"
            Key(P, Keys.F10)
        Next
        ' Row 2 is the third name entered, GONE PARTNER; F4 on it, with its question answered Yes,
        ' removes it, and its absence from the ST-1 proves that.
        P.DGrdLst.CurrentCell = P.DGrdLst.Rows(2).Cells("NAME") : Key(P, Keys.F4)
        Key(P, Keys.F2)
        ' F10 on a fresh, empty entry must raise exactly one message box.
        Assert.Equal(1, Key(P, Keys.F10))
        Key(P, Keys.Escape) : Key(P, Keys.Escape)
        Assert.True(P.IsDisposed)
        Key(C, Keys.Escape)
        TestTree.Choose("RdFormST1")
        Forms.PrintOpt.RdDos.Checked = True : Key(Forms.PrintOpt, Keys.F10)
        Dim St1 As String = File.ReadAllText(Tool.STAXFILEPATH & "\ecs3.st1")
        For Each Nm As String In {"RAMESH KUMAR", "SITA DEVI"}
            ' Each partner is a fixed-width row: name and address are padded to 40 with two spaces
            ' after each, so RAMESH KUMAR (12 characters) gets 28 trailing spaces.
            Assert.Contains(Tool.padright(Nm, 40, " "c) & Space(2) & Tool.padright("12 MG ROAD", 40, " "c) & Space(2) & "04424401234", St1)
        Next
        Assert.DoesNotContain("GONE", St1)
        Forms.PrintOpt.Close()
    End Sub
End Class
