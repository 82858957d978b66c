Imports Microsoft.Office.Interop
''' <summary>
''' Other functions
''' </summary>
Partial Module eFileModule
#Region "Excel Macro Run"
    Function RunExcelMacro(ByRef xApp As Microsoft.Office.Interop.Excel.Application, ByVal xWorkSheetName As String, ByVal xMacroName As String, Optional ByVal PressENTER As Boolean = True) As Boolean
        Try
            ' The sheet is activated first so the Enter key and the macro act on it; a blank name
            ' skips both activation and Enter.
            If xWorkSheetName.Trim <> "" Then
                xApp.Worksheets(xWorkSheetName).Activate()
                If PressENTER Then
                    xApp.SendKeys("{ENTER}")
                End If
            End If

            If xMacroName.Trim <> "" Then
                xApp.Run(xMacroName)
            End If

        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try

    End Function
#End Region
    ''' <summary>
    ''' Zero returns empty text so it shows blank; other amounts return unchanged.
    ''' </summary>
    Function ChkZeroNRepl(ByVal AmtVal As Double)
        If AmtVal = 0 Then
            Return ""
        Else
            Return AmtVal
        End If
    End Function
#Region "Function to close the data for 2011-12 to 2012-13"

    Function GetValueFlag(ByVal MonthId As Integer) As Boolean
        GetValueFlag = True
        Try
            ' Only in year 2012 with setup switch 3 equal to 1 do MonthId 4 and later return
            ' False; any error leaves True.
            If Tool.FinYear = 2012 Then
                If Tool.SetupArr(3) = 1 And MonthId >= 4 Then
                    GetValueFlag = False
                End If
            End If
        Catch ex As Exception

        End Try
    End Function
#End Region

End Module
