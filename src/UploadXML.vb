Imports System.Data.OleDb
Imports System.IO

Public Class UploadXML
  Private Sub UploadXML_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    ' FrmSTReturn disables itself while this screen is open.
    For Each f As Form In ServMDI.MdiChildren
      If TypeOf f Is FrmSTReturn Then f.Enabled = True
    Next
    If ServMDI.MdiChildren.Length <= 1 Then ServMDI.Hide()
  End Sub

  Private Sub UploadXML_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
    Select Case e.KeyCode
      Case Keys.F10
        BtnUpload.PerformClick()
      Case Keys.Escape, Keys.F6
        e.Handled = True
        BtnBack.PerformClick()
    End Select
  End Sub

  ''' <summary>
  ''' Shows the assessee's saved login and the XML file to upload: the one handed over in
  ''' XMLLocation, else the newest in the assessee's STaxXml folder (where FrmSTReturn keeps the
  ''' return it made), else the newest in the year's XML folder.
  ''' </summary>
  Private Sub UploadXML_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    SetMdiChild(Me)
    StructM.cmd = New OleDbCommand("SELECT USERNAME,PASSWD,REMBRPASS FROM SASS WHERE TABID = ?", StructM.con)
    StructM.cmd.Parameters.AddWithValue("@TABID", AssId)
    StructM.dr = StructM.cmd.ExecuteReader
    If StructM.dr.Read Then
      TxtUserName.Text = StructM.dr("USERNAME").ToString
      ChkRemember.Checked = Val(StructM.dr("REMBRPASS").ToString) = 1
      If ChkRemember.Checked Then TxtPassword.Text = StructM.dr("PASSWD").ToString
    End If
    DisposeCmd(StructM.cmd, StructM.dr, Nothing)
    TxtXmlFl.Text = XMLLocation
    If Not File.Exists(TxtXmlFl.Text) Then TxtXmlFl.Text = LatestXml(ASSPATH & "\STaxXml")
    If TxtXmlFl.Text = "" Then TxtXmlFl.Text = LatestXml(XMLpath)
  End Sub

  Private Function LatestXml(ByVal Fldr As String) As String
    Dim Fl As String = ""
    If Directory.Exists(Fldr) Then
      For Each f As String In Directory.GetFiles(Fldr)
        If UCase(Path.GetExtension(f)) = ".XML" AndAlso (Fl = "" OrElse File.GetLastWriteTime(f) > File.GetLastWriteTime(Fl)) Then Fl = f
      Next
    End If
    Return Fl
  End Function

  Private Sub BtnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBrowse.Click
    Dim Dlg As New OpenFileDialog
    Dlg.Filter = "XML files (*.xml)|*.xml"
    If File.Exists(TxtXmlFl.Text) Then Dlg.InitialDirectory = Path.GetDirectoryName(TxtXmlFl.Text)
    If Dlg.ShowDialog() = DialogResult.OK Then TxtXmlFl.Text = Dlg.FileName
  End Sub

  ''' <summary>
  ''' Keeps the login (the password only when it is to be remembered), hands the file over
  ''' (XMLLocation names it and its folder is opened) and sends the browser to the department's
  ''' site, as eOption does for its sites; the upload itself is left to the user there.
  ''' </summary>
  Private Sub BtnUpload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUpload.Click
    If TxtUserName.Text.Trim = "" Then
      MsgBox("Please enter User Name !", MsgBoxStyle.Information) : TxtUserName.Focus()
      Exit Sub
    End If
    If Not File.Exists(TxtXmlFl.Text) Then
      MsgBox("XML file not found !", MsgBoxStyle.Critical) : TxtXmlFl.Focus()
      Exit Sub
    End If
    Dim cmd As New OleDbCommand("UPDATE SASS SET [USERNAME] = ?,[PASSWD] = ?,[REMBRPASS] = ? WHERE TABID = ?", StructM.con)
    With cmd.Parameters
      .AddWithValue("@USERNAME", TxtUserName.Text.Trim)
      .AddWithValue("@PASSWD", IIf(ChkRemember.Checked, TxtPassword.Text, ""))
      .AddWithValue("@REMBRPASS", IIf(ChkRemember.Checked, "1", "0"))
      .AddWithValue("@TABID", AssId)
    End With
    Try
      cmd.ExecuteNonQuery()
    Catch
      MsgBox(Err.Description, MsgBoxStyle.Critical)
    End Try
    cmd.Dispose()
    XMLLocation = TxtXmlFl.Text
    DeptWebSite = "http://www.aces.gov.in"
    WebBrowser1.ScriptErrorsSuppressed = True
    WebBrowser1.Navigate(DeptWebSite)
    If WebBrowser1.Document Is Nothing Then LblStatus.Text = "The browser has no page from " & DeptWebSite & " (" & WebBrowser1.ReadyState.ToString & "). Upload this file there:" & vbCrLf & XMLLocation
    Try
      Shell("Explorer.exe /select,""" & XMLLocation & """", AppWinStyle.NormalFocus)
    Catch
    End Try
  End Sub

  ''' <summary>
  ''' On a page with a password box (the site's login page), fills the user name into the text box
  ''' before it and the password into it, as eOption fills the assessee code; any other page is
  ''' named on the screen.
  ''' </summary>
  Private Sub WebBrowser1_DocumentCompleted(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted
    Dim User As HtmlElement = Nothing
    LblStatus.Text = "The browser shows " & e.Url.ToString & " (" & WebBrowser1.DocumentTitle & "). Upload this file there:" & vbCrLf & XMLLocation
    For Each El As HtmlElement In WebBrowser1.Document.GetElementsByTagName("input")
      If LCase(El.GetAttribute("type")) = "password" Then
        If User IsNot Nothing Then User.SetAttribute("value", TxtUserName.Text.Trim)
        El.SetAttribute("value", TxtPassword.Text)
        LblStatus.Text = "Login filled in on " & e.Url.ToString & ". Log in there and upload this file:" & vbCrLf & XMLLocation
        Exit For
      ElseIf LCase(El.GetAttribute("type")) = "text" Then
        User = El
      End If
    Next
  End Sub

  Private Sub BtnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBack.Click
    Me.Close()
  End Sub

  Private Sub TxtUserName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtUserName.KeyDown, TxtPassword.KeyDown, ChkRemember.KeyDown, TxtXmlFl.KeyDown
    ContKyDwn(sender, e)
  End Sub
End Class
