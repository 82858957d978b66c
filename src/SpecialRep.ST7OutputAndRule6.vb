' Builds printable HTML by loading a template from BLANKRETPATH and replacing its ?name?
' placeholders with values. Spec_ST7Print fills one form from module-level assessee fields and
' from the FORMST row whose TABID matches the grid's current row. The other three functions take
' an ArrayList whose item 0 is the period text and whose later items are arrays of column values.
' They split the template at <rowstart>/<rowend> with GetHtmTableInfo, repeat the row part once
' per item, fill it through ReplaceVar, and rejoin the pieces. Errors in those three are caught
' and discarded, so the result can be empty or partly filled.
Imports System.Data.OleDb
Imports myNTOOL.imsTools

Partial Module SpecialRep
    ''' <summary>
    ''' Header placeholders come from module variables; the rest come from one FORMST record. As a
    ''' side effect, PrntFlName is set for the caller's print step.
    ''' </summary>
    Public Function Spec_ST7Print() As String
        Dim sHtm As String = My.Computer.FileSystem.ReadAllText(BLANKRETPATH & "\FORMST7.HTM")
        sHtm = sHtm.Replace("?nm?", AssName)
        sHtm = sHtm.Replace("?addr?", GetFullAddr(PremAdd1, PremAdd2, PremArea, "", PremCity, PremPin, PremAdd5, 1, True))
        sHtm = sHtm.Replace("?pan?", AssPAN)
        sHtm = sHtm.Replace("?email?", AssEmail)
        sHtm = sHtm.Replace("?stcno?", STAXRegNo)
        sHtm = sHtm.Replace("?prmcd?", PremCode)
        sHtm = sHtm.Replace("?phno?", RPhone)
        ' A stored fax number of "0" is printed as blank.
        sHtm = sHtm.Replace("?faxno?", IIf(FaxNo = "0", "", FaxNo))
        sHtm = sHtm.Replace("?date?", Now.Date.ToLongDateString())
        sHtm = sHtm.Replace("?yr?", Now.Year)
        StructAss.cmd = New OleDbCommand("SELECT * FROM FORMST WHERE TABID = ?", StructAss.con)
        ' OleDb binds parameters by position to the ? marker, so the "@TABID" name is not used for
        ' matching. FrmASTR1.DGrdLst must have a current row before this is called.
        StructAss.cmd.Parameters.AddWithValue("@TABID", FrmASTR1.DGrdLst.CurrentRow.Cells("TABID").Value)
        StructAss.dr = StructAss.cmd.ExecuteReader()
        Try
        ' When no FORMST row matches, the block below is skipped, and placeholders such as ?aplno?
        ' stay as literal text in the output.
        StructAss.dr.Read()
        If StructAss.dr.HasRows Then
            sHtm = sHtm.Replace("?aplno?", StructAss.dr("APLNO").ToString())
            sHtm = sHtm.Replace("?aplyr?", StructAss.dr("APLYR").ToString())
            sHtm = sHtm.Replace("?desgadr?", StructAss.dr("DESGADR").ToString())
            sHtm = sHtm.Replace("?nodtord?", StructAss.dr("NODTORD").ToString())
            sHtm = sHtm.Replace("?state?", StructAss.dr("COMMSTATE").ToString())
            sHtm = sHtm.Replace("?desgadraut?", StructAss.dr("DESGADRAUT").ToString())
            sHtm = sHtm.Replace("?dtcomm?", SetDateInShowFormat(StructAss.dr("DTCOMM").ToString()))
            sHtm = sHtm.Replace("?adrapl?", StructAss.dr("NTCADDR").ToString())
            sHtm = sHtm.Replace("?adrrsp?", StructAss.dr("RSPADDR").ToString())
            sHtm = sHtm.Replace("?frdisp?", StructAss.dr("DISPFROM").ToString())
            sHtm = sHtm.Replace("?todisp?", StructAss.dr("DISPTO").ToString())
            sHtm = sHtm.Replace("?stxamt?", StructAss.dr("STAXAMT").ToString())
            sHtm = sHtm.Replace("?rfndamt?", StructAss.dr("RFNDAMT").ToString())
            sHtm = sHtm.Replace("?intamt?", StructAss.dr("INTRAMT").ToString())
            sHtm = sHtm.Replace("?pnltamt?", StructAss.dr("PNLTAMT").ToString())
            sHtm = sHtm.Replace("?txblamt?", StructAss.dr("TXABLEAMT").ToString())
            sHtm = sHtm.Replace("?isdecord?", StructAss.dr("ISDECORD").ToString())
            sHtm = sHtm.Replace("?isstdep?", StructAss.dr("ISSTXDEP").ToString())
            sHtm = sHtm.Replace("?ishrdprs?", StructAss.dr("ISHRDPRS").ToString())
            sHtm = sHtm.Replace("?relfamt?", StructAss.dr("RELFCAMT").ToString())
            sHtm = sHtm.Replace("?grndapl?", StructAss.dr("GRNDAPL").ToString())
            sHtm = sHtm.Replace("?place?", StructAss.dr("PLACE").ToString())
            sHtm = sHtm.Replace("?applant?", StructAss.dr("APPLANT").ToString())
            sHtm = sHtm.Replace("?rspdant?", StructAss.dr("RESPND").ToString())
            sHtm = sHtm.Replace("?morecomnm?", StructAss.dr("MORECOMNM").ToString())
            sHtm = sHtm.Replace("?negsrvnm?", StructAss.dr("NEGSRVNM").ToString())
            sHtm = sHtm.Replace("?isstaxdep?", StructAss.dr("ISSTAXDEP").ToString())
            sHtm = sHtm.Replace("?staxdep?", StructAss.dr("STAXDEP").ToString())
            sHtm = sHtm.Replace("?intrdep?", StructAss.dr("INTRDEP").ToString())
            sHtm = sHtm.Replace("?pnltdep?", StructAss.dr("PENLTYDEP").ToString())
            sHtm = sHtm.Replace("?isdispn?", StructAss.dr("ISDISPN").ToString())
            sHtm = sHtm.Replace("?isexcspnlt?", StructAss.dr("ISEXCSPNLT").ToString())
            sHtm = sHtm.Replace("?iscdutypnlt?", StructAss.dr("ISCDUTYPNLT").ToString())
            sHtm = sHtm.Replace("?prior1?", StructAss.dr("PRIOR1").ToString())
            sHtm = sHtm.Replace("?prior2?", StructAss.dr("PRIOR2").ToString())
            sHtm = sHtm.Replace("?excisecd?", StructAss.dr("EXCISECD").ToString())
            sHtm = sHtm.Replace("?impexpdet?", StructAss.dr("IMPEXPDET").ToString())
            ' ?isordapl? shows NOORDINORG only when ISORDAPL is exactly "Y", and is blank
            ' otherwise. IIf evaluates both branches, so NOORDINORG is read in either case.
            sHtm = sHtm.Replace("?isordapl?", IIf(StructAss.dr("ISORDAPL").ToString() = "Y", StructAss.dr("NOORDINORG").ToString(), ""))
            sHtm = sHtm.Replace("?isrespnd?", StructAss.dr("ISRESPND").ToString())
            sHtm = sHtm.Replace("?respdet?", StructAss.dr("RESPDET").ToString())
        End If
        Finally
        ' This runs in Finally so the command and reader are released even if a column lookup
        ' above throws.
        DisposeCmd(StructAss.cmd, StructAss.dr, Nothing)
        End Try
        ' For example, an AssId of 25 gives the file name "st725".
        PrntFlName = "st7" & Trim(AssId.ToString())
        Return sHtm
    End Function

    Public Function Spec_OutputDet(ByVal PrntArr As ArrayList) As String
        Dim sHtm As String = ""
        Try
            If PrntArr.Count > 0 Then
                sHtm = My.Computer.FileSystem.ReadAllText(BLANKRETPATH & "\OUTPUTDET.htmL")
                sHtm = sHtm.Replace("?prdfrmto?", PrntArr.Item(0))
                ' Only three indexes of the result are used: 1 is the row template, 2 is the text
                ' before the rows and 3 is the text after them.
                Dim arrTemp As Object = GetHtmTableInfo("<rowstart>", "<rowend>", sHtm)
                Dim tmpStr As String = ""
                Dim varStr() As String = {"?srno?", "?docdateno?", "?prvdet?", "?servdesc?", "?tamt?", "?exp?", "?exm?", "?adv?", "?othr?", "?taxable?", "?stax?", "?edshe?", "?tottx?", "?adv1?"}
                Dim varVal() As String
                For I As Integer = 1 To PrntArr.Count - 1
                    Try
                        ' The row template is appended before the IsArray check. A non-array item,
                        ' or one too short to build varVal, therefore leaves a row whose
                        ' placeholders are unreplaced.
                        tmpStr = tmpStr + arrTemp(1)
                        If IsArray(PrntArr(I)) = True Then
                            ' An item with fewer than 14 elements throws here. The inner Catch
                            ' discards the error, and the loop moves on to the next item.
                            varVal = New String() {PrntArr(I)(0), PrntArr(I)(1), PrntArr(I)(2), PrntArr(I)(3), PrntArr(I)(4), PrntArr(I)(5), PrntArr(I)(6), PrntArr(I)(7), PrntArr(I)(8), PrntArr(I)(9), PrntArr(I)(10), PrntArr(I)(11), PrntArr(I)(12), PrntArr(I)(13)}
                            ' ReplaceVar receives the whole accumulated row text. Its last
                            ' argument is True only for the final item: with Count 4, items 1 and
                            ' 2 pass False and item 3 passes True.
                            ReplaceVar(tmpStr, varStr, varVal, IIf(I = PrntArr.Count - 1, True, False))
                        End If
                    Catch
                    End Try
                Next
                ' The rows are rebuilt between the leading and trailing template text, which
                ' discards the original single row section.
                sHtm = arrTemp(2) & tmpStr & arrTemp(3)
            End If
        Catch
        End Try
        Return sHtm
    End Function

    ''' <summary>
    ''' Same scheme as Spec_OutputDet, but each item needs 13 values. The values at positions 7 to 9
    ''' are paired with the literal placeholder "??".
    ''' </summary>
    Public Function Spec_ReverseCharge(ByVal PrntArr As ArrayList) As String
        Dim sHtm As String = ""
        Try
            If PrntArr.Count > 0 Then
                sHtm = My.Computer.FileSystem.ReadAllText(BLANKRETPATH & "\REVCHARGE.htmL")
                sHtm = sHtm.Replace("?prdfrmto?", PrntArr.Item(0))
                Dim arrTemp As Object = GetHtmTableInfo("<rowstart>", "<rowend>", sHtm)
                Dim tmpStr As String = ""
                Dim varStr() As String = {"?srno?", "?docdateno?", "?prvdet?", "?servdesc?", "?tamt?", "?exp?", "??", "??", "??", "?taxable?", "?stax?", "?edshe?", "?tottx?"}
                Dim varVal() As String
                For I As Integer = 1 To PrntArr.Count - 1
                    Try
                        tmpStr = tmpStr + arrTemp(1)
                        If IsArray(PrntArr(I)) = True Then
                            ' For the final item only, the ?exp? value is replaced by an empty
                            ' string instead of element 5.
                            varVal = New String() {PrntArr(I)(0), PrntArr(I)(1), PrntArr(I)(2), PrntArr(I)(3), PrntArr(I)(4), IIf(I = PrntArr.Count - 1, "", PrntArr(I)(5)), PrntArr(I)(6), PrntArr(I)(7), PrntArr(I)(8), PrntArr(I)(9), PrntArr(I)(10), PrntArr(I)(11), PrntArr(I)(12)}
                            ReplaceVar(tmpStr, varStr, varVal, IIf(I = PrntArr.Count - 1, True, False))
                        End If
                    Catch
                    End Try
                Next
                sHtm = arrTemp(2) & tmpStr & arrTemp(3)
            End If
        Catch
        End Try
        Return sHtm
    End Function

    ''' <summary>
    ''' Same row scheme with 8 values per item. ENTFLG also chooses the rule label that is printed
    ''' in the template.
    ''' </summary>
    Private Function Spec_Rule6(ByVal PrntArr As ArrayList, ByVal ENTFLG As Int32) As String
        Dim sHtm As String = ""
        Try
            If PrntArr.Count > 0 Then
                sHtm = My.Computer.FileSystem.ReadAllText(BLANKRETPATH & "\RULE6.Html")
                sHtm = sHtm.Replace("?prdfrmto?", PrntArr.Item(0))
                Try
                    ' ENTFLG equal to FrmRule6Chl.RULE63 gives "6 (3)", equal to RULE64A gives "6
                    ' (4A)", and any other value gives "6 (4C)".
                    sHtm = sHtm.Replace("?rty?", IIf(ENTFLG = FrmRule6Chl.RULE63, "6 (3)", IIf(ENTFLG = FrmRule6Chl.RULE64A, "6 (4A)", "6 (4C)")))
                    Dim arrTemp As Object = GetHtmTableInfo("<rowstart>", "<rowend>", sHtm)
                    Dim tmpStr As String = ""
                    Dim varStr() As String = {"?srno?", "?docdateno?", "?prvdet?", "?servdesc?", "?servval?", "?stax?", "?edshe?", "?totcr?"}
                    Dim varVal() As String
                    For I As Integer = 1 To PrntArr.Count - 1
                        Try
                            tmpStr = tmpStr + arrTemp(1)
                            If IsArray(PrntArr(I)) = True Then
                                varVal = New String() {PrntArr(I)(0), PrntArr(I)(1), PrntArr(I)(2), PrntArr(I)(3), PrntArr(I)(4), PrntArr(I)(5), PrntArr(I)(6), PrntArr(I)(7)}
                                ' As in the other list functions, True marks the last item of
                                ' PrntArr.
                                ReplaceVar(tmpStr, varStr, varVal, IIf(I = PrntArr.Count - 1, True, False))
                            End If
                        Catch
                        End Try
                    Next
                    sHtm = arrTemp(2) & tmpStr & arrTemp(3)
                Catch
                End Try
            End If
        Catch
        End Try
        ' If the inner Try fails after ?prdfrmto? is set, the template is returned with only that
        ' placeholder and possibly ?rty? filled.
        Return sHtm
    End Function
End Module
