' Writes the ADVANCE-PAYMENT section of the return's XML output through PLine, using paid-tax data
' that DosReports.PrntNewPaidDet returns for challan type 1. Amounts are first converted by
' GetXMLAmtArr and then written as tag groups by WriteAmountTags, followed by a list of challan
' numbers. The layout depends on FinYear and SetupArr(3): a newer layout works from quarter data
' and writes challan numbers with amounts, while the older one writes dated amounts and challan
' numbers with a Month attribute.
Imports System
Imports System.Reflection
Imports Microsoft.VisualBasic
Imports Microsoft.Office.Interop


Partial Module XMLFile


#Region "XMLSetAdvancePayService"
    ''' <summary>
    ''' The AdvPayArr argument is overwritten from retData(1) before it is read, so the caller's
    ''' value is unused; xAssStatus and xPeriod are read only to build Month labels in the older
    ''' layout.
    ''' </summary>
    Public Sub XMLSetAdvancePayService(ByVal AdvPayArr As Object, ByVal xAssStatus As String, ByVal xPeriod As String)
        Try
            Dim x As Integer
            Dim i As Integer = 1
            Dim ChallanType As Integer = 1
            Dim xretValue As Object = ""
            ' retData(0) holds the dated amounts, retData(1) the challan arrays, and retData(2)
            ' the quarter data that the newer layout reads.
            Dim retData As Object() = DosReports.PrntNewPaidDet(ChallanType, xretValue, AssId, SetupArr(3), 0, 0, True)
            Dim DateArr As Object = retData(0)
            AdvPayArr = retData(1)
            Try
                PLine("    <ADVANCE-PAYMENT>")
                ' TmpPaid is sized to DateArr so that GetXMLAmtArr has one output slot for each
                ' date entry in the older layout.
                Dim TmpPaid(DateArr.Length - 1) As Object
                ' Newer layout applies from FinYear 2013 onward, or for 2012 when SetupArr(3) is
                ' at least 2; for example, 2012 with SetupArr(3)=1 takes the Else branch.
                If FinYear >= 2013 Or (FinYear = 2012 And SetupArr(3) >= 2) Then
                    Dim QtrArr As Object = retData(2)
                    ' ReDim without Preserve clears both arrays, and slot 0 is left unused.
                    ReDim DateArr(QtrArr.length)
                    ReDim TmpPaid(QtrArr.length)
                    DateArr(1) = QtrArr(0)
                    DateArr(2) = QtrArr(1)
                    DateArr(3) = QtrArr(2)
                    ' Only the three rows just copied are written.
                    For i = 1 To 3
                        ' The flag passed to GetXMLAmtArr is True for the listed statuses and
                        ' False for all others; it is chosen from the module-level AssStatus, not
                        ' from xAssStatus.
                        Select Case AssStatus
                            Case INDIVIDUAL, HUF_NORMAL, HUF_SPECIFIED, FIRM_NONPROFESSION, FIRM_PROFESSION, FIRM_UNREGISTERED
                                GetXMLAmtArr(DateArr(i), TmpPaid(i), True)
                            Case Else
                                GetXMLAmtArr(DateArr(i), TmpPaid(i), False)
                        End Select
                    Next
                    ' Each group reads its own slot: 1 for the payment amounts, 2 for education
                    ' cess and 3 for secondary education cess.
                    WriteAmountTags(TmpPaid(1), "ADVANCE-PAYMENT-AMOUNT-DEPOSITEDS", "ADVANCE-PAYMENT-AMOUNT-DEPOSITED", New String() {"        ", "        "}, True)
                    WriteAmountTags(TmpPaid(2), "ADVANCE-EDU-CESS-PAYMENT-AMOUNT-DEPOSITEDS", "ADVANCE-EDU-CESS-PAYMENT-AMOUNT-DEPOSITED", New String() {"        ", "        "}, True)
                    WriteAmountTags(TmpPaid(3), "ADVANCE-SEC-EDU-CESS-PAYMENT-AMOUNT-DEPOSITEDS", "ADVANCE-SEC-EDU-CESS-PAYMENT-AMOUNT-DEPOSITED", New String() {"        ", "        "}, True)
                Else
                    Select Case AssStatus
                        Case INDIVIDUAL, HUF_NORMAL, HUF_SPECIFIED, FIRM_NONPROFESSION, FIRM_PROFESSION, FIRM_UNREGISTERED
                            GetXMLAmtArr(DateArr, TmpPaid, True)
                        Case Else
                            GetXMLAmtArr(DateArr, TmpPaid, False)
                    End Select
                    WriteAmountTags(TmpPaid, "ADVANCE-PAYMENT-AMOUNT-DEPOSITEDS", "ADVANCE-PAYMENT-AMOUNT-DEPOSITED", New String() {"        ", "        "}, True)
                    If (FinYear = 2012 And SetupArr(3) >= 2) Or FinYear > 2012 Then
                        WriteAmountTags(TmpPaid, "ADVANCE-EDU-CESS-PAYMENT-AMOUNT-DEPOSITEDS", "ADVANCE-EDU-CESS-PAYMENT-AMOUNT-DEPOSITED", New String() {"        ", "        "}, True)
                        WriteAmountTags(TmpPaid, "ADVANCE-SEC-EDU-CESS-PAYMENT-AMOUNT-DEPOSITEDS", "ADVANCE-SEC-EDU-CESS-PAYMENT-AMOUNT-DEPOSITED", New String() {"        ", "        "}, True)
                    End If
                End If

                Dim MaxPaid As Integer = 0
                ' MaxPaid becomes the largest upper index among rows 1 onward of AdvPayArr(1), and
                ' rows that throw are skipped. For example, rows of length 3 and 5 give 2 and 4,
                ' so MaxPaid is 4.
                For i = 1 To AdvPayArr(1).Length - 1
                    Try
                        MaxPaid = IIf(AdvPayArr(1)(i).Length - 1 > MaxPaid, AdvPayArr(1)(i).Length - 1, MaxPaid)
                    Catch

                    End Try
                Next
                If MaxPaid > 0 Then
                    PLine("        <ADVANCE-PAYMENT-CHALLAN-NUMBERS>")
                    ' Challans are written by position across rows: the first challan of every
                    ' row, then the second, and so on. Element 0 of a row is never written, and a
                    ' row is skipped once it is too short or when GetValueFlag(i) is False.
                    For x = 1 To MaxPaid
                        For i = 1 To AdvPayArr(1).Length - 1
                            If AdvPayArr(1)(i).Length > x Then
                                If GetValueFlag(i) = True Then
                                    If (FinYear = 2012 And SetupArr(3) >= 2) Or FinYear > 2012 Then
                                        PLine("        <ADVANCE-PAYMENT-CHALLAN-NUMBER>")
                                        PLine("        <CHALN-NUMBER>" & AdvPayArr(1)(i)(x) & "</CHALN-NUMBER>")
                                        ' The amount is read from AdvPayArr(3) at the same row and
                                        ' position as the challan number in AdvPayArr(1).
                                        PLine("        <AMOUNT>" & AdvPayArr(3)(i)(x) & "</AMOUNT>")
                                        PLine("        </ADVANCE-PAYMENT-CHALLAN-NUMBER>")
                                    Else
                                        ' GetPeriodStr receives the zero-based row number i-1.
                                        PLine("        <ADVANCE-PAYMENT-CHALLAN-NUMBER " & " Month=" & Chr(34) & GetPeriodStr(xAssStatus, xPeriod, i - 1) & Chr(34) & ">" & AdvPayArr(1)(i)(x) & "</ADVANCE-PAYMENT-CHALLAN-NUMBER>")
                                    End If
                                End If
                            End If
                        Next
                    Next
                    PLine("        </ADVANCE-PAYMENT-CHALLAN-NUMBERS>")
                Else
                    ' With no challans, a single empty placeholder entry is written inside the
                    ' container.
                    PLine("        <ADVANCE-PAYMENT-CHALLAN-NUMBERS>")
                    If (FinYear = 2012 And SetupArr(3) >= 2) Or FinYear > 2012 Then
                        PLine("        <ADVANCE-PAYMENT-CHALLAN-NUMBER>")
                        PLine("        <CHALN-NUMBER></CHALN-NUMBER>")
                        PLine("        <AMOUNT>0</AMOUNT>")
                        PLine("        </ADVANCE-PAYMENT-CHALLAN-NUMBER>")
                    Else
                        PLine("        <ADVANCE-PAYMENT-CHALLAN-NUMBER  Month=" & Chr(34) & Chr(34) & "></ADVANCE-PAYMENT-CHALLAN-NUMBER>")
                    End If
                    PLine("        </ADVANCE-PAYMENT-CHALLAN-NUMBERS>")
                End If

                PLine("    </ADVANCE-PAYMENT>")

            Catch
                MsgBox(Err.Description, MsgBoxStyle.Critical)
                PLine("    </ADVANCE-PAYMENT>")
            End Try
        Catch Ex As Exception
            ' Only failures before the opening tag reach here. Later errors are reported by the
            ' inner handler, which also closes the element.
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub
#End Region

End Module
