' Fills an Excel return worksheet with return details and service category names, picking one of
' two sheet layouts by financial year and a setup value. The newer layout (FinYear 2013 or later,
' or 2012 with SetupArr(3) at least 2) writes fixed cells in columns AF to AN from row 38 down;
' the older one writes rows 6 to 12 and category names from row 19 in column D. Names are looked
' up by TABID in the PAY table, starting at SCatgArr index 1. For each later category, the
' workbook's AddService macro runs before that name is written. Most errors are shown in a message
' box and filling carries on.
Imports FenraVo.Tool
Imports System.Data.OleDb
Imports System.Reflection
Imports Microsoft.Office.Interop
Imports System.Runtime.InteropServices.Marshal
Imports iTextSharp.text.pdf
Imports iTextSharp.text

Partial Module eFileModule

    Public Sub SetReturnDet(ByRef xApp As Excel.Application, ByRef WSReturn As Excel.Worksheet, ByVal ReturnArr As Object, ByVal ServiceArr As Object)
        FrmSTReturn.LblWait.Text = "Open Excel Icon shown in taskbar and press 'Yes'"
        Try
            '************************** ServiceNames ***************************************************

            If FinYear >= 2013 Or (FinYear = 2012 And SetupArr(3) >= 2) Then

                ' The two cells form a Yes/No pair, so only one of them is "Yes": AN when
                ' SetupArr(34) is "Y", AI otherwise.
                WSReturn.Cells(38, "AI").value = IIf(SetupArr(34) <> "Y", "Yes", "No")
                WSReturn.Cells(38, "AN").value = IIf(SetupArr(34) = "Y", "Yes", "No")
                WSReturn.Cells(39, "AH").value = ReturnArr(RET_STCNUMBER)
                WSReturn.Cells(54, "AM").value = ReturnArr(RET_LARGETAXPAYER)

                If FinYear < 2017 Then
                    ' The year and period cells are written only for years 2013 to 2016, or for
                    ' 2012 when SetupArr(3) is 3. So 2012 with SetupArr(3) equal to 2 leaves them
                    ' blank.
                    If FinYear >= 2013 Or (FinYear = 2012 And SetupArr(3) = 3) Then
                        WSReturn.Cells(40, "AH").value = ReturnArr(RET_FINYEAR)
                        WSReturn.Cells(40, "AN").value = ReturnArr(RET_RETPERIOD)
                    End If
                End If

                Try
                    WSReturn.Activate()
                    WSReturn.Cells(57, "AM").value = ReturnArr(RET_CONSTIASS)
                Catch
                    MsgBox(Err.Description, vbCritical)
                End Try


                'First Page 
                '**************************************** ServiceCategoryName ***********************************************************
                Dim sCatgNm As String = ""
                Try
                    ' Index 0 of SCatgArr is never read, so a length of 1 or less means there are
                    ' no categories and row 70 stays empty.
                    If SCatgArr.Length > 1 Then
                        WSReturn.Activate()
                        sCatgNm = GeteServiceNameQ2(GetValue(StructSM.con, "SELECT EFILETEXT FROM PAY WHERE TABID = " & SCatgArr(1), True))
                        WSReturn.Cells(70, "AF").value = sCatgNm
                    End If
                Catch
                    MsgBox(Err.Description, vbCritical)
                End Try


                ' Later categories start at row 71, just below the first one at row 70. For
                ' example, an SCatgArr of length 4 loops over indexes 2 and 3 and fills rows 71
                ' and 72.
                Dim iRow As Integer = 71, iCol As Integer = 0

                For iCol = 2 To SCatgArr.Length() - 1
                    Try
                        ' The macro runs before the name is written, so each extra category gets
                        ' its slot first.
                        RunExcelMacro(xApp, WSReturn.Name, "AddService", True)
                        WSReturn.Activate()
                        sCatgNm = GeteServiceNameQ2(GetValue(StructSM.con, "SELECT EFILETEXT FROM PAY WHERE TABID = " & SCatgArr(iCol), True))
                        WSReturn.Cells(iRow, "AF").value = sCatgNm
                    Catch
                        MsgBox(Err.Description, vbCritical)
                    End Try
                    ' The row moves on even when a step failed, so each category keeps its own
                    ' row.
                    iRow += 1
                Next
                Try
                    ' The same Yes/No pair is written again once the macros have run. Errors here
                    ' are ignored.
                    WSReturn.Cells(38, "AI").value = IIf(SetupArr(34) <> "Y", "Yes", "No")
                    WSReturn.Cells(38, "AN").value = IIf(SetupArr(34) = "Y", "Yes", "No")

                Catch
                End Try
            Else
                WSReturn.Cells(6, "F").value = ReturnArr(RET_STCNUMBER)
                WSReturn.Cells(6, "L").value = ReturnArr(RET_ASSESSEENAME)
                If FinYear <= 2011 Then
                    WSReturn.Cells(7, "F").value = ReturnArr(RET_FINYEAR)
                    WSReturn.Cells(7, "L").value = ReturnArr(RET_RETPERIOD)
                End If
                'Large Tax Payer
                '****************************************************************************************
                WSReturn.Cells(9, "K").value = ReturnArr(RET_LARGETAXPAYER)
                ' The city is filled only when the large-taxpayer value is exactly "Yes".
                If ReturnArr(RET_LARGETAXPAYER) = "Yes" Then
                    WSReturn.Cells(10, "K").value = ReturnArr(RET_CITYNAME)
                End If
                WSReturn.Cells(11, "K").value = ReturnArr(RET_PREMISECODE)
                Try
                    WSReturn.Activate()
                    WSReturn.Cells(12, "K").value = ReturnArr(RET_CONSTIASS)
                Catch
                    MsgBox(Err.Description, vbCritical)
                End Try

                Dim rPhyQ1 As Integer = 19
                Try
                    If SCatgArr.Length > 1 Then

                        ' TABID 128 is skipped for years before 2012, and in 2012 only for the
                        ' April-June period. The empty Then branch uses no row.
                        If (FinYear = 2012 And ReturnArr(RET_RETPERIOD) = "April-June" And SCatgArr(1) = 128) Or _
                               (FinYear < 2012 And SCatgArr(1) = 128) Then
                        Else
                            WSReturn.Activate()
                            WSReturn.Cells(rPhyQ1, "D").Activate()
                            Dim sCatgNm As String = GetValue(StructSM.con, "SELECT EFILETEXT FROM PAY WHERE TABID = " & SCatgArr(1), True)
                            WSReturn.Cells(rPhyQ1, "D").value = sCatgNm
                            ' rPhyQ1 moves on only when a name is written, so skipped categories
                            ' leave no gap. For example, in 2011 with SCatgArr(1) = 128, the next
                            ' category lands on row 19.
                            rPhyQ1 += 1
                        End If

                    End If
                Catch
                    MsgBox(Err.Description, vbCritical)
                End Try

                Dim i As Integer = 0
                For i = 2 To SCatgArr.Length() - 1
                    If (FinYear = 2012 And ReturnArr(RET_RETPERIOD) = "April-June" And SCatgArr(i) = 128) Or _
                        (FinYear < 2012 And SCatgArr(i) = 128) Then


                    Else
                        ' Failures here are ignored silently, unlike the first category, but the
                        ' row still moves on.
                        Try
                            RunExcelMacro(xApp, WSReturn.Name, "AddService", True)
                            WSReturn.Activate()
                            WSReturn.Cells(rPhyQ1, "D").Activate()
                            WSReturn.Cells(rPhyQ1, "D").value = GetValue(StructSM.con, "SELECT EFILETEXT FROM PAY WHERE TABID = " & SCatgArr(i), True)
                        Catch
                        End Try
                        rPhyQ1 += 1
                    End If
                Next

            End If

        Catch
            MsgBox(Err.Description, vbCritical)
        End Try

        ' The wait label is reset on every path, because the outer Catch does not leave the
        ' method.
        FrmSTReturn.LblWait.Text = "Please Wait ..."
    End Sub

End Module
