' Imports the XML files listed in the rows of dg into the master database and into one Access
' database per assessee. ImportXml handles the rows in order. For each file it reads the text,
' puts header values into DocArr and the return figures into the jagged ARRDOCA array, finds or
' creates the assessee's TabId, and then writes SASS, SRET, CHAL, DOCS, CRED, OSET, IDIST and OPUT
' rows from those two arrays. The OptNew, OptNone, OptUpdtMast and OptUpdtData buttons decide
' whether an existing assessee is skipped, reused or has its tables cleared first. Year
' connections are cached across rows in two parallel lists, and each file's outcome is appended to
' a log that Notepad opens at the end.
Partial Public Class XmlImport
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Processes every row of dg, and each row has its own Try. A row that throws is reported in a
    ''' message box, marked False in xSTATUS and logged as ERROR, and the loop then moves to the
    ''' next row. Figures reach the databases in two phases. First the whole XML text is parsed into
    ''' DocArr and ARRDOCA with no database writes except the duplicate lookup. Then the tables are
    ''' written. Changing the slot a value is parsed into means changing the slot index used by the
    ''' matching write as well.
    ''' </summary>
    Private Sub ImportXml()
        Dim j As Integer = 0
        Dim m As Integer = 0
        Dim k As Integer
        Dim i As Integer = 1
        Dim l As Integer = 0
        Dim c As Integer = 0
        Dim TabId As Integer = 0
        Dim sHeader As String = ""
        Dim str As String = ""
        Dim sAss As String = ""
        Dim HImark As Boolean = False
        Dim YRTABId As Integer
        ' Holds the header fields for the current file in fixed slots. Slots 0–1 are the name and
        ' STC number, 2–7 the return period and header flags, and 8 the status constant mapped
        ' from the constitution. Slots 9–13 hold the memorandum name, place, date, practitioner id
        ' and practitioner name, and 14–19 the not-paid amount and the five E1–E5 answers. The log
        ' lines written after the Try read slots 0 and 1, so they show whatever the last
        ' successful header read stored.
        Dim DocArr() As Object = New Object(19) {}
        Dim sChalnArr() As String
        Dim sSTAX_CR As String = ""
        Dim sSTAX_CP As String = ""
        Dim dYear As Double = 0
        Dim sST As String = ""
        ' Half-year indicator written to SRET.[Half]. It is 2 when RETURN-PERIOD is exactly
        ' "October-March" and 1 for anything else. It also picks the month numbers used for the
        ' CENVAT, CRED and OPUT rows.
        Dim FinYr As Integer = 1
        ' These nine per-assessee tables are emptied before an update-mode import, and their null
        ' fields are normalised after every row.
        Dim sTablName() As String = New String() {"CHAL", "CRED", "DOCS", "IDIST", "IMAST", "IPUT", "OPUT", "OSET", "SRET"}
        Dim sYrTablName() As String
        ' The log file is deleted and recreated with a header line at the start of every run.
        ' After that, every write appends one line per row: name padded to 35 characters, STC
        ' number, file name padded to 25, then the status.
        Dim sPath As String = EXEPATH & "\SXMLIState.sts"
        Dim sFile As String = ""
        ' Set True only for the company, trust and cooperative constitutions. It selects RETURN =
        ' 1 instead of 2 in SASS, the month thresholds used when choosing the period for SBC
        ' amounts, and the default CENVAT challan months.
        Dim intClType As Boolean = False
        ' arrYr and arrYrCon are parallel lists: the connection at index n in arrYrCon belongs to
        ' the year at index n in arrYr. Both persist across rows, so a year's database is opened
        ' at most once per run.
        Dim arrYr As ArrayList = New ArrayList
        Dim arrYrCon As ArrayList = New ArrayList
        Dim TDoc As Integer = 0
        ' Becomes True when any IDIST row is written for the current file. That turns SASS.OSTAX1
        ' into 2 instead of 1.
        Dim MastUptd As Boolean = False
        Dim TChal As Integer = 1
        Dim YrC As myDatabase
        ' Jagged result array for one file. Element 0 is a 120-slot summary of payments, challans,
        ' CENVAT and distributor figures. Elements 1 and up hold one 11-slot array per
        ' TAXABLE-SERVICE block, in the order the blocks appear.
        Dim ARRDOCA() As Object
        Dim arrDate As ArrayList

        Prgbar1.Visible = True
        ' Clearing the old log here means the Notepad view at the end shows only this run's rows.
        If My.Computer.FileSystem.FileExists(sPath) = True Then My.Computer.FileSystem.DeleteFile(sPath)
        My.Computer.FileSystem.WriteAllText(sPath, padright("Assessee", 35, " "c) & "|" & "STC Number     " & "|" & padright("FileName", 25, " "c) & "|" & "Import Status" & vbCrLf, True)
        For j = 0 To dg.RowCount - 1
            Try
                sFile = ""
                Try
                    ' Keeps only the text after the last backslash, so the log shows the bare file
                    ' name. For example, a cell holding C:\in\a.xml gives a.xml. If the cell is
                    ' empty the exception is swallowed and sFile stays "".
                    sFile = dg.Item("xmlfile", j).Value.ToString.Substring(dg.Item("xmlfile", j).Value.ToString.LastIndexOf("\") + 1)
                Catch
                End Try
                ' XMLFLStr is not declared in this method. The whole file is kept there as one
                ' string, and every later lookup searches it or a block cut from it.
                XMLFLStr = My.Computer.FileSystem.ReadAllText(dg.Item("xmlfile", j).Value)
                ShowAssInfo(j)
                Prgbar1.Value = 0
                ' The progress bar range is the file's line count minus one, doubled. The bar is
                ' set to its maximum only when the row finishes without an exception.
                Prgbar1.Maximum = System.IO.File.ReadAllLines(dg.Item("xmlfile", j).Value).Length - 1
                Prgbar1.Maximum *= 2
                afill(DocArr, "", 0)
                ' Every per-file accumulator is reset here so values from the previous row cannot
                ' leak into this one. TabId in particular must start at 0 for the duplicate test
                ' and the AssId fallback to work.
                ARRDOCA = Nothing
                sST = ""
                sSTAX_CR = ""
                sHeader = ""
                HImark = False
                TabId = 0
                c = 0
                TDoc = 0
                TChal = 1
                intClType = False
                sChalnArr = Nothing
                FinYr = 1
                MastUptd = False
                l = 0

                sHeader = GetXmlTagValue(XMLFLStr, "HEADER-DATA", False, False)
                ' Takes the first four characters of FINANCIAL-YEAR and converts them implicitly
                ' to Double. Non-numeric text throws and fails the whole row. The value later
                ' names the year folder under DATAPATH, so a four-digit year formats without
                ' decimals.
                dYear = Mid(GetXmlTagValue(sHeader, "FINANCIAL-YEAR", False, False), 1, 4)
                DocArr(0) = GetXmlTagValue(sHeader, "ASSESSEE-NAME", False, False)
                DocArr(1) = GetXmlTagValue(sHeader, "STC-NUMBER", False, False)
                ' Looks for an existing assessee only when an STC number is present and OptNew is
                ' off. The lookup uses the first ten characters of the STC number, matched against
                ' Assessee.PAN. Any positive TabId marks the assessee as already held.
                If (DocArr(1).Trim <> "") And Not OptNew.Checked Then
                    TabId = GetValue(StructM.con, "SELECT TabId FROM Assessee WHERE PAN = '" & SqlText(Mid(DocArr(1), 1, 10)) & "'", True)
                    If TabId > 0 Then HImark = True
                End If
                ' In the "none" mode an existing assessee is not touched. The row is logged as
                ' duplicated here, and Continue For skips the rest of the body, including the
                ' OK/ERROR log line and the null-field passes after the Try.
                If OptNone.Checked = True And HImark = True Then
                    MsgBox("Assessee Already available !" & vbCrLf & vbCrLf & "NAME     : " & DocArr(0) & vbCrLf & "STC No.  : " & DocArr(1), MsgBoxStyle.Information)
                    dg.Rows.Item(j).Cells("xmlfile").Selected = True
                    My.Computer.FileSystem.WriteAllText(sPath, padright(DocArr(0), 35, " "c) & "|" & DocArr(1) & "|" & padright(sFile, 25, " "c) & "|Error (Duplicated)" & vbCrLf, True)
                    Continue For
                End If
                DocArr(2) = GetXmlTagValue(sHeader, "RETURN-PERIOD", False, False)
                DocArr(3) = GetXmlTagValue(sHeader, "SINGL-RET-IND", False, False).ToString.Trim
                DocArr(4) = GetXmlTagValue(sHeader, "LARGE-TAXPAYER", False, False).ToString.Trim
                DocArr(5) = GetXmlTagValue(sHeader, "LTU-CITY", False, False).ToString.Trim
                DocArr(6) = GetXmlTagValue(sHeader, "PREMISES-CODE", False, False).ToString.Trim
                DocArr(7) = GetXmlTagValue(sHeader, "ASSESSEE-CONSTITUTION", False, False).ToString.Trim

                ' Maps the exact ASSESSEE-CONSTITUTION text to a status constant. Any text not
                ' listed, including an empty tag, falls back to INDIVIDUAL and leaves intClType
                ' False.
                Select Case DocArr(7)
                    Case "Proprietorship"
                        DocArr(8) = INDIVIDUAL
                    Case "Partnership"
                        DocArr(8) = FIRM_NONPROFESSION
                    Case "Registered Public Limited Company", "Registered Private Limited Company"
                        DocArr(8) = COMPANY_DOMESTIC
                        intClType = True
                    Case "Registered Trust"
                        DocArr(8) = TRUST
                        intClType = True
                    Case "Society/Cooperative Society"
                        DocArr(8) = CO_OPERATIVE
                        intClType = True
                    Case Else
                        DocArr(8) = INDIVIDUAL
                End Select

                FinYr = IIf(DocArr(2) = "October-March", 2, 1)

                ' sHeader is reused here and now holds the memorandum block instead of the header.
                ' The reads of ST-PAYABLE-NOT-PAID and the five exemption answers below also
                ' search this block, and they sit outside the If.
                sHeader = GetXmlTagValue(XMLFLStr, "SELF-ASSESSMENT-MEMORANDUM", False, False)
                If sHeader.Trim <> "" Then
                    DocArr(9) = GetXmlTagValue(sHeader, "NAME", False, False)
                    DocArr(10) = GetXmlTagValue(sHeader, "PLACE", False, False)
                    DocArr(11) = GetXmlTagValue(sHeader, "DATE", False, False)
                    ' Reorders a day/month/year date of at least ten characters into year, month,
                    ' day order. DD/MM/YYYY becomes YYYYMMDD, taking characters 7–10, then 4–5,
                    ' then 1–2. A shorter value is stored as it came.
                    If DocArr(11).Length >= 10 Then DocArr(11) = Mid(DocArr(11), 7, 4) + Mid(DocArr(11), 4, 2) + Mid(DocArr(11), 1, 2)
                    DocArr(12) = GetXmlTagValue(sHeader, "STRP-IDNO", False, False)
                    DocArr(13) = GetXmlTagValue(sHeader, "STRP-NAME", False, False)
                End If

                ' Val turns a missing or non-numeric amount into 0, so SRET.[STNOTPAID] always
                ' receives a number.
                DocArr(14) = Val(GetXmlTagValue(sHeader, "ST-PAYABLE-NOT-PAID", False, False))
                DocArr(15) = GetXmlTagValue(sHeader, "PROVIDING-EXEMPTED-NON-TAXABLE-SERVICE", False, False)
                DocArr(16) = GetXmlTagValue(sHeader, "MANUFACTURING-EXEMPTED-GOODS", False, False)
                DocArr(17) = GetXmlTagValue(sHeader, "MNTNG-SEP-RECPT-CNSMPTN-ACCT", False, False)
                DocArr(18) = GetXmlTagValue(sHeader, "FIVE-A-D-ONE", False, False)
                DocArr(19) = GetXmlTagValue(sHeader, "FIVE-A-D-TWO", False, False)

                YRTABId = 1
                str = XMLFLStr
                ' Only element 0 exists at first. The TAXABLE-SERVICE loop grows the outer array
                ' from index 1, and YRTABId is the next free index for it.
                ARRDOCA = New Object(0) {}
                ARRDOCA(0) = New Object(119) {}
                sST = ""
                GetSubRecordStr(str, sST, "ADVANCE-PAYMENT")
                If sST.Trim <> "" Then
                    ' Period arrays from GetPeriodAmtArr are read later at index 1 and index 2,
                    ' one per half-year. The writes check Length before reading the optional ones,
                    ' and the rest rely on the surrounding Try blocks.
                    ARRDOCA(0)(1) = GetPeriodAmtArr(sST, "ADVANCE-PAYMENT-AMOUNT-DEPOSITEDS", "ADVANCE-PAYMENT-AMOUNT-DEPOSITED", "")
                    ARRDOCA(0)(2) = GetPeriodAmtArr(sST, "ADVANCE-PAYMENT-CHALLAN-NUMBERS", "ADVANCE-PAYMENT-CHALLAN-NUMBER", "")
                    ARRDOCA(0)(79) = GetPeriodAmtArr(sST, "ADVANCE-EDU-CESS-PAYMENT-AMOUNT-DEPOSITEDS", "ADVANCE-EDU-CESS-PAYMENT-AMOUNT-DEPOSITED", "")
                    ARRDOCA(0)(80) = GetPeriodAmtArr(sST, "ADVANCE-SEC-EDU-CESS-PAYMENT-AMOUNT-DEPOSITEDS", "ADVANCE-SEC-EDU-CESS-PAYMENT-AMOUNT-DEPOSITED", "")
                    ' The challans are walked in a copy of the ADVANCE-PAYMENT block, because
                    ' GetSubRecordStr has already cut that block out of str.
                    Dim sAdvPay As String = sST
                    sST = ""
                    ' Replaces the period array just stored in slot 2 with a list of {challan
                    ' number, amount} pairs. The advance-challan loop that writes CTYPE 3 rows
                    ' reads this list by those two positions.
                    ARRDOCA(0)(2) = New ArrayList
                    ' Each successful call yields one ADVANCE-PAYMENT-CHALLAN-NUMBER record from
                    ' sAdvPay, and the loop ends when the call returns False.
                    Do While GetSubRecordStr(sAdvPay, sST, "ADVANCE-PAYMENT-CHALLAN-NUMBER")
                        ARRDOCA(0)(2).Add(New Object() {GetXmlTagValue(sST, "CHALN-NUMBER", False, False), GetXmlTagValue(sST, "AMOUNT", False, False)})
                    Loop
                End If

                sST = ""
                ' Service-tax-style cess figures go to slots 112–118. The regular-challan writes
                ' read them by period index 1 or 2 into the CC columns.
                GetSubRecordStr(str, sST, "SBC-CESS-PAID")
                If sST.Trim <> "" Then
                    ARRDOCA(0)(112) = GetPeriodAmtArr(sST, "CASHS", "CASH", "")
                    ARRDOCA(0)(113) = GetPeriodAmtArr(sST, "TAX-RULE-SIX-ONE-AS", "TAX-RULE-SIX-ONE-A", "")
                    ARRDOCA(0)(114) = GetPeriodAmtArr(sST, "RULE-6-3-EXCESS-PAID-EARLIER-ADJS", "RULE-6-3-EXCESS-PAID-EARLIER-ADJ", "")
                    ARRDOCA(0)(115) = GetPeriodAmtArr(sST, "RULE-6-4A-EXCESS-PAID-EARLIER-ADJS", "RULE-6-4A-EXCESS-PAID-EARLIER-ADJ", "")
                    ARRDOCA(0)(116) = GetPeriodAmtArr(sST, "BOOK_GOVT_DEPT_ADJS", "BOOK_GOVT_DEPT_ADJ", "")
                End If
                sST = ""
                ' Slots 3–7, 81 and 82 hold the service tax paid by cash, by CENVAT credit and by
                ' each adjustment route. The education-cess and higher-education-cess blocks below
                ' fill parallel slots with the same tag names, so the slot number alone tells
                ' which tax a figure belongs to.
                GetSubRecordStr(str, sST, "ST-PAID")
                If sST.Trim <> "" Then
                    ARRDOCA(0)(3) = GetPeriodAmtArr(sST, "CASHS", "CASH", "")
                    ARRDOCA(0)(4) = GetPeriodAmtArr(sST, "CENVAT-CRS", "CENVAT-CR", "")
                    ARRDOCA(0)(5) = GetPeriodAmtArr(sST, "TAX-RULE-SIX-ONE-AS", "TAX-RULE-SIX-ONE-A", "")
                    ARRDOCA(0)(6) = GetPeriodAmtArr(sST, "RULE-6-3-EXCESS-PAID-EARLIER-ADJS", "RULE-6-3-EXCESS-PAID-EARLIER-ADJ", "")
                    ARRDOCA(0)(7) = GetPeriodAmtArr(sST, "RULE-6-4A-EXCESS-PAID-EARLIER-ADJS", "RULE-6-4A-EXCESS-PAID-EARLIER-ADJ", "")
                    ARRDOCA(0)(81) = GetPeriodAmtArr(sST, "RULE-6-4C-EXCESS-PAID-EARLIER-ADJS", "RULE-6-4C-EXCESS-PAID-EARLIER-ADJ", "")
                    ARRDOCA(0)(82) = GetPeriodAmtArr(sST, "BOOK_GOVT_DEPT_ADJS", "BOOK_GOVT_DEPT_ADJ", "")
                End If
                sST = ""
                GetSubRecordStr(str, sST, "ED-CESS-PAID")
                If sST.Trim <> "" Then
                    ARRDOCA(0)(8) = GetPeriodAmtArr(sST, "CASHS", "CASH", "")
                    ARRDOCA(0)(9) = GetPeriodAmtArr(sST, "CENVAT-CRS", "CENVAT-CR", "")
                    ARRDOCA(0)(10) = GetPeriodAmtArr(sST, "TAX-RULE-SIX-ONE-AS", "TAX-RULE-SIX-ONE-A", "")
                    ARRDOCA(0)(11) = GetPeriodAmtArr(sST, "RULE-6-3-EXCESS-PAID-EARLIER-ADJS", "RULE-6-3-EXCESS-PAID-EARLIER-ADJ", "")
                    ARRDOCA(0)(12) = GetPeriodAmtArr(sST, "RULE-6-4A-EXCESS-PAID-EARLIER-ADJS", "RULE-6-4A-EXCESS-PAID-EARLIER-ADJ", "")
                    ARRDOCA(0)(83) = GetPeriodAmtArr(sST, "RULE-6-4C-EXCESS-PAID-EARLIER-ADJS", "RULE-6-4C-EXCESS-PAID-EARLIER-ADJ", "")
                    ARRDOCA(0)(84) = GetPeriodAmtArr(sST, "BOOK_GOVT_DEPT_ADJS", "BOOK_GOVT_DEPT_ADJ", "")
                End If
                sST = ""
                GetSubRecordStr(str, sST, "HIGHER-ED-CESS-PAID")
                If sST.Trim <> "" Then
                    ARRDOCA(0)(13) = GetPeriodAmtArr(sST, "CASHS", "CASH", "")
                    ARRDOCA(0)(14) = GetPeriodAmtArr(sST, "CENVAT-CRS", "CENVAT-CR", "")
                    ARRDOCA(0)(15) = GetPeriodAmtArr(sST, "TAX-RULE-SIX-ONE-AS", "TAX-RULE-SIX-ONE-A", "")
                    ARRDOCA(0)(16) = GetPeriodAmtArr(sST, "RULE-6-3-EXCESS-PAID-EARLIER-ADJS", "RULE-6-3-EXCESS-PAID-EARLIER-ADJ", "")
                    ARRDOCA(0)(17) = GetPeriodAmtArr(sST, "RULE-6-4A-EXCESS-PAID-EARLIER-ADJS", "RULE-6-4A-EXCESS-PAID-EARLIER-ADJ", "")
                    ARRDOCA(0)(85) = GetPeriodAmtArr(sST, "RULE-6-4C-EXCESS-PAID-EARLIER-ADJS", "RULE-6-4C-EXCESS-PAID-EARLIER-ADJ", "")
                    ARRDOCA(0)(86) = GetPeriodAmtArr(sST, "BOOK_GOVT_DEPT_ADJS", "BOOK_GOVT_DEPT_ADJ", "")
                End If
                sST = ""
                ' Arrears, interest, penalty, late fee and SBC interest/penalty go to slots 18–27,
                ' 87, 117 and 118. Only 117 and 118 are written to the database later, into the CC
                ' columns of regular challans.
                GetSubRecordStr(str, sST, "OTHER-AMTS-PAID")
                If sST.Trim <> "" Then
                    ARRDOCA(0)(18) = GetPeriodAmtArr(sST, "REV-CASH-ARREARS", "REV-CASH-ARREAR", "")
                    ARRDOCA(0)(19) = GetPeriodAmtArr(sST, "REV-CR-ARREARS", "REV-CR-ARREAR", "")
                    ARRDOCA(0)(20) = GetPeriodAmtArr(sST, "ED-CESS-CASH-ARREARS", "ED-CESS-CASH-ARREAR", "")
                    ARRDOCA(0)(21) = GetPeriodAmtArr(sST, "ED-CESS-CR-ARREARS", "ED-CESS-CR-ARREAR", "")
                    ARRDOCA(0)(22) = GetPeriodAmtArr(sST, "HIGHER-ED-CESS-CASH-ARREARS", "HIGHER-ED-CESS-CASH-ARREAR", "")
                    ARRDOCA(0)(23) = GetPeriodAmtArr(sST, "HIGHER-ED-CESS-CR-ARREARS", "HIGHER-ED-CESS-CR-ARREAR", "")
                    ARRDOCA(0)(24) = GetPeriodAmtArr(sST, "INTEREST-PAIDS", "INTEREST-PAID", "")
                    ARRDOCA(0)(25) = GetPeriodAmtArr(sST, "PENALTY-PAIDS", "PENALTY-PAID", "")
                    ARRDOCA(0)(26) = GetPeriodAmtArr(sST, "AMOUNT-73A-PAIDS", "AMOUNT-73A-PAID", "")
                    ARRDOCA(0)(27) = GetPeriodAmtArr(sST, "SPECIFIED-AMOUNT-PAIDS", "SPECIFIED-AMOUNT-PAID", "")
                    ARRDOCA(0)(87) = GetPeriodAmtArr(sST, "AMOUNT-LATE-FEE-PAIDS", "AMOUNT-LATE-FEE-PAID", "")
                    ARRDOCA(0)(117) = GetPeriodAmtArr(sST, "INTEREST-SBC-PAIDS", "INTEREST-SBC-PAID", "")
                    ARRDOCA(0)(118) = GetPeriodAmtArr(sST, "PENALTY-SBC-PAIDS", "PENALTY-SBC-PAID", "")
                End If
                sST = ""
                ' Each CHALLAN-NUMBER record becomes {FOR-MONTH, CHALN-NUMBER, AMOUNT}. The
                ' regular-challan writes use position 0 for the month number, 1 for the challan
                ' lookup and 2 for the amount.
                ARRDOCA(0)(28) = New ArrayList
                Do While GetSubRecordStr(str, sST, "CHALLAN-NUMBER")
                    ARRDOCA(0)(28).Add(New Object() {GetXmlTagValue(sST, "FOR-MONTH", False, False), GetXmlTagValue(sST, "CHALN-NUMBER", False, False), GetXmlTagValue(sST, "AMOUNT", False, False)})
                Loop
                sST = ""
                ARRDOCA(0)(29) = New ArrayList
                ' Each SOURCE-DOCUMENT-DETAIL record becomes {PAYMENT-TYPE, MONTH_QUARTER,
                ' CHALLAN-NO_PERIOD, DATE, AMOUNT}. The DOCS writes read positions 0, 2, 3 and 4.
                Do While GetSubRecordStr(str, sST, "SOURCE-DOCUMENT-DETAIL")
                    ARRDOCA(0)(29).Add(New Object() {GetXmlTagValue(sST, "PAYMENT-TYPE", False, False), GetXmlTagValue(sST, "MONTH_QUARTER", False, False), GetXmlTagValue(sST, "CHALLAN-NO_PERIOD", False, False), GetXmlTagValue(sST, "DATE", False, False), GetXmlTagValue(sST, "AMOUNT", False, False)})
                Loop
                ' These six values are searched in the remaining full text, not in a sub-block.
                ' Slot 30 feeds CRED.[EXMGOOD], and slot 35 supplies the per-period CENVAT challan
                ' numbers.
                ARRDOCA(0)(30) = GetPeriodAmtArr(str, "VALUE-EXEMPTED-GOODS-CLEAREDS", "VALUE-EXEMPTED-GOODS-CLEARED", "")
                ARRDOCA(0)(31) = GetPeriodAmtArr(str, "VALUE-EXEMPTED-SERVICES-PROVIDEDS", "VALUE-EXEMPTED-SERVICES-PROVIDED", "")
                ARRDOCA(0)(32) = GetPeriodAmtArr(str, "AMOUNT-PAID-RULE-SIX-CENVAT-CREDITS", "AMOUNT-PAID-RULE-SIX-CENVAT-CREDIT", "")
                ARRDOCA(0)(33) = GetPeriodAmtArr(str, "AMOUNT-PAID-RULE-SIX-CASHS", "AMOUNT-PAID-RULE-SIX-CASH", "")
                ARRDOCA(0)(34) = GetPeriodAmtArr(str, "TOTAL-AMOUNT-RULE-CENVATS", "TOTAL-AMOUNT-RULE-CENVAT", "")
                ARRDOCA(0)(35) = GetPeriodAmtArr(str, "CENVAT-CHALLAN-NUMBERS", "CHALLAN-NUMBER-CENVAT", "")
                sST = ""
                ' The service-tax CENVAT block is read in four parts. The opening balance goes to
                ' slot 36, credit taken to 37–42, 88 and 89, credit utilised to 43–49, 90 and 91,
                ' and the closing balance to 50. The two sub-blocks are cut from sST, not from
                ' str.
                GetSubRecordStr(str, sST, "CENVAT-CR-ST-CE")
                If sST.Trim <> "" Then
                    ARRDOCA(0)(36) = GetPeriodAmtArr(sST, "OPENING-BALANCES", "OPENING-BALANCE", "")
                    sSTAX_CR = ""
                    GetSubRecordStr(sST, sSTAX_CR, "CREDIT-TAKEN-ON")
                    If sSTAX_CR.Trim <> "" Then
                        ARRDOCA(0)(37) = GetPeriodAmtArr(sSTAX_CR, "INPUTS", "INPUT", "")
                        ARRDOCA(0)(38) = GetPeriodAmtArr(sSTAX_CR, "CAPITAL-GOODS", "CAPITAL-GOOD", "")
                        ARRDOCA(0)(39) = GetPeriodAmtArr(sSTAX_CR, "DIRECT-INPUT-SERVICES-RECDS", "DIRECT-INPUT-SERVICES-RECD", "")
                        ARRDOCA(0)(40) = GetPeriodAmtArr(sSTAX_CR, "INPUT-SERVICE-DISTRIBUTOR-RECDS", "INPUT-SERVICE-DISTRIBUTOR-RECD", "")
                        ARRDOCA(0)(41) = GetPeriodAmtArr(sSTAX_CR, "LTU-INTER-UNIT-TRANSFERS", "LTU-INTER-UNIT-TRANSFER", "")
                        ARRDOCA(0)(42) = GetPeriodAmtArr(sSTAX_CR, "TOTALS", "TOTAL", "")
                        ARRDOCA(0)(88) = GetPeriodAmtArr(sSTAX_CR, "PLEASE-SPECIFYS", "PLEASE-SPECIFY", "")
                        ARRDOCA(0)(89) = GetPeriodAmtArr(sSTAX_CR, "CREDIT-TAKEN-OTHERS", "CREDIT-TAKEN-OTHER", "")
                    End If
                    sSTAX_CP = ""
                    GetSubRecordStr(sST, sSTAX_CP, "CREDIT-UTILIZED")
                    If sSTAX_CP.Trim <> "" Then
                        ARRDOCA(0)(43) = GetPeriodAmtArr(sSTAX_CP, "ST-PYMNTS", "ST-PYMNT", "")
                        ARRDOCA(0)(44) = GetPeriodAmtArr(sSTAX_CP, "ED-CESS-PYMNTS", "ED-CESS-PYMNT", "")
                        ARRDOCA(0)(45) = GetPeriodAmtArr(sSTAX_CP, "EXCISE-PYMNTS", "EXCISE-PYMNT", "")
                        ARRDOCA(0)(46) = GetPeriodAmtArr(sSTAX_CP, "IP-CAPITAL-GOODS-REM-CLEARANCES", "IP-CAPITAL-GOODS-REM-CLEARANCE", "")
                        ARRDOCA(0)(47) = GetPeriodAmtArr(sSTAX_CP, "INTER-UNIT-TRANSFER-LTUS", "INTER-UNIT-TRANSFER-LTU", "")
                        ARRDOCA(0)(48) = GetPeriodAmtArr(sSTAX_CP, "FIVE-B-PAYMENT-RULE-SIXS", "FIVE-B-PAYMENT-RULE-SIX", "")
                        ARRDOCA(0)(90) = GetPeriodAmtArr(sSTAX_CP, "PLEASE-SPECIFYS", "PLEASE-SPECIFY", "")
                        ARRDOCA(0)(91) = GetPeriodAmtArr(sSTAX_CP, "CENVAT-UTILISED-OTHERS", "CENVAT-UTILISED-OTHER", "")
                        ARRDOCA(0)(49) = GetPeriodAmtArr(sSTAX_CP, "TOTAL-UT-CRS", "TOTAL-UT-CR", "")
                    End If
                    ARRDOCA(0)(50) = GetPeriodAmtArr(sST, "CENVAT-CLO-BALS", "CENVAT-CLO-BAL", "")
                End If

                sST = ""
                ' Same layout as the service-tax CENVAT block, for education and higher-education
                ' cess. The opening balance goes to 51, credit taken to 52–57, 92 and 93, credit
                ' utilised to 58–62, 94 and 95, and the closing balance to 63.
                GetSubRecordStr(str, sST, "CENVAT-CR-ED-HIGHED-CESS")
                If sST.Trim <> "" Then
                    ARRDOCA(0)(51) = GetPeriodAmtArr(sST, "OPENING-BALANCES", "OPENING-BALANCE", "")
                    sSTAX_CR = ""
                    GetSubRecordStr(sST, sSTAX_CR, "CREDIT-TAKEN-ON")
                    If sSTAX_CR.Trim <> "" Then
                        ARRDOCA(0)(52) = GetPeriodAmtArr(sSTAX_CR, "INPUTS", "INPUT", "")
                        ARRDOCA(0)(53) = GetPeriodAmtArr(sSTAX_CR, "CAPITAL-GOODS", "CAPITAL-GOOD", "")
                        ARRDOCA(0)(54) = GetPeriodAmtArr(sSTAX_CR, "DIRECT-INPUT-SERVICES-RECDS", "DIRECT-INPUT-SERVICES-RECD", "")
                        ARRDOCA(0)(55) = GetPeriodAmtArr(sSTAX_CR, "INPUT-SERVICE-DISTRIBUTOR-RECDS", "INPUT-SERVICE-DISTRIBUTOR-RECD", "")
                        ARRDOCA(0)(56) = GetPeriodAmtArr(sSTAX_CR, "LTU-INTER-UNIT-TRANSFERS", "LTU-INTER-UNIT-TRANSFER", "")
                        ARRDOCA(0)(92) = GetPeriodAmtArr(sSTAX_CR, "PLEASE-SPECIFYS", "PLEASE-SPECIFY", "")
                        ARRDOCA(0)(93) = GetPeriodAmtArr(sSTAX_CR, "EDU-CREDIT-TAKEN-OTHERS", "EDU-CREDIT-TAKEN-OTHER", "")
                        ARRDOCA(0)(57) = GetPeriodAmtArr(sSTAX_CR, "TOTALS", "TOTAL", "")
                    End If
                    sSTAX_CP = ""
                    GetSubRecordStr(sST, sSTAX_CP, "CREDIT-UTILIZED")
                    If sSTAX_CP.Trim <> "" Then
                        ARRDOCA(0)(58) = GetPeriodAmtArr(sSTAX_CP, "PYMNT-ED-CESS-SERVICES", "PYMNT-ED-CESS-SERVICE", "")
                        ARRDOCA(0)(59) = GetPeriodAmtArr(sSTAX_CP, "PYMNT-ED-CESS-GOODS", "PYMNT-ED-CESS-GOOD", "")
                        ARRDOCA(0)(60) = GetPeriodAmtArr(sSTAX_CP, "IP-CAPITAL-GOODS-REM-CLEARANCES", "IP-CAPITAL-GOODS-REM-CLEARANCE", "")
                        ARRDOCA(0)(61) = GetPeriodAmtArr(sSTAX_CP, "INTER-UNIT-TRANSFER-LTUS", "INTER-UNIT-TRANSFER-LTU", "")
                        ARRDOCA(0)(94) = GetPeriodAmtArr(sSTAX_CP, "PLEASE-SPECIFYS", "PLEASE-SPECIFY", "")
                        ARRDOCA(0)(95) = GetPeriodAmtArr(sSTAX_CP, "EDU-CENVAT-UTILISED-OTHERS", "EDU-CENVAT-UTILISED-OTHER", "")
                        ARRDOCA(0)(62) = GetPeriodAmtArr(sSTAX_CP, "TOTAL-UT-CRS", "TOTAL-UT-CR", "")
                    End If
                    ARRDOCA(0)(63) = GetPeriodAmtArr(sST, "ED-HIGHED-CESS-CLO-BALS", "ED-HIGHED-CESS-CLO-BAL", "")
                End If
                sST = ""
                GetSubRecordStr(str, sST, "CENVAT-CR-SHE-EDU-CESS")
                If sST.Trim <> "" Then
                    ' Keeps slot 0 at its existing 120 slots, indexes 0 to 119. The SHE cess
                    ' figures therefore go to slots 96–111 within the same array.
                    ReDim Preserve ARRDOCA(0)(119)
                    ARRDOCA(0)(96) = GetPeriodAmtArr(sST, "SHEC-OPENING-BALANCES", "SHEC-OPENING-BALANCE", "")
                    sSTAX_CR = ""
                    GetSubRecordStr(sST, sSTAX_CR, "SHEC-CREDIT-TAKEN-ON")
                    If sSTAX_CR.Trim <> "" Then
                        ARRDOCA(0)(97) = GetPeriodAmtArr(sSTAX_CR, "SHEC-INPUTS", "SHEC-INPUT", "")
                        ARRDOCA(0)(98) = GetPeriodAmtArr(sSTAX_CR, "SHEC-CAPITAL-GOODS", "SHEC-CAPITAL-GOOD", "")
                        ARRDOCA(0)(99) = GetPeriodAmtArr(sSTAX_CR, "SHEC-DIRECT-INPUT-SERVICES-RECDS", "SHEC-DIRECT-INPUT-SERVICES-RECD", "")
                        ARRDOCA(0)(100) = GetPeriodAmtArr(sSTAX_CR, "SHEC-INPUT-SERVICE-DISTRIBUTOR-RECDS", "SHEC-INPUT-SERVICE-DISTRIBUTOR-RECD", "")
                        ARRDOCA(0)(101) = GetPeriodAmtArr(sSTAX_CR, "SHEC-LTU-INTER-UNIT-TRANSFERS", "SHEC-LTU-INTER-UNIT-TRANSFER", "")
                        ARRDOCA(0)(102) = GetPeriodAmtArr(sSTAX_CR, "PLEASE-SPECIFYS", "PLEASE-SPECIFY", "")
                        ARRDOCA(0)(103) = GetPeriodAmtArr(sSTAX_CR, "SHEC-CREDIT-TAKEN-OTHERS", "SHEC-CREDIT-TAKEN-OTHER", "")
                        ARRDOCA(0)(104) = GetPeriodAmtArr(sSTAX_CR, "SHEC-TOTALS", "SHEC-TOTAL", "")
                    End If
                    sSTAX_CP = ""
                    GetSubRecordStr(sST, sSTAX_CP, "SHEC-CREDIT-UTILIZED")
                    If sSTAX_CP.Trim <> "" Then
                        ARRDOCA(0)(105) = GetPeriodAmtArr(sSTAX_CP, "PYMNT-SHEC-CESS-GOODS-SERVICES", "PYMNT-SHEC-CESS-GOODS-SERVICE", "")
                        ARRDOCA(0)(106) = GetPeriodAmtArr(sSTAX_CP, "SHEC-IP-CAPITAL-GOODS-REM-CLEARANCES", "SHEC-IP-CAPITAL-GOODS-REM-CLEARANCE", "")
                        ARRDOCA(0)(107) = GetPeriodAmtArr(sSTAX_CP, "SHEC-INTER-UNIT-TRANSFER-LTUS", "SHEC-INTER-UNIT-TRANSFER-LTU", "")
                        ARRDOCA(0)(108) = GetPeriodAmtArr(sSTAX_CP, "PLEASE-SPECIFYS", "PLEASE-SPECIFY", "")
                        ARRDOCA(0)(109) = GetPeriodAmtArr(sSTAX_CP, "SHEC-CENVAT-UTILISED-OTHERS", "SHEC-CENVAT-UTILISED-OTHER", "")
                        ARRDOCA(0)(110) = GetPeriodAmtArr(sSTAX_CP, "SHEC-TOTAL-UT-CRS", "SHEC-TOTAL-UT-CR", "")
                    End If
                    ARRDOCA(0)(111) = GetPeriodAmtArr(sST, "SHEC-CENVAT-CLO-BALS", "SHEC-CENVAT-CLO-BAL", "")
                End If
                sST = ""
                ' Distributor credits are read in three groups of five, for service tax in 64–68,
                ' education cess in 69–73 and SHE cess in 74–78. In each group the first slot is
                ' the opening balance and the last is the closing balance, which the IDIST test
                ' compares.
                GetSubRecordStr(str, sST, "DISTRIBUTOR")
                If sST.Trim <> "" Then
                    sSTAX_CP = ""
                    GetSubRecordStr(sST, sSTAX_CP, "ST-CE-CENVAT-CRS")
                    If sSTAX_CP.Trim <> "" Then
                        ARRDOCA(0)(64) = GetPeriodAmtArr(sSTAX_CP, "OP-BAL-CENVAT-CRS", "OP-BAL-CENVAT-CR", "")
                        ARRDOCA(0)(65) = GetPeriodAmtArr(sSTAX_CP, "INPUT-SERVICE-CRS", "INPUT-SERVICE-CR", "")
                        ARRDOCA(0)(66) = GetPeriodAmtArr(sSTAX_CP, "DITRIBUTED-CREDITS", "DITRIBUTED-CREDIT", "")
                        ARRDOCA(0)(67) = GetPeriodAmtArr(sSTAX_CP, "CREDIT-NOT-ELIGIBLE-DISTRIBUTIONS", "CREDIT-NOT-ELIGIBLE-DISTRIBUTION", "")
                        ARRDOCA(0)(68) = GetPeriodAmtArr(sSTAX_CP, "CLOSING-BALANCES", "CLOSING-BALANCE", "")
                    End If
                    sSTAX_CP = ""
                    GetSubRecordStr(sST, sSTAX_CP, "EDU-CESS-CENVAT-CRS")
                    If sSTAX_CP.Trim <> "" Then
                        ARRDOCA(0)(69) = GetPeriodAmtArr(sSTAX_CP, "OP-BAL-EDU-CESS-CRS", "OP-BAL-EDU-CESS-CR", "")
                        ARRDOCA(0)(70) = GetPeriodAmtArr(sSTAX_CP, "INPUT-SERVICE-EDU-CESS-CRS", "INPUT-SERVICE-EDU-CESS-CR", "")
                        ARRDOCA(0)(71) = GetPeriodAmtArr(sSTAX_CP, "EDU-CESS-DSTRBTD-CRS", "EDU-CESS-DSTRBTD-CR", "")
                        ARRDOCA(0)(72) = GetPeriodAmtArr(sSTAX_CP, "EDU-CESS-NO-DSTRBTD-CRS", "EDU-CESS-NO-DSTRBTD-CR", "")
                        ARRDOCA(0)(73) = GetPeriodAmtArr(sSTAX_CP, "EDU-CLOSING-BALANCES", "EDU-CLOSING-BALANCE", "")
                    End If
                    sSTAX_CP = ""
                    GetSubRecordStr(sST, sSTAX_CP, "SHE-CESS-CENVAT-CRS")
                    If sSTAX_CP.Trim <> "" Then
                        ARRDOCA(0)(74) = GetPeriodAmtArr(sSTAX_CP, "OP-BAL-SHE-CESS-CRS", "OP-BAL-SHE-CESS-CR", "")
                        ARRDOCA(0)(75) = GetPeriodAmtArr(sSTAX_CP, "INPUT-SERVICE-SHE-CESS-CRS", "INPUT-SERVICE-SHE-CESS-CR", "")
                        ARRDOCA(0)(76) = GetPeriodAmtArr(sSTAX_CP, "SHE-CESS-DSTRBTD-CRS", "SHE-CESS-DSTRBTD-CR", "")
                        ARRDOCA(0)(77) = GetPeriodAmtArr(sSTAX_CP, "SHE-CESS-NO-DSTRBTD-CRS", "SHE-CESS-NO-DSTRBTD-CR", "")
                        ARRDOCA(0)(78) = GetPeriodAmtArr(sSTAX_CP, "SHE-CLOSING-BALANCES", "SHE-CLOSING-BALANCE", "")
                    End If
                End If
                sST = ""
                ' Each TAXABLE-SERVICE record becomes a new outer element with 11 slots. Slot 0 is
                ' the service name from the opening tag's attribute, slots 1–8 are the flags and
                ' notifications, and slots 9 and 10 are the 26-slot provider and recipient arrays.
                Do While GetSubRecordStr(str, sST, "TAXABLE-SERVICE")
                    ReDim Preserve ARRDOCA(YRTABId)
                    ReDim Preserve ARRDOCA(YRTABId)(10)
                    ' Takes the text between the quote after the first "=" and the quote before
                    ' the first ">". For <T N="Ab">, "=" is at index 4 and ">" at 9, so
                    ' Substring(6, 9−4−3) gives "Ab".
                    If sST.IndexOf("=") > -1 Then ARRDOCA(YRTABId)(0) = sST.Substring(sST.IndexOf("=") + 2, sST.IndexOf(">") - sST.IndexOf("=") - 3)
                    ARRDOCA(YRTABId)(1) = GetXmlTagValue(sST, "SERVICE-PROVIDER-RULE-6-8-FLG", False, False)
                    ARRDOCA(YRTABId)(2) = GetXmlTagValue(sST, "SERVICE-RECIEVER-RULE-6-8-FLG", False, False)
                    ARRDOCA(YRTABId)(3) = GetXmlTagValue(sST, "SUB-CLAUSE-NUMBER", False, False)
                    ARRDOCA(YRTABId)(4) = GetXmlTagValue(sST, "BENEFIT-EXEMPTION-NOTIFICATION", False, False)
                    ARRDOCA(YRTABId)(5) = GetPeriodAmtArr(sST, "NOTIFICATION-NUMBERS", "NOTIFICATION-NUMBER", "")
                    ARRDOCA(YRTABId)(6) = GetPeriodAmtArr(sST, "NOTIFICATION-ABT-NUMBERS", "NOTIFICATION-ABT-NUMBER", "")
                    ARRDOCA(YRTABId)(7) = GetXmlTagValue(sST, "PROVISIONALLY-ASSESSED", False, False)
                    ARRDOCA(YRTABId)(8) = GetXmlTagValue(sST, "PA-ORDER-NO", False, False)
                    ' c is the slot that receives the next matched SERVICE-PROVIDER or
                    ' SERVICE-RECEPIENT block. It starts at 9 and advances once per matched block,
                    ' not once per k. One provider block followed by one recipient block therefore
                    ' lands in slots 9 and 10, the two slots the OPUT writes read.
                    c = 9
                    For k = 1 To 2
                        ' ReDim Preserve on an empty slot creates a fresh 26-slot array, so every
                        ' provider/recipient slot can be indexed even if no block fills it.
                        ReDim Preserve ARRDOCA(YRTABId)(c)(25)
                        ' The OPUT writes test slot 18 for Length > 1 before anything else, so
                        ' this empty array keeps a service with no matching block from producing
                        ' OPUT rows.
                        ARRDOCA(YRTABId)(c)(18) = New Object() {} ' no periods until its block is found
                        sSTAX_CP = ""
                        ' k = 1 searches for SERVICE-PROVIDER blocks and k = 2 for
                        ' SERVICE-RECEPIENT blocks. Both are spelled as the tags appear in the
                        ' file.
                        Do While GetSubRecordStr(sST, sSTAX_CP, "SERVICE-" & IIf(k = 1, "PROVIDER", "RECEPIENT"))
                            ARRDOCA(YRTABId)(c)(0) = GetPeriodAmtArr(sSTAX_CP, "SRV-PROVIDEDS", "SRV-PROVIDED", "")
                            ARRDOCA(YRTABId)(c)(1) = GetPeriodAmtArr(sSTAX_CP, "SRV-TOBE-PROVIDEDS", "SRV-TOBE-PROVIDED", "")
                            ARRDOCA(YRTABId)(c)(19) = GetPeriodAmtArr(sSTAX_CP, "AMT-TAX-PROVISO-RULE-SIX-ONE-SERVICES", "AMT-TAX-PROVISO-RULE-SIX-ONE-SERVICE", "")
                            ARRDOCA(YRTABId)(c)(2) = GetPeriodAmtArr(sSTAX_CP, "MNY-EQUIV-CONS-RECVD-OTH-THAN-MNYS", "MNY-EQUIV-CONS-RECVD-OTH-THAN-MNY", "")
                            ' Slots 3 and 20 mean different things for the two sides. Provider
                            ' slot 20 is tax on provided services. Recipient slot 3 is the
                            ' non-taxable-territory amount and recipient slot 20 is the amount for
                            ' other territories.
                            If k = 1 Then
                                ARRDOCA(YRTABId)(c)(20) = GetPeriodAmtArr(sSTAX_CP, "AMT-TAX-PROVIDED-SERVICES", "AMT-TAX-PROVIDED-SERVICE", "")
                            Else
                                ARRDOCA(YRTABId)(c)(3) = GetPeriodAmtArr(sSTAX_CP, "AMT-CHRD-RECVD-NON-TAX-TERITRYS", "AMT-CHRD-RECVD-NON-TAX-TERITRY", "")
                                ARRDOCA(YRTABId)(c)(20) = GetPeriodAmtArr(sSTAX_CP, "AMT-CHRD-RECVD-NON-TAX-OTHR-TERITRYS", "AMT-CHRD-RECVD-NON-TAX-OTHR-TERITRY", "")
                            End If
                            ARRDOCA(YRTABId)(c)(21) = GetPeriodAmtArr(sSTAX_CP, "AMT-ST-PAYBL-PRCS", "AMT-ST-PAYBL-PRC", "")
                            ARRDOCA(YRTABId)(c)(22) = GetPeriodAmtArr(sSTAX_CP, "GR-TAXABLE-VALUES", "GR-TAXABLE-VALUE", "")
                            sSTAX_CR = ""
                            ' Exemption and abatement figures sit in the nested VAL-ST-EXEMPT
                            ' block. An absent block leaves sSTAX_CR empty, and those slots then
                            ' get whatever GetPeriodAmtArr returns for empty text.
                            GetSubRecordStr(sSTAX_CP, sSTAX_CR, "VAL-ST-EXEMPT")
                            If k = 1 Then
                                ARRDOCA(YRTABId)(c)(3) = GetPeriodAmtArr(sSTAX_CR, "AMT-RECD-EXP-SRVS", "AMT-RECD-EXP-SRV", "")
                                ARRDOCA(YRTABId)(c)(4) = GetPeriodAmtArr(sSTAX_CR, "AMT-RECD-EXEMPT-SRVS", "AMT-RECD-EXEMPT-SRV", "")
                                ARRDOCA(YRTABId)(c)(5) = GetPeriodAmtArr(sSTAX_CR, "AMT-RECD-PURE-AGENTS", "AMT-RECD-PURE-AGENT", "")
                            Else
                                ' For the recipient side slot 3 is cleared, and the export amount
                                ' moves to slot 4 and the pure-agent amount to slot 5.
                                ARRDOCA(YRTABId)(c)(3) = Nothing
                                ARRDOCA(YRTABId)(c)(4) = GetPeriodAmtArr(sSTAX_CR, "AMT-RECD-EXP-SRVS", "AMT-RECD-EXP-SRV", "")
                                ARRDOCA(YRTABId)(c)(5) = GetPeriodAmtArr(sSTAX_CR, "AMT-PAID-PURE-AGENTS", "AMT-PAID-PURE-AGENT", "")
                            End If
                            ARRDOCA(YRTABId)(c)(6) = GetPeriodAmtArr(sSTAX_CR, "ABTMT-AMT-CLAIMEDS", "ABTMT-AMT-CLAIMED", "")
                            ARRDOCA(YRTABId)(c)(12) = GetPeriodAmtArr(sSTAX_CR, "SPECIFIC-CLAMD-DETAILS", "SPECIFIC-CLAMD-DETAIL", "")
                            ARRDOCA(YRTABId)(c)(23) = GetPeriodAmtArr(sSTAX_CR, "SPECIFIC-CLAMD-AMOUNTS", "SPECIFIC-CLAMD-AMOUNT", "")
                            ARRDOCA(YRTABId)(c)(7) = GetPeriodAmtArr(sSTAX_CP, "NET-TAXABLE-VALUES", "NET-TAXABLE-VALUE", "")
                            ' Slot 8 holds the rate-wise breakup. Its entries are later matched
                            ' field by field against the category's rate list to fill the
                            ' RATEIDn/RVALn columns.
                            ARRDOCA(YRTABId)(c)(8) = GetPeriodAmtArr(sSTAX_CP, "ST-ADVLRM-RATEWISE-BREAKUPS", "ST-ADVLRM-RATEWISE-BREAKUP", "VALUE")
                            ARRDOCA(YRTABId)(c)(9) = GetPeriodAmtArr(sSTAX_CP, "TAX-PAYABLES", "TAX-PAYABLE", "")
                            ARRDOCA(YRTABId)(c)(10) = GetPeriodAmtArr(sSTAX_CP, "ED-CESS-PAYABLES", "ED-CESS-PAYABLE", "")
                            ARRDOCA(YRTABId)(c)(11) = GetPeriodAmtArr(sSTAX_CP, "HIGHER-ED-CESS-PAYABLES", "HIGHER-ED-CESS-PAYABLE", "")
                            ARRDOCA(YRTABId)(c)(24) = GetPeriodAmtArr(sSTAX_CP, "LESS-RD-CESS-PAYABLES", "LESS-RD-CESS-PAYABLE", "")
                            ' Slot 18 repeats the net taxable value held in slot 7. The OPUT
                            ' writes use it as the presence and non-zero test for each period.
                            ARRDOCA(YRTABId)(c)(18) = GetPeriodAmtArr(sSTAX_CP, "NET-TAXABLE-VALUES", "NET-TAXABLE-VALUE", "")
                            ARRDOCA(YRTABId)(c)(25) = GetPeriodAmtArr(sSTAX_CP, "SBC-SER-CESS-PAYABLES", "SBC-SER-CESS-PAYABLE", "")
                            c += 1
                        Loop
                    Next
                    YRTABId += 1
                Loop

                ' A new TabId is assigned when OptNew is set, or when no existing assessee was
                ' found, unless the run only updates data. In update-data mode an unmatched
                ' assessee falls back to AssId instead.
                If (OptNew.Checked = True Or HImark = False) And OptUpdtData.Checked = False Then
                    TabId = GetNextId(StructM.con, "assessee", "")
                    ' Moves past ids whose year folder already exists. The search stops at the
                    ' first id that is both absent from assessee and has no folder. For example,
                    ' if GetNextId gives 15, folder 15 exists and 16 is in the table, then 17 is
                    ' tried next.
                    If My.Computer.FileSystem.DirectoryExists(DATAPATH & "\" & dYear & "\" & TabId) Then
                        Do While True
                            TabId += 1
                            If GetValue(StructM.con, "SELECT count(TabId) FROM assessee where TabId=" & TabId, True) <= 0 Then
                                If Not My.Computer.FileSystem.DirectoryExists(DATAPATH & "\" & dYear & "\" & TabId) Then Exit Do
                            End If
                        Loop
                    End If
                    ' Inserts only the key fields. The full UPDATE below fills the rest, and
                    ' UpdtDBNullField runs between them to normalise the new row's null fields.
                    DBQuery(StructM.con, "INSERT INTO ASSESSEE(tabid,name,pan,SERTAXYN)VALUES(" & TabId & ",'" & SqlText(DocArr(0)) & "','" & SqlText(Mid(DocArr(1), 1, 10)) & "','Y')", True)
                    UpdtDBNullField(StructM.con, "ASSESSEE")
                Else
                    ' Keeps the TabId found by the PAN lookup. When there is none, it uses AssId,
                    ' which a previous row in this run may already have set.
                    If TabId = 0 Then TabId = AssId
                End If

                ' YEARPATH and ASSPATH are not declared in this method. They are set for every
                ' row, so the database paths below always point at this file's year folder and
                ' assessee folder.
                YEARPATH = DATAPATH & "\" & dYear
                ASSPATH = YEARPATH & "\" & TabId
                ' In update-data mode the master Assessee and SASS rows are left as they are, and
                ' only the per-assessee tables are rewritten.
                If OptUpdtData.Checked = False Then
                    sAss = "UPDATE ASSESSEE SET "
                    sAss += "name='" & SqlText(DocArr(0)) & "',pan='" & SqlText(Mid(DocArr(1), 1, 10)) & "',status = " & DocArr(8) & ","
                    ' Pads to 40 and 20 characters and then trims. Trailing spaces are not kept,
                    ' so the text is stored as it came.
                    sAss += "vname='" & SqlText(padright(DocArr(9), 40, " "c).Trim) & "'," & _
                            "VCAP = '" & SqlText(padright(DocArr(7), 20, " "c).Trim) & "',"
                    sAss += "SERTAXYN='Y',servtxno = '" & SqlText(DocArr(1)) & "'"
                    sAss += " WHERE Tabid=" & TabId
                    DBQuery(StructM.con, sAss, True)
                    ' AssId is set before InsertETaxToSTax and the SASS update run. Any later row
                    ' that falls back to AssId will also get this TabId.
                    AssId = TabId
                    InsertETaxToSTax()
                    sAss = "UPDATE SASS SET [ASSNAME] = '" & SqlText(DocArr(0)) & "',[PANNAME] = '" & SqlText(DocArr(0)) & "',[STAXNO] = '" & SqlText(DocArr(1)) & "',[REGNO] = '" & SqlText(DocArr(1)) & "',"
                    ' LTAXPAYR is 1 only when LARGE-TAXPAYER is exactly "Yes". RETURN is 1 for the
                    ' company, trust and cooperative constitutions and 2 for all others.
                    sAss += "[LTAXPAYR] = " & IIf(DocArr(4) = "Yes", 1, 0) & ",[LTUCITYNM] = '" & SqlText(DocArr(5)) & "',"
                    sAss += "[PRMCODENO] = '" & SqlText(DocArr(6)) & "',[RETURN] = " & IIf(intClType, 1, 2) & ","
                    ' COMPTYPE is 1 if ASSESSEE-CONSTITUTION contains "Private", 2 if it
                    ' contains "Public", and 0 otherwise.
                    sAss += "[COMPTYPE] = " & IIf(DocArr(7).ToString.IndexOf("Private") > -1, 1, IIf(DocArr(7).ToString.IndexOf("Public") > -1, 2, 0)) & ""
                    sAss += " WHERE TabId = " & TabId
                    DBQuery(StructM.con, sAss, True)
                End If
                CreateDB.CheckDatabase(3)
                CreateDB.CheckDatabase(4)
                ' The year connection comes from the cache when this year was seen before. For the
                ' current FinYear it reuses StructY.con, and otherwise it opens STAXYEAR.MDB in
                ' the year folder. Errors here are swallowed, so the row carries on without a year
                ' connection.
                Try
                    If arrYr.IndexOf(dYear) > -1 Then
                        YrC.con = arrYrCon(arrYr.IndexOf(dYear))
                    Else
                        arrYr.Add(dYear)
                        ' The current year shares StructY.con. The cleanup after the loop skips
                        ' that year, so that connection stays open.
                        If dYear = FinYear Then
                            YrC.con = StructY.con
                        Else
                            YrC.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & YEARPATH & "\STAXYEAR.MDB")
                        End If
                        arrYrCon.Add(YrC.con)
                    End If
                Catch
                End Try
                RefreshRetDetails(TabId)
                GetDueDtArr()

                ' The per-assessee database is reopened for every row, because ASSPATH changes
                ' with each TabId.
                StructAss.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & ASSPATH & "\SERVTAX.mdb")

                ' Both update modes clear all nine per-assessee tables before writing. Rows from
                ' an earlier import of the same assessee do not remain.
                If OptUpdtMast.Checked Or OptUpdtData.Checked Then
                    For Each sTable In sTablName
                        DBQuery(StructAss.con, "DELETE FROM " & sTable, False)
                    Next
                End If

                ' SRET keeps one row per TabId. In update modes that row is deleted and recreated.
                ' Otherwise an existing row is kept and a new one is inserted only when the count
                ' is 0.
                c = 0
                If OptUpdtMast.Checked Or OptUpdtData.Checked Then
                    DBQuery(StructAss.con, "DELETE FROM SRET WHERE TABID = " & TabId, True)
                Else
                    c = GetValue(StructAss.con, "SELECT COUNT(TABID) FROM SRET WHERE TABId = " & TabId, True)
                End If
                If c = 0 Then DBQuery(StructAss.con, "INSERT INTO SRET (TABID) VALUES (" & TabId & ")", True)

                ' Writes the memorandum fields into SRET. DATE is the reordered date text,
                ' OPT1–OPT7 are all set to 1, and Half takes FinYr, so "October-March" returns
                ' store 2.
                sAss = "UPDATE SRET SET [Half] = " & FinYr & ""
                sAss += ",[PLACE] = '" & SqlText(DocArr(10)) & "',[DATE] = '" & SqlText(DocArr(11)) & "',[PRAC1] = '" & SqlText(DocArr(12)) & "'"
                sAss += ",[PRAC2] = '" & SqlText(DocArr(13)) & "',[STNOTPAID] = " & Val(DocArr(14)) & ""
                sAss += ",[E1] = '" & SqlText(DocArr(15)) & "',[E2] = '" & SqlText(DocArr(16)) & "',[E3] = '" & SqlText(DocArr(17)) & "'"
                sAss += ",[E4] = '" & SqlText(DocArr(18)) & "',[E5] = '" & SqlText(DocArr(19)) & "'"
                sAss += ",[OPT1] = 1,[OPT2] = 1,[OPT3] = 1,[OPT4] = 1,[OPT5] = 1,[OPT6] = 1,[OPT7] = 1"
                sAss += " WHERE TABID = " & TabId
                DBQuery(StructAss.con, sAss, True)
                If IsNothing(ARRDOCA(0)) = False Then
                    Try
                        ' Each advance-payment challan becomes a CTYPE 3 CHAL row. The month comes
                        ' from the challan number via GetMonthNo, and the bank name, date and
                        ' number come from GetChallanDet positions 0, 1 and 2. TAXPAID and STPAID
                        ' both receive the challan amount.
                        For c = 0 To ARRDOCA(0)(2).Count - 1
                            sChalnArr = GetChallanDet(ARRDOCA(0)(2)(c)(0))
                            TChal = GetMonthNo(ARRDOCA(0)(2)(c)(0), intClType)
                            ' The UPDATE that follows fills the row whose id GetTabId returns.
                            ' Every column is listed, so no value from an earlier use of that id
                            ' remains.
                            TDoc = GetTabId(True, StructAss.con, "CHAL", Nothing)
                            DBQuery(StructAss.con, "UPDATE CHAL SET [PREMID] = 0,[MONTH] = " & TChal & ",[SERV] = " & 0 & ",[CTYPE] = 3,[CHALNO] = '" & SqlText(sChalnArr(2)) & "',[CHALDATE] = '" & SqlText(sChalnArr(1)) & "',[CASH] = '" & "N" & "',[CHEQNO] = '',[BANKNAME] = '" & SqlText(sChalnArr(0)) & "',[TENDER] = '',[DUEDT] = '',[ECESSCODE] = '',[COLRT] = 0,[DIVSN] = 0,[RANGE] = 0,[BANKS] = 0,[FBANK] = 0,[TAXPAID] = " & Val(ARRDOCA(0)(2)(c)(1)) & ",[TAXCRED] = 0,[ADVTAX] = 0,[ST63] = 0,[ST63A] = 0,[CESSPAID] = 0,[CESSCRED] = 0,[ADVCESS] = 0,[EC63] = 0,[EC63A] = 0,[HSE] = 0,[HSECRED] = 0,[ADVSHE] = 0,[HSE63] = 0,[HSE63A] = 0,[INTPAID] = 0,[PENLAMT] = 0,[SEC73] = 0,[OTHPAID] = 0,[STCR] = 0,[STPAID] = " & Val(ARRDOCA(0)(2)(c)(1)) & " WHERE TABID = " & TDoc, True)

                            Try
                                ' Picks period 2 when the month number is above the threshold and
                                ' period 1 otherwise. The threshold is 6 for company, trust and
                                ' cooperative assessees and 2 for the rest, matching the month
                                ' numbers each group uses for its half-years.
                                If TChal > IIf(intClType, 6, 2) Then
                                    DBQuery(StructAss.con, "UPDATE CHAL SET [CCPAID] = " & Val(ARRDOCA(0)(119)(2)) & " WHERE TABID = " & TDoc, False)
                                Else
                                    DBQuery(StructAss.con, "UPDATE CHAL SET [CCPAID] = " & Val(ARRDOCA(0)(119)(1)) & " WHERE TABID = " & TDoc, False)
                                End If
                            Catch
                            End Try
                        Next
                    Catch
                    End Try

                    Try
                        For c = 0 To ARRDOCA(0)(28).Count - 1
                            sChalnArr = GetChallanDet(ARRDOCA(0)(28)(c)(1))
                            ' Regular challans need a date part of at least seven characters. A
                            ' CHAL row is created only when GetMonthNo gives a positive month.
                            If sChalnArr(1).Length >= 7 Then
                                TChal = GetMonthNo(ARRDOCA(0)(28)(c)(0), intClType)
                                If TChal > 0 Then
                                    TDoc = GetTabId(True, StructAss.con, "CHAL", Nothing)
                                    DBQuery(StructAss.con, "UPDATE CHAL SET [PREMID] = 0,[MONTH] = " & TChal & ",[SERV] = " & 0 & ",[CTYPE] = 1,[CHALNO] = '" & SqlText(sChalnArr(2)) & "',[CHALDATE] = '" & SqlText(sChalnArr(1)) & "',[CASH] = '" & "N" & "',[CHEQNO] = '',[BANKNAME] = '" & SqlText(sChalnArr(0)) & "',[TENDER] = '',[DUEDT] = '',[ECESSCODE] = '',[COLRT] = 0,[DIVSN] = 0,[RANGE] = 0,[BANKS] = 0,[FBANK] = 0,[TAXPAID] = " & Val(ARRDOCA(0)(28)(c)(2)) & ",[TAXCRED] = 0,[ADVTAX] = 0,[ST63] = 0,[ST63A] = 0,[CESSPAID] = 0,[CESSCRED] = 0,[ADVCESS] = 0,[EC63] = 0,[EC63A] = 0,[HSE] = 0,[HSECRED] = 0,[ADVSHE] = 0,[HSE63] = 0,[HSE63A] = 0,[INTPAID] = 0,[PENLAMT] = 0,[SEC73] = 0,[OTHPAID] = 0,[STCR] = 0,[STPAID] = " & Val(ARRDOCA(0)(28)(c)(2)) & " WHERE TABID = " & TDoc, True)
                                End If
                                Try
                                    ' Copies the SBC cash, rule 6(1A), 6(3), 6(4A), book
                                    ' adjustment, interest and penalty amounts for the chosen
                                    ' half-year into the CC columns of the challan row. This has
                                    ' its own Try, so a missing slot does not stop the remaining
                                    ' challans.
                                    If TChal > IIf(intClType, 6, 2) Then
                                        DBQuery(StructAss.con, "UPDATE CHAL SET [CCPAID] = " & Val(ARRDOCA(0)(112)(2)) & ",CCADVTAX = " & Val(ARRDOCA(0)(113)(2)) & ",CC63 = " & Val(ARRDOCA(0)(114)(2)) & ",CC63A = " & Val(ARRDOCA(0)(115)(2)) & ",CCBYBOOK = " & Val(ARRDOCA(0)(116)(2)) & ",INTPAIDCC = " & Val(ARRDOCA(0)(117)(2)) & ",[CCPENALTY] = " & Val(ARRDOCA(0)(118)(2)) & " WHERE TABID = " & TDoc, False)
                                    Else
                                        DBQuery(StructAss.con, "UPDATE CHAL SET [CCPAID] = " & Val(ARRDOCA(0)(112)(1)) & ",CCADVTAX = " & Val(ARRDOCA(0)(113)(1)) & ",CC63 = " & Val(ARRDOCA(0)(114)(1)) & ",CC63A = " & Val(ARRDOCA(0)(115)(1)) & ",CCBYBOOK = " & Val(ARRDOCA(0)(116)(1)) & ",INTPAIDCC = " & Val(ARRDOCA(0)(117)(1)) & ",[CCPENALTY] = " & Val(ARRDOCA(0)(118)(1)) & " WHERE TABID = " & TDoc, False)
                                    End If
                                Catch
                                End Try
                            End If
                        Next
                    Catch
                    End Try

                    Try
                        For c = 0 To ARRDOCA(0)(29).count - 1
                            ' Only source documents with a date of at least ten characters are
                            ' written. Shorter dates are skipped silently.
                            If ARRDOCA(0)(29)(c)(3).ToString.Length >= 10 Then
                                ' Turns calendar months into the year's month order, starting from
                                ' April. Month 04 becomes 1, 12 becomes 9, 01 becomes 10 and 03
                                ' becomes 12.
                                TChal = Mid(ARRDOCA(0)(29)(c)(3), 4, 2)
                                TChal += IIf(TChal > 3, -3, 9)
                                TDoc = GetTabId(True, StructAss.con, "DOCS", Nothing)
                                ' The date is put into FrmDocDet's masked box so that
                                ' SetDateInSaveFormat converts it to the stored format. The form's
                                ' controls are used purely as converters here.
                                CType(FrmDocDet.TxtDocDate, MaskedTextBox).Text = ARRDOCA(0)(29)(c)(3)
                                ' OPTNO is the position of the first CmbDocFor item starting with
                                ' the payment type, plus one. FindString returns -1 when nothing
                                ' matches, so an unknown type is stored as 0.
                                DBQuery(StructAss.con, "UPDATE DOCS SET [MONTH] = " & TChal & "," & "[OPTNO] = " & FrmDocDet.CmbDocFor.FindString(ARRDOCA(0)(29)(c)(0)) + 1 & ",[DOCNO] = '" & SqlText(ARRDOCA(0)(29)(c)(2)) & "',[DOCDATE] = '" & FrmDocDet.TxtDocDate.SetDateInSaveFormat() & "',[AMOUNT] = " & Val(ARRDOCA(0)(29)(c)(4)) & " WHERE TABID = " & TDoc, True)
                            End If
                        Next
                    Catch
                    End Try

                    Try
                        ' Credit utilised from CENVAT is posted into a CTYPE 1 challan for each
                        ' half-year. It uses the period's CENVAT challan when slot 35 has one, and
                        ' otherwise a blank challan on the default month for the assessee group
                        ' and half.
                        For c = 1 To 2
                            If ARRDOCA(0)(35).Length > c Then
                                sChalnArr = GetChallanDet(ARRDOCA(0)(35)(c))
                                TChal = GetMonthNo(ARRDOCA(0)(35)(0)(c), intClType)
                                sChalnArr(2) = ARRDOCA(0)(35)(c)
                            Else
                                sChalnArr = New String() {"", "", ""}
                                ' The default months are 1 and 4, or 7 and 10 in the October–March
                                ' half, for company, trust and cooperative assessees. For the rest
                                ' they are 1 and 2, or 3 and 4.
                                If intClType Then
                                    If FinYr = 1 Then
                                        TChal = IIf(c = 1, 1, 4)
                                    Else
                                        TChal = IIf(c = 1, 7, 10)
                                    End If
                                Else
                                    If FinYr = 1 Then
                                        TChal = IIf(c = 1, 1, 2)
                                    Else
                                        TChal = IIf(c = 1, 3, 4)
                                    End If
                                End If
                            End If
                            ' Posting happens only when total utilised credit (slot 49) for the
                            ' period is non-zero. An existing CTYPE 1 challan for that month is
                            ' reused, and a blank one is created only when none exists.
                            If Val(ARRDOCA(0)(49)(c)) <> 0 Then
                                TDoc = GetValue(StructAss.con, "SELECT TABID FROM CHAL WHERE [MONTH] = " & TChal & " AND [CTYPE] = 1", True)
                                If TDoc = 0 Then
                                    TDoc = GetTabId(True, StructAss.con, "CHAL", Nothing)
                                    DBQuery(StructAss.con, "UPDATE CHAL SET [PREMID] = 0,[MONTH] = " & TChal & ",[SERV] = " & 0 & ",[CTYPE] = 1,[CHALNO] = '" & SqlText(sChalnArr(2)) & "',[CHALDATE] = '" & SqlText(sChalnArr(1)) & "',[CASH] = '" & "N" & "',[CHEQNO] = '',[BANKNAME] = '" & SqlText(sChalnArr(0)) & "',[TENDER] = '',[DUEDT] = '',[ECESSCODE] = '',[COLRT] = 0,[DIVSN] = 0,[RANGE] = 0,[BANKS] = 0,[FBANK] = 0,[TAXPAID] = 0,[TAXCRED] = 0,[ADVTAX] = 0,[ST63] = 0,[ST63A] = 0,[CESSPAID] = 0,[CESSCRED] = 0,[ADVCESS] = 0,[EC63] = 0,[EC63A] = 0,[HSE] = 0,[HSECRED] = 0,[ADVSHE] = 0,[HSE63] = 0,[HSE63A] = 0,[INTPAID] = 0,[PENLAMT] = 0,[SEC73] = 0,[OTHPAID] = 0,[STCR] = 0,[STPAID] = 0 WHERE TABID = " & TDoc, True)
                                End If
                                ' Adds to the existing values instead of overwriting them. Credit
                                ' for a month that already has a regular challan accumulates on
                                ' that row.
                                DBQuery(StructAss.con, "UPDATE CHAL SET [TAXPAID] = [TAXPAID] + " & Val(ARRDOCA(0)(4)(c)) & ",[CESSPAID] = [CESSPAID] + " & Val(ARRDOCA(0)(9)(c)) & ",[HSE] = [HSE] + " & Val(ARRDOCA(0)(14)(c)) & ",[TAXCRED] = [TAXCRED] + " & Val(ARRDOCA(0)(43)(c)) & ",[CESSCRED] = [CESSCRED] + " & Val(ARRDOCA(0)(58)(c)) & " WHERE TABID = " & TDoc, True)
                                ' Must run after the additions so the totals include them. For
                                ' example, TAXPAID 150, CESSPAID 2 and HSE 1 give STPAID 153.
                                DBQuery(StructAss.con, "UPDATE CHAL SET [STPAID] = [TAXPAID] + [CESSPAID] + [HSE],[STCR] = [TAXCRED] + [CESSCRED] + [HSECRED] WHERE TABID = " & TDoc, True)
                            End If
                        Next
                    Catch
                    End Try

                    Try
                        TChal = 1
                        ' One CRED row per half-year, keyed by month: 1 and 4, or 7 and 10 in the
                        ' October–March half. An existing row for the month is reused and
                        ' overwritten, and otherwise a new id is inserted first.
                        For c = 1 To 2
                            If FinYr = 1 Then
                                TChal = IIf(c = 1, 1, 4)
                            Else
                                TChal = IIf(c = 1, 7, 10)
                            End If

                            TDoc = GetValue(StructAss.con, "SELECT TABID FROM [CRED] WHERE [MONTH] = " & TChal, True)
                            If TDoc = 0 Then
                                TDoc = GetNextId(StructAss.con, "CRED", "")
                                DBQuery(StructAss.con, "INSERT INTO CRED (TABID) VALUES (" & TDoc & ")", True)
                            End If
                            DBQuery(StructAss.con, "UPDATE CRED SET [PREMID] = 0,[MONTH] = " & TChal & ",[INPUT] = " & Val(ARRDOCA(0)(37)(c)) & ",[CGOOD] = " & Val(ARRDOCA(0)(38)(c)) & ",[ISERV] = " & Val(ARRDOCA(0)(39)(c)) & ",[IDIST] = " & Val(ARRDOCA(0)(40)(c)) & ",[CVLTU] = " & Val(ARRDOCA(0)(41)(c)) & ",[CTOT] = " & Val(ARRDOCA(0)(42)(c)) & ",[EDINPUT] = " & Val(ARRDOCA(0)(52)(c)) & ",[EGOOD] = " & Val(ARRDOCA(0)(53)(c)) & ",[ESERV] = " & Val(ARRDOCA(0)(54)(c)) & ",[EDIDIST] = " & Val(ARRDOCA(0)(55)(c)) & ",[EDLTU] = " & Val(ARRDOCA(0)(56)(c)) & ",[ETOT] = " & Val(ARRDOCA(0)(57)(c)) & ",[SHEINPUT] = " & Val(ARRDOCA(0)(97)(c)) & ",[SHEGOOD] = " & Val(ARRDOCA(0)(98)(c)) & ",[SHESERV] = " & Val(ARRDOCA(0)(99)(c)) & ",[SHEIDIST] = " & Val(ARRDOCA(0)(100)(c)) & ",[SHELTU] = " & Val(ARRDOCA(0)(101)(c)) & ",[SHETOT] = " & Val(ARRDOCA(0)(104)(c)) & ",[EXMGOOD] = " & Val(ARRDOCA(0)(30)(c)) & " WHERE TABID = " & TDoc, True)
                            ' The "other" credit description and amounts go in a separate UPDATE
                            ' from the main credit columns.
                            DBQuery(StructAss.con, "UPDATE CRED SET [OTHDESC] = '" & SqlText(ARRDOCA(0)(88)(c)) & "',[STOTH] = " & Val(ARRDOCA(0)(89)(c)) & ",[EDUOTH] = " & Val(ARRDOCA(0)(93)(c)) & ",[SHEOTH] = " & Val(ARRDOCA(0)(103)(c)) & " WHERE TABID = " & TDoc, False)
                        Next
                    Catch
                    End Try

                    Try
                        c = 1
                        ' OSET holds a single row, the first TABID found or a new one. Period 1
                        ' values go to the "1" columns and period 2 values to the "2" columns.
                        TDoc = Val(GetValue(StructAss.con, "SELECT TABID FROM OSET", True))
                        If TDoc = 0 Then
                            TDoc = GetNextId(StructAss.con, "OSET", "")
                            DBQuery(StructAss.con, "INSERT INTO OSET (TABID) VALUES (" & TDoc & ")", True)
                        End If
                        DBQuery(StructAss.con, "UPDATE OSET SET [STAX1] = " & Val(ARRDOCA(0)(36)(c)) & ",[STAX2] = " & Val(ARRDOCA(0)(36)(c + 1)) & ",[ECESS1] = " & Val(ARRDOCA(0)(51)(c)) & ",[ECESS2] = " & Val(ARRDOCA(0)(51)(c + 1)) & " WHERE TABID = " & TDoc, True)
                        DBQuery(StructAss.con, "UPDATE OSET SET [DSTAX1] = " & Val(ARRDOCA(0)(64)(c)) & ",[DSTAX2] = " & Val(ARRDOCA(0)(64)(c + 1)) & ",[DECESS1] = " & Val(ARRDOCA(0)(69)(c)) & ",[DECESS2] = " & Val(ARRDOCA(0)(69)(c + 1)) & " WHERE TABID = " & TDoc, True)
                    Catch
                    End Try

                    Try
                        For c = 1 To 2
                            ' An IDIST row is added for a period when the opening and closing
                            ' distributor balances differ in any of the three groups, which shows
                            ' credit moved during that period.
                            If Val(ARRDOCA(0)(64)(c)) <> Val(ARRDOCA(0)(68)(c)) Or Val(ARRDOCA(0)(69)(c)) <> Val(ARRDOCA(0)(73)(c)) Or Val(ARRDOCA(0)(74)(c)) <> Val(ARRDOCA(0)(78)(c)) Then
                                TDoc = GetTabId(True, StructAss.con, "IDIST", Nothing)
                                ' TYPE is IPSERVDISTRIBUTED when any of the three not-eligible
                                ' amounts is zero, and IPSERVRECEIVED only when all three are
                                ' non-zero. TAXCR and CESSCR are input-service credit plus
                                ' distributed credit for their group.
                                DBQuery(StructAss.con, "UPDATE IDIST SET [TYPE] = " & IIf(Val(ARRDOCA(0)(67)(c)) = 0 Or Val(ARRDOCA(0)(72)(c)) = 0 Or Val(ARRDOCA(0)(77)(c)) = 0, FrmIPServD.IPSERVDISTRIBUTED, FrmIPServD.IPSERVRECEIVED) & ",[DATE] = '',[DOCNO] = '',[REGNO] = '',[NAME] = ''," & "[ISERV] = " & 0 & ",[IADDR] = '',[TAXCR] = " & Val(ARRDOCA(0)(65)(c)) + Val(ARRDOCA(0)(66)(c)) & ",[CESSCR] = " & Val(ARRDOCA(0)(70)(c)) + Val(ARRDOCA(0)(71)(c)) & ",[NTAX] = " & Val(ARRDOCA(0)(67)(c)) & ",[NCESS] = " & Val(ARRDOCA(0)(72)(c)) & "" & " WHERE TABID = " & TDoc, True)
                                DBQuery(StructAss.con, "UPDATE [IDIST] SET [SHECessCr] = " & Val(ARRDOCA(0)(75)(c)) + Val(ARRDOCA(0)(76)(c)) & ",[NSHE] = " & Val(ARRDOCA(0)(77)(c)) & " WHERE TABID = " & TDoc, True)
                                MastUptd = True
                            End If
                        Next
                    Catch
                    End Try
                End If

                ' OPUT rows are written only when at least one TAXABLE-SERVICE block was parsed.
                ' This section runs in every mode, including those that skipped the challan and
                ' credit writes.
                If ARRDOCA.Length > 1 AndAlso IsNothing(ARRDOCA(1)) = False Then
                    Dim Extd As Integer = 0
                    Dim Bav As Integer = 0
                    Dim TVal As Double = 0
                    Dim ExtV As Integer = 0
                    Dim strTVal As String = ""
                    Dim C61 As Double = 0
                    Dim CWB As Double = 0
                    Dim CPR As Double = 0
                    Dim CORD As Double = 0

                    For YRTABId = 1 To ARRDOCA.Length - 1
                        ' Extd is the service id looked up from the block's name attribute.
                        ' arrDate is that service's rate list, and each breakup entry is matched
                        ' against it.
                        Extd = GetServTabID(ARRDOCA(YRTABId)(0))
                        arrDate = GetCatgDateRateArr(Extd, False, 0)
                        ' Records the service id in SASS column CATnn, with n being the service's
                        ' position padded to two digits. The third service goes to CAT03.
                        DBQuery(StructM.con, "UPDATE SASS SET [CAT" & YRTABId.ToString.PadLeft(2, "0"c) & "] = " & Extd & " WHERE TabId = " & TabId, True)
                        For c = 9 To 10
                            For i = 1 To 2
                                If ARRDOCA(YRTABId)(c)(18).Length > 1 Then
                                    If Val(ARRDOCA(YRTABId)(c)(18)(i)) <> 0 Then
                                        ' l counts written OPUT rows but stops at 3. Five rows
                                        ' still store LSTAX = 3.
                                        If l <> 3 Then l += 1
                                        TDoc = GetTabId(True, StructAss.con, "OPUT", Nothing)
                                        ' Period 1 maps to month 1 and period 2 to month 4, or to
                                        ' 7 and 10 in an October–March return. These are the same
                                        ' month numbers CRED uses.
                                        If FinYr = 1 Then
                                            TChal = IIf(i = 1, 1, 4)
                                        Else
                                            TChal = IIf(i = 1, 7, 10)
                                        End If

                                        ExtV = 0
                                        strTVal = ""
                                        TVal = 0
                                        C61 = 0
                                        CWB = 0
                                        CPR = 0
                                        CORD = 0
                                        ' Walks the breakup entries from index 1. An entry counts
                                        ' only when all four of its key fields equal columns 2, 3,
                                        ' 4 and 7 of a rate row. The first match at row Bav writes
                                        ' RATEID(Bav+1) and RVAL(Bav+1), so a match at Bav 1 fills
                                        ' RATEID2/RVAL2.
                                        For ExtV = 1 To ARRDOCA(YRTABId)(c)(8).Length - 1
                                            For Bav = 0 To arrDate.Count - 1
                                                If Val(ARRDOCA(YRTABId)(c)(8)(ExtV)(0)(0)(0)) = arrDate(Bav)(2) And Val(ARRDOCA(YRTABId)(c)(8)(ExtV)(0)(0)(1)) = arrDate(Bav)(3) And Val(ARRDOCA(YRTABId)(c)(8)(ExtV)(0)(0)(2)) = arrDate(Bav)(4) And Val(ARRDOCA(YRTABId)(c)(8)(ExtV)(0)(0)(3)) = arrDate(Bav)(7) Then
                                                    strTVal = Bav + 1
                                                    DBQuery(StructAss.con, "UPDATE OPUT SET [RATEID" & strTVal & "] = " & arrDate(Bav)(6) & ", [RVAL" & strTVal & "] = " & Val(ARRDOCA(YRTABId)(c)(8)(ExtV)(0)(1)(i)) & " WHERE TABID = " & TDoc, True)
                                                    ' TVal sums only the values that matched a rate. An
                                                    ' unmatched entry adds nothing to TAXSERV or RVAL.
                                                    TVal += Val(ARRDOCA(YRTABId)(c)(8)(ExtV)(0)(1)(i))
                                                    Exit For
                                                End If
                                            Next
                                        Next

                                        sAss = "UPDATE OPUT SET [PREMID] = 0,[MONTH] = " & TChal & ","
                                        ' SERVTYPE is 1 for the provider array (c = 9) and 2 for
                                        ' the recipient array (c = 10).
                                        sAss += "[SERVTYPE] = " & IIf(c = 10, 2, 1) & ",[SERV] = " & Extd & ","
                                        sAss += "[TAXSERV] = " & TVal & ",[RVAL] = " & TVal & ","
                                        If ARRDOCA(YRTABId)(c)(6).Length > 1 Then sAss += "[ABATEM] = 0,[ABVAL] = " & Val(ARRDOCA(YRTABId)(c)(6)(i)) & ","
                                        sAss += "[NETRCV] = " & Val(ARRDOCA(YRTABId)(c)(7)(i)) & ","
                                        sAss += "[STPAY] = " & Val(ARRDOCA(YRTABId)(c)(9)(i)) & ",[TCESS] = " & Val(ARRDOCA(YRTABId)(c)(10)(i)) & ",[HSECess] = " & Val(ARRDOCA(YRTABId)(c)(11)(i)) & ","
                                        ' TPAY is tax, plus education cess, plus higher-education
                                        ' cess, minus the amount in slot 24. For example, 1000 +
                                        ' 20 + 10 − 5 gives 1025.
                                        sAss += "[TPAY] = " & Val(ARRDOCA(YRTABId)(c)(9)(i)) + Val(ARRDOCA(YRTABId)(c)(10)(i)) + Val(ARRDOCA(YRTABId)(c)(11)(i)) - Val(ARRDOCA(YRTABId)(c)(24)(i)) & ","
                                        ' N1 takes the first abatement notification number and N2
                                        ' the first exemption notification number. A second and
                                        ' third exemption notification, when present, go to
                                        ' EXMNOTIF2 and EXMNOTIF3.
                                        sAss += "[N1] = '" & SqlText(ARRDOCA(YRTABId)(6)(1)) & "',[N2] = '" & SqlText(ARRDOCA(YRTABId)(5)(1)) & "',"
                                        If ARRDOCA(YRTABId)(5).Length > 2 Then sAss += "[EXMNOTIF2] = '" & SqlText(ARRDOCA(YRTABId)(5)(2)) & "',"
                                        If ARRDOCA(YRTABId)(5).Length > 3 Then sAss += "[EXMNOTIF3] = '" & SqlText(ARRDOCA(YRTABId)(5)(3)) & "',"
                                        ' ABATEYN and COMPNSCHM both evaluate to 0 here, since
                                        ' each IIf tests the constant False.
                                        sAss += "[N3] = '" & SqlText(ARRDOCA(YRTABId)(8)) & "',[TADJ] = 0,[IVAL] = 0,[ABATEYN] = " & IIf(False, 1, 0) & ",[COMPNSCHM] = " & IIf(False, 1, 0) & " WHERE TABID = " & TDoc
                                        DBQuery(StructAss.con, sAss, True)

                                        If ARRDOCA(YRTABId)(c)(24).Length > 2 Then DBQuery(StructAss.con, "UPDATE OPUT SET [RDCESS] = " & Val(ARRDOCA(YRTABId)(c)(24)(i)) & " WHERE TABID = " & TDoc, True)
                                        If ARRDOCA(YRTABId)(c)(12).Length > 2 Then DBQuery(StructAss.con, "UPDATE OPUT SET [OTHDESC] = '" & SqlText(ARRDOCA(YRTABId)(c)(12)(i)) & "' WHERE TABID = " & TDoc, True)
                                        DBQuery(StructAss.con, "UPDATE OPUT SET [RULE61VAL] = " & C61 & ",[WOBILLVAL] = " & CWB & ",[PARTREVSVAL] = " & CPR & ",[OTHDEDVAL] = " & CORD & " WHERE TABID = " & TDoc, True)
                                        Try
                                            ' The CESS column is written in its own Try, so if
                                            ' this UPDATE fails the row is still counted and the
                                            ' loop goes on.
                                            DBQuery(StructAss.con, "UPDATE OPUT SET [CESS] = " & Val(ARRDOCA(YRTABId)(c)(25)(i)) & " WHERE TABID = " & TDoc, False)
                                        Catch
                                        End Try
                                    End If
                                End If
                            Next
                        Next
                    Next
                    ' Has no WHERE clause, so every CHAL row of the assessee gets the id of the
                    ' last service processed.
                    If Extd > 0 Then DBQuery(StructAss.con, "UPDATE CHAL SET [SERV] = " & Extd, True)
                End If
                ' Runs in every mode. It stores the capped OPUT count and sets OSTAX1 to 2 when
                ' distributor rows were written, or 1 otherwise.
                DBQuery(StructM.con, "UPDATE SASS SET [LSTAX] = " & l & ",[OSTAX1] = " & IIf(MastUptd, 2, 1) & " WHERE TabId = " & TabId, True)
                dg.Rows(j).Cells("xSTATUS").Value = True
                Prgbar1.Value = Prgbar1.Maximum
            Catch
                ' Any exception not caught by an inner Try ends this row's work here, even if some
                ' tables were already written. The row is marked False, and the loop goes on with
                ' the next file.
                MsgBox(Err.Description, MsgBoxStyle.Critical)
                dg.Rows(j).Cells("xSTATUS").Value = False
            End Try
            dg.Rows.Item(j).Cells("xmlfile").Selected = True
            ' The log line reflects xSTATUS, which is True only when the Try body reached its end.
            If dg.Rows(j).Cells("xSTATUS").Value Then
                My.Computer.FileSystem.WriteAllText(sPath, padright(DocArr(0), 35, " "c) & "|" & DocArr(1) & "|" & padright(sFile, 25, " "c) & "|OK" & vbCrLf, True)
            Else
                My.Computer.FileSystem.WriteAllText(sPath, padright(DocArr(0), 35, " "c) & "|" & DocArr(1) & "|" & padright(sFile, 25, " "c) & "|ERROR" & vbCrLf, True)
            End If
            ' The null-field passes run whether the row succeeded or failed, over the master
            ' tables, the per-assessee tables and, when open, the year tables.
            UpdtDBNullField(StructM.con, "SASS")
            UpdtDBNullField(StructM.con, "Assessee")
            UpdtDBNullField(StructM.con, "HELPLIST")
            For Each sTable In sTablName
                UpdtDBNullField(StructAss.con, sTable)
            Next
            If IsNothing(YrC.con) = False Then
                If YrC.con.State = ConnectionState.Open Then
                    sYrTablName = New String() {"SETUP", "RETURNDET", "CHALDET", "ITSUMMARY", "YRCONT"}
                    For Each sTable In sYrTablName
                        UpdtDBNullField(YrC.con, sTable)
                    Next
                End If
            End If
            If IsNothing(StructAss.con) = False Then
                If StructAss.con.State = ConnectionState.Open Then
                    For Each sTable In sTablName
                        UpdtDBNullField(StructAss.con, sTable)
                    Next
                End If
            End If
        Next
        ' Closes every cached year connection except the one for FinYear, which is StructY.con and
        ' is still needed after the import.
        For m = 0 To arrYrCon.Count - 1
            If arrYr(m) <> FinYear Then arrYrCon(m).Close()
        Next
        YrC = Nothing
        MsgBox("XML Import done successfully ...", MsgBoxStyle.Information)
        ' Opens the log in Notepad without waiting, so the method returns while the log window
        ' stays open.
        Shell("notepad """ & sPath & """", AppWinStyle.NormalFocus, False)
    End Sub

    ''' <summary>
    ''' Returns "" for Nothing or DBNull. Otherwise it doubles each single quote so the value can
    ''' sit inside a quoted SQL literal: it's becomes it''s.
    ''' </summary>
    Private Function SqlText(ByVal Value As Object) As String
        If Value Is Nothing OrElse IsDBNull(Value) Then Return ""
        Return CStr(Value).Replace("'", "''")
    End Function
End Class
