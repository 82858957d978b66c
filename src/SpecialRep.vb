' Builds the filled-in HTML text of statutory service-tax forms from the current assessee's data.
' SelectSpcRep loads the assessee master values, then sends control to one form builder chosen by
' a flag. Spec_ST1Print reads a blank HTML template and swaps each ?name? placeholder for a tick,
' blank spacing or text. It repeats tagged row blocks once per partner, premises or service
' category. Builders share module-level assessee fields and the StructM and StructSM connections,
' and must run after GetAssMastVal has filled those fields.
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.Data.OleDb
Partial Module SpecialRep

    ''' <summary>
    ''' Has 36 slots, indexes 0 to 35.
    ''' </summary>
    Private CompArr(35) As String    ' Component List()
    Public ReadOnly HTMEDITTRUE As Object = "contentEditable=true"
    Public ReadOnly HTMEDITFALSE As Object = "contentEditable=false"
    Public ReadOnly PRN_AUDITFORMS As Object = 101
    ''' <summary>
    ''' Put in place of a premises row block when that block does not apply to the assessee.
    ''' </summary>
    Private NoDataAvlStr As String = "<p align=""left""><span style=""font-family: Arial; font-size: 9pt"">Not Applicable</span>"

    ''' <summary>
    ''' Returns the built HTML, or an empty string for "SRVSTATE" and any unknown flag.
    ''' </summary>
    Public Function SelectSpcRep(ByVal RepFlg As String) As String
        Dim StResul As String = ""
        ' Runs first so every builder below sees the current assessee's master values.
        GetAssMastVal()
        ' The progress bar uses a 0–100 scale while a report is built and is set back to 10000
        ' afterwards.
        FrmPrgBar.ProgressBar1.Maximum = 100
        Select Case RepFlg
            Case "FORMST1"
                StResul = Spec_ST1Print()
            Case "FORMST3"
                StResul = Spec_ST3NewPrint()
            Case "CHALLAN"
                ' Needs a current row in the challan grid; its TABID picks the challan to print.
                StResul = Spec_ChalnPrint(FrmChalDet.DGrdLst.CurrentRow.Cells("TABID").Value)
            Case "SRVGLOBAL"
                StResul = Spec_STaxGlobalPrint()
            Case "SRVSUMMARY"
                StResul = Spec_SummaryReport()
            Case "SRVSTATE"
                Exit Select
            Case "FORMASTR1"
                StResul = Spec_ASTR1Print()
            Case "FORMASTR2"
                StResul = Spec_ASTR2Print()
            Case "FORMST4"
                StResul = Spec_ST4Print()
            Case "FORMST5"
                StResul = Spec_ST5Print()
            Case "FORMST6"
                StResul = Spec_ST6Print()
            Case "FORMST7"
                StResul = Spec_ST7Print()
            Case Else
                Exit Select
        End Select
        FrmPrgBar.ProgressBar1.Maximum = 10000
        Return StResul
    End Function


    Public Function Spec_ST1Print() As String
        Dim StrVar As Object, PremAddr As String
        Dim readAllText As String
        Dim IsRowPresent As Object = False
        Dim IsMoreGrid As Boolean = False
        readAllText = My.Computer.FileSystem.ReadAllText(BLANKRETPATH & "\FORMST1.Html")

        ' Any value other than 2 ticks the new-registration box; only 2 ticks the amendment box.
        If Amendmt <> 2 Then 'Amendmt = 0; Initial Application for the Services.
            '        = 1:  Amendmt in the Details Provided by the Assessee
            '        = 2:  Registration Rule 3(2) Categories
            readAllText = readAllText.Replace("?newreg?", TICK)
            readAllText = readAllText.Replace("?amnd?", HtmlSpace(2))
        Else
            readAllText = readAllText.Replace("?newreg?", HtmlSpace(2))
            readAllText = readAllText.Replace("?amnd?", TICK)
        End If

        readAllText = readAllText.Replace("?regno?", STAXRegNo)
        readAllText = readAllText.Replace("?assname?", AssName)
        readAllText = readAllText.Replace("?assfulladdr?", GetFullAddr(RAdd1, RAdd2, RArea, "", RCity, RPin, RState, 3, True))


        ' The IIf yields 2 when a PAN is entered and 1 when it is blank, so a blank PAN ticks
        ' "No".
        Select Case CInt(IIf(AssPAN.Trim <> "", 2, 1))
            Case 2 ' YES
                readAllText = readAllText.Replace("?pissuey?", TICK)
                readAllText = readAllText.Replace("?pissuen?", HtmlSpace(2))
            Case Else  ' NO
                readAllText = readAllText.Replace("?pissuey?", HtmlSpace(2))
                readAllText = readAllText.Replace("?pissuen?", TICK)
        End Select

        readAllText = readAllText.Replace("?asspan?", AssPAN)
        readAllText = readAllText.Replace("?panname?", PANName)
        'If Assessee IsNot INDIVIDUAL,HUF_NORMAL,FIRM_NONPROFESSION,FIRM_PROFESSION,FIRM_UNREGISTERED,COMPANY_DOMESTIC,TRUST,CO_OPERATIVE Then tICK 
        readAllText = readAllText.Replace("?stat1?", IIf(AssStatus = INDIVIDUAL Or AssStatus = HUF_NORMAL Or AssStatus = HUF_SPECIFIED, TICK, HtmlSpace(2)))  'IND
        readAllText = readAllText.Replace("?stat2?", IIf(AssStatus = FIRM_NONPROFESSION Or AssStatus = FIRM_PROFESSION Or AssStatus = FIRM_UNREGISTERED, TICK, HtmlSpace(2)))  'Firm
        ' Domestic companies are split on CompType: 2 ticks this box and any other value ticks the
        ' next one.
        readAllText = readAllText.Replace("?stat3?", IIf(AssStatus = COMPANY_DOMESTIC And CompType = 2, TICK, HtmlSpace(2)))  'Limited company
        readAllText = readAllText.Replace("?stat4?", IIf(AssStatus = COMPANY_DOMESTIC And CompType <> 2, TICK, HtmlSpace(2)))  'Private limited company
        readAllText = readAllText.Replace("?stat5?", IIf(AssStatus = TRUST, TICK, HtmlSpace(2)))  'Trust
        readAllText = readAllText.Replace("?stat6?", IIf(AssStatus = CO_OPERATIVE, TICK, HtmlSpace(2)))  'Co-Operative
        ' Ticks "Others" only when the status matches none of the nine statuses used by the boxes
        ' above.
        readAllText = readAllText.Replace("?stat7?", IIf(AssStatus <> INDIVIDUAL And AssStatus <> HUF_NORMAL And AssStatus <> HUF_SPECIFIED And AssStatus <> FIRM_NONPROFESSION And AssStatus <> FIRM_PROFESSION And AssStatus <> FIRM_UNREGISTERED And AssStatus <> COMPANY_DOMESTIC And AssStatus <> TRUST And AssStatus <> CO_OPERATIVE, TICK, HtmlSpace(2)))  'Others

        'Partner Details
        StrVar = GetHtmTableInfo("<parttable>", "</parttable>", readAllText)
        ' Lists the partner rows of this assessee for the repeating partner table.
        StructM.cmd = New OleDbCommand("SELECT * FROM PART WHERE ASSID = ?", StructM.con)
        StructM.cmd.Parameters.AddWithValue("@ASSID", AssId)
        StructM.dr = StructM.cmd.ExecuteReader()
        Dim pParam As String() = {"?pname?", "?paddr?", "?pphone?"}, replVar As String()
        Dim RepPrtList As String = ""
        While StructM.dr.Read()
            IsRowPresent = True
            ' Each partner adds a new copy of the row block StrVar(1) before its placeholders are
            ' replaced in the growing list.
            RepPrtList = RepPrtList + StrVar(1)
            ' Uses the landline when one is entered and falls back to the mobile number otherwise.
            replVar = {StructM.dr("Name").ToString, "", IIf(StructM.dr("PHONE").ToString.Trim <> "", StructM.dr("PHONE").ToString.Trim, StructM.dr("MOBILE").ToString.Trim)}
            replVar(1) = GetFullAddr(StructM.dr("Add1").ToString, StructM.dr("Add2").ToString, StructM.dr("Area").ToString, "", StructM.dr("City").ToString, StructM.dr("Pin").ToString, StructM.dr("State").ToString, 1, True)
            ReplaceVar(RepPrtList, pParam, replVar, False)
        End While

        ' Frees the shared command and reader before later code reuses StructM.
        DisposeCmd(StructM.cmd, StructM.dr, Nothing)

        ' Rebuilds the page as the text before the block, the filled rows, then the text after it;
        ' with no partners the table has no rows.
        readAllText = StrVar(2) & RepPrtList & StrVar(3)
        ' ServType is a flag: true ticks provider, false ticks recipient.
        readAllText = readAllText.Replace("?servprv?", IIf(ServType, TICK, HtmlSpace(2)))
        readAllText = readAllText.Replace("?servrecp?", IIf(Not ServType, TICK, HtmlSpace(2)))

        'Premises details 
        readAllText = readAllText.Replace("?inpsdisr?", IIf(InpServDistr = True, TICK, HtmlSpace(2)))
        readAllText = readAllText.Replace("?prvtxserv?", IIf(AnyPrvdTax = True, TICK, HtmlSpace(2)))
        readAllText = readAllText.Replace("?1prem?", IIf(NatureType = 1, TICK, HtmlSpace(2)))
        readAllText = readAllText.Replace("?moreprem?", IIf(NatureType <> 1, TICK, HtmlSpace(2)))

        ' The phone and fax lines are left out when blank or "0"; mobile and e-mail are left out
        ' only when blank.
        PremAddr = "Address" & HtmlSpace(1) & ": " & GetFullAddr(PremAdd1, PremAdd2, PremArea, "", PremCity, PremPin, PremAdd5, 1, True)
        PremAddr = PremAddr + IIf(PremAddr.Trim <> "" And RPhone.Trim <> "" And RPhone <> "0", "<br>Phone" & HtmlSpace(5) & ": " & RPhone, "")
        PremAddr = PremAddr + IIf(PremAddr.Trim <> "" And FaxNo.Trim <> "" And FaxNo <> "0", "<br>Fax" & HtmlSpace(11) & ": " & FaxNo, "")
        PremAddr = PremAddr + IIf(PremAddr.Trim <> "" And Mobile.Trim <> "", "<br>Mobile" & HtmlSpace(5) & ": " & Mobile, "")
        PremAddr = PremAddr + IIf(PremAddr.Trim <> "" And AssEmail.Trim <> "", "<br>E-mail" & HtmlSpace(5) & ": " & AssEmail, "")

        ' NatureType 1 means a single premises, which gets the address; otherwise the slot reads
        ' "Not Applicable".
        If NatureType = 1 Then readAllText = readAllText.Replace("?premaddr1?", PremAddr) Else readAllText = readAllText.Replace("?premaddr1?", "Not Applicable")

        'Prem No. 1
        StrVar = GetHtmTableInfo("<premlist1>", "</premlist1>", readAllText)
        ' List 1 is filled only for multiple premises (NatureType 2) when the assessee is not an
        ' input service distributor.
        If InpServDistr = False And NatureType = 2 Then
            pParam = {"?prmname1?", "?prmaddr1?", "?prmphone1?"}
            Spec_PrnPremDet(StrVar(1), "<premtable1>", "</premtable1>", pParam)
        Else
            StrVar(1) = NoDataAvlStr
        End If
        readAllText = StrVar(2) & StrVar(1) & StrVar(3)
        'Prem No. 2
        StrVar = GetHtmTableInfo("<premlist2>", "</premlist2>", readAllText)
        ' List 2 is the matching case for an input service distributor with multiple premises.
        If InpServDistr = True And NatureType = 2 Then
            pParam = {"?prmname2?", "?prmaddr2?", "?prmphone2?"}
            Spec_PrnPremDet(StrVar(1), "<premtable2>", "</premtable2>", pParam)
        Else
            StrVar(1) = NoDataAvlStr
        End If
        readAllText = StrVar(2) & StrVar(1) & StrVar(3)
        ' The second address slot is filled for multiple premises only.
        If NatureType = 2 Then readAllText = readAllText.Replace("?premaddr2?", PremAddr) Else readAllText = readAllText.Replace("?premaddr2?", "Not Applicable")
        StrVar = GetHtmTableInfo("<servtable>", "</servtable>", readAllText)

        Dim aa As Integer
        Dim noOfRecv As Integer = 1
        Dim iCmd As Object = Nothing
        RepPrtList = ""
        pParam = {"?scatno?", "?scatgname?", "?scatgcls?"}
        ' Starts at index 1, so slot 0 of SCatgArr is never printed.
        For aa = 1 To SCatgArr.Length - 1
            ' Empty slots are skipped, and noOfRecv counts only printed rows: entries in slots 1
            ' and 3 get serial numbers 1 and 2.
            If Not empty(SCatgArr(aa)) Then
                RepPrtList = RepPrtList + StrVar(1)
                ' Looks up the category's NAME and CLAUSE65, read back as iCmd(0) and iCmd(1).
                iCmd = GetValue(StructSM.con, "SELECT NAME,CLAUSE65 FROM PAY WHERE TABID = " & SCatgArr(aa), True)
                Dim pReplRef As String() = {Transform(noOfRecv, "9.  "), iCmd(0), iCmd(1)}

                ReplaceVar(RepPrtList, pParam, pReplRef, False)
                noOfRecv = noOfRecv + 1
            End If
        Next aa
        readAllText = StrVar(2) & RepPrtList & StrVar(3)
        readAllText = readAllText.Replace("?authname?", ContNm)
        readAllText = readAllText.Replace("?authdesg?", ContDesg)
        ' Only the three contact address lines are passed; city, pin and state are left empty.
        readAllText = readAllText.Replace("?authaddr?", GetFullAddr(Contaddr1, Contaddr2, Contaddr3, "", "", "", "", 1, False))
        readAllText = readAllText.Replace("?amtddate?", AmdntDate)
        ' The declaration date is always today's date, in dd/MM/yyyy form.
        readAllText = readAllText.Replace("?date?", Format(Now.Date, "dd/MM/yyyy"))
        ' The place of signing is the registered city.
        readAllText = readAllText.Replace("?place?", RCity)

        ' Sets the shared output file name to the form code followed by the assessee id.
        PrntFlName = "st1" & Trim(AssId.ToString)

        Return readAllText


    End Function
End Module
