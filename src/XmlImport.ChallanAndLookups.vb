' Parses fixed-position challan strings, turns period names into month or quarter numbers, and
' looks up a service table ID in a fixed-width support file. Moving between grid rows fills the
' assessee labels from that row's XML file. The shared PrevRowId makes this happen only when the
' row changes. Most methods swallow errors and return their default.
Imports VB = Microsoft.VisualBasic
Imports System.IO
Imports FenraVo.Common
Imports System.Data.OleDb
Imports System.Math

Partial Public Class XmlImport
    Inherits System.Windows.Forms.Form

    Private Function GetChallanDet(ByVal xChalStr As String) As String()
        ' Each of the three parts is set only if the string is long enough for it, so a short
        ' string gives blanks for the missing parts.
        Dim xDet(2) As String
        Try
            If xChalStr.Length >= 7 Then
                xDet(0) = Mid(xChalStr, 1, 7)
            Else
                xDet(0) = ""
            End If

            If xChalStr.Length >= 15 Then
                ' Positions 8-9, 10-11 and 12-15 are put in reverse order, so "AABBCCCC" becomes
                ' "CCCCBBAA".
                xDet(1) = Mid(xChalStr, 12, 4) & Mid(xChalStr, 10, 2) & Mid(xChalStr, 8, 2)
            Else
                xDet(1) = ""
            End If

            If xChalStr.Length >= 20 Then
                xDet(2) = Mid(xChalStr, 16, 5)
            Else
                xDet(2) = ""
            End If
        Catch
        End Try
        Return xDet
    End Function

    Private Function GetMonthNo(ByVal xDateStr As String, Optional ByVal IsMonthly As Boolean = False) As Integer
        ' A name that matches no case leaves this at 1.
        Dim xMonthNo As Integer = 1
        Try
            xDateStr = xDateStr.Replace("Month=", "").Replace("""", "")
            Select Case xDateStr
                Case "April"
                    xMonthNo = 1
                Case "May"
                    xMonthNo = 2
                Case "Apr-Jun", "June"
                    ' With IsMonthly set, "June" gives month 3. Otherwise "Apr-Jun" and "June"
                    ' both give quarter 1.
                    xMonthNo = IIf(IsMonthly, 3, 1)

                Case "July"
                    xMonthNo = 4
                Case "August"
                    xMonthNo = 5
                Case "Jul-Sep", "September"
                    xMonthNo = IIf(IsMonthly, 6, 2)

                Case "October"
                    xMonthNo = 7
                Case "November"
                    xMonthNo = 8
                Case "Oct-Dec", "December"
                    xMonthNo = IIf(IsMonthly, 9, 3)

                Case "January"
                    xMonthNo = 10
                Case "February"
                    xMonthNo = 11
                Case "Jan-Mar", "March"
                    xMonthNo = IIf(IsMonthly, 12, 4)

            End Select
        Catch
        End Try
        Return xMonthNo
    End Function

    Private Function GetServTabID(ByVal xSCode As String) As String
        ' "0" is the result when the file cannot be read or no line matches.
        GetServTabID = "0"
        Try
            Dim tFileReader As StreamReader
            tFileReader = New StreamReader(Tool.eSUPPORTPATH & "\SCODE.MDB")
            Dim tFileStr As String
            Do While tFileReader.EndOfStream <> True
                Try
                    tFileStr = tFileReader.ReadLine
                    If Mid(tFileStr, 1, 8).Trim = xSCode Then
                        ' Val pulls the number out of positions 11-15, and it is returned as text.
                        GetServTabID = Val(Mid(tFileStr, 11, 5).Trim)
                        Exit Do
                    End If
                Catch
                End Try
            Loop
            tFileReader.Close()
        Catch
        End Try
    End Function

    Private Sub dg_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg.CellEnter
        Try
            ' Entering another cell in the same row does not reread the XML file.
            If PrevRowId = e.RowIndex Then Exit Sub
            PrevRowId = e.RowIndex
            ShowAssInfo(e.RowIndex)
        Catch
        End Try
    End Sub

    Private Sub ShowAssInfo(ByVal xRowNo As Integer)
        Try
            If xRowNo < dg.RowCount Then
                PnlIGrid.Refresh()
                ' The row's "xmlfile" cell holds the path of the file that is read.
                Dim fd As New IO.StreamReader(dg.Item("xmlfile", xRowNo).Value.ToString)
                Dim strContents As String = fd.ReadToEnd()
                ' If the file is blank, the labels keep what they showed for the last row.
                If strContents.Trim <> "" Then
                    LblAssYear.Text = "F.Y. " & GetXmlTagValue(strContents, "FINANCIAL-YEAR", False, False)
                    LblAssessee.Text = GetXmlTagValue(strContents, "ASSESSEE-NAME", False, False)
                    LblSTCNo.Text = GetXmlTagValue(strContents, "STC-NUMBER", False, False)
                    LblPeriod.Text = GetXmlTagValue(strContents, "RETURN-PERIOD", False, False)
                End If
                fd.Close()
            End If
        Catch
        End Try
    End Sub

    Private Sub OptNew_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles OptNone.KeyDown, OptUpdtData.KeyDown, OptUpdtMast.KeyDown, OptNew.KeyDown, ChkCommAt.KeyDown
        ' Pressing Enter on these options moves focus on, the same as Tab.
        If e.KeyCode = Keys.Return Then My.Computer.Keyboard.SendKeys("{TAB}")
    End Sub
End Class
