' Builds the payment-slip view for a service category selected on the challan form. It totals the
' tax components for the chosen month or quarter from the OPUT table, then takes off the credits
' returned by CalCrPay and any advance amounts. Interest is worked out from the challan and due
' dates, and interest already paid is offset against it. The results go out along two paths at
' once: as text lines gathered in CrDtl for the rich-text box, and as an HTML string in FileStr
' for the web browser control. TotSTaxChalArr is refilled with per-component tax, credit and
' interest figures that other parts of the form read.
Imports System.Data.OleDb
Imports myNTOOL.imsTools

Partial Public Class FrmChalDet
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' CurrMonth picks the month or quarter to report on. The method gives back nothing; its
    ''' results are RtbView, WebBrowser1.DocumentText, FileStr and TotSTaxChalArr. It reads the
    ''' AddFlg and DGrdLst selection state, the two date boxes and the rdSpecial option.
    ''' </summary>
    Sub ShowTaxIn(ByVal CurrMonth As Object)
        Dim ActuralCal As Double

        Dim CmbQtr As Object
        ' The output labels these accumulators as follows: IsSurCharge1 is ST, TxPayble is EC,
        ' IntPrvPd is SHE, Cess_Prvpd is SBC and Sbc_Prvpd is KKC. ActuralCal holds the running
        ' sum of the five.
        Dim TxPayble As Double
        Dim IsSurCharge1 As Double

        Dim IntPd As Object
        Dim Surcharge_Prnt As Double
        Dim KKC_Amt As Double

        Dim LastCr As String = ""
        ' Each element is one text line for RtbView. A line may be wrapped in Boldon/BoldOff
        ' markers, which the formatting loop at the end turns into bold dark-blue text.
        Dim CrDtl() As Object = {}
        Dim IsCredit As Object = False
        Dim Tot_DbtArr() As Object = {}

        ' Only indexes 1 to 5 of Arr1, Arr2 and IntOnChl are read, one per component in ST, EC,
        ' SHE, SBC, KKC order; index 0 stays unused.
        Dim Arr2(5) As Double
        Dim Arr1(5) As Double

        Dim IntOnChl(5) As Double
        Dim CrCapL As Object = False

        Dim SERV As Double
        Dim Sbc_Prvpd As Double
        Dim Cess_Prvpd As Double

        Dim MSg As Object

        Dim IntPrvPd As Double

        ' A CurrMonth outside the normal range for the return type falls back to the combo
        ' position. For example, AssRetType 2 with CurrMonth 9 gives CmbQtr = SelectedIndex + 1,
        ' while CurrMonth 3 is used as is.
        If (Tool.AssRetType = 1 And _
            CurrMonth > 12) Then

            CmbQtr = CmbMonQtr.SelectedIndex + 1
        ElseIf (Tool.AssRetType > 1 And _
            CurrMonth > 4) Then

            CmbQtr = CmbMonQtr.SelectedIndex + 1
        Else
            CmbQtr = CurrMonth
        End If

        ' A SERV of zero or less means no category was matched, and the method then only shows the
        ' message at the end.
        SERV = Tool.GetSetComboId(CmbChlServ.Text, True, 0)

        If (SERV > 0) Then
            ActuralCal = 0
            IsSurCharge1 = 0
            TxPayble = 0
            IntPrvPd = 0
            Cess_Prvpd = 0

            ' For AssRetType 2 the rows are filtered by quarter. For any other type they are
            ' filtered by a single month.
            If Tool.AssRetType = 2 Then

                Dim where As String = ""

                ' Quarter numbers map to month ranges; for example, CmbQtr 2 selects months 4, 5
                ' and 6. Any value other than 1 to 4 is treated as a single month number.
                Select Case CmbQtr
                    Case 1
                        where = "AND [MONTH] <= 3"
                    Case 2
                        where = "AND [MONTH] > 3 AND [MONTH] <= 6"
                    Case 3
                        where = "AND [MONTH] > 6 AND [MONTH] <= 9"
                    Case 4
                        where = "AND [MONTH] > 9 AND [MONTH] <= 12"
                    Case Else
                        where = "AND [MONTH] = " & CmbQtr
                End Select

                ' SERV and the month filter are joined straight into the SQL text. Both are
                ' numbers at this point.
                StructAss.cmd = New OleDbCommand("SELECT * FROM OPUT WHERE SERV = " & SERV & " " & where, StructAss.con)
                StructAss.dr = StructAss.cmd.ExecuteReader
                Do While StructAss.dr.Read
                    ' TAdj is taken off both TPay and STPay, so the total and the ST figure each
                    ' net out the same adjustment on every row.
                    ActuralCal += Val(StructAss.dr("TPay").ToString) - Val(StructAss.dr("TAdj").ToString)
                    IsSurCharge1 += Val(StructAss.dr("STPay").ToString) - Val(StructAss.dr("TAdj").ToString)
                    TxPayble += Val(StructAss.dr("TCess").ToString)
                    IntPrvPd += Val(StructAss.dr("HSECess").ToString)
                    ' The Try blocks let a row add nothing to SBC or KKC when reading or
                    ' converting that column fails. The other sums for the row still count.
                    Try
                        Cess_Prvpd += Val(StructAss.dr("Cess").ToString)
                    Catch
                    End Try
                    Try
                        Sbc_Prvpd += Val(StructAss.dr("KCCESS").ToString)
                    Catch
                    End Try
                Loop

                ' The reader must be closed before the next command runs on the shared StructAss
                ' connection.
                DisposeCmd(StructAss.cmd, StructAss.dr, Nothing)
            Else

                ' This branch filters on CmbMonQtr.SelectedIndex + 1 directly, not on CmbQtr.
                StructAss.cmd = New OleDbCommand("SELECT * FROM OPUT WHERE [MONTH] = " & CmbMonQtr.SelectedIndex + 1 & _
                " AND [SERV] = " & SERV, StructAss.con)

                StructAss.dr = StructAss.cmd.ExecuteReader
                Do While StructAss.dr.Read()
                    ActuralCal += Val(StructAss.dr("TPay").ToString) - Val(StructAss.dr("TAdj").ToString)
                    IsSurCharge1 += Val(StructAss.dr("STPay").ToString) - Val(StructAss.dr("TAdj").ToString)
                    TxPayble += Val(StructAss.dr("TCess").ToString)
                    IntPrvPd += Val(StructAss.dr("HSECess").ToString)
                    Try
                        Cess_Prvpd += Val(StructAss.dr("Cess").ToString)
                    Catch
                    End Try
                    Try
                        Sbc_Prvpd += Val(StructAss.dr("KCCESS").ToString)
                    Catch
                    End Try
                Loop
                DisposeCmd(StructAss.cmd, StructAss.dr, Nothing)
            End If

            ' Slots 1, 2, 3 and 5 of the returned array hold the credits set against ST, EC, SHE
            ' and KKC. Slot 4 is not read, and SBC gets no credit.
            Tot_DbtArr = CalCrPay(SERV, CmbQtr, AddFlg)

            Dim CenVatCrAmt As Double = Tot_DbtArr(1)
            Dim CenTaxAmt As Double = Tot_DbtArr(2)
            Dim AdvTxCr As Double = Tot_DbtArr(3)
            Dim TxCurCr As Double = Tot_DbtArr(5) ' Curren tax cr amount

            Dim AdjTax As Object
            Dim Ed As Object
            Dim Ex As Object
            Dim ServAdvTax As Object
            AdjTax = 0
            Ed = 0
            Ex = 0
            ServAdvTax = 0
            ' Row 0 holds the tax left above each credit, row 1 the credit actually used, and row
            ' 2 the net interest. Columns 0 to 4 are ST, EC, SHE, SBC and KKC. ReDim resets every
            ' cell to zero.
            ReDim TotSTaxChalArr(2, 4)

            ' FileStr is rebuilt from scratch. The outer TbMain table opened here is closed only
            ' just before the view is chosen, so every block below nests its own table inside a
            ' row of it.
            FileStr = ""
            FileStr &= StartHtmlTable("TbMain", 690, -1, 0, "#FFFFFF")

            Dim Query As String = ""
            ' When an existing challan is being edited, its own row is excluded by TABID so it is
            ' not counted against itself.
            If AddFlg = False Then
                Query = "TABID <> " & DGrdLst.CurrentRow.Cells("TABID").Value
            End If

            ' The steps after this call read AdjTax, Ed, Ex, ServAdvTax, KKC_Amt, Surcharge_Prnt,
            ' CrCapL, Arr1 and Arr2. This call is the only point between their initial values and
            ' those reads where they are passed on.
            PrintChlTable(Query, SERV, CrDtl, ActuralCal, IsSurCharge1, TxPayble, CenVatCrAmt, CenTaxAmt, IntPrvPd, AdvTxCr, AdjTax, Ed, Ex, _
            KKC_Amt, Surcharge_Prnt, CrCapL, True, Arr1, Arr2, Cess_Prvpd, Sbc_Prvpd, TxCurCr, ServAdvTax)

            '        '---------------	End Code to Print Challan effect on Text

            If IsSurCharge1 > CenVatCrAmt Then TotSTaxChalArr(0, 0) = IsSurCharge1 - CenVatCrAmt
            ' Each component is split into the amount above the credit and the credit used. For
            ' example, ST 1000 with credit 300 gives row 0 = 700 and row 1 = 300. ST 200 with
            ' credit 300 leaves row 0 at 0 and sets row 1 to 200.
            If IsSurCharge1 > CenVatCrAmt Then TotSTaxChalArr(1, 0) = CenVatCrAmt Else If IsSurCharge1 > 0 Then TotSTaxChalArr(1, 0) = IsSurCharge1

            If TxPayble > CenTaxAmt Then TotSTaxChalArr(0, 1) = TxPayble - CenTaxAmt
            If TxPayble > CenTaxAmt Then TotSTaxChalArr(1, 1) = CenTaxAmt Else If TxPayble > 0 Then TotSTaxChalArr(1, 1) = TxPayble

            If IntPrvPd > AdvTxCr Then TotSTaxChalArr(0, 2) = IntPrvPd - AdvTxCr
            If IntPrvPd > AdvTxCr Then TotSTaxChalArr(1, 2) = AdvTxCr Else If IntPrvPd > 0 Then TotSTaxChalArr(1, 2) = IntPrvPd

            If Sbc_Prvpd > TxCurCr Then TotSTaxChalArr(0, 4) = Sbc_Prvpd - TxCurCr
            If Sbc_Prvpd > TxCurCr Then TotSTaxChalArr(1, 4) = TxCurCr Else If Sbc_Prvpd > 0 Then TotSTaxChalArr(1, 4) = Sbc_Prvpd


            ' SBC has no matching credit, so its full amount goes in row 0 and nothing goes in row
            ' 1.
            TotSTaxChalArr(0, 3) = Cess_Prvpd
            TotSTaxChalArr(1, 3) = 0
            '------------ Start Code to Print Adjust Tax ---------------------

            IntPd = 0

            ' Net-of-credit figures and interest are only worked out when both the challan date
            ' and the due date are filled in.
            If TxtChlDate.IsBlankDate("", False) = False _
                And TxtChlDueDt.IsBlankDate("", False) = False Then

                ' This first PrnTaxPay call gets the amounts before any credit is applied.
                PrnTaxPay(CrDtl, ActuralCal, IsSurCharge1, TxPayble, CenVatCrAmt, CenTaxAmt, IntPrvPd, AdvTxCr, Cess_Prvpd, Sbc_Prvpd, TxCurCr)

                ' Only a positive credit is subtracted, and the result is floored at zero. For
                ' example, EC 20 with credit 50 becomes 0, not -30.
                IsSurCharge1 = IsSurCharge1 - IIf(CenVatCrAmt > 0, CenVatCrAmt, 0)
                IsSurCharge1 = IIf(IsSurCharge1 > 0, IsSurCharge1, 0)

                TxPayble = TxPayble - IIf(CenTaxAmt > 0, CenTaxAmt, 0)
                TxPayble = IIf(TxPayble > 0, TxPayble, 0)

                IntPrvPd = IntPrvPd - IIf(AdvTxCr > 0, AdvTxCr, 0)
                IntPrvPd = IIf(IntPrvPd > 0, IntPrvPd, 0)

                ' SBC only gets the zero floor because nothing is deducted from it.
                Cess_Prvpd = IIf(Cess_Prvpd > 0, Cess_Prvpd, 0)

                Sbc_Prvpd = Sbc_Prvpd - IIf(TxCurCr > 0, TxCurCr, 0)
                Sbc_Prvpd = IIf(Sbc_Prvpd > 0, Sbc_Prvpd, 0)

                ' The total is rebuilt from the floored parts, so one component's excess credit
                ' never lowers another. For example, ST 700 + EC 0 + SHE 10 + SBC 5 + KKC 0 gives
                ' 715.
                ActuralCal = IsSurCharge1 + TxPayble + IntPrvPd + Cess_Prvpd + Sbc_Prvpd

                ' The "Net Tax after Credit" block appears only when at least one of the four
                ' credits is non-zero.
                If CenVatCrAmt + CenTaxAmt + AdvTxCr + TxCurCr <> 0 Then
                    MSg = "Net Tax after Credit  " & Transform(ActuralCal, "9999999999")

                    ''---------------- Start Code to Print on Text

                    FileStr &= "<TR> <TD>" & StartHtmlTable("TbTxAftCr", 690, -1, 0, "#FFFFFF")

                    FileStr &= "<TR>"
                    FileStr += TdStart(35, 0, 0, "J", 2, "ARIAL", "", 0) & "Net Tax after Credit" & TdEnd(True, True)
                    FileStr += (TdStart(15, 0, 0, "R", 2, "ARIAL", "", 0) & Transform(ActuralCal, "9999999999") & TdEnd(True, True))
                    ' The per-component breakdown depends on what empty() reports for TxPayble.
                    ' Otherwise a single wide blank cell keeps the row layout.
                    If (empty(TxPayble) = False) Then
                        MSg += " (ST" & Transform(IsSurCharge1, "9999999999") & " EC" & Transform(TxPayble, "99999999") & " SHE" & Transform(IntPrvPd, "99999999") & " SBC" & Transform(Cess_Prvpd, "99999999") & " KKC" & Transform(Sbc_Prvpd, "99999999") & ")"
                        FileStr += (TdStart(5, 0, 0, "R", 2, "ARIAL", "", 0) & "(ST:" & TdEnd(True, True))
                        FileStr += (TdStart(15, 0, 0, "R", 2, "ARIAL", "", 0) & Transform(IsSurCharge1, "9999999999") & TdEnd(True, True))
                        FileStr += (TdStart(5, 0, 0, "R", 2, "ARIAL", "", 0) & "EC:" & TdEnd(True, True))
                        FileStr += (TdStart(10, 0, 0, "R", 2, "ARIAL", "", 0) & Transform(TxPayble, "9999999999") & TdEnd(True, True))
                        FileStr += (TdStart(5, 0, 0, "R", 2, "ARIAL", "", 0) & "SHE:" & TdEnd(True, True))
                        FileStr += (TdStart(10, 0, 0, "R", 2, "ARIAL", "", 0) & Transform(IntPrvPd, "9999999999") & TdEnd(True, True))
                        FileStr += (TdStart(5, 0, 0, "R", 2, "ARIAL", "", 0) & "SBC:" & TdEnd(True, True))
                        FileStr += (TdStart(10, 0, 0, "R", 2, "ARIAL", "", 0) & Transform(Cess_Prvpd, "9999999999") & TdEnd(True, True))
                        FileStr += (TdStart(5, 0, 0, "R", 2, "ARIAL", "", 0) & "KKC:" & TdEnd(True, True))
                        FileStr += (TdStart(10, 0, 0, "R", 2, "ARIAL", "", 0) & Transform(Sbc_Prvpd, "9999999999") & ")" & TdEnd(True, True))
                    Else
                        FileStr += (TdStart(55, 6, 0, "R", 2, "ARIAL", "", 0) & "" & TdEnd(True, True))
                    End If
                    ' Wrapping the line in Boldon/BoldOff marks it for bold formatting in RtbView.
                    aadd(CrDtl, Boldon & MSg & BoldOff)

                    FileStr &= "</TR>"

                    FileStr &= EndHtmlTable() + "</TD> </TR>"
                End If

                ' The test sums only AdjTax, Ed and Ex, but the total shown below also adds
                ' ServAdvTax.
                If (AdjTax + Ed + Ex) > 0 Then

                    MSg = "Adjust Tax PaidAdvance" & Transform(AdjTax + Ed + Ex + ServAdvTax, "9999999999")

                    ''---------------- Start Code to Print on Text

                    FileStr &= "<TR> <TD>" & StartHtmlTable("TbAdvTxPaid", 690, -1, 0, "#FFFFFF")

                    FileStr &= "<TR>"
                    FileStr += TdStart(35, 0, 0, "J", 2, "ARIAL", "", 0) & "Net Tax Paid Advance" & TdEnd(True, True)
                    FileStr += (TdStart(15, 0, 0, "R", 2, "ARIAL", "", 0) & Transform(AdjTax + Ed + Ex + ServAdvTax, "9999999999") & TdEnd(True, True))
                    If (empty(TxPayble) = False) Then
                        MSg += " (ST" & Transform(AdjTax, "9999999999") & " EC" & Transform(Ed, "99999999") & " SHE" & Transform(Ex, "99999999") & " KKC" & Transform(ServAdvTax, "99999999") & ")"
                        FileStr += (TdStart(5, 0, 0, "R", 2, "ARIAL", "", 0) & "(ST:" & TdEnd(True, True))
                        FileStr += (TdStart(15, 0, 0, "R", 2, "ARIAL", "", 0) & Transform(AdjTax, "9999999999") & TdEnd(True, True))
                        FileStr += (TdStart(5, 0, 0, "R", 2, "ARIAL", "", 0) & "EC:" & TdEnd(True, True))
                        FileStr += (TdStart(10, 0, 0, "R", 2, "ARIAL", "", 0) & Transform(Ed, "99999999") & TdEnd(True, True))
                        FileStr += (TdStart(5, 0, 0, "R", 2, "ARIAL", "", 0) & "SHE:" & TdEnd(True, True))
                        FileStr += (TdStart(10, 0, 0, "R", 2, "ARIAL", "", 0) & Transform(Ex, "99999999") & TdEnd(True, True))
                        FileStr += (TdStart(5, 0, 0, "R", 2, "ARIAL", "", 0) & "KKC:" & TdEnd(True, True))
                        FileStr += (TdStart(10, 0, 0, "R", 2, "ARIAL", "", 0) & Transform(ServAdvTax, "99999999") & ")" & TdEnd(True, True))
                    Else
                        FileStr += (TdStart(55, 6, 0, "R", 2, "ARIAL", "", 0) & "" & TdEnd(True, True))
                    End If
                    aadd(CrDtl, Boldon & MSg & BoldOff)

                    FileStr &= "</TR>"

                    FileStr &= EndHtmlTable() + "</TD> </TR>"

                    ' The advance amounts are taken off the post-credit figures, again floored at
                    ' zero per component.
                    IsSurCharge1 = IsSurCharge1 - AdjTax
                    IsSurCharge1 = IIf(IsSurCharge1 > 0, IsSurCharge1, 0)

                    TxPayble = TxPayble - Ed
                    TxPayble = IIf(TxPayble > 0, TxPayble, 0)

                    IntPrvPd = IntPrvPd - Ex
                    IntPrvPd = IIf(IntPrvPd > 0, IntPrvPd, 0)

                    Sbc_Prvpd = Sbc_Prvpd - ServAdvTax
                    Sbc_Prvpd = IIf(Sbc_Prvpd > 0, Sbc_Prvpd, 0)

                    ' SBC goes back into the total unchanged because no advance is set against it.
                    ActuralCal = IsSurCharge1 + TxPayble + IntPrvPd + Cess_Prvpd + Sbc_Prvpd

                    ' PrnTaxPay runs a second time with the figures after credit and advance.
                    PrnTaxPay(CrDtl, ActuralCal, IsSurCharge1, TxPayble, CenVatCrAmt, CenTaxAmt, IntPrvPd, AdvTxCr, Cess_Prvpd, Sbc_Prvpd, TxCurCr)
                End If

                ' An empty full-width row separates the tax section from the interest section.
                FileStr += ("<TR>" + TdStart(100, 0, 0, "J", 2, "ARIAL", "", 0) & HtmlSpace(0) & TdEnd(True, True) & "</TR>")

                '--------------------------------------- Start Code to Caluate Interest on challan------
                IntPd = 0

                ' The interest array is reset so a run without interest leaves row 2 of
                ' TotSTaxChalArr based only on Arr1 and Arr2.
                IntOnChl(1) = 0
                IntOnChl(2) = 0
                IntOnChl(3) = 0
                IntOnChl(4) = 0
                IntOnChl(5) = 0

                ' Interest (the "B" figure in the labels) is computed only when some net tax is
                ' still due. IntPd then turns non-zero through IntSCal and opens the interest-paid
                ' block below.
                If ActuralCal > 0 Then
                    ' IntSCal runs once on the total and once per component. The shown amounts add
                    ' up the five component results, not IntPd.
                    IntPd = IntSCal(ActuralCal, CType(TxtChlDate, MaskedTextBox).Text, CType(TxtChlDueDt, MaskedTextBox).Text)
                    ' '---------------------------------------------Interest on Surcharge 
                    IntOnChl(1) = IntSCal(IsSurCharge1, CType(TxtChlDate, MaskedTextBox).Text, CType(TxtChlDueDt, MaskedTextBox).Text)
                    ' '---------------------------------------------Interest on EC 
                    IntOnChl(2) = IntSCal(TxPayble, CType(TxtChlDate, MaskedTextBox).Text, CType(TxtChlDueDt, MaskedTextBox).Text)
                    ' '---------------------------------------------Interest on SHE 
                    IntOnChl(3) = IntSCal(IntPrvPd, CType(TxtChlDate, MaskedTextBox).Text, CType(TxtChlDueDt, MaskedTextBox).Text)
                    ' '---------------------------------------------Interest on SBC 
                    IntOnChl(4) = IntSCal(Cess_Prvpd, CType(TxtChlDate, MaskedTextBox).Text, CType(TxtChlDueDt, MaskedTextBox).Text)
                    ' '---------------------------------------------Interest on KKC
                    IntOnChl(5) = IntSCal(Sbc_Prvpd, CType(TxtChlDate, MaskedTextBox).Text, CType(TxtChlDueDt, MaskedTextBox).Text)

                    ' The day count runs from the due date to the challan date. It is printed only
                    ' when positive.
                    Dim IntrstDayDiff As Double = GetDayDiff(CType(TxtChlDueDt, MaskedTextBox).Text, CType(TxtChlDate, MaskedTextBox).Text, False)
                    MSg = "Interest on " & Transform(ActuralCal, "9999999999") & Transform(IntOnChl(1) + IntOnChl(2) + IntOnChl(3) + IntOnChl(4) + IntOnChl(5), "9999999999")
                    MSg += " (ST:" & Transform(IntOnChl(1), "9999999999") & " EC:" & Transform(IntOnChl(2), "99999999") _
                        & " SHE:" & Transform(IntOnChl(3), "99999999") & _
                    " SBC:" & Transform(IntOnChl(4), "99999999") & _
                    " KKC:" & Transform(IntOnChl(5), "99999999") & ")"

                    aadd(CrDtl, MSg)
                    ' The trailing "is B" tag lets the later net line refer to this interest as B.
                    aadd(CrDtl, IIf(IntrstDayDiff > 0, "(For " & IntrstDayDiff.ToString & " Days) ", "") & "is B")

                    ''---------------- Start Code to Print on Text

                    FileStr &= "<TR> <TD>" & StartHtmlTable("TbIntrPaid", 690, -1, 0, "#FFFFFF")

                    FileStr &= "<TR>"
                    FileStr += (TdStart(35, 0, 0, "J", 2, "ARIAL", "", 0) & "Interest on " & Transform(ActuralCal, "9999999999") & _
                    IIf(IntrstDayDiff > 0, " (For " & IntrstDayDiff.ToString & " Days)", "") & " is B " & TdEnd(True, True))
                    FileStr += (TdStart(15, 0, 0, "R", 2, "ARIAL", "", 0) & Transform(IntOnChl(1) + IntOnChl(2) + IntOnChl(3) + IntOnChl(4) + IntOnChl(5), "9999999999") & TdEnd(True, True))
                    FileStr += (TdStart(5, 0, 0, "R", 2, "ARIAL", "", 0) & "(ST:" & TdEnd(True, True))
                    FileStr += (TdStart(15, 0, 0, "R", 2, "ARIAL", "", 0) & Transform(IntOnChl(1), "9999999999") & TdEnd(True, True))
                    FileStr += (TdStart(5, 0, 0, "R", 2, "ARIAL", "", 0) & "EC:" & TdEnd(True, True))
                    FileStr += (TdStart(10, 0, 0, "R", 2, "ARIAL", "", 0) & Transform(IntOnChl(2), "99999999") & TdEnd(True, True))
                    FileStr += (TdStart(5, 0, 0, "R", 2, "ARIAL", "", 0) & "SHE:" & TdEnd(True, True))
                    FileStr += (TdStart(10, 0, 0, "R", 2, "ARIAL", "", 0) & Transform(IntOnChl(3), "99999999") & TdEnd(True, True))
                    FileStr += (TdStart(5, 0, 0, "R", 1, "ARIAL", "", 0) & "SBC:" & TdEnd(True, True))
                    FileStr += (TdStart(10, 0, 0, "R", 1, "ARIAL", "", 0) & Transform(IntOnChl(4), "99999999") & TdEnd(True, True))
                    FileStr += (TdStart(5, 0, 0, "R", 1, "ARIAL", "", 0) & "KKC:" & TdEnd(True, True))
                    FileStr += (TdStart(10, 0, 0, "R", 1, "ARIAL", "", 0) & Transform(IntOnChl(5), "99999999") & ")" & TdEnd(True, True))

                    FileStr &= "</TR>"

                    FileStr &= EndHtmlTable() + "</TD> </TR>"


                End If

            Else
                ' Without both dates only a spacer row is added. IntPd keeps its zero, so the
                ' block below can open only through Surcharge_Prnt.
                FileStr += ("<TR>" + TdStart(100, 0, 0, "J", 2, "ARIAL", "", 0) & HtmlSpace(0) & TdEnd(True, True) & "</TR>")
            End If


            '----------------- End Code to Calculate Interest 
            '-----------Start code to Calculation of Interest Paid-----
            If IntPd <> 0 Or Surcharge_Prnt <> 0 Then
                ' Arr2 holds interest already paid, labelled C. Its per-component values go into
                ' both the text line and the HTML row.
                MSg = "Interest Paid is C    " & Transform(Arr2(1) + Arr2(2) + Arr2(3) + Arr2(4) + Arr2(5), "9999999999")
                MSg += " (ST:" & Transform(Arr2(1), "9999999999") & " EC:" & Transform(Arr2(2), "99999999") _
                    & " SHE:" & Transform(Arr2(3), "99999999") & _
                " SBC:" & Transform(Arr2(4), "99999999") & _
                " KKC:" & Transform(Arr2(5), "99999999") & ")"
                aadd(CrDtl, MSg)

                ''---------------- Start Code to Print on Text
                FileStr &= "<TR> <TD>" & StartHtmlTable("TbIntrPaid", 690, -1, 0, "#FFFFFF")

                FileStr &= "<TR>"
                FileStr += TdStart(35, 0, 0, "J", 2, "ARIAL", "", 0) & "Interest Paid is C " & TdEnd(True, True)
                FileStr += (TdStart(15, 0, 0, "R", 2, "ARIAL", "", 0) & Transform(Arr2(1) + Arr2(2) + Arr2(3) + Arr2(4) + Arr2(5), "9999999999") & TdEnd(True, True))
                FileStr += (TdStart(5, 0, 0, "R", 2, "ARIAL", "", 0) & "(ST:" & TdEnd(True, True))
                FileStr += (TdStart(15, 0, 0, "R", 2, "ARIAL", "", 0) & Transform(Arr2(1), "9999999999") & TdEnd(True, True))
                FileStr += (TdStart(5, 0, 0, "R", 2, "ARIAL", "", 0) & "EC:" & TdEnd(True, True))
                FileStr += (TdStart(10, 0, 0, "R", 2, "ARIAL", "", 0) & Transform(Arr2(2), "99999999") & TdEnd(True, True))
                FileStr += (TdStart(5, 0, 0, "R", 2, "ARIAL", "", 0) & "SHE:" & TdEnd(True, True))
                FileStr += (TdStart(10, 0, 0, "R", 2, "ARIAL", "", 0) & Transform(Arr2(3), "99999999") & TdEnd(True, True))
                FileStr += (TdStart(5, 0, 0, "R", 1, "ARIAL", "", 0) & "SBC:" & TdEnd(True, True))
                FileStr += (TdStart(10, 0, 0, "R", 1, "ARIAL", "", 0) & Transform(Arr2(4), "99999999") & TdEnd(True, True))
                FileStr += (TdStart(5, 0, 0, "R", 1, "ARIAL", "", 0) & "KKC:" & TdEnd(True, True))
                FileStr += (TdStart(10, 0, 0, "R", 1, "ARIAL", "", 0) & Transform(Arr2(5), "99999999") & ")" & TdEnd(True, True))

                ' This closes the "Interest Paid" row. The net-interest row that follows goes into
                ' the same TbIntrPaid table.
                FileStr &= "</TR>"

                ' CrCapL only changes the label, between A+B-C and B-C. Both branches compute the
                ' same amounts, including Arr1 (A).
                If CrCapL Then
                    ' Net interest per component is Arr1 + IntOnChl - Arr2. For example, ST with A
                    ' 50, B 30 and C 20 shows 60. The displayed figures are not floored at zero.
                    MSg = Boldon & "Net Interest Payable  " & Transform(Arr1(1) + Arr1(2) + Arr1(3) + Arr1(4) + Arr1(5) + IntOnChl(1) + IntOnChl(2) + IntOnChl(3) + IntOnChl(4) + IntOnChl(5) - Arr2(1) - Arr2(2) - Arr2(3) - Arr2(4) - Arr2(5), "9999999999")
                    MSg += " (ST:" & Transform(Arr1(1) + IntOnChl(1) - Arr2(1), "9999999999") & " EC:" & Transform(Arr1(2) + IntOnChl(2) - Arr2(2), "99999999") _
                        & " SHE:" & Transform(Arr1(3) + IntOnChl(3) - Arr2(3), "99999999") & _
                    " SBC:" & Transform(Arr1(4) + IntOnChl(4) - Arr2(4), "99999999") & _
                    " KKC:" & Transform(Arr1(5) + IntOnChl(5) - Arr2(5), "99999999") & ")" & BoldOff
                    aadd(CrDtl, MSg)
                    aadd(CrDtl, Boldon & "is A+B-C " & BoldOff)

                    '---------------- Start Code to Print on Text

                    FileStr &= "<TR>"
                    FileStr += TdStart(35, 0, 0, "J", 2, "ARIAL", "", 0) & "Net Interest Payable (A)+(B)-(C) is Rs. <b>" & TdEnd(True, True)
                    FileStr += (TdStart(15, 0, 0, "R", 1, "ARIAL", "", 0) & Transform(Arr1(1) + Arr1(2) + Arr1(3) + Arr1(4) + Arr1(5) + IntOnChl(1) + IntOnChl(2) + IntOnChl(3) + IntOnChl(4) + IntOnChl(5) - Arr2(1) - Arr2(2) - Arr2(3) - Arr2(4) - Arr2(5), "9999999999") & TdEnd(True, True))
                    FileStr += (TdStart(5, 0, 0, "R", 2, "ARIAL", "", 0) & "(ST:" & TdEnd(True, True))
                    FileStr += (TdStart(15, 0, 0, "R", 2, "ARIAL", "", 0) & Transform(Arr1(1) + IntOnChl(1) - Arr2(1), "9999999999") & TdEnd(True, True))
                    FileStr += (TdStart(5, 0, 0, "R", 2, "ARIAL", "", 0) & "EC:" & TdEnd(True, True))
                    FileStr += (TdStart(10, 0, 0, "R", 2, "ARIAL", "", 0) & Transform(Arr1(2) + IntOnChl(2) - Arr2(2), "99999999") & TdEnd(True, True))

                    FileStr += (TdStart(5, 0, 0, "R", 2, "ARIAL", "", 0) & "SHE:" & TdEnd(True, True))
                    FileStr += (TdStart(10, 0, 0, "R", 2, "ARIAL", "", 0) & Transform(Arr1(3) + IntOnChl(3) - Arr2(3), "99999999") & TdEnd(True, True))

                    FileStr += (TdStart(5, 0, 0, "R", 1, "ARIAL", "", 0) & "SBC:" & TdEnd(True, True))
                    FileStr += (TdStart(10, 0, 0, "R", 1, "ARIAL", "", 0) & Transform(Arr1(4) + IntOnChl(4) - Arr2(4), "99999999") & TdEnd(True, True))

                    FileStr += (TdStart(5, 0, 0, "R", 1, "ARIAL", "", 0) & "KKC:" & TdEnd(True, True))
                    FileStr += (TdStart(10, 0, 0, "R", 1, "ARIAL", "", 0) & Transform(Arr1(5) + IntOnChl(5) - Arr2(5), "99999999") & ")" & TdEnd(True, True))
                Else
                    ' The label reads B-C, but the amount still includes Arr1, the same as in the
                    ' A+B-C branch.
                    MSg = Boldon & "Net Interest Payable " & "    B-C " & Transform(Arr1(1) + Arr1(2) + Arr1(3) + Arr1(4) + Arr1(5) + IntOnChl(1) + IntOnChl(2) + IntOnChl(3) + IntOnChl(4) + IntOnChl(5) - Arr2(1) - Arr2(2) - Arr2(3) - Arr2(4) - Arr2(5), "9999999999")
                    MSg += " (ST" & Transform(Arr1(1) + IntOnChl(1) - Arr2(1), "9999999999") & " EC" & Transform(Arr1(2) + IntOnChl(2) - Arr2(2), "99999999") _
                            & " SHE" & Transform(Arr1(3) + IntOnChl(3) - Arr2(3), "99999999") & _
                       " SBC" & Transform(Arr1(4) + IntOnChl(4) - Arr2(4), "99999999") & _
                    " KKC" & Transform(Arr1(5) + IntOnChl(5) - Arr2(5), "99999999") & ")" & BoldOff
                    aadd(CrDtl, MSg)

                    '---------------- Start Code to Print on Text

                    FileStr &= "<TR>"
                    FileStr += TdStart(35, 0, 0, "J", 2, "ARIAL", "", 0) & "Net Interest Payable " & "    (B)-(C) is Rs. <b>" & TdEnd(True, True)
                    FileStr += (TdStart(15, 0, 0, "R", 1, "ARIAL", "", 0) & Transform(Arr1(1) + Arr1(2) + Arr1(3) + Arr1(4) + Arr1(5) + IntOnChl(1) + IntOnChl(2) + IntOnChl(3) + IntOnChl(4) + IntOnChl(5) - Arr2(1) - Arr2(2) - Arr2(3) - Arr2(4) - Arr2(5), "9999999999") & TdEnd(True, True))
                    FileStr += (TdStart(5, 0, 0, "R", 2, "ARIAL", "", 0) & "(ST:" & TdEnd(True, True))
                    FileStr += (TdStart(15, 0, 0, "R", 2, "ARIAL", "", 0) & Transform(Arr1(1) + IntOnChl(1) - Arr2(1), "9999999999") & TdEnd(True, True))
                    FileStr += (TdStart(5, 0, 0, "R", 2, "ARIAL", "", 0) & "EC:" & TdEnd(True, True))
                    FileStr += (TdStart(10, 0, 0, "R", 2, "ARIAL", "", 0) & Transform(Arr1(2) + IntOnChl(2) - Arr2(2), "99999999") & TdEnd(True, True))

                    FileStr += (TdStart(5, 0, 0, "R", 2, "ARIAL", "", 0) & "SHE:" & TdEnd(True, True))
                    FileStr += (TdStart(10, 0, 0, "R", 2, "ARIAL", "", 0) & Transform(Arr1(3) + IntOnChl(3) - Arr2(3), "99999999") & TdEnd(True, True))

                    FileStr += (TdStart(5, 0, 0, "R", 1, "ARIAL", "", 0) & "SBC:" & TdEnd(True, True))
                    FileStr += (TdStart(10, 0, 0, "R", 1, "ARIAL", "", 0) & Transform(Arr1(4) + IntOnChl(4) - Arr2(4), "99999999") & TdEnd(True, True))

                    FileStr += (TdStart(5, 0, 0, "R", 1, "ARIAL", "", 0) & "KKC:" & TdEnd(True, True))
                    FileStr += (TdStart(10, 0, 0, "R", 1, "ARIAL", "", 0) & Transform(Arr1(5) + IntOnChl(5) - Arr2(5), "99999999") & ")" & TdEnd(True, True))
                End If
                FileStr &= "</TR>"

                ' This closes the interest table and the outer row that holds it.
                FileStr &= EndHtmlTable() + "</TD> </TR>"
            End If

            ' Row 2 stores the net interest per component floored at zero. It is filled whether or
            ' not the interest block above was printed. For example, A 50, B 30 and C 100 gives
            ' -20, stored as 0.
            TotSTaxChalArr(2, 0) = IIf(Arr1(1) + IntOnChl(1) - Arr2(1) > 0, Arr1(1) + IntOnChl(1) - Arr2(1), 0)
            TotSTaxChalArr(2, 1) = IIf(Arr1(2) + IntOnChl(2) - Arr2(2) > 0, Arr1(2) + IntOnChl(2) - Arr2(2), 0)
            TotSTaxChalArr(2, 2) = IIf(Arr1(3) + IntOnChl(3) - Arr2(3) > 0, Arr1(3) + IntOnChl(3) - Arr2(3), 0)
            TotSTaxChalArr(2, 3) = IIf(Arr1(4) + IntOnChl(4) - Arr2(4) > 0, Arr1(4) + IntOnChl(4) - Arr2(4), 0)
            TotSTaxChalArr(2, 4) = IIf(Arr1(5) + IntOnChl(5) - Arr2(5) > 0, Arr1(5) + IntOnChl(5) - Arr2(5), 0)

            ' This closes the TbMain table opened at the start.
            FileStr += EndHtmlTable()

            RtbView.Text = ""

            ' The lines are joined with CrLf. No separator goes before the first non-blank text.
            For rw As Int32 = 0 To CrDtl.Length - 1
                RtbView.Text += IIf(RtbView.Text.Trim <> "", vbCrLf, "") & CrDtl(rw)
            Next

            Dim CrLst As New ArrayList
            Dim BoldLst As New ArrayList

            Dim Fl As Int32 = 0
            Dim Sl As Int32 = 0

            ' Each pass finds the next Boldon marker from Fl and its BoldOff. It records the start
            ' position, and the stored end position, taken before the markers are cut, and
            ' rebuilds the text without that pair. Positions stay valid for later pairs because
            ' earlier markers are already gone. The loop runs at most once per line and stops at
            ' the first pass that finds no Boldon.
            For i As Int32 = 0 To RtbView.Lines.Length - 1

                Fl = RtbView.Text.IndexOf(Boldon, Fl)

                If Fl <> -1 Then
                    Sl = RtbView.Text.IndexOf(BoldOff, Fl + 1)
                    If Sl <> -1 Then
                        CrLst.Add(Fl)
                        BoldLst.Add(Sl)
                        ' Mid is 1-based, so Mid(text, 1, Fl) keeps the characters before the
                        ' marker. The second Mid starts just after Boldon, and Substring resumes
                        ' after BoldOff.
                        RtbView.Text = Mid(RtbView.Text, 1, Fl) & Mid(RtbView.Text, Fl + Boldon.Length + 1, Sl - Fl - BoldOff.Length) & RtbView.Text.Substring(Sl + BoldOff.Length)
                        ' Sl is moved back by both marker lengths so that the next search starts
                        ' in the shortened text.
                        Sl = Sl - Boldon.Length - BoldOff.Length
                    End If

                    Fl = Sl + 1
                Else
                    Exit For
                End If
            Next

            ' Any markers left over, such as a Boldon without a matching BoldOff, are stripped so
            ' that they never show.
            RtbView.Text = RtbView.Text.Replace(Boldon, "")
            RtbView.Text = RtbView.Text.Replace(BoldOff, "")

            ' Each recorded range is selected using the stored start and end positions, then given
            ' a bold font and dark-blue colour. This happens after all text edits, because
            ' changing Text afterwards would reset the formatting.
            For i As Int32 = 0 To CrLst.Count - 1
                RtbView.SelectionStart() = CrLst(i)
                RtbView.SelectionLength() = BoldLst(i) - CrLst(i) - 1
                RtbView.SelectionFont = New Font(RtbView.Font.Name, RtbView.Font.Size, FontStyle.Bold, GraphicsUnit.Point, 1)
                RtbView.SelectionColor = Color.DarkBlue

            Next

            ' The special option lays the browser exactly over the text box, using the same size
            ' and location, and shows its print button. Otherwise the text box is brought back in
            ' front.
            If rdSpecial.Checked Then

                RtbView.Visible = False
                BtnSPayDetPrnt.Visible = True
                WebBrowser1.BringToFront()
                WebBrowser1.Size = RtbView.Size
                WebBrowser1.Location = RtbView.Location
                WebBrowser1.Visible = True
                WebBrowser1.Focus()

            Else
                BtnSPayDetPrnt.Visible = False
                RtbView.BringToFront()
                WebBrowser1.Visible = False
                RtbView.Visible = True
            End If

            ' The HTML is loaded in both modes, so the browser content is ready even when the text
            ' view is showing.
            WebBrowser1.DocumentText = FileStr
        Else
            ' This message is shown when no service category could be matched.
            MsgBox("Please Insert Service Category !", MsgBoxStyle.Information)
        End If
    End Sub

End Class
