Namespace Global.myNTOOL.imsTools.myTextbox1
    ''' <summary>
    ''' A TextBox that recolours itself on focus and filters each keystroke by its kind. Numeric
    ''' kinds take only a number shape, and text kinds take casing and space rules.
    ''' </summary>
    Public Class MyTextbox
        Inherits TextBox

        ''' <summary>
        ''' Only when CharCase is set: Upper, UP, UpperCase and ucase raise each key; DOWN and Lower
        ''' lower it; Capitalize, proper, CamelCase and INIT raise the first letter of each word.
        ''' Both, omNotSet, ApplicationDefault and Normal leave keys as typed.
        ''' </summary>
        Public Enum AlphabetCase
            Upper
            Both
            omNotSet
            INIT
            ApplicationDefault
            CamelCase
            Normal
            Capitalize
            UP
            UpperCase
            DOWN
            proper
            ucase
            Lower
        End Enum
        ''' <summary>
        ''' The members listed in NumFlags make the box numeric. AllwaysUp and UperCase raise every
        ''' key, and the rest are free text kinds.
        ''' </summary>
        Public Enum myFlag1
            Numeric
            AllwaysUp
            AnyChar
            Money
            All
            _with
            CommaSeperator
            omAmount
            MyNumeric
            TextBox
            PERCENTAGE
            AllwaysNumeric
            TEXT
            myDecimal
            myNumber
            lbl1
            Others
            AllowChars
            myCharacters
            Disable
            Alphanumeric
            Letter
            omNone
            UperCase
            AllChars
            freeText
            Number
            AnyChar_UpperFirst
            Amount
        End Enum
        Public Enum myPhone1
            EnableTrims
            NumericOnly
            Text
            All
            IntPh
            Allow_Extension
            _8
            omAnyPhone
            DefaultPhone
            sing
            NUMERIC
            FormattedMobileNo
            ISD
            nophone
            myNo
            lbl1
            Nothing_Mobile
            MobileAndPhone
            Default_Renamed
            none
        End Enum

        ' Kinds that take amounts; a control with DecimalsPlaces > 0 or PinCode is numeric whatever its kind.
        Private Shared ReadOnly NumFlags() As myFlag1 = {myFlag1.Numeric, myFlag1.Money, myFlag1.PERCENTAGE, myFlag1.CommaSeperator, myFlag1.AllwaysNumeric,
            myFlag1.omAmount, myFlag1.myDecimal, myFlag1._with, myFlag1.Amount, myFlag1.Number, myFlag1.myNumber}

        Public Property ActiveBackColor As Color
        Public Property ActiveForeColor As Color
        Public Property InActiveBackColor As Color
        Public Property InActiveForeColor As Color
        Public Property ActiveFont As Font
        Public Property InActiveFont As Font
        Public Property AllowHelp As Boolean
        Public Property AllowType As Boolean
        Public Property AllowsNegative As Boolean
        ''' <summary>
        ''' Spaces are refused only when this is False and the box is not numeric.
        ''' </summary>
        Public Property AllowsSpaces As Boolean = True
        Public Property CharCase As Boolean
        Public Property EnableHelpButton As Boolean
        Public Property HasParentCntrl As Boolean
        Public Property OpenHelpUp As Boolean
        Public Property PinCode As Boolean
        Public Property conStr As String
        ''' <summary>
        ''' Above 0 this makes the box numeric whatever myFlag is, and it caps the digits after the
        ''' point.
        ''' </summary>
        Public Property DecimalsPlaces As Short
        Public Property HelpFieldName As String
        Public Property HelpKeyField As String
        Public Property TableName As String
        Public Property HelpImage As Image
        Public Property MaxValue As Double = 999999999999999.0R
        Public Property MinValue As Double
        Public Property AlphaCase As AlphabetCase
        Public Property myFlag As myFlag1
        Public Property myPhone As myPhone1

        ''' <summary>The number typed, thousands commas ignored; 0 when blank.</summary>
        Public ReadOnly Property Value As Double
            Get
                ' Val reads the leading number, so "1,234.50" gives 1234.5 and "" gives 0.
                Return Val(Text.Replace(",", ""))
            End Get
        End Property

        ''' <summary>
        ''' An empty colour or a Nothing font leaves that property as it is, so unset
        ''' Active/InActive properties keep the designer look. MyDate uses this too.
        ''' </summary>
        Friend Shared Sub SetLook(ByVal c As Control, ByVal bc As Color, ByVal fc As Color, ByVal f As Font)
            If Not bc.IsEmpty Then c.BackColor = bc
            If Not fc.IsEmpty Then c.ForeColor = fc
            If f IsNot Nothing Then c.Font = f
        End Sub

        Protected Overrides Sub OnEnter(ByVal e As EventArgs)
            SetLook(Me, ActiveBackColor, ActiveForeColor, ActiveFont)
            MyBase.OnEnter(e)
        End Sub

        Protected Overrides Sub OnLeave(ByVal e As EventArgs)
            SetLook(Me, InActiveBackColor, InActiveForeColor, InActiveFont)
            MyBase.OnLeave(e)
        End Sub

        ' AllowType leaves typing free (user name, password, path); otherwise numeric kinds take
        ' digits, one point with up to DecimalsPlaces decimals, a leading minus if AllowsNegative,
        ' up to MaxValue; text kinds get AlphaCase casing when CharCase is set.
        Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            ' Control characters below space, such as Backspace, always pass. A ReadOnly box is
            ' left to the base class.
            If Not AllowType AndAlso Not [ReadOnly] AndAlso e.KeyChar >= " "c Then
                If DecimalsPlaces > 0 OrElse PinCode OrElse Array.IndexOf(NumFlags, myFlag) >= 0 Then
                    ' Builds the text as it would be after this key: the key replaces the
                    ' selection and commas are dropped. With "12.3" and the caret at the end, "4"
                    ' gives "12.34".
                    Dim s As String = Text.Remove(SelectionStart, SelectionLength).Insert(SelectionStart, e.KeyChar).Replace(",", "")
                    ' With DecimalsPlaces 2 and AllowsNegative this is ^-?\d*(\.\d{0,2})?$.
                    ' "12.345" fails, while a lone "-" or "." passes because the digits may be
                    ' empty.
                    Dim pat As String = "^" & If(AllowsNegative, "-?", "") & "\d*" & If(DecimalsPlaces > 0, "(\.\d{0," & DecimalsPlaces & "})?", "") & "$"
                    ' With MaxValue 100, typing "0" after "10" gives 100 and is kept, but one more
                    ' "0" gives 1000 and is dropped.
                    e.Handled = Not System.Text.RegularExpressions.Regex.IsMatch(s, pat) OrElse Val(s) > MaxValue
                ElseIf e.KeyChar = " "c And Not AllowsSpaces Then
                    e.Handled = True
                ElseIf myFlag = myFlag1.AllwaysUp Or myFlag = myFlag1.UperCase Then
                    e.KeyChar = Char.ToUpper(e.KeyChar)
                ElseIf CharCase Then
                    Select Case AlphaCase
                        Case AlphabetCase.Upper, AlphabetCase.UP, AlphabetCase.UpperCase, AlphabetCase.ucase
                            e.KeyChar = Char.ToUpper(e.KeyChar)
                        Case AlphabetCase.DOWN, AlphabetCase.Lower
                            e.KeyChar = Char.ToLower(e.KeyChar)
                        Case AlphabetCase.Capitalize, AlphabetCase.proper, AlphabetCase.CamelCase, AlphabetCase.INIT
                            ' Raises a letter only at the start or after a space; other letters
                            ' stay as typed and are not lowered.
                            If SelectionStart = 0 OrElse Text(SelectionStart - 1) = " "c Then e.KeyChar = Char.ToUpper(e.KeyChar)
                    End Select
                End If
            End If
            ' The base class runs even for a refused key and sees e.Handled set.
            MyBase.OnKeyPress(e)
        End Sub
    End Class
End Namespace
