' Builds one section of a periodic credit return as fixed-width printer lines, or as raw arrays
' when GetArrFlg is set. The period is a quarter when FinYear is 2012 and SetupArr(3) is at most
' 2, otherwise a half year. Rows from the CRED and CHAL tables, plus OPUT in the Flag 3 path, are
' summed into a per-month working array Arr. For Flag 1 and Flag 2 it then rolls Arr into a
' running balance (opening, taken, utilized, closing). Any other Flag produces the exempted-value
' section. Every query shares StructAss.con, StructAss.cmd and StructAss.dr, so each reader is
' closed before the next command replaces them.
Imports System.Math
Imports System.Drawing.Printing
Imports myNTOOL.imsTools
Imports FenraVo.ServCalModule

Imports FenraVo.Tool
Partial Module DosReports
    ''' <summary>
    ''' Flag picks the section: 1 for credit, 2 for cess credit filtered by OptCess ("B" for all,
    ''' "E", "S", "K"), any other value for exempted values. RHalf is the quarter (1 to 4) or half
    ''' (1 or 2) being reported. When GetArrFlg is True, nothing is added to OutStr and the working
    ''' arrays are returned instead. When printing, the function returns an empty string.
    ''' </summary>
    Function PrntNCredADet(ByRef OutStr As Object, ByVal AssVal As Integer, ByVal RHalf As Integer, ByVal Flag As Integer, Optional ByVal GetArrFlg As Boolean = False, Optional ByVal OptCess As String = "B")
        Dim NewArr, RetArr As Object
        Dim MnthCnt, RowIndx, Mth As Integer
        Dim Arr() As Object
        Dim BalCopyCol As Object
        Dim ErrFl As Boolean = False
        Dim NRArr(4) As Object
        Dim VchNo, Retobj As Object
        Dim MnthDwnCnt As Integer
        Dim DownCOl, DateVal As String
        Dim MnthRet() As Object
        Dim NoOfItems As Integer
        ErrFl = False
        ' There are three monthly columns in quarter mode and six in half-year mode. This count
        ' sizes both Arr and NewArr, and so the width of every printed row.
        MnthCnt = CInt(IIf(FinYear = 2012 And SetupArr(3) <= 2, 3, 6))
        ReDim Arr(MnthCnt)
        ' Row 0 of Arr is left unused, so months are 1-based. Each month row is prepared by
        ' AddBlankObjInArr with 20 as its size argument, because later code adds onto columns 1
        ' through 20.
        For RowIndx = 1 To Arr.Length - 1
            AddBlankObjInArr(Arr, 20, RowIndx, 0)
        Next
        If FinYear = 2012 And SetupArr(3) <= 2 Then
            ' In quarter mode RHalf maps to a three-month window: 1 to months 1-3, 2 to 4-6, 3 to
            ' 7-9, and 4 to 10-12.
            StructAss.cmd = New OleDb.OleDbCommand("SELECT * FROM CRED WHERE [MONTH] >= " & IIf(RHalf = 1, "1", IIf(RHalf = 2, "4", IIf(RHalf = 3, "7", "10"))) & " AND [MONTH] <= " & IIf(RHalf = 1, "3", IIf(RHalf = 2, "6", IIf(RHalf = 3, "9", "12"))), StructAss.con)
        Else
            ' In half-year mode, RHalf 1 selects months up to 6 and any other RHalf selects months
            ' after 6.
            StructAss.cmd = New OleDb.OleDbCommand("SELECT * FROM CRED WHERE [MONTH] " & IIf(RHalf = 1, "<=", ">") & " 6", StructAss.con)
        End If
        StructAss.dr = StructAss.cmd.ExecuteReader
        While StructAss.dr.Read
            ErrFl = True
            ' The stored month is shifted into the 1-based column of the period. For example, in
            ' quarter mode with RHalf 3, month 8 becomes 8 - 6 = 2, and in half-year mode with
            ' RHalf 2, month 9 becomes 3.
            Mth = CInt(StructAss.dr("Month"))
            If FinYear = 2012 And SetupArr(3) <= 2 Then
                Mth = StructAss.dr("Month") - IIf(RHalf = 2, 3, IIf(RHalf = 3, 6, IIf(RHalf = 4, 9, 0)))
            ElseIf RHalf <> 1 Then
                Mth = StructAss.dr("Month") - 6
            End If
            ' Arr column layout: 1 is total taken, 4 to 7 are the four credit-taken sources, 11 is
            ' LTU transfer, 12 is other credit, and 13 holds the description text. Several rows
            ' for the same month accumulate.
            If Flag = 1 Then
                Arr(Mth)(1) = Arr(Mth)(1) + StructAss.dr("CTot")
                Arr(Mth)(4) = Arr(Mth)(4) + StructAss.dr("Input")
                Arr(Mth)(5) = Arr(Mth)(5) + StructAss.dr("CGood")
                Arr(Mth)(6) = Arr(Mth)(6) + StructAss.dr("IServ")
                Arr(Mth)(7) = Arr(Mth)(7) + StructAss.dr("IDist")
                Arr(Mth)(11) = Arr(Mth)(11) + StructAss.dr("CVLTU")
                ' The empty Catch lets a database that lacks the STOTH or OTHDESC columns still
                ' report the other figures. A "0" in column 13 is the blank starting value, so it
                ' is cleared before the first description is appended.
                Try
                    Arr(Mth)(12) = Arr(Mth)(12) + StructAss.dr("STOTH")
                    If Arr(Mth)(13) = "0" Then Arr(Mth)(13) = ""
                    Arr(Mth)(13) = Arr(Mth)(13) & " " & StructAss.dr("OTHDESC").ToString
                Catch
                End Try
            ElseIf Flag = 2 Then
                ' With OptCess "B", the education cess, SHE cess and (from FinYear 2016) KCC
                ' amounts are all added into the same columns, giving one combined cess figure per
                ' month.
                If OptCess = "B" Or OptCess = "E" Then
                    ' The Flag 2 columns hold goods, services, input and distributor amounts in
                    ' columns 4 to 7. This ordering differs from Flag 1, and the print block below
                    ' compensates by choosing different RetArr rows for the same captions.
                    Arr(Mth)(1) = Arr(Mth)(1) + StructAss.dr("ETot")
                    Arr(Mth)(4) = Arr(Mth)(4) + StructAss.dr("EGood")
                    Arr(Mth)(5) = Arr(Mth)(5) + StructAss.dr("EServ")
                    Arr(Mth)(6) = Arr(Mth)(6) + StructAss.dr("EDINPUT")
                    Arr(Mth)(7) = Arr(Mth)(7) + StructAss.dr("EDIDIST")
                    Arr(Mth)(11) = Arr(Mth)(11) + StructAss.dr("EDLTU")
                    Try
                        Arr(Mth)(12) = Arr(Mth)(12) + StructAss.dr("EDUOTH")
                    Catch
                    End Try
                End If
                If OptCess = "B" Or OptCess = "S" Then
                    Arr(Mth)(1) = Arr(Mth)(1) + StructAss.dr("SHETot")
                    Arr(Mth)(4) = Arr(Mth)(4) + StructAss.dr("SHEGood")
                    Arr(Mth)(5) = Arr(Mth)(5) + StructAss.dr("SHEServ")
                    Arr(Mth)(6) = Arr(Mth)(6) + StructAss.dr("SHEINPUT")
                    Arr(Mth)(7) = Arr(Mth)(7) + StructAss.dr("SHEIDIST")
                    Arr(Mth)(11) = Arr(Mth)(11) + StructAss.dr("SHELTU")
                    Try
                        Arr(Mth)(12) = Arr(Mth)(12) + StructAss.dr("SHEOTH")
                    Catch
                    End Try
                End If
                ' The KCC columns are read only for FinYear 2016 or later. The Try lets older data
                ' without these columns fall through with the other totals intact.
                Try
                    If FinYear >= 2016 Then
                        If OptCess = "B" Or OptCess = "K" Then
                            Arr(Mth)(1) = Arr(Mth)(1) + StructAss.dr("KCCTOT")
                            Arr(Mth)(4) = Arr(Mth)(4) + StructAss.dr("KCCCGOOD")
                            Arr(Mth)(5) = Arr(Mth)(5) + StructAss.dr("KCCISERV")
                            Arr(Mth)(6) = Arr(Mth)(6) + StructAss.dr("KCCINPUT")
                            Arr(Mth)(7) = Arr(Mth)(7) + StructAss.dr("KCCIDIST")
                            Arr(Mth)(11) = Arr(Mth)(11) + StructAss.dr("KCCLTU")
                            Arr(Mth)(12) = Arr(Mth)(12) + StructAss.dr("KCCOTH")
                        End If
                    End If
                Catch
                End Try
                ' Description text is taken only for months whose other-credit column is non-zero.
                ' This keeps blank descriptions from piling up.
                Try
                    If Arr(Mth)(13) = "0" Then Arr(Mth)(13) = ""
                    If Arr(Mth)(12) <> 0 Then Arr(Mth)(13) = Arr(Mth)(13) & " " & StructAss.dr("OTHDESC").ToString
                Catch
                End Try
            Else
                ' Any Flag other than 1 or 2 only needs the exempted-goods value from CRED, kept
                ' in column 1.
                Arr(Mth)(1) = Arr(Mth)(1) + StructAss.dr("ExmGood")
            End If
        End While
        StructAss.dr.Close()

        ' AssRetType decides how CHAL months are numbered. Type 1 uses calendar months like CRED.
        ' Other types use per-period numbers: the quarter number itself in quarter mode, or up to
        ' 2 for the first half otherwise.
        If FinYear = 2012 And SetupArr(3) <= 2 Then
            If AssRetType = 1 Then
                StructAss.cmd = New OleDb.OleDbCommand("SELECT * FROM CHAL WHERE [MONTH] >= " & IIf(RHalf = 1, "1", IIf(RHalf = 2, "4", IIf(RHalf = 3, "7", "10"))) & " AND [MONTH] <= " & IIf(RHalf = 1, "3", IIf(RHalf = 2, "6", IIf(RHalf = 3, "9", "12"))), StructAss.con)
            Else
                StructAss.cmd = New OleDb.OleDbCommand("SELECT * FROM CHAL WHERE [MONTH] = " & RHalf, StructAss.con)
            End If
        ElseIf AssRetType = 1 Then
            StructAss.cmd = New OleDb.OleDbCommand("SELECT * FROM CHAL WHERE [MONTH] " & IIf(RHalf = 1, "<=", ">") & " 6", StructAss.con)
        Else
            StructAss.cmd = New OleDb.OleDbCommand("SELECT * FROM CHAL WHERE [MONTH] " & IIf(RHalf = 1, "<=", ">") & " 2", StructAss.con)
        End If
        StructAss.dr = StructAss.cmd.ExecuteReader
        While StructAss.dr.Read
            ErrFl = True
            ' The CHAL month is mapped onto an Arr row. For example, with a non-1 AssRetType in
            ' quarter mode and RHalf 3, Month 3 becomes 3 - 2 = 1. In half-year mode with RHalf 2,
            ' Month 4 becomes 4 - 2 = 2.
            If FinYear = 2012 And SetupArr(3) <= 2 Then
                If AssRetType = 1 Then
                    Mth = StructAss.dr("Month") - IIf(RHalf = 2, 3, IIf(RHalf = 3, 6, IIf(RHalf = 4, 9, 0)))
                Else
                    Mth = StructAss.dr("Month") - IIf(RHalf = 2, 1, IIf(RHalf = 3, 2, IIf(RHalf = 4, 3, 0)))
                End If
            ElseIf AssRetType = 1 Then
                Mth = IIf(RHalf = 1, StructAss.dr("Month"), StructAss.dr("Month") - 6)
            Else
                Mth = IIf(RHalf = 1, StructAss.dr("Month"), StructAss.dr("Month") - 2)
            End If
            If Flag = 1 Then
                ' A CType of 4 marks a rule 6(3) payment. Its credit goes to column 9, and any
                ' other challan credit counts as service tax utilization in column 2.
                If StructAss.dr("CType") = 4 Then
                    Arr(Mth)(9) = Arr(Mth)(9) + StructAss.dr("TaxCred")
                Else
                    Arr(Mth)(2) = Arr(Mth)(2) + StructAss.dr("TaxCred")
                End If
                ' Val over ToString turns a database null into 0 rather than throwing. All these
                ' reads share one Try, so a missing column stops the remaining additions for that
                ' row only.
                Try
                    Arr(Mth)(9) = Arr(Mth)(9) + Val(StructAss.dr("R63STCR").ToString)
                    Arr(Mth)(15) = Arr(Mth)(15) + Val(StructAss.dr("OTHPAIDST").ToString)
                    Arr(Mth)(16) = Arr(Mth)(16) + Val(StructAss.dr("INCGST").ToString)
                    Arr(Mth)(17) = Arr(Mth)(17) + Val(StructAss.dr("LTUST").ToString)
                    Arr(Mth)(18) = Arr(Mth)(18) + Val(StructAss.dr("DUTYAMT").ToString)
                    Arr(Mth)(19) = Arr(Mth)(19) + Val(StructAss.dr("TAXCREDEC").ToString)
                    Arr(Mth)(20) = Arr(Mth)(20) + Val(StructAss.dr("TAXCREDSC").ToString)
                    If Arr(Mth)(14) = "0" Then Arr(Mth)(14) = ""
                    Arr(Mth)(14) = Arr(Mth)(14) & " " & StructAss.dr("OCRDESC").ToString
                Catch
                End Try
            ElseIf Flag = 2 Then
                ' Cess utilization follows the same OptCess filter as the CRED pass. Column 2 gets
                ' the cess credit used, and columns 15 to 17 get the other, input-clearance and
                ' LTU amounts.
                If OptCess = "B" Or OptCess = "E" Then
                    Arr(Mth)(2) = Arr(Mth)(2) + StructAss.dr("CessCred")
                    Arr(Mth)(15) = Arr(Mth)(15) + Val(StructAss.dr("OTHPAIDEC").ToString)
                    Arr(Mth)(16) = Arr(Mth)(16) + Val(StructAss.dr("INCGEC").ToString)
                    Arr(Mth)(17) = Arr(Mth)(17) + Val(StructAss.dr("LTUEC").ToString)
                End If
                If OptCess = "B" Or OptCess = "S" Then
                    Arr(Mth)(2) = Arr(Mth)(2) + StructAss.dr("HSECRED")
                    Arr(Mth)(15) = Arr(Mth)(15) + Val(StructAss.dr("OTHPAIDSHE").ToString)
                    Arr(Mth)(16) = Arr(Mth)(16) + Val(StructAss.dr("INCGSHE").ToString)
                    Arr(Mth)(17) = Arr(Mth)(17) + Val(StructAss.dr("LTUSHE").ToString)
                End If
                Try
                    If OptCess = "B" Or OptCess = "K" Then
                        Arr(Mth)(2) = Arr(Mth)(2) + StructAss.dr("KCCCRED")
                    End If
                Catch
                End Try
                ' Utilization descriptions are kept only when column 15 (other credit utilized) is
                ' non-zero for that month.
                Try
                    If Arr(Mth)(14) = "0" Then Arr(Mth)(14) = ""
                    If Arr(Mth)(15) <> 0 Then Arr(Mth)(14) = Arr(Mth)(14) & " " & StructAss.dr("OCRDESC").ToString
                Catch
                End Try
            ElseIf Flag = 3 Then
                ' For the exempted-value section only CType 4 challans matter. Column 3 is cash
                ' paid, column 4 is credit paid, and columns 5 and 6 hold the challan number and
                ' date. A later row for the same month replaces the number and date of an earlier
                ' one.
                If StructAss.dr("CType") = 4 Then
                    Arr(Mth)(3) = Arr(Mth)(3) + (StructAss.dr("TaxPaid") + StructAss.dr("CessPaid") + StructAss.dr("HSE"))
                    Arr(Mth)(4) = Arr(Mth)(4) + (StructAss.dr("TaxCred") + StructAss.dr("CessCred") + StructAss.dr("HSECred"))
                    If GetArrFlg Then
                        ' The raw trimmed challan number is kept for callers asking for arrays.
                        ' Printed output goes through SetPrnChlNo instead.
                        Arr(Mth)(5) = Trim(StructAss.dr("ChalNo"))
                    Else
                        VchNo = SetPrnChlNo(StructAss.dr("ChalNo").ToString.Trim)
                        Arr(Mth)(5) = VchNo
                    End If
                    Arr(Mth)(6) = StructAss.dr("ChalDate")
                End If
            End If
        End While
        StructAss.dr.Close()

        ' NewArr is the output grid: rows 1 to 19 are report lines, and columns 1 to MnthCnt are
        ' months. Column 0 of rows 12 and 13 holds the gathered other-credit descriptions.
        If Flag = 1 Or Flag = 2 Then
            ReDim Preserve NewArr(19)
            For RowIndx = 1 To NewArr.Length - 1
                AddBlankObjInArr(NewArr, MnthCnt, RowIndx, 0)
            Next
            NewArr(12)(0) = "" : NewArr(13)(0) = ""
            BalCopyCol = 0
            ' GetOSet supplies the opening balances by index pairs, with the first of each pair
            ' used for RHalf 1 and the second otherwise. The pairs are 1 and 2 for Flag 1, then 3
            ' and 4, 5 and 6, and 7 and 8 for the E, S and K cess parts.
            NRArr = GetOSet(1, 0, 0)
            ' From FinYear 2013 on, the cess opening balance is the sum of each part allowed by
            ' OptCess. With "B", for example, RHalf 1 gives NRArr(3) + NRArr(5) + NRArr(7).
            If FinYear >= 2013 Then
                If Flag = 1 Then
                    BalCopyCol = IIf(RHalf = 1, NRArr(1), NRArr(2))
                Else
                    If OptCess = "B" Or OptCess = "E" Then
                        BalCopyCol = IIf(RHalf = 1, NRArr(3), NRArr(4))
                    End If
                    If OptCess = "B" Or OptCess = "S" Then
                        BalCopyCol = BalCopyCol + IIf(RHalf = 1, NRArr(5), NRArr(6))
                    End If
                    If OptCess = "B" Or OptCess = "K" Then
                        BalCopyCol = BalCopyCol + IIf(RHalf = 1, NRArr(7), NRArr(8))
                    End If
                End If
            ElseIf FinYear = 2012 Then
                If SetupArr(3) <= 2 Then
                    If RHalf = 1 Then
                        If Flag = 1 Then
                            BalCopyCol = IIf(RHalf = 1, NRArr(1), NRArr(2))
                        ElseIf OptCess = "B" Or OptCess = "E" Then
                            BalCopyCol = IIf(RHalf = 1, NRArr(3), NRArr(4)) + IIf(OptCess = "B", IIf(RHalf = 1, NRArr(5), NRArr(6)), 0)
                        ElseIf OptCess = "B" Or OptCess = "S" Then
                            BalCopyCol = IIf(RHalf = 1, NRArr(5), NRArr(6))
                        End If
                    Else
                        ' For a later quarter the opening balance is not read from the setup.
                        ' Instead, each earlier quarter is rebuilt by a recursive call. Passing
                        ' Nothing as OutStr stops those calls from recursing again, so quarters
                        ' after the first start from 0.
                        If Not IsNothing(OutStr) Then
                            Retobj = Nothing
                            For MnthDwnCnt = 1 To RHalf - 1
                                ' All readers of this call are already closed, so the nested calls
                                ' can safely reuse StructAss.cmd and StructAss.dr. The global
                                ' AssId is passed as the second argument.
                                Retobj = PrntNCredADet(Nothing, AssId, MnthDwnCnt, Flag, True, OptCess)
                                ' Row 8, column 3 is the closing balance of that quarter's last
                                ' month. Quarter 1 includes its opening balance and the others
                                ' hold only net movement, so the sum is the balance carried into
                                ' RHalf. For example, 1000 + 200 + (-50) gives 1150.
                                BalCopyCol = BalCopyCol + Retobj(8)(3)
                            Next
                        End If
                    End If
                Else
                    ' Before FinYear 2013, OptCess "B" combines education and SHE cess and no KCC
                    ' part is added. "K" matches neither branch, so its opening balance stays 0.
                    If Flag = 1 Then
                        BalCopyCol = IIf(RHalf = 1, NRArr(1), NRArr(2))
                    ElseIf OptCess = "B" Or OptCess = "E" Then
                        BalCopyCol = IIf(RHalf = 1, NRArr(3), NRArr(4)) + IIf(OptCess = "B", IIf(RHalf = 1, NRArr(5), NRArr(6)), 0)
                    ElseIf OptCess = "B" Or OptCess = "S" Then
                        BalCopyCol = IIf(RHalf = 1, NRArr(5), NRArr(6))
                    End If
                End If
            Else
                If Flag = 1 Then
                    BalCopyCol = IIf(RHalf = 1, NRArr(1), NRArr(2))
                Else
                    ' For years before 2012, cess always starts from education plus SHE balances,
                    ' whatever OptCess is.
                    BalCopyCol = IIf(RHalf = 1, NRArr(3) + NRArr(5), NRArr(4) + NRArr(6))
                End If
            End If
            For Mth = 1 To Arr.Length - 1
                NewArr(2)(Mth) = Arr(Mth)(4)
                NewArr(3)(Mth) = Arr(Mth)(5)
                NewArr(4)(Mth) = Arr(Mth)(6)
                NewArr(5)(Mth) = Arr(Mth)(7)
                NewArr(12)(Mth) = Arr(Mth)(12)
                If Arr(Mth)(13) <> "0" Then
                    NewArr(12)(0) = Trim(NewArr(12)(0) & " " & Arr(Mth)(13))
                ElseIf NewArr(12)(0) = "0" Then
                    NewArr(12)(0) += ""
                End If
                ' Month 1 opens with BalCopyCol and each later month opens with the previous
                ' month's closing. The order of the loop matters, because row 8 of month Mth - 1
                ' must already be computed.
                NewArr(1)(Mth) = IIf(Mth = 1, BalCopyCol, NewArr(8)(Mth - 1))
                NewArr(6)(Mth) = Arr(Mth)(1)
                ' For AssRetType 2, challan figures exist only in Arr rows 1 and 2. They are shown
                ' in months 3 and 6, the last month of each quarter, and other months show zero
                ' utilization. In quarter mode only month 3 exists.
                If AssRetType = 2 Then
                    If Mth = 3 Or Mth = 6 Then
                        NewArr(7)(Mth) = Arr(IIf(Mth = 3, 1, 2))(2)
                        NewArr(9)(Mth) = Arr(IIf(Mth = 3, 1, 2))(9)
                        NewArr(14)(Mth) = Arr(IIf(Mth = 3, 1, 2))(15)
                        NewArr(15)(Mth) = Arr(IIf(Mth = 3, 1, 2))(16)
                        NewArr(16)(Mth) = Arr(IIf(Mth = 3, 1, 2))(17)
                        NewArr(17)(Mth) = Arr(IIf(Mth = 3, 1, 2))(18)
                        NewArr(18)(Mth) = Arr(IIf(Mth = 3, 1, 2))(19)
                        NewArr(19)(Mth) = Arr(IIf(Mth = 3, 1, 2))(20)
                    Else
                        NewArr(7)(Mth) = 0
                        NewArr(9)(Mth) = 0
                        NewArr(14)(Mth) = 0
                        NewArr(15)(Mth) = 0
                        NewArr(16)(Mth) = 0
                        NewArr(17)(Mth) = 0
                        NewArr(18)(Mth) = 0
                        NewArr(19)(Mth) = 0
                    End If
                Else
                    NewArr(7)(Mth) = Arr(Mth)(2)
                    NewArr(9)(Mth) = Arr(Mth)(9)
                    NewArr(14)(Mth) = Arr(Mth)(15)
                    NewArr(15)(Mth) = Arr(Mth)(16)
                    NewArr(16)(Mth) = Arr(Mth)(17)
                    NewArr(17)(Mth) = Arr(Mth)(18)
                    NewArr(18)(Mth) = Arr(Mth)(19)
                    NewArr(19)(Mth) = Arr(Mth)(20)
                End If
                NewArr(11)(Mth) = Arr(Mth)(11)
                ' Total utilized adds service tax (row 7), rule 6(3) (row 9), and rows 14 to 19
                ' for other, input clearance, LTU, duty and the two cess-credit amounts.
                NewArr(10)(Mth) = NewArr(7)(Mth) + NewArr(9)(Mth)
                NewArr(10)(Mth) += NewArr(14)(Mth) + NewArr(15)(Mth) + NewArr(16)(Mth) + NewArr(17)(Mth) + NewArr(18)(Mth) + NewArr(19)(Mth)
                ' Closing = opening + total taken - total utilized. For example, 1000 + 500 - 300
                ' gives 1200, which becomes the next month's opening.
                NewArr(8)(Mth) = NewArr(1)(Mth) + NewArr(6)(Mth) - NewArr(10)(Mth)
                Try
                    If Arr(Mth)(14) <> "0" Then
                        NewArr(13)(0) = Trim(NewArr(13)(0) & " " & Arr(Mth)(14))
                    ElseIf NewArr(13)(0) = "0" Then
                        NewArr(13)(0) += ""
                    End If
                Catch
                End Try
            Next
            ' Each report row is flattened into one string of fixed-width month cells. A zero
            ' shows as the 11-character dash placeholder, so the columns stay aligned.
            ReDim Preserve RetArr(NewArr.Length - 1)
            For RowIndx = 1 To NewArr.Length - 1
                RetArr(RowIndx) = ""
                For Mth = 1 To NewArr(RowIndx).Length - 1
                    RetArr(RowIndx) = RetArr(RowIndx) + IIf(NewArr(RowIndx)(Mth) <> 0, Transform(NewArr(RowIndx)(Mth), "99999999999"), "          -")
                Next
            Next
            ' The arrays are returned before any printing. The recursive opening-balance
            ' calculation relies on this to read row 8.
            If GetArrFlg Then Return NewArr
            If Flag = 1 Then
                ' CompOn and CompOff bracket every line. Captions are padded to the "|" column so
                ' that the month cells line up beneath a common header.
                aadd(OutStr, "     " + CompOn + "(a)  Opening Balance                                      |" + RetArr(1) + CompOff)
                aadd(OutStr, "     " + CompOn + "(b)  Credit Taken                                         |" + CompOff)
                aadd(OutStr, "     " + CompOn + "     (1)  On inputs                                       |" + RetArr(2) + CompOff)
                aadd(OutStr, "     " + CompOn + "     (2)  On capital goods                                |" + RetArr(3) + CompOff)
                aadd(OutStr, "     " + CompOn + "     (3)  On input services received directly             |" + RetArr(4) + CompOff)
                aadd(OutStr, "     " + CompOn + "     (4)  As Received from inputs service distributor     |" + RetArr(5) + CompOff)
                aadd(OutStr, "     " + CompOn + "     (5)  From inter unit transfer of LTU                 |" + RetArr(11) + CompOff)
                aadd(OutStr, "     " + CompOn + "     Total credit taken = (1+2+3+4+5)                     |" + RetArr(6) + CompOff)
                aadd(OutStr, "     " + CompOn + "(c)  Credit Utilized                                      |" + CompOff)
                aadd(OutStr, "     " + CompOn + "     (1)  For payment of service tax                      |" + RetArr(7) + CompOff)
                aadd(OutStr, "     " + CompOn + "     (2)  For payment of education cess on taxable service|" + CompOff)
                ' Excise or other duty comes from RetArr(17), input clearance from RetArr(15), LTU
                ' transfer from RetArr(16), rule 6(3) from RetArr(9) and any other from
                ' RetArr(14). The caption numbers do not follow the row numbers.
                aadd(OutStr, "     " + CompOn + "     (3)  For payment of excise or any other duty         |" + RetArr(17) + CompOff)
                aadd(OutStr, "     " + CompOn + "     (4)  Towards clearance of input goods and Capital    |" + RetArr(15) + CompOff)
                aadd(OutStr, "     " + CompOn + "          goods removed as such                           |" + CompOff)
                aadd(OutStr, "     " + CompOn + "     (5)  Towards inter unit transfer of LTU              |" + RetArr(16) + CompOff)
                aadd(OutStr, "     " + CompOn + "     (6)  For payment under rule 6(3) of the Cenvat       |" + CompOff)
                aadd(OutStr, "     " + CompOn + "          Credit Rules, 2004                              |" + RetArr(9) + CompOff)
                aadd(OutStr, "     " + CompOn + "     (7)  Any other credit utilized                       |" + RetArr(14) + CompOff)
                aadd(OutStr, "     " + CompOn + "     Total Credit utilized = (1+2+3+4+5+6+7)              |" + RetArr(10) + CompOff)
                aadd(OutStr, "     " + CompOn + "(d)  Closing balance of CENVAT Credit = (a+b-c)           |" + RetArr(8) + CompOff)
                ' The extra 33 dashes cover the three additional 11-character month cells in
                ' half-year mode: 6 × 11 = 66 rather than 3 × 11 = 33.
                aadd(OutStr, "     " + CompOn + "----------------------------------------------------------+---------------------------------" & IIf(FinYear = 2012 And SetupArr(3) <= 2, "", "---------------------------------") + CompOff)
            ElseIf Flag = 2 Then
                aadd(OutStr, "     " + CompOn + "(a)  Opening Balance                                      |" + RetArr(1) + CompOff)
                aadd(OutStr, "     " + CompOn + "(b)  Credit of Education Cess and SHE Cess taken          |" + CompOff)
                ' The captions are remapped to the Flag 2 column layout. Inputs come from
                ' RetArr(4), capital goods from RetArr(2), and services from RetArr(3).
                aadd(OutStr, "     " + CompOn + "     (1)  On inputs                                       |" + RetArr(4) + CompOff)
                aadd(OutStr, "     " + CompOn + "     (2)  On capital goods                                |" + RetArr(2) + CompOff)
                aadd(OutStr, "     " + CompOn + "     (3)  On input services received directly             |" + RetArr(3) + CompOff)
                aadd(OutStr, "     " + CompOn + "     (4)  As Received from input service distributor      |" + RetArr(5) + CompOff)
                aadd(OutStr, "     " + CompOn + "     (5)  From inter unit transfer by a LTU               |" + RetArr(11) + CompOff)
                aadd(OutStr, "     " + CompOn + "     Total credit of Education cess and Secondary and     |" + RetArr(6) + CompOff)
                aadd(OutStr, "     " + CompOn + "     Higher Education Cess taken = (1+2+3+4+5)            |" + CompOff)
                aadd(OutStr, "     " + CompOn + "(c)  Credit Utilized                                      |" + CompOff)
                aadd(OutStr, "     " + CompOn + "     (1)  For payment of Edu Cess and SHE Cess on services|" + RetArr(7) + CompOff)
                aadd(OutStr, "     " + CompOn + "     (2)  Towards payment of Edu Cess and SHE Cess on     |" + RetArr(15) + CompOff)
                aadd(OutStr, "     " + CompOn + "          clearance of input goods and Capital goods      |" + CompOff)
                aadd(OutStr, "     " + CompOn + "          removed as such                                 |" + CompOff)
                aadd(OutStr, "     " + CompOn + "     (3)  Towards inter unit transfer of LTU              |" + RetArr(16) + CompOff)
                aadd(OutStr, "     " + CompOn + "     (4)  Any other credit utilized                       |" + RetArr(14) + CompOff)
                aadd(OutStr, "     " + CompOn + "     Total credit of Education cess and Secondary and     |" + RetArr(10) + CompOff)
                aadd(OutStr, "     " + CompOn + "     Higher Education Cess utilized = (1+2+3+4)           |" + CompOff)
                aadd(OutStr, "     " + CompOn + "(d)  Closing balance of Edu Cess and SHE Cess=(a+b-c)     |" + RetArr(8) + CompOff)
                aadd(OutStr, "     " + CompOn + "----------------------------------------------------------+---------------------------------" & IIf(FinYear = 2012 And SetupArr(3) <= 2, "", "---------------------------------") + CompOff)
            End If
        Else
            NoOfItems = -1
            If FinYear = 2012 And SetupArr(3) <= 2 Then
                ' OPUT uses the same month windows as CRED, supplying the exempted services value.
                StructAss.cmd = New OleDb.OleDbCommand("SELECT * FROM OPUT WHERE [MONTH] >= " & IIf(RHalf = 1, "1", IIf(RHalf = 2, "4", IIf(RHalf = 3, "7", "10"))) & " AND [MONTH] <= " & IIf(RHalf = 1, "3", IIf(RHalf = 2, "6", IIf(RHalf = 3, "9", "12"))), StructAss.con)
            Else
                StructAss.cmd = New OleDb.OleDbCommand("SELECT * FROM OPUT WHERE [MONTH] " & IIf(RHalf = 1, "<=", ">") & " 6", StructAss.con)
            End If
            StructAss.dr = StructAss.cmd.ExecuteReader
            While StructAss.dr.Read
                ' The whole row is inside the Try, so a row whose month falls outside the period
                ' or whose SVal1 cannot be added is skipped without stopping the reader.
                Try
                    ErrFl = True
                    If FinYear = 2012 And SetupArr(3) <= 2 Then
                        Mth = StructAss.dr("Month") - IIf(RHalf = 2, 3, IIf(RHalf = 3, 6, IIf(RHalf = 4, 9, 0)))
                    Else
                        Mth = IIf(RHalf = 1, StructAss.dr("Month"), StructAss.dr("Month") - 6)
                    End If
                    Arr(Mth)(2) = Arr(Mth)(2) + StructAss.dr("SVal1")
                Catch
                End Try
            End While
            StructAss.dr.Close()
            ' The exempted section has five rows: goods, services, cash paid, credit paid, and
            ' their total.
            ReDim Preserve NewArr(5)
            For RowIndx = 1 To NewArr.Length - 1
                AddBlankObjInArr(NewArr, MnthCnt, RowIndx, 0)
            Next
            DownCOl = "" : DateVal = "" : MnthRet = New Object(-1) {}
            For Mth = 1 To Arr.Length - 1
                NewArr(1)(Mth) = Arr(Mth)(1)
                NewArr(2)(Mth) = Arr(Mth)(2)
                NewArr(3)(Mth) = Arr(Mth)(3)
                NewArr(4)(Mth) = Arr(Mth)(4)
                ' Row 5 is cash plus credit paid. For example, 400 + 600 gives 1000.
                NewArr(5)(Mth) = Arr(Mth)(3) + Arr(Mth)(4)
                ' Challan numbers and dates are right-aligned in 11-character cells, or left as 11
                ' spaces when empty, so they line up under the numeric month cells.
                DownCOl = DownCOl + IIf(empty(Arr(Mth)(5)), Space(11), padleft(Arr(Mth)(5), 11, Chr(32)))
                DateVal = DateVal + IIf(empty(Arr(Mth)(6)), Space(11), padleft(SetDateInShowFormat(Arr(Mth)(6)), 11, Chr(32)))
                If GetArrFlg Then
                    ' MnthRet grows by one entry per month, each holding the challan number and
                    ' its formatted date, in month order.
                    ReDim Preserve MnthRet(MnthRet.Length)
                    MnthRet(MnthRet.Length - 1) = {Arr(Mth)(5), SetDateInShowFormat(Arr(Mth)(6))}
                End If
            Next
            ReDim Preserve RetArr(5)
            For RowIndx = 1 To NewArr.Length - 1
                RetArr(RowIndx) = ""
                For Mth = 1 To NewArr(RowIndx).Length - 1
                    RetArr(RowIndx) = RetArr(RowIndx) + IIf(NewArr(RowIndx)(Mth) <> 0, Transform(NewArr(RowIndx)(Mth), "99999999999"), "          -")
                Next
            Next
            ' Callers asking for arrays get both the numeric grid and the per-month challan pairs.
            If GetArrFlg Then Return {NewArr, MnthRet}
            aadd(OutStr, "     " + CompOn + "(a)  Value of exempted goods cleared                      |" + RetArr(1) + CompOff)
            aadd(OutStr, "     " + CompOn + "(b)  Value of exempted services provided                  |" + RetArr(2) + CompOff)
            ' Line (c) is credit paid from row 4, and line (d) is cash paid from row 3. This is
            ' the reverse of their row order in NewArr.
            aadd(OutStr, "     " + CompOn + "(c)  Amount paid under rule 6(3) of Cenvat Credit Rules,  |" + RetArr(4) + CompOff)
            aadd(OutStr, "     " + CompOn + "     2004, by CENVAT Credit                               |" + CompOff)
            aadd(OutStr, "     " + CompOn + "(d)  Amount paid under rule 6(3) of Cenvat Credit Rules,  |" + RetArr(3) + CompOff)
            aadd(OutStr, "     " + CompOn + "     2004, by Cash                                        |" + CompOff)
            aadd(OutStr, "     " + CompOn + "(e)  Total Amount paid=(c)+(d)                            |" + RetArr(5) + CompOff)
            aadd(OutStr, "     " & CompOn & "(f)  Challan Nos.vide which amount mentioned in(d) is paid|" & DownCOl & CompOff)
            aadd(OutStr, "     " & CompOn & "(g)  Challan dates                                        |" & DateVal & CompOff)
            aadd(OutStr, "     " + CompOn + "----------------------------------------------------------+---------------------------------" & IIf(FinYear = 2012 And SetupArr(3) <= 2, "", "---------------------------------") + CompOff)
        End If
        ' The empty-string return marks the printed path. The GetArrFlg paths return arrays
        ' earlier.
        ErrFl = False
        Return ""
    End Function
End Module
