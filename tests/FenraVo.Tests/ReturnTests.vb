Imports System.Linq
Imports System.Reflection

' e-RETURN's direct XML, XML import, return pre-validation and the activation screen (issue 22), driven as a user
' drives them from the start screen.
Public Class ReturnTests
    Private Shared ReadOnly Forms As FenraVo.My.MyProject.MyForms = FenraVo.My.MyProject.Forms

    Private Shared Sub Open(Rd As String)
        For Each x As RadioButton In Forms.FrmMain.Controls.Cast(Of Control).SelectMany(Function(c) c.Controls.Cast(Of Control).Concat({c})).OfType(Of RadioButton)()
            x.Checked = (x.Name = Rd)
        Next
        Forms.FrmMain.GoProceed() : Application.DoEvents()
    End Sub

    Private Shared Sub Fire(c As Control, ev As String, Optional a As EventArgs = Nothing)
        a = If(a, EventArgs.Empty)
        c.GetType().GetMethod("On" & ev, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {a.GetType()}, Nothing).Invoke(c, {a})
    End Sub

    ' e-RETURN ST-3, Direct XML answered Yes: PrintOpt opens and writes the return's XML (Tool.XMLLocation).
    Private Shared Function DirectXml() As PrintOpt
        Open("RdeRetST3")
        Assert.Equal(1, TestTree.Answering(Sub() Fire(Forms.FrmPrntDet.BtnXMLFile, "Click"), DialogResult.Yes))
        Assert.True(File.Exists(Tool.XMLLocation))
        Return Forms.PrintOpt
    End Function

    <Fact> Sub SecondDirectXmlReplacesTheFirst()
        TestTree.Start()
        Dim P As PrintOpt = DirectXml()
        File.AppendAllText(Tool.XMLLocation, "<!-- first -->")
        Assert.Equal(0, TestTree.Answering(Sub() Fire(P.BtnGnrt, "Click")))
        Assert.DoesNotContain("first", File.ReadAllText(Tool.XMLLocation))
    End Sub

End Class
