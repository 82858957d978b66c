' Builds the Form ST-1 service tax registration application and its acknowledgement slip as a list
' of text lines with embedded printer codes from Tool, then sends the lines to PLine and records a
' file name for saving. Applicant, address, PAN, status and signatory values are read from Tool
' fields. ServType, InpServDistr, AnyPrvdTax, NatureType, SCatgArr, AmdntDate and AssId are read
' as they stand, so they must be filled before the call. Partner rows come from the PART table
' over StructM.con, premises lists come from PrnPremDet, and service names and clauses come from
' the PAY table over StructSM.con. Option Strict Off lets the Object-typed list, the query row and
' the IIf results be used through late binding and implicit conversion.
Option Strict Off
Option Explicit On

Imports System.Data.OleDb

Partial Module DosReports

    ''' <summary>
    ''' The whole form is collected in memory before anything is printed, except for the page-break
    ''' question, which interrupts the build with a dialog before the acknowledgement part.
    ''' </summary>
    Public Sub ST1Print()
        'Code to Print Form ST-1 Dos

        Dim SectionClause As Object
        Dim forms As Object, FmtLine As Object
        Dim i As Integer

        forms = Nothing

        ' When a double-width code exists, the title is centred in 38 columns instead of 76, half
        ' the plain width, so the widened heading still spans one line. When the code is empty,
        ' the plain 76-column layout is used.
        If Tool.empty(Tool.DwidthOn) = False Then
            aadd(forms, Tool.Boldon & Tool.DwidthOn & Tool.padcentre("FORM ST 1", 38) & Tool.DwidthOff & Tool.BoldOff)
            aadd(forms, Tool.DwidthOn & Tool.padcentre("---------", 38) & Tool.DwidthOff)
        Else
            aadd(forms, Tool.Boldon & Tool.padcentre("FORM ST 1", 76) & Tool.BoldOff)
            aadd(forms, Tool.padcentre("---------", 76))
        End If
        aadd(forms, "")
        aadd(forms, "              APPLICATION FORM FOR REGISTRATION UNDER SECTION 69")
        aadd(forms, "                     OF FINANCE ACT, 1994 (32 OF 1994)")
        aadd(forms, "----------------------------------------------------------------------------")
        aadd(forms, "     " & Tool.CompOn & "(Please tick appropriate box below)" & Tool.CompOff)
        ' Amendmt = 2 ticks only the amendment box, and any other value ticks only the
        ' new-registration box, so exactly one of the two is marked.
        aadd(forms, "(" + IIf(Tool.Amendmt <> 2, "\/", "  ") + ") New Registraion")
        aadd(forms, "(" + IIf(Tool.Amendmt = 2, "\/", "  ") + ") Amendments to information declared by the existing registrant")
        aadd(forms, "     Registration number in case of existing Registrant seeking Amendment")
        ' The registration number is printed whichever box is ticked.
        aadd(forms, "     " + Tool.Boldon + Tool.STAXRegNo + Tool.BoldOff)
        aadd(forms, "")

        aadd(forms, " 1.  (a) Name of applicant        : " + Tool.Boldon + Tool.AssName + Tool.BoldOff)
        aadd(forms, "")
        aadd(forms, "     (b) Address of the applicant : " & Tool.Boldon & Tool.RAdd1 & Tool.BoldOff)
        aadd(forms, "                                    " & Tool.Boldon & Tool.RAdd2 & Tool.BoldOff)
        aadd(forms, "                                    " & Tool.Boldon & Tool.RArea & Tool.BoldOff)
        aadd(forms, "                                    " & Tool.Boldon & Tool.RCity & Tool.BoldOff)
        ' State and pin are trimmed and joined with a single space so they share one address line.
        aadd(forms, "                                    " & Tool.Boldon & Trim(Tool.RState) & " " & Trim(Tool.RPin) & Tool.BoldOff)
        aadd(forms, "")

        aadd(forms, " 2.  Details of Permanent Account Number (PAN) of the applicant")
        aadd(forms, "     (a) Whether PAN has been issued by the Income Tax Department")
        ' A PAN that is blank after trimming gives 1 and ticks "No". For example, "   " trims to
        ' "" and gives 1, while any non-blank value gives 2 and ticks "Yes".
        Dim panindex As Integer = IIf(Tool.AssPAN.Trim <> "", 2, 1)
        aadd(forms, "         (" + IIf(panindex = 2, "\/", "  ") + ") Yes")
        aadd(forms, "         (" + IIf(panindex <> 2, "\/", "  ") + ") No")
        aadd(forms, "     (b) if Yes, the PAN       : " + Tool.Boldon + Tool.DwidthOn + Tool.AssPAN + Tool.DwidthOff + Tool.BoldOff)
        aadd(forms, "     (c) Name of the applicant : " + Tool.Boldon + Tool.PANName + Tool.BoldOff)
        aadd(forms, "         (as appearing in PAN)")
        aadd(forms, "")

        aadd(forms, " 3.  (a) Constitution of applicant (Tick as applicable)")
        ' Individuals and both HUF statuses all count as a proprietorship for this form.
        aadd(forms, "         (i)   Proprietorship                     (" + IIf(Tool.AssStatus = Tool.INDIVIDUAL Or Tool.AssStatus = Tool.HUF_NORMAL Or Tool.AssStatus = Tool.HUF_SPECIFIED, "\/", "  ") + ")")
        aadd(forms, "         (ii)  Partnership                        (" + IIf(Tool.AssStatus = Tool.FIRM_NONPROFESSION Or Tool.AssStatus = Tool.FIRM_PROFESSION Or Tool.AssStatus = Tool.FIRM_UNREGISTERED, "\/", "  ") + ")")
        ' A domestic company is split on CompType. A value of 2 ticks public limited and any other
        ' value ticks private limited, so exactly one of the two company boxes is marked.
        aadd(forms, "         (iii) Registered Public Limited Company  (" + IIf(Tool.AssStatus = Tool.COMPANY_DOMESTIC And Tool.CompType = 2, "\/", "  ") + ")")
        aadd(forms, "         (iv)  Registered Private Limited Company (" + IIf(Tool.AssStatus = Tool.COMPANY_DOMESTIC And Tool.CompType <> 2, "\/", "  ") + ")")
        aadd(forms, "         (v)   Registered Trust                   (" + IIf(Tool.AssStatus = Tool.TRUST, "\/", "  ") + ")")
        aadd(forms, "         (vi)  Society/Cooperative society        (" + IIf(Tool.AssStatus = Tool.CO_OPERATIVE, "\/", "  ") + ")")
        ' "Others" is ticked only when the status matches none of the nine constants tested in the
        ' boxes above.
        aadd(forms, "         (vii) Others                             (" + IIf(Tool.AssStatus <> Tool.INDIVIDUAL And Tool.AssStatus <> Tool.HUF_NORMAL And Tool.AssStatus <> Tool.HUF_SPECIFIED And _
        Tool.AssStatus <> Tool.FIRM_NONPROFESSION And Tool.AssStatus <> Tool.FIRM_PROFESSION And Tool.AssStatus <> Tool.FIRM_UNREGISTERED And _
        Tool.AssStatus <> Tool.COMPANY_DOMESTIC And Tool.AssStatus <> Tool.TRUST And Tool.AssStatus <> Tool.CO_OPERATIVE, "\/", "  ") + ")")
        aadd(forms, "")
        aadd(forms, "     (b) Name, Address and Phone Number of Proprietor/Partner/Director")
        aadd(forms, "")
        aadd(forms, "         " & Tool.CompOn & "Name                                      Address                                   Phone Number" & Tool.CompOff)
        aadd(forms, "         " & Tool.CompOn & "------------------------------------------------------------------------------------------------" & Tool.CompOff)
        ' Records whether the PART query returned at least one row.
        Dim Emptyfound As Object = False
        ' Reads every partner, proprietor or director row stored for the current AssId.
        StructM.cmd = New OleDbCommand("SELECT * FROM PART WHERE ASSID = " & AssId, StructM.con)
        StructM.dr = StructM.cmd.ExecuteReader()
        Dim writestring As String = ""
        Do While (StructM.dr.Read())
            Emptyfound = True
            ' Column layout: a 9-space indent, the name padded to 40 plus 2 spaces, then the
            ' address padded to 40 plus 2 spaces, then the phone.
            writestring = Space(9) + Tool.CompOn
            writestring &= padright(StructM.dr("Name"), 40, " "c) & Space(2)
            writestring &= padright(StructM.dr("Add1"), 40, " "c) & Space(2)
            writestring += StructM.dr("Phone")
            aadd(forms, writestring & Tool.CompOff)
            If Not empty(StructM.dr("Add2")) Then
                ' Continuation lines start with 42 blanks, the width of the padded name column
                ' plus its gap, so Add2 lines up under Add1. Phone1 lines up under Phone in the
                ' same way.
                writestring = Space(9) + Tool.CompOn + Space(42)
                writestring &= padright(StructM.dr("Add2"), 40, " "c) & Space(2)
                writestring += StructM.dr("Phone1")
                aadd(forms, writestring & Tool.CompOff)
            End If
            ' Each extra address line is printed only when its field is non-empty. Its partner in
            ' the last column (Mobile, Pin) goes out with it, so that value is skipped when the
            ' address part is empty.
            If Not empty(StructM.dr("Area")) Then
                writestring = Space(9) + Tool.CompOn + Space(42)
                writestring &= padright(StructM.dr("Area"), 40, " "c) & Space(2)
                writestring += StructM.dr("Mobile")
                aadd(forms, writestring & Tool.CompOff)
            End If
            If Not empty(StructM.dr("City")) Then
                writestring = Space(9) + Tool.CompOn + Space(42)
                writestring &= padright(StructM.dr("City"), 40, " "c) & Space(2)
                writestring += StructM.dr("Pin")
                aadd(forms, writestring & Tool.CompOff)
            End If
            ' The state line has nothing in the phone column.
            If Not empty(StructM.dr("State")) Then
                writestring = Space(9) + Tool.CompOn + Space(42)
                writestring += StructM.dr("State")
                aadd(forms, writestring & Tool.CompOff)
            End If
        Loop
        ' Releases the command and reader before the later queries in this routine run.
        DisposeCmd(StructM.cmd, StructM.dr, Nothing)
        ' With no partner rows, a blank line keeps a gap between the two rule lines of the table.
        If Not Emptyfound Then aadd(forms, "")
        aadd(forms, "         " & Tool.CompOn & "------------------------------------------------------------------------------------------------" & Tool.CompOff)
        aadd(forms, "")
        aadd(forms, " 4.  Category of Registrant (please tick appropriate box)")
        aadd(forms, "     (a) Person liable to pay service tax")
        ' ServType True ticks service provider and False ticks service recipient.
        aadd(forms, "         (i)  Service provider   (" + IIf(ServType = True, "\/", "  ") + ")")
        aadd(forms, "         (ii) Service recipient  (" + IIf(ServType = False, "\/", "  ") + ")")
        aadd(forms, "")
        aadd(forms, "     (b) Other person/class of persons")
        aadd(forms, "         (i)  Input service distributor        (" + IIf(InpServDistr = True, "\/", "  ") + ")")
        aadd(forms, "         (ii) Any provider of taxable service  (" + IIf(AnyPrvdTax = True, "\/", "  ") + ")")
        aadd(forms, "              " & Tool.CompOn & "whose aggregate value of taxable service in a financial year exceeds three lakh rupees" & Tool.CompOff)
        aadd(forms, "")
        aadd(forms, " 5.  (a) Nature of Registraion (tick as applicable)")
        aadd(forms, "         (i)  Registration of a single premise                     (" + IIf(NatureType = 1, "\/", "  ") + ")")
        ' NatureType 1 means a single premise. Every other value ticks centralized registration.
        aadd(forms, "         (ii) Centralized Registration for more than one premises  (" + IIf(NatureType <> 1, "\/", "  ") + ")")
        aadd(forms, "")
        aadd(forms, "     (b) Address of premises for which Registration is sought")
        aadd(forms, "")
        ' The premises address block is filled in only for single-premise registration.
        If NatureType = 1 Then
            aadd(forms, "         Address :" & Tool.Boldon & Tool.PremAdd1 & Tool.BoldOff)
            aadd(forms, "                  " & Tool.Boldon & Tool.PremAdd2 & Tool.BoldOff)
            aadd(forms, "                  " & Tool.Boldon & Tool.PremArea & Tool.BoldOff)
            aadd(forms, "                  " & Tool.Boldon & Tool.PremCity & Tool.BoldOff)
            aadd(forms, "                  " & Tool.Boldon & Trim(Tool.PremAdd5) & " " & Trim(Tool.PremPin) & Tool.BoldOff)
            aadd(forms, "         Phone   :" & Tool.Boldon & Tool.RPhone & Tool.BoldOff)
            aadd(forms, "         Fax     :" & Tool.Boldon & Tool.FaxNo & Tool.BoldOff)
            aadd(forms, "         Mobile  :" & Tool.Boldon & Tool.Mobile & Tool.BoldOff)
            aadd(forms, "         E-mail  :" & Tool.Boldon & Tool.AssEmail & Tool.BoldOff)
        Else
            aadd(forms, "         Not Applicable")
        End If
        aadd(forms, "")
        aadd(forms, "     (c) " & Tool.CompOn & "In case of application for Centralized Registration, furnish address of all the premises from where taxable services" & Tool.CompOff)
        aadd(forms, "         " & Tool.CompOn & "are provided or intended to be provided (Format as per 5(b) above)" & Tool.CompOff)
        ' For NatureType 2, the premises list goes under (c) for an ordinary registrant and under
        ' (d) for an input service distributor. Only one of the two calls to PrnPremDet can run,
        ' and the other heading gets "Not Applicable".
        If InpServDistr = False And NatureType = 2 Then
            PrnPremDet(forms, AssId)
        Else
            aadd(forms, "")
            aadd(forms, "         Not Applicable")
            aadd(forms, "")
        End If
        aadd(forms, "     (d) " & Tool.CompOn & "In case of application for Input Service Distributor, furnish address of all the premises to which credit of input" & Tool.CompOff)
        aadd(forms, "         " & Tool.CompOn & "services is distributed or intended to be distributed (Format as per 5(b) above)" & Tool.CompOff)
        If InpServDistr = True And NatureType = 2 Then
            PrnPremDet(forms, AssId)
        Else
            aadd(forms, "")
            aadd(forms, "         Not Applicable")
            aadd(forms, "")
        End If
        aadd(forms, " 6.  " & Tool.CompOn & "Address of the premises or office paying service tax under centralised billing or centralised" & Tool.CompOff)
        aadd(forms, "     " & Tool.CompOn & "accounting under sub-rules (2) and (3A) of rule 4 of the Service Tax Rules, 1994." & Tool.CompOff)
        ' For a centralized registration, the same Prem* address fields used in 5(b) are printed
        ' here as the paying office.
        If NatureType = 2 Then
            aadd(forms, "     Address :     " & Tool.Boldon & Tool.PremAdd1 & Tool.BoldOff)
            aadd(forms, "                   " & Tool.Boldon & Tool.PremAdd2 & Tool.BoldOff)
            aadd(forms, "                   " & Tool.Boldon & Tool.PremArea & Tool.BoldOff)
            aadd(forms, "                   " & Tool.Boldon & Tool.PremCity & Tool.BoldOff)
            aadd(forms, "                   " & Tool.Boldon & Trim(Tool.PremAdd5) & " " & Trim(Tool.PremPin) & Tool.BoldOff)
        Else
            aadd(forms, "     Address :     " & "Not Applicable")
        End If
        aadd(forms, "")
        aadd(forms, " 7.  Description of taxable services provided or to be provided by applicant")
        aadd(forms, "")
        aadd(forms, "     " & Tool.CompOn & "-----------------------------------------------------------------------------------------------------------------------------" & Tool.CompOff)
        aadd(forms, "     " & Tool.CompOn & "S.  Description of Service                                                       Relevant clause of section 65 of the Finance" & Tool.CompOff)
        aadd(forms, "     " & Tool.CompOn & "No.                                                                                    Act, 1994 to be indicated, if possible" & Tool.CompOff)
        aadd(forms, "     " & Tool.CompOn & "-----------------------------------------------------------------------------------------------------------------------------" & Tool.CompOff)
        ' Counter numbers only the printed rows, so gaps in SCatgArr do not leave gaps in the
        ' serial numbers. For example, if entry 1 is empty and entries 2 and 3 are filled, they
        ' print as 1 and 2.
        Dim Counter As Integer = 1
        SectionClause = Nothing
        ' SCatgArr is scanned from index 1, and each non-empty entry is used as a TABID key into
        ' PAY.
        For i = 1 To SCatgArr.Length - 1
            If Not empty(SCatgArr(i)) Then
                ' With True, GetValue is used here as returning a row: element 0 holds the service
                ' name and element 1 holds the section 65 clause.
                SectionClause = GetValue(StructSM.con, "SELECT NAME,CLAUSE65 FROM PAY WHERE TABID = " & SCatgArr(i), True)
                ' The name is padded to 100 characters, then one space, then the right-trimmed
                ' clause right-aligned in 20 characters. This places the clause under the
                ' right-hand header column of the compressed table.
                aadd(forms, Space(5) & Tool.CompOn & Transform(Counter, "9.  ") & padright(SectionClause(0), 100, " "c) & Space(1) & padleft(RTrim(SectionClause(1)), 20, " "c) & Tool.CompOff)
                Counter += 1
            End If
        Next
        aadd(forms, "     " & Tool.CompOn & "-----------------------------------------------------------------------------------------------------------------------------" & Tool.CompOff)
        aadd(forms, "")
        aadd(forms, " 8.  Name, Designation and address of the Authorized Signatory/Signatories")
        aadd(forms, "")
        aadd(forms, "     Name        : " & Tool.Boldon & Tool.ContNm & Tool.BoldOff)
        aadd(forms, "     Designation : " & Tool.Boldon & Tool.ContDesg & Tool.BoldOff)
        aadd(forms, "     Address     : " & Tool.Boldon & Tool.Contaddr1 & Tool.BoldOff)
        aadd(forms, "                   " & Tool.Boldon & Tool.Contaddr2 & Tool.BoldOff)
        aadd(forms, "                   " & Tool.Boldon & Tool.Contaddr3 & Tool.BoldOff)
        aadd(forms, "")
        aadd(forms, Tool.padcentre("D E C L A R A T I O N", 76))
        aadd(forms, Tool.padcentre("- - - - - - - - - - -", 76))
        aadd(forms, "")
        ' The signatory name is trimmed and centred in 40 columns between underline codes, so it
        ' fills a fixed-width blank in the declaration sentence.
        aadd(forms, "I" & Tool.UnderOn & Tool.Boldon & Tool.padcentre(Trim(Tool.ContNm), 40) & Tool.BoldOff & Tool.UnderOff & "hereby declare that the information")
        aadd(forms, "given in this application form is true,correct and complete in every respect")
        aadd(forms, "and that I am authorized to sign on behalf of the Registrant.")
        aadd(forms, "")
        aadd(forms, "(a) For new Registration :")
        aadd(forms, "    " & Tool.CompOn & "I would like to receive the Registration Certificate by mail/by hand/E-mail" & Tool.CompOff)
        aadd(forms, "")
        aadd(forms, "(b) For amendments to information pertaining to existing Registrant :")
        ' AmdntDate is printed as it stands, with no check on whether this is an amendment.
        aadd(forms, "    Date from which amendments are made : " & AmdntDate)
        aadd(forms, "    " & Tool.CompOn & "(Original existing Registration Certificate is required to be enclosed)" & Tool.CompOff)
        aadd(forms, "")
        aadd(forms, "")
        aadd(forms, "")
        aadd(forms, "                   (Signature of the applicant/authorized person with stamp)")
        ' The form is dated with today's date in day/month/year order.
        aadd(forms, "Date  : " & Format(Now.Date, "dd/MM/yyyy"))
        aadd(forms, "Place : " & Tool.RCity)
        aadd(forms, "----------------------------------------------------------------------------")
        ' Yes inserts PageBrk so the acknowledgement starts a new page. No inserts only a blank
        ' line, so it follows straight on.
        If MsgBox("Print Acknowledgement on seperate page ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            aadd(forms, PageBrk)
        Else
            aadd(forms, "")
        End If
        aadd(forms, "----------------------------------------------------------------------------")
        aadd(forms, "")
        aadd(forms, Tool.padcentre("ACKNOWLEDGEMENT", 76))
        aadd(forms, Tool.padcentre("---------------", 76))
        aadd(forms, "")
        ' Compressed text is centred in 136 columns instead of 76, so this note fits the page
        ' width at the smaller pitch.
        aadd(forms, Tool.CompOn & Tool.padcentre("(To be given in the event Registration Certificate is not issued at the time of receipt of application for Registration)", 136) & Tool.CompOff)
        aadd(forms, "")
        aadd(forms, "I hereby acknowledge the receipt of your Application Form")
        aadd(forms, "(a) For new Registration")
        aadd(forms, "    " & Tool.CompOn & "(As desired, the New Registration Certificate will be sent by E-Mail/mail/handed over to you in person on __________)" & Tool.CompOff)
        aadd(forms, "(b) For amendments to information in existing Registration")
        aadd(forms, "    " & Tool.CompOn & "(I hereby acknowledge receipt of original existing Registration Certificate)" & Tool.CompOff)
        aadd(forms, "")
        aadd(forms, "")
        aadd(forms, "")
        aadd(forms, "")
        aadd(forms, "                                  Signature of the Officer of Central Excise")
        aadd(forms, "                                                 (with Name & Official Seal)")
        aadd(forms, "Date :")
        aadd(forms, "----------------------------------------------------------------------------")
        ' The collected lines are passed to PLine in order, starting from index 1, with False as
        ' the second argument.
        For FmtLine = 1 To forms.Length - 1
            PLine(forms(FmtLine), False)
        Next
        ' Define a name for saving the form as a file on disk
        PrntFlName = "ecs" & Trim(AssId.ToString) & ".st1"
    End Sub
End Module
