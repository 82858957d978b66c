Imports System.Math
Imports Microsoft.Office.Interop

Public Class FrmSTReturn
    Dim XlDB As Tool.myDatabase = Nothing
    ''' <summary>
    ''' Class-level counter used as the loop index by GenerateEFile, ValidateReturn, BtnGenXlm_Click
    ''' and BtnSetXmlPath_Click, so none of these loops may call another of these methods while it
    ''' runs.
    ''' </summary>
    Dim I As Integer = 0
    Dim workbooks As Excel.Workbooks = Nothing
    Dim workbook As Excel.Workbook = Nothing
    Dim WSReturn As Excel._Worksheet = Nothing
    Dim WSPayQuote As Excel._Worksheet = Nothing
    Dim WSAdvPayService As Excel._Worksheet = Nothing
    Dim WSPidService As Excel._Worksheet = Nothing
    Dim WSChallanService As Excel._Worksheet = Nothing
    Dim WSCENVAT As Excel._Worksheet = Nothing
    Dim WSDistributor As Excel._Worksheet = Nothing
    ''' <summary>
    ''' Excel instance created once in Load; every method that opens, validates or closes a workbook
    ''' goes through this same reference.
    ''' </summary>
    Dim xApp As Excel.Application
    Dim AllLines As String() = Nothing
    Dim ST3PaperFlName As String = ""
    ''' <summary>
    ''' Output workbook path built in Load from the registration number, AssId and SetupArr(3);
    ''' GenerateEFile writes it, and ValidateReturn and BtnGenXlm_Click reopen it.
    ''' </summary>
    Dim XLSReturnPath As String = ""

    ''' <summary>
    ''' Upper bound of the payable-sheet loop in ValidateReturn; with value 1 only the sheet with
    ''' suffix "(1)" is validated.
    ''' </summary>
    Dim TotServices As Integer = 1
    ''' <summary>
    ''' Return header strings indexed by the eFileModule.RET_* constants, filled by FillST3Array
    ''' before any sheet is written.
    ''' </summary>
    Dim ReturnArr As String()
    ''' <summary>
    ''' Passed as is to eFileModule.SetReturnDet together with ReturnArr.
    ''' </summary>
    Dim ServiceArr As Object
    Dim P4AdvChlArr As Object
    ''' <summary>
    ''' Given to both SetPaidService and SetChallanService in GenerateEFile.
    ''' </summary>
    Dim P4APaidArr As Object

    Dim P4AIIChalArr As Object
    Dim P4BSrcDocArr As Object
    Dim SrcDocArr As Object
    Dim CENVATArr As Object
    Dim DistrArr As Object
    ''' <summary>
    ''' Set on first activation so that GenerateEFile runs only once, even though Activated fires
    ''' every time the form regains focus.
    ''' </summary>
    Dim MakeEFlg As Boolean = False

    Public Function getReturnArr() As String()
        ' Nine slots, indices 0 to 8; every RET_* constant used below must fall in that range. All
        ' slots start as "" so that a failure part way through still returns strings rather than
        ' Nothing.
        Dim plArr(8) As String
        plArr(0) = ""
        plArr(1) = ""
        plArr(2) = ""
        plArr(3) = ""
        plArr(4) = ""
        plArr(5) = ""
        plArr(6) = ""
        plArr(7) = ""
        plArr(8) = ""
        Try
            ' Falls back to STAXNO when STAXRegNo is blank or only spaces.
            plArr(eFileModule.RET_STCNUMBER) = IIf(STAXRegNo.ToString.Trim <> "", STAXRegNo, STAXNO)
            plArr(eFileModule.RET_ASSESSEENAME) = AssName
            ' Concatenation binds more loosely than +, so FinYear + 1 is added first; FinYear 2015
            ' gives "2015-2016".
            plArr(eFileModule.RET_FINYEAR) = FinYear & "-" & FinYear + 1
            ' In this year the period index SetupArr(3) selects one of three periods, 1, 2 or 3;
            ' any other value leaves the period slot "".
            If FinYear = 2012 Then
                Dim retNumHalf = SetupArr(3)
                If retNumHalf = 1 Then
                    plArr(eFileModule.RET_RETPERIOD) = "April-June"
                ElseIf retNumHalf = 2 Then
                    plArr(eFileModule.RET_RETPERIOD) = "July-September"
                ElseIf retNumHalf = 3 Then
                    plArr(eFileModule.RET_RETPERIOD) = "October-March"
                End If
            Else
                ' Outside that year there are two halves; any value other than 1 is treated as the
                ' second half.
                If SetupArr(3) = 1 Then
                    plArr(eFileModule.RET_RETPERIOD) = "April-September"
                Else
                    plArr(eFileModule.RET_RETPERIOD) = "October-March"
                End If
            End If
            plArr(eFileModule.RET_SINGLERET) = "Yes"
            plArr(eFileModule.RET_LARGETAXPAYER) = IIf(LastTaxPayer, "Yes", "No")
            plArr(eFileModule.RET_CITYNAME) = LTUName
            plArr(eFileModule.RET_PREMISECODE) = PremCode

            ' Newer constitution wording applies from the second period of 2012 onward; FinYear
            ' 2012 with SetupArr(3) = 1 falls to the older list, where individuals and HUFs both
            ' become "Proprietorship".
            If (FinYear = 2012 And SetupArr(3) >= 2) Or (FinYear > 2012) Then

                Select Case AssStatus
                    Case INDIVIDUAL
                        If FinYear >= 2016 Then
                            plArr(eFileModule.RET_CONSTIASS) = "Proprietorship/Individual/One Person Company"
                        Else
                            plArr(eFileModule.RET_CONSTIASS) = "Proprietorship/Individual"
                        End If
                    Case HUF_NORMAL, HUF_SPECIFIED
                        plArr(eFileModule.RET_CONSTIASS) = "Hindu Undivided Family"
                        ' An HUF whose SASS row has HUFIND above zero is reported with the
                        ' individual wording; otherwise it stays "Hindu Undivided Family".
                        Dim l_is_huf_individual As Boolean = IIf(GetValue(StructM.con, "SELECT HUFIND FROM SASS WHERE TABID = " & AssId, False) > 0, True, False)
                        If l_is_huf_individual Then
                            If FinYear >= 2016 Then
                                plArr(eFileModule.RET_CONSTIASS) = "Proprietorship/Individual/One Person Company"
                            Else
                                plArr(eFileModule.RET_CONSTIASS) = "Proprietorship/Individual"
                            End If
                        Else
                            plArr(eFileModule.RET_CONSTIASS) = "Hindu Undivided Family"
                        End If
                    Case FIRM_NONPROFESSION, FIRM_PROFESSION, FIRM_UNREGISTERED
                        ' For any of the three firm statuses, IsLLP alone decides between the
                        ' partnership wording and "A Firm".
                        If IsLLP Then
                            If FinYear >= 2016 Then
                                plArr(eFileModule.RET_CONSTIASS) = "Partnership/Limited Liability Partnership"
                            Else
                                plArr(eFileModule.RET_CONSTIASS) = "Limited Liability Partnership"
                            End If
                        Else
                            plArr(eFileModule.RET_CONSTIASS) = "A Firm"
                        End If
                    Case COMPANY_DOMESTIC
                        ' CompType 2 gives the public company text; any other value gives the
                        ' private one.
                        If CompType = 2 Then
                            plArr(eFileModule.RET_CONSTIASS) = "Registered Public Limited Company"
                        Else
                            plArr(eFileModule.RET_CONSTIASS) = "Registered Private Limited Company"
                        End If
                    Case TRUST
                        plArr(eFileModule.RET_CONSTIASS) = "Registered Trust"
                    Case CO_OPERATIVE
                        plArr(eFileModule.RET_CONSTIASS) = "Society/Co-operative Society"
                    Case AOP
                        plArr(eFileModule.RET_CONSTIASS) = "An Association of Persons or Body of Individuals, whether incorporated or not"
                    Case L_AUTHORITY
                        plArr(eFileModule.RET_CONSTIASS) = "A Local Authority"
                    ' A status not listed in this newer list leaves the slot ""; the older list
                    ' below maps such statuses to "Others".
                    Case AJP
                        plArr(eFileModule.RET_CONSTIASS) = "Every Artificial Juridical Person, not falling within any of the preceding sub-clauses"
                End Select
            Else
                Select Case AssStatus
                    Case INDIVIDUAL, HUF_NORMAL, HUF_SPECIFIED
                        plArr(eFileModule.RET_CONSTIASS) = "Proprietorship"
                    Case FIRM_NONPROFESSION, FIRM_PROFESSION, FIRM_UNREGISTERED
                        plArr(eFileModule.RET_CONSTIASS) = "Partnership"
                    Case COMPANY_DOMESTIC
                        If CompType = 2 Then
                            plArr(eFileModule.RET_CONSTIASS) = "Registered Public Limited Company"
                        Else
                            plArr(eFileModule.RET_CONSTIASS) = "Registered Private Limited Company"
                        End If
                    Case TRUST
                        plArr(eFileModule.RET_CONSTIASS) = "Registered Trust"
                    Case CO_OPERATIVE
                        plArr(eFileModule.RET_CONSTIASS) = "Society/Cooperative Society"
                    Case Else
                        plArr(eFileModule.RET_CONSTIASS) = "Others"
                End Select
            End If
        Catch
        End Try
        ' If any step above threw, the slots filled so far are kept and the rest stay ""; the
        ' caller gets no error signal.
        Return plArr
    End Function

    ''' <summary>
    ''' Closes the first open workbook without saving and quits Excel. It returns False when either
    ''' call throws and True otherwise; callers ignore the result but call it before each reopen so
    ''' that Workbooks(1) is the workbook they add next.
    ''' </summary>
    Private Function CloseWorkbook()
        Try
            If xApp.Workbooks.Count > 0 Then
                xApp.Workbooks(1).Close(False)
            End If
            xApp.Quit()
        Catch
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Maps a sheet index 1 to 7 to a sheet name and its validation macro name. It hands both back
    ''' through the ByRef parameters and also returns the sheet object. The newer layout chooses by
    ''' IseFileQrtrly, and the older one by whether xAssStatus is an individual, HUF or firm status.
    ''' An index outside 1 to 7 leaves xSheetName as passed in, so the lookup fails, a message box
    ''' shows, and Nothing is returned.
    ''' </summary>
    Private Function GetWorkSheet(ByVal xWorkBook As Excel.Workbook, ByVal xSheetIndex As Integer, Optional ByVal xServIdx As Integer = 0, Optional ByVal xAssStatus As String = "", Optional ByRef xSheetName As String = "", Optional ByRef xMacroName As String = "") As Excel.Worksheet
        Dim ResultWS As Excel.Worksheet = Nothing
        Try
            If FinYear >= 2013 Or (FinYear = 2012 And SetupArr(3) >= 2) Then
                Select Case xSheetIndex
                    Case 1
                        xSheetName = "Return"
                        xMacroName = "validateScreenOne"
                    Case 2
                        If IseFileQrtrly Then
                            xSheetName = "Payable-Quart-Service"
                        Else
                            xSheetName = "Payable-Service"
                        End If
                        ' One payable sheet exists per service; xServIdx 2 gives "Payable-Service
                        ' (2)", and 0 gives the bare name.
                        xSheetName += IIf(xServIdx > 0, " (" & xServIdx & ")", "")
                        xMacroName = "validatePayable"
                    Case 3
                        If IseFileQrtrly Then
                            xSheetName = "Advance-Payment-Quarterly"
                            xMacroName = "validateAdvancePaymentSheetQ"
                        Else
                            xSheetName = "Advance-Payment"
                            xMacroName = "validateAdvancePaymentSheet"
                        End If
                    Case 4
                        If IseFileQrtrly Then
                            xSheetName = "Paid-Quarterly-Service"
                            xMacroName = "validatePayable"
                        Else
                            xSheetName = "Paid-Service"
                            xMacroName = "ValidatePdPblMonthly"
                        End If
                    Case 5
                        ' Within the newer layout, quarterly filers get the quarterly challan
                        ' sheet from 2013 on or in the third period of 2012; a quarterly filer in
                        ' the second period of 2012 gets "Challan-Service".
                        If IseFileQrtrly And ((FinYear >= 2013) Or (FinYear = 2012 And SetupArr(3) = 3)) Then
                            xSheetName = "Challan-Quarterly-Service"
                            xMacroName = "ValidateChallanScreen"
                        Else
                            xSheetName = "Challan-Service"
                            xMacroName = "ValidateChallanScreen"
                        End If
                    Case 6
                        If IseFileQrtrly Then
                            xSheetName = "CENVAT-Quarterly"
                            xMacroName = "ValidateCENVATQuarterly"
                        Else
                            xSheetName = "CENVAT"
                            xMacroName = "validateCENVATMonthly"
                        End If
                    Case 7
                        If IseFileQrtrly Then
                            xSheetName = "Distributor-Quarterly"
                            xMacroName = "vldteDstrbtrQuarterly"
                        Else
                            xSheetName = "Distributor"
                            xMacroName = "validateDistributorMonthly"
                        End If
                End Select
            Else
                Select Case xSheetIndex
                    Case 1
                        xSheetName = "Return"
                        xMacroName = "validateScreenOne"
                    Case 2
                        ' xAssStatus defaults to "", so a caller that omits it gets the
                        ' non-quarterly names here; for indices 2, 3, 4, 6 and 7 the callers pass
                        ' AssStatus.
                        If xAssStatus = INDIVIDUAL Or xAssStatus = HUF_NORMAL Or xAssStatus = HUF_SPECIFIED Or xAssStatus = FIRM_NONPROFESSION Or xAssStatus = FIRM_PROFESSION Or xAssStatus = FIRM_UNREGISTERED Then
                            xSheetName = "Payable-Quart-Service"
                        Else
                            xSheetName = "Payable-Service"
                        End If
                        xSheetName += IIf(xServIdx > 0, " (" & xServIdx & ")", "")
                        xMacroName = "validatePayable"
                    Case 3
                        If xAssStatus = INDIVIDUAL Or xAssStatus = HUF_NORMAL Or xAssStatus = HUF_SPECIFIED Or xAssStatus = FIRM_NONPROFESSION Or xAssStatus = FIRM_PROFESSION Or xAssStatus = FIRM_UNREGISTERED Then
                            xSheetName = "Advance-Payment-Quarterly"
                            xMacroName = "validateAdvancePaymentSheetQ"
                        Else
                            xSheetName = "Advance-Payment"
                            xMacroName = "validateAdvancePaymentSheet"
                        End If
                    Case 4
                        If xAssStatus = INDIVIDUAL Or xAssStatus = HUF_NORMAL Or xAssStatus = HUF_SPECIFIED Or xAssStatus = FIRM_NONPROFESSION Or xAssStatus = FIRM_PROFESSION Or xAssStatus = FIRM_UNREGISTERED Then
                            xSheetName = "Paid-Quarterly-Service"
                            xMacroName = "validatePayable"
                        Else
                            xSheetName = "Paid-Service"
                            xMacroName = "ValidatePdPblMonthly"
                        End If
                    Case 5
                        ' In the older layout every status shares one challan sheet, which is why
                        ' callers pass no status for index 5.
                        xSheetName = "Challan-Service"
                        xMacroName = "ValidateChallanScreen"
                    Case 6
                        If xAssStatus = INDIVIDUAL Or xAssStatus = HUF_NORMAL Or xAssStatus = HUF_SPECIFIED Or xAssStatus = FIRM_NONPROFESSION Or xAssStatus = FIRM_PROFESSION Or xAssStatus = FIRM_UNREGISTERED Then
                            xSheetName = "CENVAT-Quarterly"
                            xMacroName = "ValidateCENVATQuarterly"
                        Else
                            xSheetName = "CENVAT"
                            xMacroName = "validateCENVATMonthly"
                        End If
                    Case 7
                        If xAssStatus = INDIVIDUAL Or xAssStatus = HUF_NORMAL Or xAssStatus = HUF_SPECIFIED Or xAssStatus = FIRM_NONPROFESSION Or xAssStatus = FIRM_PROFESSION Or xAssStatus = FIRM_UNREGISTERED Then
                            xSheetName = "Distributor-Quarterly"
                            xMacroName = "vldteDstrbtrQuarterly"
                        Else
                            xSheetName = "Distributor"
                            xMacroName = "validateDistributorMonthly"
                        End If
                End Select
            End If
            ' Looks the sheet up by name; a missing sheet throws, the message box below shows the
            ' error, and Nothing is returned to the caller.
            ResultWS = xWorkBook.Worksheets(xSheetName)
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
        Return ResultWS
    End Function

    ''' <summary>
    ''' Order matters here: ReturnArr must be filled first because SetReturnDet and the period
    ''' checks below read it, and Excel must be closed before the template is added.
    ''' </summary>
    Private Sub GenerateEFile()
        LblWait.Text = "Please Wait ..."
        Try
            FillST3Array()
            CloseWorkbook()
            workbooks = xApp.Workbooks
            ' Workbooks.Add with a file path creates a new workbook based on that file, so the
            ' template on disk is left untouched and the result only reaches disk through
            ' SaveCopyAs below.
            workbook = workbooks.Add(ReturnSourcePath)
            ' From 2016, individuals and HUFs take the quarterly flag from AssRetType (2 sets it),
            ' which replaces the value Load set. This happens before the GetWorkSheet calls
            ' because the newer sheet names depend on it.
            If FinYear >= 2016 And (AssStatus = INDIVIDUAL Or AssStatus = HUF_NORMAL Or AssStatus = HUF_SPECIFIED) Then
                IseFileQrtrly = IIf(AssRetType = 2, True, False)
            End If
            WSReturn = GetWorkSheet(workbook, 1)
            WSAdvPayService = GetWorkSheet(workbook, 3, , AssStatus)
            WSPidService = GetWorkSheet(workbook, 4, , AssStatus)
            WSChallanService = GetWorkSheet(workbook, 5)
            WSCENVAT = GetWorkSheet(workbook, 6, , AssStatus)
            WSDistributor = GetWorkSheet(workbook, 7, , AssStatus)
            ' Header and service data go to the Return sheet before the per-service payable
            ' sheets.
            eFileModule.SetReturnDet(xApp, WSReturn, ReturnArr, ServiceArr)

            ' And binds tighter than Or, so category 128 gets no payable sheet either in the
            ' April-June period of 2012 or in any earlier year. For example, FinYear 2012,
            ' "July-September" and category 128 make the test false, so that sheet is filled.
            For I = 1 To SCatgArr.Length - 1
                If FinYear = 2012 And ReturnArr(eFileModule.RET_RETPERIOD) = "April-June" And SCatgArr(I) = 128 Or FinYear < 2012 And SCatgArr(I) = 128 Then
                Else
                    WSPayQuote = GetWorkSheet(workbook, 2, I, AssStatus)
                    eFileModule.SetPayQuote(xApp, WSPayQuote, I)
                End If
            Next

            ' The sheet objects are resolved again for these filers before the setters below use
            ' them.
            If FinYear >= 2016 And (AssStatus = INDIVIDUAL Or AssStatus = HUF_NORMAL Or AssStatus = HUF_SPECIFIED) Then
                WSAdvPayService = GetWorkSheet(workbook, 3, , AssStatus)
                WSPidService = GetWorkSheet(workbook, 4, , AssStatus)
                WSChallanService = GetWorkSheet(workbook, 5)
                WSCENVAT = GetWorkSheet(workbook, 6, , AssStatus)
                WSDistributor = GetWorkSheet(workbook, 7, , AssStatus)
            End If

            ' The period text from ReturnArr is passed to the advance-payment, challan and CENVAT
            ' setters; the paid and distributor setters get only the status.
            eFileModule.SetAdvancePayService(xApp, WSAdvPayService, P4AdvChlArr, AssStatus, ReturnArr(eFileModule.RET_RETPERIOD))

            eFileModule.SetPaidService(xApp, WSPidService, P4APaidArr, AssStatus)
            eFileModule.SetChallanService(xApp, WSChallanService, P4APaidArr, P4BSrcDocArr, AssStatus, ReturnArr(eFileModule.RET_RETPERIOD))
            eFileModule.SetCENVAT(xApp, WSCENVAT, CENVATArr, AssStatus, ReturnArr(eFileModule.RET_RETPERIOD))
            eFileModule.SetDistributors(xApp, WSDistributor, DistrArr, AssStatus)
            Try
                ' Only for FinYear 2016: a second pass over the payable sheets adds details from
                ' GetNotDet after all setters have run.
                If FinYear = 2016 Then
                    For I = 1 To SCatgArr.Length - 1
                        Try
                            WSPayQuote = GetWorkSheet(workbook, 2, I, AssStatus)
                            Dim PqDtArr(9) As Object
                            afill(PqDtArr, "", 0)
                            ' GetNotDet fills PqDtArr for this assessee, period and service
                            ' category; the later slots are read below.
                            GetNotDet(AssId, SetupArr(3), SCatgArr(I), PqDtArr, False)
                            ' The sheet is unprotected to write. The Protect call below sits
                            ' outside the inner Try, so it runs even when these writes throw.
                            WSPayQuote.Unprotect("extrema")
                            Try
                                ' Cells AK42:AL42 and AP42:AR42 are written only when AK40 reads
                                ' "Yes", the matching slot holds the "\/" marker and the text to
                                ' write is not blank.
                                If WSPayQuote.Cells(40, "AK").value = "Yes" And PqDtArr(10) = "\/" And Trim(PqDtArr(12)) <> "" Then
                                    WSPayQuote.Range("AK42:AL42").Value = PqDtArr(12)
                                End If
                                If WSPayQuote.Cells(40, "AK").value = "Yes" And PqDtArr(11) = "\/" And Trim(PqDtArr(13)) <> "" Then
                                    WSPayQuote.Range("AP42:AR42").Value = PqDtArr(13)
                                End If
                            Catch
                            End Try
                            ' AM63 to AM65 are written only when empty (Len of Value2 is 0), so
                            ' content already in those cells is kept.
                            If PqDtArr(2).ToString().Trim <> "" Then
                                If Len(WSPayQuote.Cells(63, "AM").value2) = 0 Then
                                    WSPayQuote.Cells(63, "AM").value2 = PqDtArr(16)
                                End If
                            End If
                            If PqDtArr(8).ToString().Trim <> "" Then
                                If Len(WSPayQuote.Cells(64, "AM").value2) = 0 Then
                                    WSPayQuote.Cells(64, "AM").value2 = PqDtArr(17)
                                End If
                            End If
                            If PqDtArr(9).ToString().Trim <> "" Then
                                If Len(WSPayQuote.Cells(65, "AM").value2) = 0 Then
                                    WSPayQuote.Cells(65, "AM").value2 = PqDtArr(18)
                                End If
                            End If
                        Catch
                        End Try
                        WSPayQuote.Protect("extrema")
                    Next
                End If
            Catch
            End Try

            ' SaveCopyAs writes the in-memory workbook to XLSReturnPath and leaves it open. The
            ' success text appears only when the file then exists, but the view panel is shown
            ' either way.
            workbook.SaveCopyAs(XLSReturnPath)
            If My.Computer.FileSystem.FileExists(XLSReturnPath) Then
                LblWait.Text = "Excel file '" & XLSReturnPath & "' Generated Successfully" & vbCrLf & "Press 'View ST3 e-File Return' button to view Excel Return file"
                LblWait.Update()
            End If
            Button2.Visible = True
            LblLocation.Text = XLSReturnPath
            PnlView.BringToFront()
            LblWait.Dock = DockStyle.Bottom
            LblWait.BringToFront()
            PnlView.Visible = True
            BtnView.Focus()
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' MakeEFlg is set before the call so that activations during generation, for example after a
    ''' message box closes, do not start it again.
    ''' </summary>
    Private Sub FrmSTReturn_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        If Not MakeEFlg Then
            MakeEFlg = True
            GenerateEFile()
        End If
    End Sub

    ''' <summary>
    ''' Quits the shared Excel instance and re-enables FrmPrntDet.
    ''' </summary>
    Private Sub FrmSTReturn_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        CloseWorkbook()
        FrmPrntDet.Enabled = True
    End Sub

    Private Sub FrmSTReturn_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' Escape or Alt+F4 go through BtnExit_Click, which steps back from the validation panel
        ' before it would close the form.
        If (e.Alt And e.KeyCode = Windows.Forms.Keys.F4) Or e.KeyCode = Windows.Forms.Keys.Escape Then
            BtnExit_Click(sender, e)
        ElseIf PnlView.Visible Then
            If e.KeyCode = Windows.Forms.Keys.F2 Then
                BtnView_Click(sender, e)
            ElseIf e.KeyCode = Windows.Forms.Keys.F3 Then
                BtnMsExcelPath_Click(sender, e)
            ElseIf e.KeyCode = Windows.Forms.Keys.F5 Then
                BtnValidate_Click(sender, e)
            End If
        ElseIf PnlValidations.Visible Then
            If e.KeyCode = Windows.Forms.Keys.F5 Then
                BtnValidateIt_Click(sender, e)
            ElseIf e.KeyCode = Windows.Forms.Keys.F10 And BtnGenXML.Visible Then
                BtnGenXML_Click(sender, e)
            End If
        End If
    End Sub


    Private Sub FrmSTReturn_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The form stays hidden while paths are set up and Excel is started, and Show at the end
        ' triggers Activated, which starts generation.
        Me.Hide()
        SetMdiChild(Me)
        Dim isHUFIndividual As Boolean = IIf(GetValue(StructM.con, "SELECT HUFIND FROM SASS WHERE TABID = " & AssId, False) > 0, True, False)
        ' Quarterly filing applies to individuals, every firm status, LLPs and HUFs flagged as
        ' individual; other HUFs, companies and other statuses are not quarterly.
        IseFileQrtrly = IIf(AssStatus = INDIVIDUAL Or AssStatus = FIRM_NONPROFESSION Or AssStatus = FIRM_PROFESSION Or AssStatus = FIRM_UNREGISTERED Or IsLLP Or isHUFIndividual, True, False)
        ' The template name gets a suffix chosen by year and period; for example, FinYear 2015
        ' with SetupArr(3) = 2 gives "ACES-EFiling-ST3_Oct-Mar_2016.xls" under BLANKRETPATH, and
        ' years before 2012 get no suffix.
        ReturnSourcePath = BLANKRETPATH & "\ACES-EFiling-ST3"
        If FinYear = 2017 Then
            ReturnSourcePath += "_April-June_2017"
        ElseIf FinYear = 2016 Then
            ReturnSourcePath += "_April-Sep_2016"
        ElseIf FinYear = 2012 Then
            If SetupArr(3) >= 3 Then
                ReturnSourcePath += "_Oct-Mar_2013"
            ElseIf SetupArr(3) = 2 Then
                ReturnSourcePath += "_July-Sept_2012"
            Else
                ReturnSourcePath += "_Apr-June_2012"
            End If
        Else
            If FinYear = 2015 And SetupArr(3) = 2 Then
                ReturnSourcePath += "_Oct-Mar_2016"
            ElseIf FinYear >= 2013 Then
                ReturnSourcePath += "_Oct-Mar_2013"
            End If
        End If
        ReturnSourcePath += ".xls"

        ' This block sets the final path. It prefers a copy of the template beside the executable
        ' and falls back to BLANKRETPATH. FinYear 2012 with SetupArr(3) = 1 skips every test and
        ' reaches the last Else, where the nested IIf gives "_Apr-June_2012".
        If FinYear = 2017 Then
            If My.Computer.FileSystem.FileExists(Application.StartupPath & "\ACES-EFiling-ST3_April-June_2017.xls") Then
                ReturnSourcePath = Application.StartupPath & "\ACES-EFiling-ST3_April-June_2017.xls"
            Else
                ReturnSourcePath = BLANKRETPATH & "\ACES-EFiling-ST3_April-June_2017.xls"
            End If
        ElseIf FinYear = 2016 Then
            If My.Computer.FileSystem.FileExists(Application.StartupPath & "\ACES-EFiling-ST3_April-Sep_2016.xls") Then
                ReturnSourcePath = Application.StartupPath & "\ACES-EFiling-ST3_April-Sep_2016.xls"
            Else
                ReturnSourcePath = BLANKRETPATH & "\ACES-EFiling-ST3_April-Sep_2016.xls"
            End If
        ElseIf FinYear = 2012 And SetupArr(3) >= 2 Then
            If SetupArr(3) >= 3 Then
                If My.Computer.FileSystem.FileExists(Application.StartupPath & "\ACES-EFiling-ST3_Oct-Mar_2013.xls") Then
                    ReturnSourcePath = Application.StartupPath & "\ACES-EFiling-ST3_Oct-Mar_2013.xls"
                Else
                    ReturnSourcePath = BLANKRETPATH & "\ACES-EFiling-ST3_Oct-Mar_2013.xls"
                End If
            Else
                If My.Computer.FileSystem.FileExists(Application.StartupPath & "\ACES-EFiling-ST3_July-Sept_2012.xls") Then
                    ReturnSourcePath = Application.StartupPath & "\ACES-EFiling-ST3_July-Sept_2012.xls"
                Else
                    ReturnSourcePath = BLANKRETPATH & "\ACES-EFiling-ST3" & IIf(FinYear >= 2012, IIf(SetupArr(3) = 2, "_July-Sept_2012", "_Apr-June_2012"), "") & ".xls"
                End If
            End If
        Else
            If FinYear = 2015 And SetupArr(3) = 2 Then
                If My.Computer.FileSystem.FileExists(Application.StartupPath & "\ACES-EFiling-ST3_Oct-Mar_2016.xls") Then
                    ReturnSourcePath = Application.StartupPath & "\ACES-EFiling-ST3_Oct-Mar_2016.xls"
                Else
                    ReturnSourcePath = BLANKRETPATH & "\ACES-EFiling-ST3_Oct-Mar_2016.xls"
                End If
            ElseIf FinYear >= 2013 Then
                If My.Computer.FileSystem.FileExists(Application.StartupPath & "\ACES-EFiling-ST3_Oct-Mar_2013.xls") Then
                    ReturnSourcePath = Application.StartupPath & "\ACES-EFiling-ST3_Oct-Mar_2013.xls"
                Else
                    ReturnSourcePath = BLANKRETPATH & "\ACES-EFiling-ST3_Oct-Mar_2013.xls"
                End If
            Else
                ReturnSourcePath = BLANKRETPATH & "\ACES-EFiling-ST3" & IIf(FinYear >= 2012, IIf(SetupArr(3) = 2, "_July-Sept_2012", "_Apr-June_2012"), "") & ".xls"
            End If
        End If
        ' For example, with SetupArr(3) = 2 the output name ends "_H2.xls" and sits in ASSPATH, so
        ' each assessee and period gets its own file.
        XLSReturnPath = ASSPATH & "\eRetST3_" & IIf(STAXRegNo.ToString.Trim <> "", STAXRegNo, STAXNO) & "_" & AssId & "_H" & SetupArr(3) & ".xls"
        Try
            Dim xProcessArr(1) As Process
            ' Ends every Excel process whose main window title is empty or contains "eretst3" in
            ' any case. This frees a previous output file before it is deleted; instances without
            ' a main window report an empty title.
            xProcessArr = Process.GetProcessesByName("EXCEL")
            For Each xProc As Process In xProcessArr
                Dim xTitl As String = xProc.MainWindowTitle
                If xTitl.Trim = "" Or xTitl.ToLower().IndexOf("eretst3") >= 0 Then
                    xProc.Kill()
                End If
            Next
        Catch
        End Try
        Try
            ' If the old output cannot be deleted, the user is asked to close it, and Load
            ' continues after OK.
            If My.Computer.FileSystem.FileExists(XLSReturnPath) Then
                Try
                    My.Computer.FileSystem.DeleteFile(XLSReturnPath)
                Catch
                    MsgBox("Excel File " & XLSReturnPath & " is already open ! Please close it and after that Press OK button", MsgBoxStyle.Information)
                End Try
            End If
        Catch
        End Try
        ' The one Excel instance that this form uses for its whole life.
        xApp = New Excel.Application
        ' ECXEL.PATH in EXEPATH holds the Excel executable chosen through SetExcelPath; its text
        ' fills the path box.
        If My.Computer.FileSystem.FileExists(EXEPATH & "\ECXEL.PATH") Then
            ExcelPath = System.IO.File.ReadAllText(EXEPATH & "\ECXEL.PATH")
            TxtExcelPath.Text = ExcelPath
        End If

        LblWait.Dock = DockStyle.None
        LblWait.Visible = True
        LblWait.BringToFront()
        Me.Show()
    End Sub

    ''' <summary>
    ''' From the validation panel this returns to the view panel; otherwise it closes the form.
    ''' </summary>
    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If PnlValidations.Visible Then
            BtnBack_Click(sender, e)
        Else
            Me.Close()
        End If
    End Sub


    Private Sub BtnView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnView.Click
        ' The box must be non-blank, but the path actually launched comes from ECXEL.PATH or, when
        ' that file is missing, from SetExcelPath.
        If TxtExcelPath.Text.Trim = "" Then
            MsgBox("Please select MS-EXCEL EXE path !", MsgBoxStyle.Critical)
            TxtExcelPath.Focus()
            Return
        End If
        Try
            If My.Computer.FileSystem.FileExists(LblLocation.Text) Then
                ' Starts as Yes so that no dialog is needed when the stored path file exists;
                ' cancelling the dialog gives No and skips the launch.
                Dim Res As DialogResult = System.Windows.Forms.DialogResult.Yes
                If My.Computer.FileSystem.FileExists(EXEPATH & "\ECXEL.PATH") Then
                    ExcelPath = System.IO.File.ReadAllText(EXEPATH & "\ECXEL.PATH")
                Else
                    Res = SetExcelPath()
                End If
                If Res = DialogResult.Yes Then
                    If MsgBox("Would you like to View" & " e-File ?" & vbCrLf & LblLocation.Text, MsgBoxStyle.YesNo Or MsgBoxStyle.Information) = MsgBoxResult.Yes Then
                        ' Both the executable and the workbook path are quoted so that spaces
                        ' survive. Wait is False, so the call returns immediately.
                        Shell("""" & ExcelPath & """ """ & LblLocation.Text & """", AppWinStyle.NormalFocus, False)

                    End If
                End If
            Else
                MsgBox("ST3 e-File not found !" & vbCrLf & "Check In -> " & LblLocation.Text, MsgBoxStyle.Information)
            End If
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub BtnValidate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnValidate.Click
        PnlView.Visible = False
        PnlValidations.BringToFront()
        PnlValidations.Visible = True
    End Sub

    Private Sub BtnValidateIt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnValidateIt.Click
        ValidateReturn()
    End Sub

    ''' <summary>
    ''' Reopens the saved output and runs the validation macro of each checked section, or of all
    ''' sections when forced, and then the XML macros when asked. Each GetWorkSheet call is used
    ''' only for the names it sets through ByRef; the sheet it returns is discarded. Errors are
    ''' swallowed, Excel is closed at the end, and True is returned in every case.
    ''' </summary>
    Private Function ValidateReturn(Optional ByVal xForceToValidate As Boolean = False, Optional ByVal xGenXMLFlag As Boolean = False) As Boolean
        Dim xMacroName As String = ""
        Dim xWSName As String = ""
        Dim xMacroRunFlg As Boolean = False
        Try
            CloseWorkbook()
            workbooks = xApp.Workbooks
            workbook = workbooks.Add(XLSReturnPath)
            workbook.Activate()
            If (ChkReturnDet.Checked Or xForceToValidate) Then
                GetWorkSheet(workbook, 1, , , xWSName, xMacroName)
                eFileModule.RunExcelMacro(xApp, xWSName, xMacroName, False)
            End If
            If ChkPayQuoteService.Checked Or xForceToValidate Then
                ' Validates payable sheets 1 through TotServices.
                For I = 1 To TotServices
                    GetWorkSheet(workbook, 2, I, AssStatus, xWSName, xMacroName)
                    eFileModule.RunExcelMacro(xApp, xWSName, xMacroName, False)
                Next
            End If
            If (ChkAdvPayDetail.Checked Or xForceToValidate) Then
                GetWorkSheet(workbook, 3, , AssStatus, xWSName, xMacroName)
                eFileModule.RunExcelMacro(xApp, xWSName, xMacroName, False)
            End If
            If (ChkPaidServiceDetail.Checked Or xForceToValidate) Then
                GetWorkSheet(workbook, 4, , AssStatus, xWSName, xMacroName)
                eFileModule.RunExcelMacro(xApp, xWSName, xMacroName, False)
            End If
            If (ChkChallanService.Checked Or xForceToValidate) Then
                GetWorkSheet(workbook, 5, , , xWSName, xMacroName)
                eFileModule.RunExcelMacro(xApp, xWSName, xMacroName, False)
            End If
            If (ChkCENVAT.Checked Or xForceToValidate) Then
                GetWorkSheet(workbook, 6, , AssStatus, xWSName, xMacroName)
                eFileModule.RunExcelMacro(xApp, xWSName, xMacroName, False)
            End If

            If (ChkDistributors.Checked Or xForceToValidate) Then
                GetWorkSheet(workbook, 7, , AssStatus, xWSName, xMacroName)
                eFileModule.RunExcelMacro(xApp, xWSName, xMacroName, False)
            End If

            ' These macros run against the last sheet name resolved above. When called from
            ' BtnGenXML every section is forced, so that name is the distributor sheet from index
            ' 7.
            If xGenXMLFlag Then
                eFileModule.RunExcelMacro(xApp, xWSName, "copyDataXMLQCENVAT", False)
                eFileModule.RunExcelMacro(xApp, xWSName, "copyDataXMLQDistribution", False)
                eFileModule.RunExcelMacro(xApp, xWSName, "copyDataXMLQPaid", False)
                eFileModule.RunExcelMacro(xApp, xWSName, "copyReturnQData", False)
                eFileModule.RunExcelMacro(xApp, xWSName, "CopyServiceCodesQ", False)
                eFileModule.RunExcelMacro(xApp, xWSName, "CopyServiceRates", False)
                eFileModule.RunExcelMacro(xApp, xWSName, "fetchData", False)
                eFileModule.RunExcelMacro(xApp, xWSName, "generateXML", False)

                eFileModule.RunExcelMacro(xApp, xWSName, "generateXML", False)

                ' The final macro depends on the status group, and it runs against whatever sheet
                ' Excel reports as active at that point rather than the last resolved name.
                If (AssStatus = INDIVIDUAL Or AssStatus = HUF_NORMAL Or AssStatus = HUF_SPECIFIED Or AssStatus = FIRM_NONPROFESSION Or AssStatus = FIRM_PROFESSION Or AssStatus = FIRM_UNREGISTERED) Then
                    xMacroName = "xmlGenerationForQuarterly"
                Else
                    xMacroName = "xmlGenerationMonthly"
                End If
                Try
                    xWSName = xApp.ActiveWorkbook.ActiveSheet.Name
                    eFileModule.RunExcelMacro(xApp, xWSName, xMacroName, True)
                Catch
                End Try
            End If
        Catch
        End Try
        ' Runs after any swallowed exception too, so Excel is quit on every path out.
        CloseWorkbook()
        Return True
    End Function

    Private Sub BtnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBack.Click
        PnlValidations.Visible = False
        PnlView.BringToFront()
        PnlView.Visible = True
        BtnView.Focus()
    End Sub

    Private Sub TxtFilePath_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtExcelPath.KeyDown, ChkReturnDet.KeyDown, ChkPayQuoteService.KeyDown, ChkPaidServiceDetail.KeyDown, ChkDistributors.KeyDown, ChkChallanService.KeyDown, ChkCENVAT.KeyDown, ChkAdvPayDetail.KeyDown
        If e.KeyCode = Windows.Forms.Keys.Enter Then
            ' Enter in these fields moves focus to the next control as Tab would.
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub BtnGenXML_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnGenXML.Click
        ValidateReturn(True, True)
    End Sub

    ''' <summary>
    ''' Opens a file dialog for an executable, starting in Program Files. A chosen file is stored in
    ''' ExcelPath, the path box and ECXEL.PATH. Cancel returns No, and an exception leaves the
    ''' initial Yes.
    ''' </summary>
    Private Function SetExcelPath() As DialogResult
        Dim Result As DialogResult = System.Windows.Forms.DialogResult.Yes
        Try
            Dim pDiag As New Windows.Forms.OpenFileDialog
            pDiag.Title = "Select MS-EXCEL EXE PATH"
            pDiag.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.ProgramFiles
            pDiag.Filter = "*.exe|*.exe"
            If pDiag.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
                ExcelPath = pDiag.FileName
                TxtExcelPath.Text = ExcelPath
                System.IO.File.WriteAllText(EXEPATH & "\ECXEL.PATH", ExcelPath)
            Else
                Result = System.Windows.Forms.DialogResult.No
            End If
            pDiag = Nothing
        Catch
        End Try
        Return Result
    End Function

    Private Sub BtnMsExcelPath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnMsExcelPath.Click
        SetExcelPath()
    End Sub

    Private Sub FillST3Array()
        Try
            ' Errors from getReturnArr are ignored here, leaving ReturnArr as it was.
            ReturnArr = getReturnArr()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Runs the combined validation macro on the saved output and quits Excel. It then looks for
    ''' today's XML files for this registration number in the folder stored in STaxXml.Txt. It picks
    ''' one by the time in its name, moves it and a matching ST-3 workbook into ASSPATH\STaxXml, and
    ''' shows the result panel.
    ''' </summary>
    Private Sub BtnGenXlm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnGenXlm.Click
        Dim xWS As String = ""
        Dim xMacro As String = ""
        CloseWorkbook()
        workbooks = xApp.Workbooks
        workbook = workbooks.Add(XLSReturnPath)

        workbook.Activate()
        ' Called only to set xWS to the distributor sheet name that the macro below runs against.
        GetWorkSheet(workbook, 7, , AssStatus, xWS, xMacro)
        If (AssStatus = INDIVIDUAL Or AssStatus = HUF_NORMAL Or AssStatus = HUF_SPECIFIED Or AssStatus = FIRM_NONPROFESSION Or AssStatus = FIRM_PROFESSION Or AssStatus = FIRM_UNREGISTERED) Then
            eFileModule.RunExcelMacro(xApp, xWS, "validateallscrnsQtly", True)
        Else
            eFileModule.RunExcelMacro(xApp, xWS, "validateallscreens", True)
        End If

        CloseWorkbook()

        ' "hh" is the 12-hour hour in .NET formatting, so a time of 2:05:09 in the afternoon gives
        ' 20509.
        Dim l_now_time As Double = Val(Format(Now, "hhmmss"))
        Dim l_short_time As Double = 0
        Dim xArrList As New ArrayList
        Dim xPath As String = ""
        If My.Computer.FileSystem.FileExists(EXEPATH & "\STaxXml.Txt") Then
            xPath = My.Computer.FileSystem.ReadAllText(EXEPATH & "\STaxXml.Txt")
        End If
        Try
            If Trim(xPath) <> "" Then
                ' The pattern matches names containing the registration number, an underscore and
                ' today's date as MMddyyyy, at the top level of the folder only; a blank or
                ' missing folder leaves the list empty.
                xArrList.AddRange(My.Computer.FileSystem.GetFiles(xPath, FileIO.SearchOption.SearchTopLevelOnly, "*" & STAXRegNo & "_" & Format(Now, "MMddyyyy") & "*.xml"))
            End If
        Catch
        End Try
        ' Sorting orders the names ascending, so the time comparison below sees them in name
        ' order.
        xArrList.Sort()
        Dim xPartFlName As String = ""
        Dim xPartTime As Object
        For I = 0 To xArrList.Count - 1
            Try
                xPartTime = xArrList(I).ToString().Substring(xArrList(I).ToString().LastIndexOf("_") + 1)
                ' Drops the first 8 characters of the last segment and the 4 of ".xml"; a segment
                ' of 18 characters keeps characters 9 to 14. Names too short for this throw and
                ' are skipped by the Catch.
                xPartTime = xPartTime.ToString().Substring(8, xPartTime.ToString().Length - 8 - 4)
                xPartTime = Val(xPartTime)
                ' An exact match with the current time wins and ends the loop. Otherwise a file is
                ' kept when its time is above the previous file's time and below now. With times
                ' 90000 and 100000 and now at 110000, both pass in turn, so the 100000 file is
                ' kept.
                If xPartTime = l_now_time Then
                    xPartFlName = xArrList(I)
                    Exit For
                ElseIf xPartTime > l_short_time And xPartTime < l_now_time Then
                    xPartFlName = xArrList(I)
                End If
                l_short_time = xPartTime
            Catch
            End Try
        Next
        If Trim(xPartFlName) <> "" Then
            If My.Computer.FileSystem.FileExists(xPartFlName) Then
                Dim xFlName As String
                Dim xPmPath As String
                Try
                    ' xPartTime is reused as the destination path. The copy with overwrite
                    ' followed by the delete moves the XML into ASSPATH\STaxXml.
                    xPartTime = ASSPATH & "\STaxXml\" & My.Computer.FileSystem.GetFileInfo(xPartFlName).Name
                    My.Computer.FileSystem.CopyFile(xPartFlName, xPartTime, True)
                    My.Computer.FileSystem.DeleteFile(xPartFlName)
                    ' FileInfo still yields the directory name after the file is deleted, because
                    ' it only parses the path.
                    xPmPath = My.Computer.FileSystem.GetFileInfo(xPartFlName).DirectoryName
                    ' The companion workbook name follows the half selected in FrmPrntDet.CmbHalf
                    ' (index 0 gives April-September). The "_org" name is tried first and then
                    ' "_Rev1", and the one found is moved next to the XML.
                    xFlName = "ST-3_" & IIf(FrmPrntDet.CmbHalf.SelectedIndex = 0, "April-September", "October-March") & "_" & FinYear & "-" & FinYear + 1 & "_" & STAXRegNo & "_org.Xls"
                    If Not My.Computer.FileSystem.FileExists(xPmPath & "\" & xFlName) Then
                        xFlName = "ST-3_" & IIf(FrmPrntDet.CmbHalf.SelectedIndex = 0, "April-September", "October-March") & "_" & FinYear & "-" & FinYear + 1 & "_" & STAXRegNo & "_Rev1.Xls"
                    End If
                    If My.Computer.FileSystem.FileExists(xPmPath & "\" & xFlName) Then
                        My.Computer.FileSystem.CopyFile(xPmPath & "\" & xFlName, ASSPATH & "\STaxXml\" & xFlName, True)
                        My.Computer.FileSystem.DeleteFile(xPmPath & "\" & xFlName)
                    End If
                    PnlXmlFl.Visible = True
                    ' BtnViewXml_Click opens the file whose path this label holds.
                    LblXmlFlNm.Text = xPartTime
                Catch
                End Try
            End If
        End If
    End Sub

    Private Sub BtnSetXmlPath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSetXmlPath.Click
        Dim xPath As String = ""
        If My.Computer.FileSystem.FileExists(EXEPATH & "\STaxXml.Txt") Then
            xPath = My.Computer.FileSystem.ReadAllText(EXEPATH & "\STaxXml.Txt")
        End If
        ' With no saved folder, it checks the top level of each drive root for today's XML files
        ' and proposes the last drive that has any. A drive that is not ready throws and is
        ' skipped.
        If Trim(xPath) = "" Then
            For I = 0 To My.Computer.FileSystem.Drives.Count - 1
                Try
                    Dim xArrList As New ArrayList
                    Try
                        xArrList.AddRange(My.Computer.FileSystem.GetFiles(My.Computer.FileSystem.Drives(I).Name, FileIO.SearchOption.SearchTopLevelOnly, "*" & STAXRegNo & "_" & Format(Now, "MMddyyyy") & "*.xml"))
                    Catch
                    End Try
                    If xArrList.Count > 0 Then
                        xPath = My.Computer.FileSystem.Drives(I).Name
                    End If
                Catch
                End Try
            Next
        End If
        Dim xFlBro As New System.Windows.Forms.FolderBrowserDialog
        xFlBro.SelectedPath = xPath
        If xFlBro.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Try
                xPath = xFlBro.SelectedPath
                ' The folder is saved to STaxXml.Txt only when the dialog returns OK and the
                ' chosen path is not blank.
                If Trim(xPath) <> "" Then
                    My.Computer.FileSystem.WriteAllText(EXEPATH & "\STaxXml.Txt", xPath, False)
                End If
            Catch
            End Try
        End If
    End Sub

    Private Sub BtnViewXml_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnViewXml.Click
        If My.Computer.FileSystem.FileExists(LblXmlFlNm.Text) Then
            Try
                ' The quoted path is passed to Explorer, which opens the file with the program
                ' associated with it.
                Shell("Explorer.exe """ & LblXmlFlNm.Text & """", AppWinStyle.NormalFocus)
            Catch
            End Try
        End If
    End Sub

    Private Sub BtnUpload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUpload.Click
        ' Both upload buttons disable this form, clear XMLLocation, reset IsRectifiedRet and show
        ' UploadXML.
        Me.Enabled = False
        XMLLocation = ""
        frmeFileValid.IsRectifiedRet = False
        UploadXML.Show()
    End Sub


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Enabled = False
        XMLLocation = ""
        frmeFileValid.IsRectifiedRet = False
        UploadXML.Show()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            ' Opens the folder part of the output path, the text before the last backslash; an
            ' empty label makes Substring throw, which is caught.
            Shell("explorer " & """" & LblLocation.Text.ToString().Substring(0, LblLocation.Text.Trim().LastIndexOf("\")) & """", AppWinStyle.NormalNoFocus)

        Catch
        End Try
    End Sub


End Class
