' Opens a challan payment page in Internet Explorer and fills in the assessee code. eChallanDirect
' first closes any window already showing the e-payment input page. It then opens a fresh visible
' browser at the given link and waits through WaitIfBusy_Break while the page loads. Next it finds
' the input named assesseeCode, sets its value and fires its onchange event. ExecByTag is a
' separate helper that clicks the nth element whose attribute contains a search text.
Imports System.Windows.Forms
Imports mshtml
Imports System.Data.OleDb

Friend Module DirectIE
    ''' <summary>
    ''' Scratch value reused by ExecByTag for each attribute it compares.
    ''' </summary>
    Private str As String
    Public Const UPDATELIST As Integer = 1
    Public Const DWNLOADFILE As Integer = 2

    Private xUserName As String = ""
    Private xPassword As String = ""
    Private xAssSTaxNo As String = ""
    Public Function eChallanDirect(xSTAXNo As String, xWebLink As String, XCaptcha As String, Flag As Integer)
        xAssSTaxNo = xSTAXNo

        Dim xdoc As mshtml.HTMLDocument
        Dim xinputs As IHTMLElementCollection
        Dim ipElem As IHTMLElement
        Dim sElemName As String
        Dim sh As SHDocVw.IShellWindows = New SHDocVw.ShellWindows()
        Dim ie As SHDocVw.InternetExplorer
        ' A window matches by its name and a case-insensitive substring of its URL, so every open
        ' copy of that page is closed. Errors from windows that fail to close are swallowed.
        For Each ie In sh
            If ie.Name = "Microsoft Web Browser Control" Or ie.Name = "Windows Internet Explorer" Then
                If ie.LocationURL.ToUpper.IndexOf("https://cbec-easiest.gov.in/EST/InputPageForEPaymentServlet".ToUpper) >= 0 Then
                    Try
                        ie.ExecWB(SHDocVw.OLECMDID.OLECMDID_CLOSE, SHDocVw.OLECMDEXECOPT.OLECMDEXECOPT_DONTPROMPTUSER)
                        ie.Quit()
                    Catch
                    End Try
                End If
            End If
        Next
        Dim IEs As New SHDocVw.InternetExplorer
        IEs.RegisterAsBrowser = True
        IEs.Visible = True
        IEs.Silent = False
        IEs.Navigate(xWebLink, Nothing, Nothing, Nothing, Nothing)
        If WaitIfBusy_Break(IEs) Then GoTo Out_

        sElemName = ""
        xdoc = IEs.Document
        If WaitIfBusy_Break(IEs) Then
            GoTo Out_
        End If
        Try
            ' Only input tags are scanned. Firing onchange lets the page's own script react to the
            ' value set here, since setting the attribute alone raises no event.
            xinputs = xdoc.getElementsByTagName("input")
            For Each ipElem In xinputs
                If Not (ipElem.getAttribute("name") Is Nothing) Then
                    sElemName = ipElem.getAttribute("name", 0).ToString()
                    If (sElemName = "assesseeCode") Then
                        ipElem.click()
                        ipElem.setAttribute("value", xAssSTaxNo)
                        xdoc.getElementsByName("assesseeCode").item(0).FireEvent("onchange")
                    End If
                End If
            Next
        Catch

        End Try

Out_:

        Return True
    End Function

    Public Function ExecByTag(xDoc As mshtml.HTMLDocument, xTag As String, xAttrb As String, xSrchVal As String, Optional xCount As Integer = -1) As Boolean
        ExecByTag = False
        Dim mycountr As Integer = 0
        Dim xels As IHTMLElementCollection = xDoc.getElementsByTagName(xTag)
        For Each xel As IHTMLElement In xels
            If Not (xel.getAttribute(xAttrb) Is Nothing) Then
                str = xel.getAttribute(xAttrb).ToString.Trim()
                If str.ToUpper.IndexOf(xSrchVal.ToUpper) >= 0 Then
                    mycountr += 1
                    ' xCount is 1-based. With xCount 2, the first match only raises mycountr to 1
                    ' and the second match is clicked. With the default of -1 nothing is clicked
                    ' and the result stays False.
                    If (xCount > -1 And mycountr = xCount) Then
                        If Not IsNothing(xel.getAttribute("className")) Then
                            ' A match whose class contains ui-state-disabled ends the search with
                            ' False rather than moving on to a later match.
                            If xel.getAttribute("className").ToString.ToUpper.IndexOf("ui-state-disabled".ToUpper) = -1 Then
                                xel.click()
                                ExecByTag = True
                                Exit For
                            Else
                                Exit For
                            End If
                        Else
                            xel.click()
                            ExecByTag = True
                            Exit For
                        End If
                    End If
                End If
            End If
        Next
    End Function

    ''' <summary>
    ''' Pumps the Windows message loop until Busy turns False, so the form stays responsive while
    ''' the page loads. Any exception ends the wait, and False is returned on every path.
    ''' </summary>
    Public Function WaitIfBusy_Break(ByRef wbBrowser As SHDocVw.InternetExplorer) As Boolean
        Try
            Do
                Application.DoEvents()
            Loop Until wbBrowser.Busy = False
        Catch
            ' NOP
        End Try
        Return False
    End Function

End Module
