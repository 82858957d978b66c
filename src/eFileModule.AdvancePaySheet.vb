' Fills an Excel advance-payment worksheet from the payment details returned by PrntNewPaidDet.
' Per-period totals go into a fixed summary band, and each individual payment then gets its own
' row below that band. FinYear and SetupArr(3) choose the layout: from 2013 (or 2012 with setup
' value 3), and for 2012 with setup value 2, the summary starts at row 42 in columns from AJ;
' otherwise it sits on row 12 in columns from I. IseFileQrtrly, or in the older layout the
' module-level AssStatus, picks a quarterly or monthly arrangement and names the worksheet macro
' run before each payment row after the first.
Imports VB = Microsoft.VisualBasic
Imports Microsoft.Office.Interop
Imports System.Data.OleDb
Imports System.Math


Partial Module eFileModule

#Region "Macro Call"
    '**************************************************************************************************
    Public Sub SetAdvancePayService(ByRef xApp As Excel.Application, ByRef WSAdvPayService As Excel.Worksheet, ByVal AdvPayArr As Object, xAssStatus As String, ByVal xPeriod As String)
        Try
            Dim ii, j, CNT, CNT2 As Integer
            Dim AdvPayArr1, PeriodArr As Object
            Dim MacroStr As String
            Dim MacroCnt As Integer = 0
            CNT2 = 1
            ii = 1
            MacroStr = "" : Dim RowNo As Integer = 12 : Dim i As Integer = 1
            Dim RetStr() As Object, PaymentDelimeter As Object = ""
            ' The result is read as three parts: element 0 holds per-period totals, element 1
            ' becomes AdvPayArr, and element 2 holds per-row breakdowns. Because AdvPayArr is
            ' overwritten here, the argument passed in by the caller is never read. Later code
            ' treats AdvPayArr(1)(period)(k) and AdvPayArr(3)(period)(k) as parallel lists whose
            ' entries start at index 1.
            RetStr = PrntNewPaidDet(i, PaymentDelimeter, AssId, SetupArr(3), 0, 0, True)
            PeriodArr = RetStr(0)
            AdvPayArr = RetStr(1)

            ' Everything inside this block fails silently, so a bad branch leaves the sheet partly
            ' filled rather than raising the message box below.
            Try
                If FinYear >= 2013 Or (FinYear = 2012 And SetupArr(3) = 3) Then
                    CNT2 = 0 : j = 0 : AdvPayArr1 = RetStr(2) : RowNo = 42
                    ' In the quarterly layout, breakdown items 1 to 3 are summed into column AJ
                    ' and items 4 to 6 into column AM. A sum is written only when it is positive,
                    ' so blank cells stay blank.
                    If IseFileQrtrly = True Then
                        MacroStr = "AddChallanDetailsRowAPQ" : Dim iRow As Integer = 0
                        For ii = iRow To AdvPayArr1.Length - 1
                            If AdvPayArr1(ii)(1) + AdvPayArr1(ii)(2) + AdvPayArr1(ii)(3) > 0 Then
                                WSAdvPayService.Cells(RowNo, "AJ").value2 = AdvPayArr1(ii)(1) + AdvPayArr1(ii)(2) + AdvPayArr1(ii)(3)
                            End If
                            If AdvPayArr1(ii)(4) + AdvPayArr1(ii)(5) + AdvPayArr1(ii)(6) > 0 Then
                                WSAdvPayService.Cells(RowNo, "AM").value2 = AdvPayArr1(ii)(4) + AdvPayArr1(ii)(5) + AdvPayArr1(ii)(6)
                            End If
                            ' From 2016 the rows are not written in order. Starting at 42, ii=0
                            ' writes row 42 and jumps to 45; ii=1 writes 45 and moves to 46; ii=2
                            ' writes 46 and goes back to 43; ii=3 writes 43 and ii=4 writes 44.
                            ' Earlier years simply go down one row per item.
                            If FinYear >= 2016 Then
                                If ii = 0 Then
                                    RowNo = RowNo + 3
                                ElseIf ii = 2 Then
                                    RowNo = RowNo - 3
                                Else
                                    RowNo = RowNo + 1
                                End If
                            Else
                                RowNo = RowNo + 1
                            End If
                        Next
                    Else
                        MacroStr = "AddChallanDetailsRowAPM" : Dim ColName1 As String = ""
                        Dim iRow As Integer = 0
                        ' The monthly layout has five breakdown rows from 2016 and three before
                        ' that. Each index ii must exist in AdvPayArr1, or the branch's catch ends
                        ' the fill.
                        For ii = iRow To IIf(FinYear >= 2016, 4, 2)
                            For j = 0 To 5
                                If Val(AdvPayArr1(ii)(j + 1)) > 0 Then
                                    Try
                                        ' Chr(74) is "J", so j running from 0 to 5 maps items 1 to
                                        ' 6 onto columns AJ to AO. Only positive values are
                                        ' written.
                                        ColName1 = "A" & Chr(74 + j)
                                        WSAdvPayService.Cells(RowNo, ColName1).value2 = AdvPayArr1(ii)(j + 1)
                                    Catch
                                    End Try
                                End If
                            Next
                            If FinYear >= 2016 Then
                                If ii = 0 Then
                                    RowNo = RowNo + 3
                                ElseIf ii = 2 Then
                                    RowNo = RowNo - 3
                                Else
                                    RowNo = RowNo + 1
                                End If
                            Else
                                RowNo = RowNo + 1
                            End If
                        Next
                    End If
                    ' This is the first payment-detail row, placed just below the summary band.
                    ' Its position depends on the year and the setup value.
                    If FinYear = 2015 And SetupArr(3) = 2 Then
                        RowNo = 48
                    ElseIf FinYear >= 2016 Then
                        RowNo = 50
                    Else
                        RowNo = 47
                    End If
                    Dim RowCnt2 As Integer = 0
                    ' RowCnt2 ends up as the highest entry index in any period's list. An element
                    ' that is not an array throws and is skipped by the catch.
                    For j = 1 To AdvPayArr(1).Length - 1
                        Try
                            RowCnt2 = IIf(AdvPayArr(1)(j).Length - 1 > RowCnt2, AdvPayArr(1)(j).Length - 1, RowCnt2)
                        Catch
                        End Try
                    Next
                    ' Payments are written entry by entry across the periods. For example, if
                    ' period 1 has two payments and period 2 has one, the rows come out as P1#1,
                    ' P2#1, P1#2.
                    For j = 1 To RowCnt2
                        Try
                            For ii = 1 To AdvPayArr(1).Length - 1
                                If AdvPayArr(1)(ii).Length - 1 >= j Then
                                    Try
                                        ' MacroCnt is still 0 on the first write, so the first
                                        ' payment fills the row already at RowNo. Every later
                                        ' payment runs MacroStr before its values are written.
                                        If MacroCnt > 0 Then
                                            RunExcelMacro(xApp, WSAdvPayService.Name, MacroStr, True)
                                        End If
                                        WSAdvPayService.Cells(RowNo, "AF").value2 = AdvPayArr(1)(ii)(j)
                                        ' The parallel value from AdvPayArr(3) goes to column AP
                                        ' in the quarterly layout and AN in the monthly one.
                                        WSAdvPayService.Cells(RowNo, "A" & IIf(IseFileQrtrly = True, "P", "N")).value2 = AdvPayArr(3)(ii)(j)
                                        RowNo = RowNo + 1
                                        MacroCnt = MacroCnt + 1
                                    Catch
                                    End Try
                                End If
                            Next
                        Catch
                        End Try
                    Next
                ElseIf FinYear = 2012 And SetupArr(3) = 2 Then
                    ' The 2012 layout with setup value 2 uses the same start row. Its quarterly
                    ' summary writes only the first three items, into AM.
                    CNT2 = 0 : j = 0 : AdvPayArr1 = RetStr(2) : RowNo = 42
                    If IseFileQrtrly = True Then
                        MacroStr = "AddChallanDetailsRowAPQ" : Dim iRow As Integer = 0
                        For ii = iRow To AdvPayArr1.Length - 1
                            If AdvPayArr1(ii)(1) + AdvPayArr1(ii)(2) + AdvPayArr1(ii)(3) > 0 Then
                                WSAdvPayService.Cells(RowNo, "AM").value2 = AdvPayArr1(ii)(1) + AdvPayArr1(ii)(2) + AdvPayArr1(ii)(3)
                            End If
                            RowNo = RowNo + 1
                        Next
                    Else
                        MacroStr = "AddChallanDetailsRowAPM" : Dim ColName1 As String = ""
                        ' This layout fills three rows and only items 1 to 3, which land in AJ to
                        ' AL.
                        For ii = 0 To 2
                            For j = 0 To 2
                                If Val(AdvPayArr1(ii)(j + 1)) > 0 Then
                                    Try
                                        ColName1 = "A" & Chr(74 + j)
                                        WSAdvPayService.Cells(RowNo, ColName1).value2 = AdvPayArr1(ii)(j + 1)
                                    Catch
                                    End Try
                                End If
                            Next
                            RowNo = RowNo + 1
                        Next
                    End If
                    ' Payment rows in this layout always start at 47. The parallel value goes to
                    ' AP when quarterly and to AL when monthly.
                    RowNo = 47
                    Dim RowCnt2 As Integer = 0
                    For i = 1 To AdvPayArr(1).Length - 1
                        Try
                            RowCnt2 = IIf(AdvPayArr(1)(i).Length - 1 > RowCnt2, AdvPayArr(1)(i).Length - 1, RowCnt2)
                        Catch
                        End Try
                    Next
                    For i = 1 To RowCnt2
                        Try
                            For ii = 1 To AdvPayArr(1).Length - 1
                                If AdvPayArr(1)(ii).Length - 1 >= i Then
                                    Try
                                        If MacroCnt > 0 Then
                                            RunExcelMacro(xApp, WSAdvPayService.Name, MacroStr, True)
                                        End If
                                        WSAdvPayService.Cells(RowNo, "AF").value2 = AdvPayArr(1)(ii)(i)
                                        WSAdvPayService.Cells(RowNo, "A" & IIf(IseFileQrtrly = True, "P", "L")).value2 = AdvPayArr(3)(ii)(i)
                                        RowNo = RowNo + 1
                                        MacroCnt = MacroCnt + 1
                                    Catch
                                    End Try
                                End If
                            Next
                        Catch
                        End Try
                    Next
                Else
                    CNT2 = 0
                    ' The choice here uses the module-level AssStatus. The xAssStatus argument is
                    ' used only for the period labels further down.
                    Select Case AssStatus
                        Case INDIVIDUAL, HUF_NORMAL, HUF_SPECIFIED, FIRM_NONPROFESSION, FIRM_PROFESSION, FIRM_UNREGISTERED
                            MacroStr = "AddChallanDetailsRowAPQ"
                            ' Months 1 to 3 are summed into I12 and months 4 to 6 into L12. Each
                            ' sum is written only if it is positive and GetValueFlag is set for
                            ' the last month of that group.
                            If PeriodArr(1) + PeriodArr(2) + PeriodArr(3) > 0 Then
                                If GetValueFlag(3) = True Then
                                    WSAdvPayService.Cells(12, "I").value2 = PeriodArr(1) + PeriodArr(2) + PeriodArr(3)
                                End If
                            End If
                            If PeriodArr(4) + PeriodArr(5) + PeriodArr(6) > 0 Then
                                If GetValueFlag(6) = True Then
                                    WSAdvPayService.Cells(12, "L").value2 = PeriodArr(4) + PeriodArr(5) + PeriodArr(6)
                                End If
                            End If
                        Case Else
                            MacroStr = "AddChallanDetailsRowAPM" : Dim ColName1 As String = ""
                            For j = 0 To SPCOLLENGTH
                                If Val(PeriodArr(j + 1)) > 0 Then
                                    If GetValueFlag(j + 1) = True Then
                                        Try
                                            ColName1 = Chr(73 + j)
                                            WSAdvPayService.Cells(12, ColName1).value2 = PeriodArr(j + 1)
                                        Catch
                                        End Try
                                    End If
                                End If
                            Next
                    End Select
                    ' In the older layout, payment rows start at row 15.
                    RowNo = 15
                    Dim RowCnt2 As Integer = 0
                    For i = 1 To AdvPayArr(1).Length - 1
                        Try
                            RowCnt2 = IIf(AdvPayArr(1)(i).Length - 1 > RowCnt2, AdvPayArr(1)(i).Length - 1, RowCnt2)
                        Catch
                        End Try
                    Next
                    For i = 1 To RowCnt2
                        Try
                            For CNT = 1 To AdvPayArr(1).Length - 1
                                If AdvPayArr(1)(CNT).Length - 1 >= i Then
                                    Try
                                        ' A period whose flag is off uses no row and does not add
                                        ' to MacroCnt. The next flagged payment therefore still
                                        ' fills the existing row when it comes first.
                                        If GetValueFlag(CNT) = True Then
                                            If MacroCnt > 0 Then
                                                RunExcelMacro(xApp, WSAdvPayService.Name, MacroStr, True)
                                            End If
                                            ' Column E gets a label from GetPeriodStr using the
                                            ' zero-based period index, and column G gets the
                                            ' payment amount.
                                            WSAdvPayService.Cells(RowNo, "E").value2 = GetPeriodStr(xAssStatus, xPeriod, CNT - 1, "")
                                            WSAdvPayService.Cells(RowNo, "G").value2 = AdvPayArr(1)(CNT)(i)
                                            RowNo = RowNo + 1
                                            MacroCnt = MacroCnt + 1
                                        End If
                                    Catch
                                    End Try
                                End If
                            Next
                        Catch
                        End Try
                    Next
                End If
            Catch
            End Try
        Catch ex As Exception
            ' This handler only sees errors raised before the layout branches, such as a failure
            ' in PrntNewPaidDet or in reading its result. Errors after that point are swallowed by
            ' the inner handlers.
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub
#End Region

End Module
