' Builds printable HTML for several service-tax forms. Each function loads a blank template from
' BLANKRETPATH and replaces ?tag? placeholders, first with module-level assessee values and then
' with columns from the database row whose TABID is selected in FrmASTR1.DGrdLst. Every function
' runs a parameterized OleDb query on StructAss.con and keeps the command and reader in StructAss,
' which DisposeCmd then releases. Each function sets PrntFlName to a form prefix plus the trimmed
' AssId, so a caller that needs the file name reads PrntFlName after the call. The assessee
' globals must be loaded and a grid row must be current before any of these functions is called.
Imports System.Data.OleDb
Imports myNTOOL.imsTools
Partial Module SpecialRep
    ''' <summary>
    ''' Fills the ASTR1.HTM template. The assessee placeholders are replaced before the query, so
    ''' they are filled even when no row matches; in that case the row-driven placeholders stay in
    ''' the output as literal ?tag? text. No exception is caught here, so a failure reaches the
    ''' caller.
    ''' </summary>
    Public Function Spec_ASTR1Print() As String
        Dim sHTML As String = My.Computer.FileSystem.ReadAllText(BLANKRETPATH & "\ASTR1.HTM")
        sHTML = sHTML.Replace("?nm?", AssName)
        sHTML = sHTML.Replace("?stcno?", STAXRegNo)
        ' Every function in this module builds the premises address with the same GetFullAddr
        ' argument list, so a layout change has to be repeated in each one.
        sHTML = sHTML.Replace("?addr?", GetFullAddr(PremAdd1, PremAdd2, PremArea, "", PremCity, PremPin, PremAdd5, 1, True))
        sHTML = sHTML.Replace("?authname?", ContNm)
        sHTML = sHTML.Replace("?authdesg?", ContDesg)
        sHTML = sHTML.Replace("?authaddr?", GetFullAddr(Contaddr1, Contaddr2, Contaddr3, "", "", "", "", 1, False))

        ' The single ? is a positional OleDb parameter. OleDb binds by order and ignores the
        ' "@TABID" name, so the AddWithValue call below must stay the only parameter added.
        StructAss.cmd = New OleDb.OleDbCommand("SELECT * FROM ASTR1 WHERE TABID = ?", StructAss.con)
        ' A grid row must be current. If none is, CurrentRow is Nothing and this line throws
        ' before any query runs.
        StructAss.cmd.Parameters.AddWithValue("@TABID", FrmASTR1.DGrdLst.CurrentRow.Cells("TABID").Value)
        StructAss.dr = StructAss.cmd.ExecuteReader
        ' Only the first returned row is read, and any further rows with the same TABID are
        ' ignored. HasRows reports whether the query returned anything at all.
        StructAss.dr.Read()
        If StructAss.dr.HasRows = True Then
            sHTML = sHTML.Replace("?comaddr?", StructAss.dr("ADDRCOMS").ToString)
            sHTML = sHTML.Replace("?servnmx?", StructAss.dr("SERVCNM").ToString)
            sHTML = sHTML.Replace("?servcntx?", StructAss.dr("SERVCNTR").ToString)
            sHTML = sHTML.Replace("?stamt?", StructAss.dr("STAXAMT").ToString)
            sHTML = sHTML.Replace("?ecamt?", StructAss.dr("ECESAMT").ToString)
            sHTML = sHTML.Replace("?rcptdet?", StructAss.dr("RECPTDET").ToString)
            sHTML = sHTML.Replace("?docencl?", StructAss.dr("DOCENCL").ToString)
            ' DTCLAIM is passed to SetDateInShowFormat as the raw field object, not through
            ' ToString, so a DBNull value arrives there unconverted.
            sHTML = sHTML.Replace("?date?", SetDateInShowFormat(StructAss.dr("DTCLAIM")))
            sHTML = sHTML.Replace("?place?", StructAss.dr("PLACE").ToString)
        End If
        ' Releases the command and reader stored in StructAss, so the shared fields can be reused
        ' by the next print call.
        DisposeCmd(StructAss.cmd, StructAss.dr, Nothing)
        ' For example, an AssId of 17 gives "astr117". Trim strips any surrounding spaces from the
        ' converted id.
        PrntFlName = "astr1" & Trim(AssId.ToString)
        Return sHTML
    End Function
    ''' <summary>
    ''' Fills ASTR2.HTM from the same ASTR1 table query as Spec_ASTR1Print. It adds a duty amount
    ''' and two number/date pairs, PERMC and WRKN, to the ASTR1 placeholders.
    ''' </summary>
    Public Function Spec_ASTR2Print() As String
        Dim sHTML As String = My.Computer.FileSystem.ReadAllText(BLANKRETPATH & "\ASTR2.HTM")
        sHTML = sHTML.Replace("?nm?", AssName)
        sHTML = sHTML.Replace("?stcno?", STAXRegNo)
        sHTML = sHTML.Replace("?addr?", GetFullAddr(PremAdd1, PremAdd2, PremArea, "", PremCity, PremPin, PremAdd5, 1, True))
        sHTML = sHTML.Replace("?authname?", ContNm)
        sHTML = sHTML.Replace("?authdesg?", ContDesg)
        sHTML = sHTML.Replace("?authaddr?", GetFullAddr(Contaddr1, Contaddr2, Contaddr3, "", "", "", "", 1, False))

        StructAss.cmd = New OleDb.OleDbCommand("SELECT * FROM ASTR1 WHERE TABID = ?", StructAss.con)
        StructAss.cmd.Parameters.AddWithValue("@TABID", FrmASTR1.DGrdLst.CurrentRow.Cells("TABID").Value)
        StructAss.dr = StructAss.cmd.ExecuteReader
        StructAss.dr.Read()
        If StructAss.dr.HasRows = True Then
            sHTML = sHTML.Replace("?comaddr?", StructAss.dr("ADDRCOMS").ToString)
            sHTML = sHTML.Replace("?servnmx?", StructAss.dr("SERVCNM").ToString)
            sHTML = sHTML.Replace("?servcntx?", StructAss.dr("SERVCNTR").ToString)
            sHTML = sHTML.Replace("?stamt?", StructAss.dr("STAXAMT").ToString)
            sHTML = sHTML.Replace("?ecamt?", StructAss.dr("ECESAMT").ToString)
            sHTML = sHTML.Replace("?dutyamt?", StructAss.dr("DUTYAMT").ToString)
            sHTML = sHTML.Replace("?rcptdet?", StructAss.dr("RECPTDET").ToString)
            sHTML = sHTML.Replace("?docencl?", StructAss.dr("DOCENCL").ToString)
            sHTML = sHTML.Replace("?date?", SetDateInShowFormat(StructAss.dr("DTCLAIM")))
            sHTML = sHTML.Replace("?place?", StructAss.dr("PLACE").ToString)
            sHTML = sHTML.Replace("?permno?", StructAss.dr("PERMCNO").ToString)
            ' Date columns go through SetDateInShowFormat, while the number and text columns are
            ' inserted with ToString as stored.
            sHTML = sHTML.Replace("?permdt?", SetDateInShowFormat(StructAss.dr("PERMCDT")))
            sHTML = sHTML.Replace("?wrknno?", StructAss.dr("WRKNNO").ToString)
            sHTML = sHTML.Replace("?wrkdt?", SetDateInShowFormat(StructAss.dr("WRKNDT")))
        End If
        DisposeCmd(StructAss.cmd, StructAss.dr, Nothing)
        ' The "astr2" prefix keeps this form's file name separate from ASTR1 for the same
        ' assessee.
        PrntFlName = "astr2" & Trim(AssId.ToString)
        Return sHTML
    End Function

    ''' <summary>
    ''' Fills FORMST4.HTM from the FORMST table. Any error shows a message box and disposes the
    ''' command and reader. The function still returns the partly filled HTML, or "" if the template
    ''' could not be read, and it still sets PrntFlName.
    ''' </summary>
    Public Function Spec_ST4Print() As String
        Dim sHTML As String = ""
        Try
            sHTML = My.Computer.FileSystem.ReadAllText(BLANKRETPATH & "\FORMST4.HTM")
            sHTML = sHTML.Replace("?nm?", AssName) : sHTML = sHTML.Replace("?addr?", GetFullAddr(PremAdd1, PremAdd2, PremArea, "", PremCity, PremPin, PremAdd5, 1, True))
            ' ?date? is today's date in the current culture's long format, not a stored date. ?yr?
            ' is the current year, an Integer that is implicitly converted to a string.
            sHTML = sHTML.Replace("?date?", Now.Date.ToLongDateString)
            sHTML = sHTML.Replace("?yr?", Now.Year)
            ' The query selects from FORMST here, unlike the ASTR functions, but it uses the same
            ' grid TABID value.
            StructAss.cmd = New OleDb.OleDbCommand("SELECT * FROM FORMST WHERE TABID = ?", StructAss.con)
            StructAss.cmd.Parameters.AddWithValue("@TABID", FrmASTR1.DGrdLst.CurrentRow.Cells("TABID").Value)
            StructAss.dr = StructAss.cmd.ExecuteReader
            StructAss.dr.Read()
            If StructAss.dr.HasRows = True Then
                sHTML = sHTML.Replace("?aplno?", StructAss.dr("APLNO").ToString)
                sHTML = sHTML.Replace("?aplyr?", StructAss.dr("APLYR").ToString)
                sHTML = sHTML.Replace("?desgadr?", StructAss.dr("DESGADR").ToString)
                ' DTCOMM goes through ToString first, so a DBNull value reaches
                ' SetDateInShowFormat as an empty string.
                sHTML = sHTML.Replace("?dtcomm?", SetDateInShowFormat(StructAss.dr("DTCOMM").ToString))
                sHTML = sHTML.Replace("?adrapl?", StructAss.dr("NTCADDR").ToString)
                sHTML = sHTML.Replace("?frdisp?", StructAss.dr("DISPFROM").ToString)
                sHTML = sHTML.Replace("?todisp?", StructAss.dr("DISPTO").ToString)
                sHTML = sHTML.Replace("?stxamt?", StructAss.dr("STAXAMT").ToString)
                sHTML = sHTML.Replace("?rfndamt?", StructAss.dr("RFNDAMT").ToString)
                sHTML = sHTML.Replace("?intamt?", StructAss.dr("INTRAMT").ToString)
                sHTML = sHTML.Replace("?pnltamt?", StructAss.dr("PNLTAMT").ToString)
                sHTML = sHTML.Replace("?txblamt?", StructAss.dr("TXABLEAMT").ToString)
                sHTML = sHTML.Replace("?isstdep?", StructAss.dr("ISSTXDEP").ToString)
                sHTML = sHTML.Replace("?ishrdprs?", StructAss.dr("ISHRDPRS").ToString)
                sHTML = sHTML.Replace("?relfamt?", StructAss.dr("RELFCAMT").ToString)
                ' Like the other fields, this value is passed to Replace with ToString.
                sHTML = sHTML.Replace("?grndapl?", StructAss.dr("GRNDAPL").ToString)
                sHTML = sHTML.Replace("?place?", StructAss.dr("PLACE").ToString)
            End If
            ' This call sits inside the Try, so it is skipped when an earlier line throws; the
            ' Catch makes its own DisposeCmd call for that case.
            DisposeCmd(StructAss.cmd, StructAss.dr, Nothing)
        Catch
            ' Err.Description carries the message of the exception that was caught.
            MsgBox(Err.Description, MsgBoxStyle.Critical)
            DisposeCmd(StructAss.cmd, StructAss.dr, Nothing)
        End Try
        ' This runs after both the success path and the Catch path, so the file name is set even
        ' when the HTML is incomplete.
        PrntFlName = "st4" & Trim(AssId.ToString)
        Return sHTML
    End Function


    ''' <summary>
    ''' Fills FORMST5.HTM from FORMST. It adds PAN, email, premises code, phone and fax to the ST4
    ''' fields, plus the respondent, order and deposit columns. Errors are handled as in
    ''' Spec_ST4Print.
    ''' </summary>
    Public Function Spec_ST5Print() As String
        Dim sHTML As String = ""
        Try
            ' ?faxno? is left blank when FaxNo is "0" and gets FaxNo otherwise. For example, "0"
            ' gives "" and "22334455" is inserted unchanged. IIf evaluates both arguments before
            ' it chooses one.
            sHTML = My.Computer.FileSystem.ReadAllText(BLANKRETPATH & "\FORMST5.HTM") : sHTML = sHTML.Replace("?nm?", AssName) : sHTML = sHTML.Replace("?addr?", GetFullAddr(PremAdd1, PremAdd2, PremArea, "", PremCity, PremPin, PremAdd5, 1, True)) : sHTML = sHTML.Replace("?pan?", AssPAN) : sHTML = sHTML.Replace("?email?", AssEmail) : sHTML = sHTML.Replace("?stcno?", STAXRegNo) : sHTML = sHTML.Replace("?prmcd?", PremCode) : sHTML = sHTML.Replace("?phno?", RPhone) : sHTML = sHTML.Replace("?faxno?", IIf(FaxNo = "0", "", FaxNo))
            sHTML = sHTML.Replace("?date?", Now.Date.ToLongDateString)
            sHTML = sHTML.Replace("?yr?", Now.Year)
            StructAss.cmd = New OleDb.OleDbCommand("SELECT * FROM FORMST WHERE TABID = ?", StructAss.con)
            StructAss.cmd.Parameters.AddWithValue("@TABID", FrmASTR1.DGrdLst.CurrentRow.Cells("TABID").Value)
            StructAss.dr = StructAss.cmd.ExecuteReader
            StructAss.dr.Read()
            If StructAss.dr.HasRows = True Then
                sHTML = sHTML.Replace("?aplno?", StructAss.dr("APLNO").ToString)
                sHTML = sHTML.Replace("?aplyr?", StructAss.dr("APLYR").ToString)
                sHTML = sHTML.Replace("?desgadr?", StructAss.dr("DESGADR").ToString)
                sHTML = sHTML.Replace("?nodtord?", StructAss.dr("NODTORD").ToString)
                sHTML = sHTML.Replace("?state?", StructAss.dr("COMMSTATE").ToString)
                sHTML = sHTML.Replace("?desgadraut?", StructAss.dr("DESGADRAUT").ToString)
                sHTML = sHTML.Replace("?dtcomm?", SetDateInShowFormat(StructAss.dr("DTCOMM").ToString))
                sHTML = sHTML.Replace("?adrapl?", StructAss.dr("NTCADDR").ToString)
                ' The reply address column RSPADDR fills ?adrrsp?, which the ST4 template does not
                ' use.
                sHTML = sHTML.Replace("?adrrsp?", StructAss.dr("RSPADDR").ToString)

                sHTML = sHTML.Replace("?frdisp?", StructAss.dr("DISPFROM").ToString)
                sHTML = sHTML.Replace("?todisp?", StructAss.dr("DISPTO").ToString)
                sHTML = sHTML.Replace("?stxamt?", StructAss.dr("STAXAMT").ToString)
                sHTML = sHTML.Replace("?rfndamt?", StructAss.dr("RFNDAMT").ToString)
                sHTML = sHTML.Replace("?intamt?", StructAss.dr("INTRAMT").ToString)
                sHTML = sHTML.Replace("?pnltamt?", StructAss.dr("PNLTAMT").ToString)
                sHTML = sHTML.Replace("?txblamt?", StructAss.dr("TXABLEAMT").ToString)

                sHTML = sHTML.Replace("?isdecord?", StructAss.dr("ISDECORD").ToString)
                sHTML = sHTML.Replace("?isstdep?", StructAss.dr("ISSTXDEP").ToString)
                sHTML = sHTML.Replace("?ishrdprs?", StructAss.dr("ISHRDPRS").ToString)
                sHTML = sHTML.Replace("?relfamt?", StructAss.dr("RELFCAMT").ToString)
                sHTML = sHTML.Replace("?grndapl?", StructAss.dr("GRNDAPL").ToString)
                ' Three replacements share this line, joined by colons, so applicant and
                ' respondent are filled right after place.
                sHTML = sHTML.Replace("?place?", StructAss.dr("PLACE").ToString) : sHTML = sHTML.Replace("?applant?", StructAss.dr("APPLANT").ToString) : sHTML = sHTML.Replace("?rspdant?", StructAss.dr("RESPND").ToString)

                sHTML = sHTML.Replace("?morecomnm?", StructAss.dr("MORECOMNM").ToString)
                sHTML = sHTML.Replace("?negsrvnm?", StructAss.dr("NEGSRVNM").ToString)
                ' ?isstaxdep? and ?isstdep? are separate placeholders fed from different columns,
                ' ISSTAXDEP and ISSTXDEP.
                sHTML = sHTML.Replace("?isstaxdep?", StructAss.dr("ISSTAXDEP").ToString)
                sHTML = sHTML.Replace("?staxdep?", StructAss.dr("STAXDEP").ToString)
                sHTML = sHTML.Replace("?intrdep?", StructAss.dr("INTRDEP").ToString)
                sHTML = sHTML.Replace("?pnltdep?", StructAss.dr("PENLTYDEP").ToString)
                ' ?isdispn? is blanked when ISSTAXDEP is "Y" and gets ISDISPN for any other value,
                ' including "" from a DBNull. IIf still reads ISDISPN in both cases, so that
                ' column must exist.
                sHTML = sHTML.Replace("?isdispn?", IIf(StructAss.dr("ISSTAXDEP").ToString = "Y", "", StructAss.dr("ISDISPN").ToString))
                sHTML = sHTML.Replace("?isexcspnlt?", StructAss.dr("ISEXCSPNLT").ToString)
                sHTML = sHTML.Replace("?iscdutypnlt?", StructAss.dr("ISCDUTYPNLT").ToString)
                sHTML = sHTML.Replace("?prior1?", StructAss.dr("PRIOR1").ToString)
                sHTML = sHTML.Replace("?prior2?", StructAss.dr("PRIOR2").ToString)
                sHTML = sHTML.Replace("?excisecd?", StructAss.dr("EXCISECD").ToString)
                sHTML = sHTML.Replace("?impexpdet?", StructAss.dr("IMPEXPDET").ToString)
                ' ?isordapl? gets NOORDINORG only when ISORDAPL is "Y" and is empty otherwise.
                ' Because IIf evaluates both branches, NOORDINORG is read even when it is not
                ' used.
                sHTML = sHTML.Replace("?isordapl?", IIf(StructAss.dr("ISORDAPL").ToString = "Y", StructAss.dr("NOORDINORG").ToString, ""))
                sHTML = sHTML.Replace("?isrespnd?", StructAss.dr("ISRESPND").ToString)
                sHTML = sHTML.Replace("?respdet?", StructAss.dr("RESPDET").ToString)
            End If
            DisposeCmd(StructAss.cmd, StructAss.dr, Nothing)
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical)
            DisposeCmd(StructAss.cmd, StructAss.dr, Nothing)
        End Try
        ' The "st5" prefix is applied even when the Catch ran.
        PrntFlName = "st5" & Trim(AssId.ToString)
        Return sHTML
    End Function
    ''' <summary>
    ''' Fills FORMST6.HTM from FORMST. The template read, the assessee replacements and
    ''' ExecuteReader all run before the Try, so only failures after the reader opens reach the
    ''' Finally. No Catch is present, so every error propagates to the caller.
    ''' </summary>
    Public Function Spec_ST6Print() As String
        Dim sHTML As String = My.Computer.FileSystem.ReadAllText(BLANKRETPATH & "\FORMST6.HTM")
        sHTML = sHTML.Replace("?nm?", AssName)
        sHTML = sHTML.Replace("?addr?", GetFullAddr(PremAdd1, PremAdd2, PremArea, "", PremCity, PremPin, PremAdd5, 1, True))
        sHTML = sHTML.Replace("?pan?", AssPAN)
        sHTML = sHTML.Replace("?email?", AssEmail)
        sHTML = sHTML.Replace("?stcno?", STAXRegNo)
        sHTML = sHTML.Replace("?prmcd?", PremCode)
        sHTML = sHTML.Replace("?phno?", RPhone)
        ' This uses the same "0"-means-no-fax rule as Spec_ST5Print.
        sHTML = sHTML.Replace("?faxno?", IIf(FaxNo = "0", "", FaxNo))
        sHTML = sHTML.Replace("?date?", Now.Date.ToLongDateString)
        sHTML = sHTML.Replace("?yr?", Now.Year)
        StructAss.cmd = New OleDb.OleDbCommand("SELECT * FROM FORMST WHERE TABID = ?", StructAss.con)
        StructAss.cmd.Parameters.AddWithValue("@TABID", FrmASTR1.DGrdLst.CurrentRow.Cells("TABID").Value)
        StructAss.dr = StructAss.cmd.ExecuteReader
        Try
        StructAss.dr.Read()
        If StructAss.dr.HasRows = True Then
            ' The objection number and year are filled only in this form.
            sHTML = sHTML.Replace("?objno?", StructAss.dr("OBJCTNO").ToString)
            sHTML = sHTML.Replace("?objyr?", StructAss.dr("OBJCTYR").ToString)
            sHTML = sHTML.Replace("?aplno?", StructAss.dr("APLNO").ToString)
            sHTML = sHTML.Replace("?aplyr?", StructAss.dr("APLYR").ToString)
            sHTML = sHTML.Replace("?desgadr?", StructAss.dr("DESGADR").ToString)
            sHTML = sHTML.Replace("?nodtord?", StructAss.dr("NODTORD").ToString)
            sHTML = sHTML.Replace("?state?", StructAss.dr("COMMSTATE").ToString)
            sHTML = sHTML.Replace("?desgadraut?", StructAss.dr("DESGADRAUT").ToString)
            ' As in the ST4 and ST5 forms, DTCOMM is converted with ToString before it is
            ' formatted.
            sHTML = sHTML.Replace("?dtcomm?", SetDateInShowFormat(StructAss.dr("DTCOMM").ToString))
            sHTML = sHTML.Replace("?adrapl?", StructAss.dr("NTCADDR").ToString)
            sHTML = sHTML.Replace("?adrrsp?", StructAss.dr("RSPADDR").ToString)

            sHTML = sHTML.Replace("?frdisp?", StructAss.dr("DISPFROM").ToString)
            sHTML = sHTML.Replace("?todisp?", StructAss.dr("DISPTO").ToString)
            sHTML = sHTML.Replace("?stxamt?", StructAss.dr("STAXAMT").ToString)
            sHTML = sHTML.Replace("?rfndamt?", StructAss.dr("RFNDAMT").ToString)
            sHTML = sHTML.Replace("?intamt?", StructAss.dr("INTRAMT").ToString)
            sHTML = sHTML.Replace("?pnltamt?", StructAss.dr("PNLTAMT").ToString)
            sHTML = sHTML.Replace("?txblamt?", StructAss.dr("TXABLEAMT").ToString)
            sHTML = sHTML.Replace("?isdecord?", StructAss.dr("ISDECORD").ToString)
            sHTML = sHTML.Replace("?isstdep?", StructAss.dr("ISSTXDEP").ToString)
            sHTML = sHTML.Replace("?ishrdprs?", StructAss.dr("ISHRDPRS").ToString)
            sHTML = sHTML.Replace("?relfamt?", StructAss.dr("RELFCAMT").ToString)
            sHTML = sHTML.Replace("?grndapl?", StructAss.dr("GRNDAPL").ToString)
            sHTML = sHTML.Replace("?place?", StructAss.dr("PLACE").ToString)
            sHTML = sHTML.Replace("?applant?", StructAss.dr("APPLANT").ToString)
            sHTML = sHTML.Replace("?rspdant?", StructAss.dr("RESPND").ToString)
            sHTML = sHTML.Replace("?morecomnm?", StructAss.dr("MORECOMNM").ToString)
            sHTML = sHTML.Replace("?negsrvnm?", StructAss.dr("NEGSRVNM").ToString)
            ' ISSTAXDEP decides which set of placeholders receives the STAXDEP, INTRDEP, PENLTYDEP
            ' and ISDISPN columns. "Y" sends them to the deposit tags and fills the ?c...? tags
            ' with HtmlSpace(0). Any other value, including "", sends them to the ?c...? tags and
            ' fills the deposit tags with HtmlSpace(0). Both branches replace all nine tags, so
            ' none is left as literal text.
            If StructAss.dr("ISSTAXDEP").ToString = "Y" Then
                sHTML = sHTML.Replace("?staxdep?", StructAss.dr("STAXDEP").ToString)
                sHTML = sHTML.Replace("?intrdep?", StructAss.dr("INTRDEP").ToString)
                sHTML = sHTML.Replace("?pnltdep?", StructAss.dr("PENLTYDEP").ToString)
                sHTML = sHTML.Replace("?cstaxdem?", HtmlSpace(0))
                sHTML = sHTML.Replace("?cintrdem?", HtmlSpace(0))
                sHTML = sHTML.Replace("?crfnddem?", HtmlSpace(0))
                sHTML = sHTML.Replace("?cpnltamt?", HtmlSpace(0))
                sHTML = sHTML.Replace("?isdispn?", StructAss.dr("ISDISPN").ToString)
                ' In the "Y" branch ?isexcspnlt? is filled with HtmlSpace(0), while the other
                ' branch inserts ISEXCSPNLT.
                sHTML = sHTML.Replace("?isexcspnlt?", HtmlSpace(0))
            Else
                sHTML = sHTML.Replace("?staxdep?", HtmlSpace(0))
                sHTML = sHTML.Replace("?intrdep?", HtmlSpace(0))
                sHTML = sHTML.Replace("?pnltdep?", HtmlSpace(0))
                ' The same deposit columns are reused here under the ?c...? tags: STAXDEP fills
                ' ?cstaxdem? and INTRDEP fills ?cintrdem?.
                sHTML = sHTML.Replace("?cstaxdem?", StructAss.dr("STAXDEP").ToString)
                sHTML = sHTML.Replace("?cintrdem?", StructAss.dr("INTRDEP").ToString)
                sHTML = sHTML.Replace("?crfnddem?", StructAss.dr("PENLTYDEP").ToString)
                ' ?cpnltamt? takes the ISDISPN column in this branch, and ?isdispn? itself is
                ' filled with HtmlSpace(0) just below.
                sHTML = sHTML.Replace("?cpnltamt?", StructAss.dr("ISDISPN").ToString)
                sHTML = sHTML.Replace("?isdispn?", HtmlSpace(0))
                sHTML = sHTML.Replace("?isexcspnlt?", StructAss.dr("ISEXCSPNLT").ToString)
            End If
            ' From here on, placeholders are filled whatever the value of ISSTAXDEP.
            sHTML = sHTML.Replace("?iscdutypnlt?", StructAss.dr("ISCDUTYPNLT").ToString)
            sHTML = sHTML.Replace("?prior1?", StructAss.dr("PRIOR1").ToString)
            sHTML = sHTML.Replace("?prior2?", StructAss.dr("PRIOR2").ToString)
            sHTML = sHTML.Replace("?excisecd?", StructAss.dr("EXCISECD").ToString)
            sHTML = sHTML.Replace("?impexpdet?", StructAss.dr("IMPEXPDET").ToString)
            ' This uses the same ISORDAPL/NOORDINORG rule as Spec_ST5Print, so both columns are
            ' read whichever way the test goes.
            sHTML = sHTML.Replace("?isordapl?", IIf(StructAss.dr("ISORDAPL").ToString = "Y", StructAss.dr("NOORDINORG").ToString, ""))
            sHTML = sHTML.Replace("?isrespnd?", StructAss.dr("ISRESPND").ToString)
            sHTML = sHTML.Replace("?respdet?", StructAss.dr("RESPDET").ToString)
        End If
        Finally
        ' This runs even if a field read above threw, so the reader and command are
        ' always closed.
        DisposeCmd(StructAss.cmd, StructAss.dr, Nothing)
        End Try
        ' This is reached only when no exception escaped the Try, so PrntFlName keeps its earlier
        ' value after a failure.
        PrntFlName = "st6" & Trim(AssId.ToString)
        Return sHTML
    End Function

End Module
