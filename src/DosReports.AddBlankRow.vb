' Resizes an object array so that slot ArInd is its last one, then stores a new row array there
' after passing it to Tool.afill with ArrVal.
Imports System.Windows.Forms, System.Drawing, System.IO, System.Math
Imports VB = Microsoft.VisualBasic
Imports iTextSharp.text
Imports iTextSharp.text.pdf

Partial Module DosReports
    Sub AddBlankObjInArr(ByRef ArrObj As Object,
                           ByVal ArCnt As Double,
                           Optional ByVal ArInd As Integer = 1,
                           Optional ByVal ArrVal As Object = Nothing)

        ' Preserve keeps existing rows, but an ArInd below the current upper bound drops every row
        ' after it.
        ReDim Preserve ArrObj(ArInd)

        Dim VRet(ArCnt)

        Tool.afill(VRet, ArrVal, 0)
        ArrObj(ArInd) = VRet
    End Sub
End Module
