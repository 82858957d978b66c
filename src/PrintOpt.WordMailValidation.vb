' Turns a saved HTML report into a file that Word or Excel can open, shows reports in the embedded
' browser or an external program, mails a report, and checks an XML file against an XSD schema.
' For validation, BtnValidate_Click calls eFileValidation, which starts the HTML error table in
' MsgStr, resets ErrSrNo and sets IsEfileValid to True. The reader then raises
' ValidationEventHandler for each issue. That handler adds rows through MakeErrorStr and clears
' IsEfileValid on errors. The finished MsgStr is written to ErrLocation and shown in WebBrowser1,
' and the click handler then picks the panel on frmeFileValid from IsEfileValid.
Imports System.Xml
Imports System.Xml.Schema
Imports System.IO
Partial Public Class PrintOpt
  Inherits System.Windows.Forms.Form

  Public Sub GenerateWordViewFile(ByVal FilePath As String, ByVal NewFileNm As String)
    Dim Indx1 As Int32
    Dim str As String = My.Computer.FileSystem.ReadAllText(FilePath)

    ' String.Replace is case-sensitive, so each listed spelling is first changed to upper case and
    ' later steps only need to match one form. PAGEBREAK() is in the list so that its marker
    ' matches UCase(PAGEBREAK()) further down. The replacement runs over the whole text, so
    ' visible words such as "head" or "height" are uppercased too.
    Dim arr() As String = {"html", "Html", "<body lang=EN-US>", "<Body Lang=EN-US>", "<Body lang=EN-US>", "<body Lang=EN-US>", "</body>", "</Body>", "Height", "height", "Head", "head", "&nbsp;", "&Nbsp;", PAGEBREAK()}
    For i = 0 To arr.Length - 1
      str = str.Replace(arr(i), UCase(arr(i)))
    Next

    ' Removes the opening HTML tag together with one or two following line breaks, so that no
    ' blank lines are left at the top. Any other copies, and the closing tag, are removed just
    ' below.
    If str.IndexOf("<HTML>" & ControlChars.CrLf) <> -1 Then
      If str.IndexOf("<HTML>" & ControlChars.CrLf & ControlChars.CrLf) <> -1 Then
        str = str.Replace("<HTML>" & ControlChars.CrLf & ControlChars.CrLf, "")
      Else
        str = str.Replace("<HTML>" & ControlChars.CrLf, "")
      End If
    End If
    str = str.Replace("<HTML>", "")
    str = str.Replace("</HTML>", "")

    ' Same removal for the body tag, because a single body opening is added again after the HEAD
    ' close.
    If str.IndexOf("<BODY LANG=EN-US>" & ControlChars.CrLf) <> -1 Then
      If str.IndexOf("<BODY LANG=EN-US>" & ControlChars.CrLf & ControlChars.CrLf) <> -1 Then
        str = str.Replace("<BODY LANG=EN-US>" & ControlChars.CrLf & ControlChars.CrLf, "")
      Else
        str = str.Replace("<BODY LANG=EN-US>" & ControlChars.CrLf, "")
      End If
    End If
    str = str.Replace("<BODY LANG=EN-US>", "")
    str = str.Replace("</BODY>", "")

    ' Only HEIGHT attributes with exactly "20" or "18" are rewritten, to 0 and 5. Other heights
    ' are left as they are.
    str = str.Replace("HEIGHT=""20""", "HEIGHT=""0""")
    str = str.Replace("HEIGHT=""18""", "HEIGHT=""5""")

    Dim r As String = "<br clear=all style='mso-special-character:line-break;page-break-before:always'>"
    str = str.Replace(UCase(PAGEBREAK()), r)
    ' The text is wrapped again, so it has exactly one outer HTML pair and one closing BODY.
    str = "<HTML>" & str & "</BODY></HTML>"

    ' Mid is 1-based, so Mid(str, 1, Indx1) keeps everything before "</HEAD". Substring(Indx1 + 7)
    ' skips the seven characters of "</HEAD>". For "<HTML><HEAD></HEAD>x", Indx1 is 12, so the
    ' result is "<HTML><HEAD>" + "</HEAD>" + CrLf + body tag + "x". The tag must be exactly
    ' "</HEAD>".
    Indx1 = str.IndexOf("</HEAD", 0)
    If Indx1 <> -1 Then
      str = Mid(str, 1, Indx1) & "</HEAD>" & ControlChars.CrLf & "<body lang=EN-US>" & str.Substring(Indx1 + 7)
    End If
    ' The uppercased entity from the first step is swapped for whatever HtmlSpace(0) returns.
    str = str.Replace("&NBSP;", HtmlSpace(0))
    Try
      ' A write error is passed on to the caller, so no old file at NewFileNm is shown in its
      ' place.
      My.Computer.FileSystem.WriteAllText(NewFileNm, str, False)
    Catch
      Throw
    End Try
  End Sub

  ''' <summary>
  ''' The HTML view opens FileNm as it is. The Word and Excel views convert it to SpecView.Doc under
  ''' STAXFILEPATH, and that file is overwritten on each call.
  ''' </summary>
  Public Sub ShowHtmlAndWord(ByVal FileNm As String, ByVal ShowFlg As Integer)
    Dim README As String
    ' Before the first navigation the document or its body may not exist, so any error while
    ' clearing it is ignored.
    Try
      If Not IsNothing(Me.WebBrowser1.Document.Body) Then
        Me.WebBrowser1.Document.Body.InnerHtml = ""
        Me.WebBrowser1.Document.Body.InnerText = ""
      End If

    Catch
    End Try
    Me.WebBrowser1.Refresh()

    README = ""
    If ShowFlg = HTMLVIEW Then
      README = FileNm
    ElseIf (ShowFlg = WORDVIEW) Or (ShowFlg = EXCELVIEW) Then
      README = STAXFILEPATH & "\SpecView.Doc"
      Try
        ' If the conversion fails, the message is shown and nothing is displayed.
        GenerateWordViewFile(FileNm, README)
      Catch
        MsgBox(Err.Description, MsgBoxStyle.Critical)
        Exit Sub
      End Try
      WebBrowser1.Navigate("")
      ' When the matching program path is set, the file is opened there, and the paths are quoted
      ' so spaces work. The method then returns without showing the panel. Otherwise the .Doc file
      ' is shown in the browser below.
      If WordPath.Trim() <> "" And ShowFlg = WORDVIEW Then
        Shell("""" & WordPath & """ """ & README & """", AppWinStyle.NormalFocus)
        Exit Sub
      ElseIf ExcelPath.Trim <> "" And ShowFlg = EXCELVIEW Then
        Shell("""" & ExcelPath & """ """ & README & """", AppWinStyle.NormalFocus)
        Exit Sub
      End If
    End If

    ' If ShowFlg matches none of the three views, README is still empty here.
    WebBrowser1.Navigate(README)
    WebBrowser1.Refresh()
    PnlSel.Visible = False
    PnlSpcPrnt.Visible = True
    PnlSpcPrnt.BringToFront()
    WebBrowser1.Refresh()
    WebBrowser1.Focus()
  End Sub

  Private Sub BtnSendMail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSendMail.Click
    ' The button always passes True, so the file named in TxtAttach is always attached.
    SendEmail(Me.TxtCC.Text, Me.TxtAttach.Text, Me.TxtEmailSub.Text, Me.TxtEmailDesc.Text, True)
  End Sub

  ''' <summary>
  ''' Sends the mail from the FROM box to cc, with the report attached when flag is set, through the mail server
  ''' that the MailServer setting names ("host" or "host:port"); then back to the print options.
  ''' </summary>
  Public Sub SendEmail(ByVal cc As String, ByVal attach As String, ByVal subject As String, ByVal body As String, ByVal flag As Boolean)
    ' "host:587" gives Srv = {"host", "587"} and port 587. A plain "host" falls back to port 25,
    ' and a port part that is not a number gives 0 through Val.
    Dim Srv() As String = My.Settings.MailServer.Split(":"c)
    Try
      ' The Using block disposes the client and the message, which also disposes the attachment.
      ' The cc argument is used as the To address.
      Using Msg As New Net.Mail.MailMessage(txtFrom.Text.Trim, cc.Trim, subject, body), Smtp As New Net.Mail.SmtpClient(Srv(0), If(Srv.Length > 1, Val(Srv(1)), 25))
        If flag Then Msg.Attachments.Add(New Net.Mail.Attachment(attach))
        Smtp.Send(Msg)
      End Using
      ' The view goes back to the selection panel only after a send that succeeded. On failure the
      ' email panel stays open with focus on TxtCC.
      Call BtnEmailBack_Click(Nothing, Nothing)
    Catch
      MsgBox(Err.Description, MsgBoxStyle.Critical) : TxtCC.Focus()
    End Try
  End Sub

  Private Sub BtnEmailBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEmailBack.Click
    PnlEmail.Visible = False
    PnlSel.Visible = True
    PnlSel.BringToFront()
    BtnExit.Focus()
  End Sub

  Private Sub BtnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnHelp.Click
  End Sub

  ''' <summary>
  ''' PnlSel is disabled for the run and enabled again afterwards. eFileValidation returns False
  ''' only when a file is missing or reading or writing failed, and schema errors are reported only
  ''' through IsEfileValid.
  ''' </summary>
  Private Sub BtnValidate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnValidate.Click
    PnlSel.Enabled = False
    If eFileValidation() Then
      If Not IsEfileValid Then
        frmeFileValid.pnlValid.Visible = False
        frmeFileValid.pnlErrXml.Visible = True
        PgBar1.Value += 5
      Else
        frmeFileValid.pnlValid.Visible = True
        frmeFileValid.LblTitle.Text = "ST-3 e-FILE VALIDATION"
        frmeFileValid.pnlErrXml.Visible = False
        PgBar1.Value += 5
      End If
      PgBar1.Value += 5
      frmeFileValid.Show()
      Me.PgBar1.Value = Me.PgBar1.Maximum
      Me.PgBar1.Visible = False
      Me.PgBar1.Value = 0
      Me.Visible = False
    End If
    PnlSel.Enabled = True
  End Sub
#Region " EFile validation"
  ''' <summary>
  ''' Each call appends one table row with the running number, the escaped message, the line and the
  ''' position. ErrSrNo then moves up, so rows are numbered 1, 2, 3 in the order they are reported.
  ''' </summary>
  Private Sub MakeErrorStr(ByVal pErrMsg As String, ByVal pErrLineNo As Integer, ByVal pErrPos As Integer)
    MsgStr = MsgStr & "<tr>"
    MsgStr = MsgStr & "<td align=right valign=top style='border-bottom:1pt solid windowtext; border-left:1pt solid #000000; border-top:1pt solid #000000; border-right:1pt solid windowtext; padding-left:5.4pt; padding-right:5.4pt; padding-top:0in; padding-bottom:0in; ' width=10%>"
    MsgStr = MsgStr & "<span style=font-size: 8pt><font face=verdana size=1pt>" & ErrSrNo & "</font></span></td>"
    MsgStr = MsgStr & "<td valign=top style='border-bottom:1pt solid windowtext; border-left:1pt solid #000000; border-top:1pt solid #000000; border-right:1pt solid windowtext; padding-left:5.4pt; padding-right:5.4pt; padding-top:0in; padding-bottom:0in; ' width=70%>"
    MsgStr = MsgStr & "<span style=font-size: 8pt><font face=verdana size=1pt>" & HtmlText(pErrMsg) & "</font></span></td>"
    MsgStr = MsgStr & "<td align=right valign=top style='border-bottom:1pt solid windowtext; border-left:1pt solid #000000; border-top:1pt solid #000000; border-right:1pt solid windowtext; padding-left:5.4pt; padding-right:5.4pt; padding-top:0in; padding-bottom:0in; ' width=10%>"
    MsgStr = MsgStr & "<span style=font-size: 8pt><font face=verdana size=1pt>" & pErrLineNo & "</font></span></td>"

    MsgStr = MsgStr & "<td align=right valign=top style='border-bottom:1pt solid windowtext; border-left:1pt solid #000000; border-top:1pt solid #000000; border-right:1pt solid windowtext; padding-left:5.4pt; padding-right:5.4pt; padding-top:0in; padding-bottom:0in; ' width=10%>"
    MsgStr = MsgStr & "<span style=font-size: 8pt><font face=verdana size=1pt>" & pErrPos & "</font></span></td>"
    MsgStr = MsgStr & "</tr>"
    ErrSrNo += 1
  End Sub
  Private Function HtmlText(ByVal s As String) As String
    If s Is Nothing Then Return ""
    ' "&" is replaced first so that the entities made by the later replaces are not escaped twice.
    ' For example, "a<b&c" becomes "a&lt;b&amp;c".
    Return s.Replace("&", "&amp;").Replace("<", "&lt;").Replace(">", "&gt;")
  End Function
  Private Sub ValidationEventHandler(ByVal sender As Object, ByVal e As ValidationEventArgs)
    'Record the validation error.
    Dim ErrFlNm As String
    Try
      ' Warnings and errors both go into the HTML table. Only errors clear IsEfileValid, add a
      ' grid row and append to the text file.
      MakeErrorStr(e.Message, e.Exception.LineNumber, e.Exception.LinePosition)
      ErrFlNm = "Description   : " & e.Message & ControlChars.CrLf
      ErrFlNm = ErrFlNm & "Line Number   : " & e.Exception.LineNumber & ControlChars.CrLf
      ErrFlNm = ErrFlNm & "Column Number : " & e.Exception.LinePosition & ControlChars.CrLf
      If e.Severity = XmlSeverityType.Warning Then
      ElseIf e.Severity = XmlSeverityType.Error Then
        IsEfileValid = False
        frmeFileValid.DgErr.Rows.Add(1)
        ' The row header shows the row count, which numbers the grid rows from 1.
        frmeFileValid.DgErr.Rows(frmeFileValid.DgErr.RowCount - 1).HeaderCell.Value = frmeFileValid.DgErr.RowCount
        frmeFileValid.DgErr.Item("desc", frmeFileValid.DgErr.RowCount - 1).Value = e.Message
        frmeFileValid.DgErr.Item("LnNo", frmeFileValid.DgErr.RowCount - 1).Value = e.Exception.LineNumber
        frmeFileValid.DgErr.Item("ColNo", frmeFileValid.DgErr.RowCount - 1).Value = e.Exception.LinePosition
        File.AppendAllText(XMLpath & "\E" & padleft(AssId, 4, "0"c) & "_.txt", ErrFlNm)
      End If
    Catch
      ' Any failure here is shown and reading goes on.
      MsgBox(Err.Description, MsgBoxStyle.Critical)
    End Try
  End Sub

  Function eFileValidation() As Boolean
    Dim RetrunValue As Boolean
    Dim MyReader As XmlReader = Nothing
    Dim MySetting As New XmlReaderSettings()
    RetrunValue = True

    Dim LineNo As Integer = 0

    PgBar1.Visible = True
    PgBar1.Value = 1

    ' Initialize the error report
    ErrSrNo = 1
    ' These values are reset on every run, so each report only holds the issues from this run.
    MsgStr = "<HTML><BODY>"
    MsgStr += "<font face=verdana size=1pt>Assessee Name : " & AssName & " (" & GetStStr(AssStatus) & ")</font><br>"
    MsgStr += "<font face=verdana size=1pt>Xml File Name : " & XMLLocation & "</font><br>"

    MsgStr += "<table border=1 cellspacing=0 cellpadding=0 style='border-color:inherit; border-width:0px; margin-left:0.0pt;border-collapse:collapse; ' width=100%>"
    MsgStr += "<tr>"
    MsgStr += "<th valign=top style='border-bottom:1pt solid windowtext; border-left:1pt solid #000000; border-top:1pt solid #000000; border-right:1pt solid windowtext; padding-left:5.4pt; padding-right:5.4pt; padding-top:0in; padding-bottom:0in; ' width=2%><font face=verdana size=1pt>Sr.No.<font></th>"
    MsgStr += "<th valign=top style='border-bottom:1pt solid windowtext; border-left:1pt solid #000000; border-top:1pt solid #000000; border-right:1pt solid windowtext; padding-left:5.4pt; padding-right:5.4pt; padding-top:0in; padding-bottom:0in; ' width=88%><font face=verdana size=1pt>Description</font></th>"
    MsgStr += "<th valign=top style='border-bottom:1pt solid windowtext; border-left:1pt solid #000000; border-top:1pt solid #000000; border-right:1pt solid windowtext; padding-left:5.4pt; padding-right:5.4pt; padding-top:0in; padding-bottom:0in; ' width=5%><font face=verdana size=1pt>Line Number<font></th>"
    MsgStr += "<th valign=top style='border-bottom:1pt solid windowtext; border-left:1pt solid #000000; border-top:1pt solid #000000; border-right:1pt solid windowtext; padding-left:5.4pt; padding-right:5.4pt; padding-top:0in; padding-bottom:0in; ' width=5%><font face=verdana size=1pt>Position No.</font></th>"
    MsgStr += "</tr>"

    ' These early returns come before the report file is written.
    If Not My.Computer.FileSystem.FileExists(XMLLocation) Then
      MsgBox("XML file not found !", MsgBoxStyle.Critical)
      Return False
    End If

    If Not My.Computer.FileSystem.FileExists(XSDLocation) Then
      MsgBox("XSD file not found !", MsgBoxStyle.Critical)
      Return False
    End If
    frmeFileValid.DgErr.Rows.Clear()
    Try
      IsEfileValid = True
      ' The old report is deleted first, so a stale copy is not shown if this run fails.
      If My.Computer.FileSystem.FileExists(ErrLocation) Then My.Computer.FileSystem.DeleteFile(ErrLocation)
      Dim MissingTagName As String = ""
      With MySetting
        .ValidationFlags = .ValidationFlags Or XmlSchemaValidationFlags.ReportValidationWarnings
        ' Set the validation event handler
        AddHandler MySetting.ValidationEventHandler, AddressOf ValidationEventHandler
        .ValidationType = ValidationType.Schema
        .Schemas.Add("", XSDLocation)
      End With

      ' The lines are read only to set the progress bar maximum.
      Dim AssXMLLines() As String = File.ReadAllLines(XMLLocation)
      FrmPrgBar.ProgressBar1.Maximum = AssXMLLines.Length
      FrmPrgBar.Show()

      'create the reader
      MyReader = XmlReader.Create(XMLLocation, MySetting)

      'read the document
      While (MyReader.Read())
      End While
    Catch
      Dim ErrorLine As String = ""
      Try
        Dim AssXMLLines() As String = File.ReadAllLines(XMLLocation)
        Dim ErrLnInd As Integer = Err.Description.ToUpper.IndexOf("LINE ") + 5
        If ErrLnInd > -1 Then
          LineNo = Err.Description.Substring(ErrLnInd, Err.Description.ToUpper.IndexOf(", POSITION") - ErrLnInd)
        End If
        ErrorLine = AssXMLLines(LineNo - 1)
      Catch
      End Try
      MsgBox(Err.Description & vbCrLf & IIf(ErrorLine.Trim <> "", ErrorLine.Trim & vbCrLf, "") & vbCrLf & "There may be some errors in data required for e-File.", MsgBoxStyle.Critical)
      RetrunValue = False
    End Try
    ' Runs on both paths, so the progress form always closes.
    FrmPrgBar.Close()
    Try
      MySetting.Reset()
      ' The reader is closed before the report is written, and the report is written even after a
      ' failure.
      If Not IsNothing(MyReader) Then MyReader.Close()
      File.WriteAllText(ErrLocation, MsgStr)

      WebBrowser1.Navigate(ErrLocation)

    Catch
      MsgBox(Err.Description, MsgBoxStyle.Critical)
      RetrunValue = False
    End Try
    PgBar1.Value += 20
    Return RetrunValue

  End Function

#End Region
End Class
