Namespace Global.myNTOOL.imsTools.MyButton
    ''' <summary>
    ''' A Button that adds a Style property choosing Default or iG.
    ''' </summary>
    Public Class StylishButton
        Inherits Button

        Public Enum myStyle
            [Default]
            iG
        End Enum

        Public Property Style As myStyle
    End Class
End Namespace
