Imports System.Drawing.Printing
Imports System.IO

''' <summary>
''' The Windows print of a text report: each form feed in the file ends a page, the printer codes are left out, and
''' PrintOpt's top (lines) and left (characters) margins apply. x picks "ODD" or "EVEN" pages ("" all); pd's
''' PrinterSettings give the page range, copies and printer. While PrintOpt.View is 1 it shows PrintOpt's preview.
''' </summary>
Public Class Class1
    Public WithEvents pd As PrintDocument
    Private Pages As New List(Of String), PgInd As Integer

    Public Sub startwinfile(ByVal FileName As String, ByVal x As String)
        Dim Txt As String = File.ReadAllText(FileName), PgNo As Integer = 0
        If pd Is Nothing Then pd = New PrintDocument
        For Each Cd As String In New String() {InitPrn, Boldon, BoldOff, CompOn, CompOff, UnderOn, UnderOff, DwidthOn, DwidthOff, C12On, C12Off}
            If Cd <> "" Then Txt = Txt.Replace(Cd, "")
        Next
        Pages.Clear() : PgInd = 0
        For Each Pg As String In Txt.TrimEnd().Split(Chr(12))
            PgNo += 1
            If (x = "ODD" And PgNo Mod 2 = 0) Or (x = "EVEN" And PgNo Mod 2 = 1) Then Continue For
            If pd.PrinterSettings.PrintRange = PrintRange.SomePages And (PgNo < pd.PrinterSettings.FromPage Or PgNo > pd.PrinterSettings.ToPage) Then Continue For
            Pages.Add(If(Pg.StartsWith(vbCrLf), Pg.Substring(2), Pg))
        Next
        If Pages.Count = 0 Then Exit Sub
        If PrintOpt.View = 1 Then
            ' Esc reaches Preview_KeyDown through the dialog's KeyPreview; Mono gives no focus back on closing, so VIEW takes it.
            PrintOpt.Preview.Document = pd : PrintOpt.Preview.KeyPreview = True
            PrintOpt.Preview.ShowDialog() : PrintOpt.BtnView.Focus()
        Else
            pd.Print()
        End If
    End Sub

    Private Sub pd_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles pd.PrintPage
        Using Fnt As New Font(FontFamily.GenericMonospace, 9)
            Dim LnHt As Single = Fnt.GetHeight(e.Graphics), ChWd As Single = e.Graphics.MeasureString("0000000000", Fnt).Width / 10
            Dim Y As Single = PrintOpt.topmargin * LnHt
            For Each Ln As String In Pages(PgInd).Split(vbLf)
                e.Graphics.DrawString(Ln.TrimEnd(vbCr), Fnt, Brushes.Black, PrintOpt.leftmargin * ChWd, Y)
                Y += LnHt
            Next
        End Using
        PgInd += 1
        e.HasMorePages = PgInd < Pages.Count
        If Not e.HasMorePages Then PgInd = 0
    End Sub

    ' The preview's status box takes the focus while the pages are drawn; the page view gets it back, so that keys reach the preview.
    Private Sub pd_EndPrint(ByVal sender As Object, ByVal e As PrintEventArgs) Handles pd.EndPrint
        If PrintOpt.View = 1 Then PrintOpt.Preview.PrintPreviewControl.Focus()
    End Sub
End Class
