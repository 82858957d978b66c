' Stand-in for Internet Explorer automation (SHDocVw and mshtml) as DirectIE.vb uses it. There is no browser here:
' no IE windows are open, and a navigated page is one that can't be reached, so its document has no elements.
Namespace Global.SHDocVw

    Public Enum OLECMDID
        OLECMDID_CLOSE = 45
    End Enum

    Public Enum OLECMDEXECOPT
        OLECMDEXECOPT_DONTPROMPTUSER = 2
    End Enum

    Public Interface IShellWindows
        Inherits IEnumerable
    End Interface

    Public Class ShellWindows
        Implements IShellWindows
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return New ArrayList().GetEnumerator()
        End Function
    End Class

    Public Class InternetExplorer
        Public ReadOnly Property Name As String = "Windows Internet Explorer"
        Public ReadOnly Property LocationURL As String = ""
        Public ReadOnly Property Document As Object
        Public ReadOnly Property Busy As Boolean
        Public Property Visible As Boolean
        Public Property Silent As Boolean
        Public Property RegisterAsBrowser As Boolean
        ''' <summary>
        ''' Flags, target frame, post data and headers are ignored, and Busy always stays False, so
        ''' a wait on Busy ends at once.
        ''' </summary>
        Public Sub Navigate(URL As String, Optional ByRef Flags As Object = Nothing, Optional ByRef TargetFrameName As Object = Nothing, Optional ByRef PostData As Object = Nothing, Optional ByRef Headers As Object = Nothing)
            _LocationURL = URL
            _Document = New mshtml.HTMLDocument
        End Sub
        ''' <summary>
        ''' ExecWB and Quit do nothing here; in Internet Explorer the close command and Quit close
        ''' the browser.
        ''' </summary>
        Public Sub ExecWB(cmdID As OLECMDID, cmdexecopt As OLECMDEXECOPT, Optional ByRef pvaIn As Object = Nothing, Optional ByRef pvaOut As Object = Nothing)
        End Sub
        Public Sub Quit()
        End Sub
    End Class

End Namespace

Namespace Global.mshtml

    Public Interface IHTMLElement
        Function getAttribute(strAttributeName As String, Optional lFlags As Integer = 0) As Object
        Sub setAttribute(strAttributeName As String, AttributeValue As Object, Optional lFlags As Integer = 1)
        Sub click()
        Function FireEvent(bstrEventName As String, Optional ByRef pvarEventObject As Object = Nothing) As Boolean
    End Interface

    Public Interface IHTMLElementCollection
        Inherits IEnumerable
        Function item(Optional name As Object = Nothing, Optional index As Object = Nothing) As Object
    End Interface

    Public Class HTMLDocument
        ' An unreachable page: every collection is empty.
        Private Class Elements
            Implements IHTMLElementCollection
            Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
                Return New ArrayList().GetEnumerator()
            End Function
            Public Function item(Optional name As Object = Nothing, Optional index As Object = Nothing) As Object Implements IHTMLElementCollection.item
                Return Nothing
            End Function
        End Class
        Public Function getElementsByTagName(v As String) As IHTMLElementCollection
            Return New Elements
        End Function
        Public Function getElementsByName(v As String) As IHTMLElementCollection
            Return New Elements
        End Function
    End Class

End Namespace
