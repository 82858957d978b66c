' Writes the challan and source-document part of an XML output through PLine. Challan numbers and
' amounts come from the jagged ChallanArr, and source documents are read from the DOCS table
' through the shared StructAss connection, command and reader. FinYear and SetupArr(3) choose
' between a newer layout, wrapped in CHALLAN-SERVICE with nested challan elements, and an older
' flat one. The challan block is always written before the source-document block. The connection
' in StructAss.con must be open before the call.
Imports myNTOOL.imsTools

Partial Module XMLFile


    ''' <summary>
    ''' xAssStatus and xPeriod are passed to GetPeriodStr for every month label. ChallanArr(1) holds
    ''' challan numbers and ChallanArr(3) holds amounts, each indexed by column j and then slot i.
    ''' </summary>
    Public Sub XMLSetChallanService(ByVal ChallanArr As Object, ByVal SrcDocArr As Object, ByVal xAssStatus As String, ByVal xPeriod As String)
        Try
            Dim i, j, k, l As Integer
            Dim cnst As Integer
            j = 1
            cnst = 0
            ' Element 0 is skipped at both levels, so cnst is the largest usable slot count. For
            ' example, column lengths 3 and 5 give cnst 4.
            For j = 1 To ChallanArr(1).Length - 1
                cnst = IIf(ChallanArr(1)(j).Length - 1 > cnst, ChallanArr(1)(j).Length - 1, cnst)
            Next j
            If (FinYear = 2012 And SetupArr(3) >= 2) Or FinYear > 2012 Then PLine("    <CHALLAN-SERVICE>")
            PLine("    <CHALLAN-NUMBERS>")
            ' Slots form the outer loop, so all first challans of every column are written before
            ' any second challan.
            For i = 1 To cnst
                For j = 1 To ChallanArr(1).Length - 1
                    ' Columns with fewer slots are skipped for the larger i.
                    If ChallanArr(1)(j).Length > i Then
                        If GetValueFlag(j) = True Then
                            If (FinYear = 2012 And SetupArr(3) >= 2) Or FinYear > 2012 Then
                                PLine("        <CHALLAN-NUMBER>")
                                ' Given the outer test, this branch is reached only when FinYear
                                ' is 2012 and SetupArr(3) is exactly 2.
                                If FinYear = 2012 And SetupArr(3) <= 2 Then
                                    ' The month offset moves with SetupArr(3). For example,
                                    ' value 2 adds 3, so j = 1 gives offset 3, the fourth month.
                                    PLine("        <FOR-MONTH>" & GetPeriodStr(xAssStatus, xPeriod, j + IIf(SetupArr(3) = 2, 3, IIf(SetupArr(3) = 3, 6, IIf(SetupArr(3) = 4, 9, 0))) - 1, "") & _
                                            "</FOR-MONTH>")
                                Else
                                PLine("        <FOR-MONTH>" & GetPeriodStr(xAssStatus, xPeriod, j - 1, "") & _
                                            "</FOR-MONTH>")
                                End If
                                PLine("        <CHALN-NUMBER>" & ChallanArr(1)(j)(i) & "</CHALN-NUMBER>")
                                PLine("        <AMOUNT>" & ChallanArr(3)(j)(i) & "</AMOUNT>")
                                PLine("        </CHALLAN-NUMBER>")
                            Else
                                ' The older layout puts the period in a Month attribute and has no
                                ' amount.
                                PLine("        <CHALLAN-NUMBER  Month=""" & GetPeriodStr(xAssStatus, xPeriod, j - 1, "") & """>" & ChallanArr(1)(j)(i) & "</CHALLAN-NUMBER>")
                            End If
                        End If
                    End If
                Next j
            Next i
            PLine("    </CHALLAN-NUMBERS>")

            If FinYear = 2012 And SetupArr(3) <= 2 Then
                ' SetupArr(3) picks a three-month range. For example, 2 gives MONTH 4 to 6.
                StructAss.cmd = New OleDb.OleDbCommand("SELECT * FROM DOCS WHERE [MONTH] >= " & IIf(SetupArr(3) = 1, "1", IIf(SetupArr(3) = 2, "4", IIf(SetupArr(3) = 3, "7", "10"))) & " AND [MONTH] <= " & IIf(SetupArr(3) = 1, "3", IIf(SetupArr(3) = 2, "6", IIf(SetupArr(3) = 3, "9", "12"))), StructAss.con)
            Else
                ' SetupArr(3) = 1 selects months up to 6, and any other value selects months after
                ' 6.
                StructAss.cmd = New OleDb.OleDbCommand("SELECT * FROM DOCS WHERE [MONTH] " & IIf(SetupArr(3) = 1, "<=", ">") & " 6", StructAss.con)
            End If
            StructAss.dr = StructAss.cmd.ExecuteReader()
            Dim oFlag As Boolean = False
            PLine("    <SOURCE-DOCUMENT-DETAILS>")
            While StructAss.dr.Read
                Try
                    ' Only rows with a positive OptNo are written. If a row raises an error, the
                    ' empty Catch drops it and reading goes on.
                    If StructAss.dr.Item("OptNo") > 0 Then
                        PLine("<SOURCE-DOCUMENT-DETAIL>")
                        If (FinYear = 2012 And SetupArr(3) >= 2) Or FinYear > 2012 Then
                            PLine("        <DESC-PAYMENT-TYPE>" & GenSourceDocSection(StructAss.dr.Item("OptNo").ToString) & "</DESC-PAYMENT-TYPE>")
                            ' When SetupArr(3) is above 2, stored months 7 to 12 are shifted
                            ' down by 6. For example, MONTH 8 gives offset 1.
                            PLine("        <MONTH_QUARTER>" & GetPeriodStr(xAssStatus, xPeriod, StructAss.dr.Item("MONTH") - IIf(SetupArr(3) <= 2, 0, 6) - 1, "") & "</MONTH_QUARTER>")
                            PLine("        <CHALLAN-NO_PERIOD>" & StructAss.dr.Item("DocNo") & "</CHALLAN-NO_PERIOD>")
                            PLine("        <DATE>" & SetDateInShowFormat(StructAss.dr.Item("DocDate")) & "</DATE>")
                            PLine("        <AMOUNT>" & StructAss.dr.Item("Amount") & "</AMOUNT>")
                        Else
                            PLine("        <PAYMENT-TYPE>" & GenSourceDocSection(StructAss.dr.Item("OptNo").ToString) & "</PAYMENT-TYPE>")
                            ' In the older layout, any SetupArr(3) other than 1 shifts by 6. For
                            ' example, MONTH 9 with value 2 gives offset 2.
                            PLine("        <MONTH_QUARTER>" & GetPeriodStr(xAssStatus, xPeriod, StructAss.dr.Item("MONTH") - IIf(SetupArr(3) = 1, 0, 6) - 1, "") & "</MONTH_QUARTER>")
                            PLine("        <NO_PERIOD>" & StructAss.dr.Item("DocNo") & "</NO_PERIOD>")
                            PLine("        <DATE>" & SetDateInShowFormat(StructAss.dr.Item("DocDate")) & "</DATE>")
                        End If
                        PLine("</SOURCE-DOCUMENT-DETAIL>")
                        oFlag = True
                    End If
                Catch

                End Try
            End While
            ' The reader is disposed before any placeholder is written, so the placeholder needs
            ' no database access.
            DisposeCmd(StructAss.cmd, StructAss.dr, Nothing)
            ' If no row was written, one empty detail with the same tags as the chosen layout is
            ' emitted, so the section always has a child.
            If oFlag = False Then
                PLine("<SOURCE-DOCUMENT-DETAIL>")
                If (FinYear = 2012 And SetupArr(3) >= 2) Or FinYear > 2012 Then
                    PLine("        <DESC-PAYMENT-TYPE></DESC-PAYMENT-TYPE>")
                    PLine("        <MONTH_QUARTER></MONTH_QUARTER>")
                    PLine("        <CHALLAN-NO_PERIOD></CHALLAN-NO_PERIOD>")
                    PLine("        <DATE></DATE>")
                    PLine("        <AMOUNT></AMOUNT>")
                Else
                    PLine("        <PAYMENT-TYPE></PAYMENT-TYPE>")
                    PLine("        <MONTH_QUARTER></MONTH_QUARTER>")
                    PLine("        <NO_PERIOD></NO_PERIOD>")
                    PLine("        <DATE></DATE>")
                End If
                PLine("</SOURCE-DOCUMENT-DETAIL>")
            End If
            PLine("    </SOURCE-DOCUMENT-DETAILS>")
            If (FinYear = 2012 And SetupArr(3) >= 2) Or FinYear > 2012 Then PLine("    </CHALLAN-SERVICE>")
        Catch ex As Exception
            ' Any error ends the output at that point and is shown in a message box. Lines already
            ' passed to PLine stay written.
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub

End Module
