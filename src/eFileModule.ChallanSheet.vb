' Fills a challan worksheet in an Excel workbook from challan arrays and from source document
' records read from the DOCS table. SetChallanService picks one of three sheet layouts from
' FinYear and SetupArr(3), writes one row per kept challan from a fixed start row, and runs the
' workbook macro AddChallan before every challan after the first. It then reads DOCS through the
' shared StructAss command, reader and connection and writes one row per record with a positive
' OptNo, running AddDocument before every such record after the first. The document start row is
' shifted by the number of AddChallan calls, so challans must be written before documents.
Imports myNTOOL.imsTools.ToolModule
Imports Microsoft.Office.Interop
Imports System.Data.OleDb
Imports iTextSharp.text.pdf
Partial Module eFileModule
#Region "Set Challan of Service"
    ''' <summary>
    ''' ChallanArr(1)(J)(I) holds challan numbers and, in the first two layouts, ChallanArr(3)(J)(I)
    ''' holds amounts, indexed from 1 by period J and challan I; index 0 is never read.
    ''' StructAss.con must already be open for ExecuteReader. Errors are shown in a message box, not
    ''' raised, so the sheet can be left partly filled.
    ''' </summary>
    Public Sub SetChallanService(ByRef xApp As Excel.Application, ByRef WSChalService As Excel.Worksheet, _
                                 ByVal ChallanArr As Object, ByVal SrcDocArr As Object, ByVal xAssStatus As String, ByVal xPeriod As String)
        Try
            Dim I As Integer
            ' Counts challans written; after the challan loops it is turned into the number of
            ' AddChallan calls.
            Dim nTotalCharts As Integer = 0
            Dim P As Integer = 1
            Dim J As Integer = 1
            ' Next challan row: 7 for the oldest layout, reset to 45 in the other two.
            Dim K As Integer = 7
            Dim nDocCount As Integer = 0
            Dim NewDocument, NewQtrDocument, NewOldDocument As Boolean

            ' Layout with columns AG to AQ, where challans are kept by amount and documents are
            ' filtered by half-year.
            If FinYear >= 2013 Or (FinYear = 2012 And SetupArr(3) = 3) Then       'Challan Period : Baisakh to Chaitra
                K = 45
                For J = 1 To ChallanArr(1).Length - 1
                    nDocCount = IIf((ChallanArr(1)(J).Length - 1) > nDocCount, ChallanArr(1)(J).Length - 1, nDocCount)
                Next J
                For I = 1 To nDocCount
                    For J = 1 To ChallanArr(1).Length - 1

                        If (ChallanArr(1)(J).Length - 1) >= I Then

                            If ChallanArr(1)(J)(I).ToString.Trim <> "" Then

                                ' Blank challan numbers and amounts of zero or less take no row
                                ' and no macro call.
                                If ChallanArr(3)(J)(I) > 0 Then          ' Amount > 0
                                    If nTotalCharts > 0 Then
                                        RunExcelMacro(xApp, WSChalService.Name, "AddChallan", True)   'Add New Empty Challan Form
                                    End If
                                    ' Period label for the zero-based period index J - 1.
                                    WSChalService.Cells(K, "AG").value2 = GetPeriodStr(xAssStatus, xPeriod, J - 1, "")
                                    WSChalService.Cells(K, "AI").value2 = ChallanArr(1)(J)(I)
                                    WSChalService.Cells(K, "AP").value2 = ChallanArr(3)(J)(I)
                                    K += 1
                                    nTotalCharts += 1
                                End If
                            End If
                        End If
                    Next J
                Next I
                ' Now the number of AddChallan calls, which offsets the document start row: 3
                ' challans give 2, while 0 or 1 challan give 0.
                nTotalCharts = IIf(nTotalCharts > 1, nTotalCharts - 1, 0)
                ' SetupArr(3) = 1 selects months 1 to 6; any other value selects months 7 to 12.
                StructAss.cmd = New OleDbCommand("SELECT * FROM DOCS WHERE [MONTH] " & IIf(SetupArr(3) = 1, "<=", ">") & " 6", StructAss.con)
                If FinYear >= 2016 Then
                    P = 60 + nTotalCharts                                         ' First Source Document will be write in Row 60 in Excel Format 4
                Else
                    P = 59 + nTotalCharts                                         ' First Source Document will be write in Row 59 in Excel Format 3
                End If
                StructAss.dr = StructAss.cmd.ExecuteReader
                ' Makes AddDocument run before every written record except the first.
                NewDocument = False
                Do While StructAss.dr.Read
                    Try
                        ' Records with OptNo <= 0 are skipped and do not use a row. An exception
                        ' in a record drops the rest of that record, keeps its row and moves on to
                        ' the next one.
                        If StructAss.dr("OptNo") > 0 Then
                            If NewDocument Then
                                RunExcelMacro(xApp, WSChalService.Name, "AddDocument", True)      ' Add New Source Document Section
                            End If
                            NewDocument = True
                            WSChalService.Cells(P, "AG").value = GenSourceDocSection(StructAss.dr("OptNo").ToString)       'Write Source Document Section
                            If FinYear >= 2013 Then
                                ' Second-half months subtract 6: MONTH 8 with SetupArr(3) = 2
                                ' gives 8 - 6 - 1 = 1, and MONTH 3 with SetupArr(3) = 1 gives 2.
                                WSChalService.Cells(P, "AN").value = GetPeriodStr(xAssStatus, xPeriod, StructAss.dr("MONTH") - IIf(SetupArr(3) = 1, 0, 6) - 1, "")   'Write Period
                            Else
                                ' Inside this branch the Else is reached only with FinYear 2012
                                ' and SetupArr(3) = 3, so this test holds and the offset is 6.
                                If FinYear = 2012 And SetupArr(3) = 3 Then
                                    WSChalService.Cells(P, "AN").value = GetPeriodStr(xAssStatus, xPeriod, StructAss.dr("MONTH") - IIf(SetupArr(3) <= 2, 0, 6) - 1, "")  'Write Period
                                End If
                            End If
                            WSChalService.Cells(P, "AO").value = StructAss.dr("DocNo")                                           'Write Document No.
                            WSChalService.Cells(P, "AP").value = SetDateInShowFormat(StructAss.dr("DocDate"))                    'Write Document Date
                            WSChalService.Cells(P, "AQ").value = StructAss.dr("Amount")                                          'Write Document Amount
                            P = P + 1
                        End If
                    Catch
                        ' The record's section is already added, so its row stays in step.
                        If Val(StructAss.dr("OptNo").ToString) > 0 Then P = P + 1
                    End Try
                Loop
                ' Releases the command and reader opened for this query before the method ends.
                DisposeCmd(StructAss.cmd, StructAss.dr, Nothing)
            ElseIf FinYear = 2012 And SetupArr(3) = 2 Then                                      'Baisakh to Bhadra
                ' Quarterly layout for FinYear 2012 with SetupArr(3) = 2, using the same challan
                ' ordering, amount filter and columns as the first layout.
                K = 45
                For J = 1 To ChallanArr(1).Length - 1
                    nDocCount = IIf((ChallanArr(1)(J).Length - 1) > nDocCount, ChallanArr(1)(J).Length - 1, nDocCount)
                Next J
                For I = 1 To nDocCount
                    For J = 1 To ChallanArr(1).Length - 1

                        If (ChallanArr(1)(J).Length - 1) >= I Then

                            If ChallanArr(1)(J)(I).ToString.Trim <> "" Then

                                If ChallanArr(3)(J)(I) > 0 Then          ' Amount > 0
                                    If nTotalCharts > 0 Then
                                        RunExcelMacro(xApp, WSChalService.Name, "AddChallan", True)
                                    End If
                                    ' The period index adds a quarter offset chosen by
                                    ' SetupArr(3): 3 for 2, 6 for 3, 9 for 4, else 0. Here
                                    ' SetupArr(3) is 2, so J = 1 gives index 3.
                                    WSChalService.Cells(K, "AG").value2 = GetPeriodStr(xAssStatus, xPeriod, J + IIf(SetupArr(3) = 2, 3, IIf(SetupArr(3) = 3, 6, IIf(SetupArr(3) = 4, 9, 0))) - 1, "")
                                    WSChalService.Cells(K, "AI").value2 = ChallanArr(1)(J)(I)
                                    WSChalService.Cells(K, "AP").value2 = ChallanArr(3)(J)(I)
                                    K += 1
                                    nTotalCharts += 1
                                End If
                            End If
                        End If
                    Next J
                Next I
                nTotalCharts = IIf(nTotalCharts > 1, nTotalCharts - 1, 0)
                ' Selects one quarter's three months: SetupArr(3) of 1 to 4 gives months 1-3, 4-6,
                ' 7-9 or 10-12, and any other value falls through to 10-12.
                StructAss.cmd = New OleDbCommand("SELECT * FROM DOCS WHERE [MONTH] >= " & IIf(SetupArr(3) = 1, "1", IIf(SetupArr(3) = 2, "4", IIf(SetupArr(3) = 3, "7", "10"))) _
                                    & " AND [MONTH] <= " & IIf(SetupArr(3) = 1, "3", IIf(SetupArr(3) = 2, "6", IIf(SetupArr(3) = 3, "9", "12"))), StructAss.con)
                ' Document rows start at 59 plus the AddChallan count.
                P = 59 + nTotalCharts
                StructAss.dr = StructAss.cmd.ExecuteReader
                NewQtrDocument = False
                Do While StructAss.dr.Read
                    Try
                        If StructAss.dr("OptNo") > 0 Then
                            If NewQtrDocument Then
                                RunExcelMacro(xApp, WSChalService.Name, "AddDocument", True)      ' Add New Source Document Section
                            End If
                            NewQtrDocument = True
                            WSChalService.Cells(P, "AG").value = GenSourceDocSection(StructAss.dr("OptNo").ToString)       'Write Source Document Section
                            ' With SetupArr(3) <= 2 nothing is subtracted, so MONTH 5 gives index
                            ' 4, the same index as the challans of J = 2 (2 + 3 - 1).
                            WSChalService.Cells(P, "AN").value = GetPeriodStr(xAssStatus, xPeriod, StructAss.dr("MONTH") - IIf(SetupArr(3) <= 2, 0, 6) - 1, "")  'Write Period
                            WSChalService.Cells(P, "AO").value = StructAss.dr("DocNo")                                           'Write Document No.
                            WSChalService.Cells(P, "AP").value = SetDateInShowFormat(StructAss.dr("DocDate"))                    'Write Document Date
                            WSChalService.Cells(P, "AQ").value = StructAss.dr("Amount")                                          'Write Document Amount
                            P = P + 1
                        End If
                    Catch
                        ' The record's section is already added, so its row stays in step.
                        If Val(StructAss.dr("OptNo").ToString) > 0 Then P = P + 1
                    End Try
                Loop
                DisposeCmd(StructAss.cmd, StructAss.dr, Nothing)
            Else
                ' Oldest layout with columns D to N and first challan row 7; challans are kept by
                ' GetValueFlag(J) instead of by amount, and no amount is written.
                For J = 1 To ChallanArr(1).Length - 1                           'Baisakh to Chaitra
                    nDocCount = IIf((ChallanArr(1)(J).Length - 1) > nDocCount, ChallanArr(1)(J).Length - 1, nDocCount)
                Next J
                For I = 1 To nDocCount
                    For J = 1 To ChallanArr(1).Length - 1

                        If (ChallanArr(1)(J).Length - 1) >= I Then

                            If ChallanArr(1)(J)(I).ToString.Trim <> "" Then

                                ' GetValueFlag(J) decides, per period, whether that period's
                                ' non-blank challans are written.
                                If GetValueFlag(J) Then
                                    If nTotalCharts > 0 Then
                                        RunExcelMacro(xApp, WSChalService.Name, "AddChallan", True)   'Add New Empty Challan Form
                                    End If
                                    WSChalService.Cells(K, "D").value2 = GetPeriodStr(xAssStatus, xPeriod, J - 1, "")
                                    WSChalService.Cells(K, "F").value2 = ChallanArr(1)(J)(I)
                                    K += 1
                                    nTotalCharts += 1
                                End If
                            End If
                        End If
                    Next J
                Next I
                nTotalCharts = IIf(nTotalCharts > 1, nTotalCharts - 1, 0)
                ' From FinYear 2012 documents are filtered by quarter as in the layout above;
                ' earlier years filter by half-year.
                If FinYear >= 2012 Then                        'Chaitra to Magh
                    StructAss.cmd = New OleDbCommand("SELECT * FROM DOCS WHERE [MONTH] >= " & IIf(SetupArr(3) = 1, "1", IIf(SetupArr(3) = 2, "4", IIf(SetupArr(3) = 3, "7", "10"))) _
                                    & " AND [MONTH] <= " & IIf(SetupArr(3) = 1, "3", IIf(SetupArr(3) = 2, "6", IIf(SetupArr(3) = 3, "9", "12"))), StructAss.con)
                Else
                    StructAss.cmd = New OleDbCommand("SELECT * FROM DOCS WHERE [MONTH] " & IIf(SetupArr(3) = 1, "<=", ">") & " 6", StructAss.con)
                End If
                ' Document rows start at 12 plus the AddChallan count.
                P = 12 + nTotalCharts
                StructAss.dr = StructAss.cmd.ExecuteReader
                NewOldDocument = False
                Do While StructAss.dr.Read
                    Try
                        If StructAss.dr("OptNo") > 0 Then
                            If NewOldDocument Then
                                RunExcelMacro(xApp, WSChalService.Name, "AddDocument", True)      ' Add New Source Document Section
                            End If
                            NewOldDocument = True
                            WSChalService.Cells(P, "D").value = GenSourceDocSection(StructAss.dr("OptNo").ToString)       'Write Source Document Section
                            ' Period index as in the first layout: 6 is subtracted unless
                            ' SetupArr(3) = 1, so MONTH 9 with SetupArr(3) = 2 gives 2.
                            WSChalService.Cells(P, "K").value = GetPeriodStr(xAssStatus, xPeriod, StructAss.dr("MONTH") - IIf(SetupArr(3) = 1, 0, 6) - 1, "")   'Write Period
                            WSChalService.Cells(P, "L").value = StructAss.dr("DocNo")                                                                           'Write Document No.
                            WSChalService.Cells(P, "N").value = SetDateInShowFormat(StructAss.dr("DocDate"))                                                    'Write Document Date
                            P = P + 1
                        End If
                    Catch
                        ' The record's section is already added, so its row stays in step.
                        If Val(StructAss.dr("OptNo").ToString) > 0 Then P = P + 1
                    End Try
                Loop
                DisposeCmd(StructAss.cmd, StructAss.dr, Nothing)
            End If

        Catch ex As Exception
            ' Any error ends the whole fill and is only reported, so the caller returns normally
            ' with whatever rows were already written.
            MsgBox(Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
        End Try
    End Sub

#End Region
End Module
