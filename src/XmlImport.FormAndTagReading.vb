' Lets the user queue one or more XML files in the grid dg, remove queued rows and run ImportXml,
' with keyboard shortcuts that mirror the buttons. Load copies YEARPATH into OldYEARPATH and
' FormClosing writes it back, so any change to YEARPATH during the session is undone when the form
' closes. DisableBTN enables Remove and Import only while the grid has rows, and reopens the file
' picker once the grid is empty. GetXmlTagValue and GetSubRecordStr read tags by plain substring
' search instead of an XML parser. GetSubRecordStr cuts one element out of a string passed ByRef,
' so repeated calls consume successive elements.
Partial Public Class XmlImport
    Inherits System.Windows.Forms.Form

    Private Sub XmlImport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetMdiChild(Me)
        DGridSkin(dg, True, False)
        OldYEARPATH = YEARPATH
        btnIremov.Enabled = False
        BtnImport.Enabled = False
        btnInew.Focus()
    End Sub

    Private Sub XmlImport_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        YEARPATH = OldYEARPATH
        FrmMain.Show()
    End Sub

    Private Sub XmlImport_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Alt+F4, Esc, F10 and F6 are all handled here. F10 imports only while BtnImport is
        ' enabled; in every other case these keys close the form.
        If (e.Alt And e.KeyCode = Keys.F4) Or e.KeyCode = Keys.Escape Or e.KeyCode = Keys.F10 Or e.KeyCode = Keys.F6 Then
            e.Handled = True
            If e.KeyCode = Keys.F10 And BtnImport.Enabled Then
                BtnImport_Click(sender, e)
            Else
                btnIexit_Click(sender, e)
            End If
        ElseIf e.KeyCode = Keys.F2 Then
            btnInew_Click(sender, e)
        ElseIf e.KeyCode = Keys.F4 And btnIremov.Enabled Then
            btnIremov_Click(sender, e)
        End If
    End Sub

    Private Sub btnIexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIexit.Click
        Me.Close()
    End Sub

    Private Sub BtnImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnImport.Click
        Try
            Prgbar1.Visible = True
            ' GetXmlTagValue advances Prgbar1 only while the bar is visible. If ImportXml throws,
            ' the next line is skipped and the bar stays shown.
            ImportXml()
            Prgbar1.Visible = False
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub btnInew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInew.Click
        Dim dgFileNm As String
        Using tmp As New OpenFileDialog
        tmp.Filter = "XML file (*.xml)|*.xml"
        tmp.Multiselect = True

        If tmp.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
            For Each nFile In tmp.FileNames
                dgFileNm = nFile
                dg.Rows.Add(1)
                ' Each added file starts with xSTATUS set to False.
                dg.Rows(dg.RowCount - 1).Cells("xSTATUS").Value = False
                dg.Rows(dg.RowCount - 1).Cells("xmlfile").Value = dgFileNm
                dg.Item("xmlfile", dg.RowCount - 1).Selected = True
                ShowAssInfo(dg.RowCount - 1)
            Next
            DisableBTN()
        End If
        End Using
    End Sub

    Private Sub btnIremov_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIremov.Click
        Try
            If dg.RowCount >= 1 Then
                ' The user must answer Yes twice. No is the default button on the first prompt.
                If MsgBox("DO YOU WISH TO REMOVE RECORD ? ", vbYesNo + vbDefaultButton2 + vbInformation, "Delete Message") = vbYes Then
                    If MsgBox("ARE YOU SURE ? ", MsgBoxStyle.Critical + vbYesNo, "Delete Message") = vbYes Then
                        ' Only the row of the current cell is removed, even when several rows are
                        ' selected.
                        dg.Rows.RemoveAt(dg.CurrentCell.RowIndex)
                        DisableBTN()
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub

    Private Sub DisableBTN()
        If dg.Rows.Count > 0 Then
            ' Scrolls the grid back to its first row.
            dg.FirstDisplayedScrollingRowIndex = 0

            btnIremov.Enabled = True
            BtnImport.Enabled = True
        Else
            LblAssYear.Text = ""
            LblAssessee.Text = ""
            LblSTCNo.Text = ""
            LblPeriod.Text = ""

            btnIremov.Enabled = False
            BtnImport.Enabled = False
            ' Once the last row is removed, the file dialog opens again straight away.
            btnInew_Click(btnInew, e)
        End If
    End Sub

    ''' <summary>
    ''' Returns the text between the first matching open and close tags, or "" when nothing is
    ''' found. With IsMultiRec it instead returns the raw span from the first open tag to the last
    ''' close tag, tags included.
    ''' </summary>
    Function GetXmlTagValue(ByVal xXMLFlStr As String, ByVal xXMLTag As String, Optional ByVal xisDate As Boolean = False, Optional ByVal IsMultiRec As Boolean = False) As Object
        Dim xReturnVal As Object = ""

        Try
            Dim xXmlOpenTag As String, xXmlCloseTag As String, xXmlTagValue As String, xTmpValue As String, i As Integer
            Dim xXmltagClose As String
            xXmlOpenTag = "<" & xXMLTag & ">" : xXmlCloseTag = "</" & xXMLTag & ">" : xXmltagClose = "<" & xXMLTag & " />"
            i = xXMLFlStr.IndexOf(xXmlOpenTag)
            Dim iLast As Integer = 0

            xXmlOpenTag = "<" & xXMLTag & ">" : xXmlCloseTag = "</" & xXMLTag & ">" : xXmltagClose = "<" & xXMLTag & " />"
            i = xXMLFlStr.IndexOf(xXmlOpenTag)

            ' If the exact open tag is missing, the code tries variants with spaces inside the
            ' brackets. The form "<Tag " also matches a tag that carries attributes.
            If i = -1 Then
                xXmlOpenTag = "<" & xXMLTag & " >"
                i = xXMLFlStr.IndexOf(xXmlOpenTag)
                If i = -1 Then
                    xXmlOpenTag = "<" & xXMLTag & " "
                    i = xXMLFlStr.IndexOf(xXmlOpenTag)
                End If
            End If
            If i = -1 Then
                xXmlOpenTag = "< " & xXMLTag & ">"
                i = xXMLFlStr.IndexOf(xXmlOpenTag)
            End If
            If i = -1 Then
                xXmlOpenTag = "< " & xXMLTag & " >"
                i = xXMLFlStr.IndexOf(xXmlOpenTag)
            End If

            ' If the self-closing form "<Tag />" appears anywhere in the string, nothing is
            ' extracted and "" is returned.
            If xXMLFlStr.IndexOf(xXmltagClose) = -1 Then
                If IsMultiRec Then
                    iLast = xXMLFlStr.LastIndexOf(xXmlCloseTag)
                Else
                    iLast = xXMLFlStr.IndexOf(xXmlCloseTag)
                End If

                If i <> -1 Or iLast <> -1 Then
                    ' For tag Name in "<Name>Bob</Name>": i=0 and iLast=9, so the length is
                    ' 9-0+4+3=16. Mid from position 1 takes the whole element, and removing the
                    ' tags then leaves "Bob".
                    xTmpValue = Mid(xXMLFlStr, i + 1, iLast - i + xXMLTag.Length + 3)
                    If IsMultiRec = False Then
                        xTmpValue = xTmpValue.Replace(xXmlOpenTag, "") : xTmpValue = xTmpValue.Replace(xXmlCloseTag, "") : xTmpValue = xTmpValue.Replace(xXmltagClose, "").Trim
                    End If

                    xXmlTagValue = xTmpValue
                    xReturnVal = xXmlTagValue
                    If xisDate Then
                        ' Converts yyyy-mm-dd text into dd/mm/yyyy by fixed character positions.
                        xReturnVal = Mid(xReturnVal, 9, 2) & "/" & Mid(xReturnVal, 6, 2) & "/" & Mid(xReturnVal, 1, 4)
                    End If
                    If xXMLTag.IndexOf("PinCode") > -1 Then
                        ' A PinCode of all zeros is treated as empty.
                        If xReturnVal.ToString = "000000" Then xReturnVal = ""
                    End If
                    'this code for ampersand sign
                    xReturnVal = xReturnVal.ToString.Replace("&amp;", "&")

                    ' Apostrophes, whether escaped or literal, become spaces.
                    xReturnVal = xReturnVal.ToString.Replace("&apos;", " ")
                    xReturnVal = xReturnVal.ToString.Replace("'", " ")
                End If
                Try
                    ' Any error from the increment, such as passing Maximum, is ignored so that
                    ' extraction still returns a value.
                    If Prgbar1.Visible Then Prgbar1.Value += 1
                Catch ex As Exception

                End Try
            End If
        Catch ex As Exception
            Return ""
        End Try
        Return xReturnVal
    End Function

    ''' <summary>
    ''' Cuts the first TmpSubStr1 element out of TmpMainSubStr. For tag R and
    ''' "x&lt;R&gt;a&lt;/R&gt;y": j=1 and i=5, so TmpSubStr1 is "&lt;R&gt;a&lt;/R&gt;" and
    ''' TmpMainSubStr becomes "xy".
    ''' </summary>
    Private Function GetSubRecordStr(ByRef TmpMainSubStr As String, ByRef TmpSubStr1 As String, ByVal xXmlCloseTag As String) As Boolean
        Try
            TmpSubStr1 = ""
            Dim xXmltagOpen As String = "<" & xXmlCloseTag & ">", xXmltagClose As String = "</" & xXmlCloseTag & ">", xXmltag As String = "<" & xXmlCloseTag & "/>", xXmlStr As String = ""
            Dim j As Integer, i As Integer = TmpMainSubStr.IndexOf(xXmltagClose)
            j = TmpMainSubStr.IndexOf(xXmltagOpen)
            If i = -1 Then
                i = TmpMainSubStr.IndexOf(xXmltag)
                If i = -1 Then
                End If
            End If

            If j = -1 Then
                ' Falls back to an open tag that carries attributes.
                j = TmpMainSubStr.IndexOf("<" & xXmlCloseTag & " ")
            End If

            If j > -1 Then
                xXmlStr = Mid(TmpMainSubStr, 1, j)
            End If
            TmpSubStr1 = Mid(TmpMainSubStr, j + 1, i + xXmlCloseTag.Length - j + 3)

            TmpMainSubStr = xXmlStr & Mid(TmpMainSubStr, i + xXmlCloseTag.Length + 3 + 1)

        Catch ex As Exception
            ' When the open tag is absent, j is -1 and Mid receives a start of 0. Mid raises an
            ' exception for that, so the function returns False.
            Return False
        End Try
        Return True
    End Function

End Class
