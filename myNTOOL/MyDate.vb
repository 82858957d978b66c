Namespace Global.myNTOOL.imsTools.Mydate1
    ''' <summary>A dd/MM/yyyy date box; the program stores its dates as yyyymmdd text.</summary>
    Public Class MyDate
        Inherits MaskedTextBox

        Public Property ActiveBackColor As Color
        Public Property ActiveForeColor As Color
        Public Property InActiveBackColor As Color
        Public Property InActiveForeColor As Color
        Public Property ActiveFont As Font
        Public Property InActiveFont As Font
        Public Property AllowBlank As Boolean
        Public Property CalOnUp As Boolean
        Public Property ShowCalButton As Boolean
        Public Property calVisible As Boolean
        Public Property MaxDate As Date
        Public Property MinDate As Date
        Public Property ToolTipText As String

        Public Sub New()
            Mask = "00/00/0000"
            TextMaskFormat = MaskFormat.IncludePromptAndLiterals
        End Sub

        ''' <summary>Nothing clears the box, as on .NET (Mono's MaskedTextBox throws on it).</summary>
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(ByVal value As String)
                MyBase.Text = If(value, "")
            End Set
        End Property

        ''' <summary>yyyymmdd of DateStr (default: this box's text); "" when blank or not a date.</summary>
        Public Function SetDateInSaveFormat(Optional ByVal DateStr As String = Nothing) As String
            Return ToolModule.SetDateInSaveFormat(If(DateStr Is Nothing, Text, DateStr))
        End Function

        ''' <summary>dd/MM/yyyy of a stored date; unless RetOnly, also shown in the box.</summary>
        Public Function SetDateInShowFormat(ByVal DateStr As String, ByVal RetOnly As Boolean) As String
            Dim s As String = ToolModule.SetDateInShowFormat(DateStr)
            If Not RetOnly Then Text = s
            Return s
        End Function

        ''' <summary>True when no digit is entered in DateStr ("" = this box's text).</summary>
        Public Function IsBlankDate(ByVal DateStr As String, ByVal Flag As Boolean) As Boolean
            If DateStr = "" Then DateStr = Text
            Return DateStr.Replace("/", "").Replace(PromptChar, "").Trim = ""
        End Function

        ''' <summary>True when this box's date is after DateStr (dd/MM/yyyy).</summary>
        Public Function IsMaxDate(ByVal DateStr As String) As Boolean
            Return CompareDate(DateStr) > 0
        End Function

        ''' <summary>True when this box's date is before DateStr (dd/MM/yyyy).</summary>
        Public Function IsMinDate(ByVal DateStr As String) As Boolean
            Return CompareDate(DateStr) < 0
        End Function

        Private Function CompareDate(ByVal DateStr As String) As Integer
            Dim a As String = SetDateInSaveFormat(), b As String = ToolModule.SetDateInSaveFormat(DateStr)
            If a = "" Or b = "" Then Return 0
            Return String.CompareOrdinal(a, b)
        End Function

        Protected Overrides Sub OnEnter(ByVal e As EventArgs)
            myTextbox1.MyTextbox.SetLook(Me, ActiveBackColor, ActiveForeColor, ActiveFont)
            MyBase.OnEnter(e)
        End Sub

        Protected Overrides Sub OnLeave(ByVal e As EventArgs)
            myTextbox1.MyTextbox.SetLook(Me, InActiveBackColor, InActiveForeColor, InActiveFont)
            MyBase.OnLeave(e)
        End Sub
    End Class
End Namespace
