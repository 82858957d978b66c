' Runs a pre-validation pass over the assessee, return, output, challan and source-document tables
' and lists each problem it finds in the grid dg, grouped under bold heading rows. FillGrid clears
' the grid and calls the five Fill routines in a fixed order; each one reads its table through
' Tool's shared command and reader, adds its heading once through PrnHeader and then one row per
' failed check. Each row is tagged with a form id, a control id and the record's Tabid in hidden
' cells. Clicking a row's Edit cell reads those tags back, hides this form, opens the matching
' entry form, selects the record, starts modify mode and highlights the faulty control. An empty
' grid after the checks means nothing failed, so the main window is shown with a success message.
Imports System.Data.OleDb

Public Class FrmPreValid
    Dim cmdstr As String = ""
    Dim I As Integer = 0, J As Integer = 0
    ''' <summary>
    ''' Key of the record being checked or edited. The Fill routines overwrite it for each row they
    ''' read, and the click handler sets it from the clicked row's hidden pTabid cell before
    ''' searching for the record in the target form.
    ''' </summary>
    Public Tabid As Integer = 0
    ''' <summary>
    ''' Text written to the fieldopt cell of each error row. Each Fill routine sets it once before
    ''' its checks, so a row carries the label of the routine that added it.
    ''' </summary>
    Dim FieldOption As String = ""

    ''' <summary>
    ''' Form id of the last clicked error row, matched against the PRE constants to pick the entry
    ''' form to open; it is reset to 0 when this form closes.
    ''' </summary>
    Public FormId1 As Integer = 0
    ''' <summary>
    ''' Form ids stored in each error row's hidden FormId cell. Heading rows store 0 and have an
    ''' empty button text, so clicking them opens nothing.
    ''' </summary>
    Public ReadOnly PREASSMASTER = 1, PRERETURNDET = 2, PREOUTPUT = 3, PRECHALLAN = 4, PRESRCDOC = 5

    ''' <summary>
    ''' Control ids for the assessee form, carried in the hidden idcntrl cell to GuideAssSetFocus.
    ''' Each group's ids restart at 1, so an id only has meaning together with its form id.
    ''' </summary>
    Const ASSNAME As Integer = 1
    Const ASSSTCNO As Integer = 2
    Const ASSLTUCITY As Integer = 3
    Const ASSPRMCODE As Integer = 4
    Const ASSVERNAME As Integer = 5

    ''' <summary>
    ''' Control ids for the return form, read by GuideRetSetFocus.
    ''' </summary>
    Const RVERPLACE As Integer = 1
    Const RVERDATE As Integer = 2

    ''' <summary>
    ''' Control ids for the challan form, read by GuideChallanSetFocus.
    ''' </summary>
    Const CCHALNO As Integer = 1
    Const CCHALDT As Integer = 2

    ''' <summary>
    ''' The output form has a single checked control, read by GuideOutputSetFocus.
    ''' </summary>
    Const NOTESRNO As Integer = 1

    ''' <summary>
    ''' Control ids for the source document form, read by GuideSrcDocumentSetFocus.
    ''' </summary>
    Const SDOCNO As Integer = 1
    Const SOPTNO As Integer = 2
    Const SDOCDT As Integer = 3
    Const SDOCAMT As Integer = 4
    ''' <summary>
    ''' Appends one error row to dg. The field label goes to fieldnm, the message to fielddesc and
    ''' the routine label to fieldopt. The hidden FormId, idcntrl and pTabid cells hold what the
    ''' click handler needs to reopen the record, and the Edit text in ColBtn is what marks the row
    ''' as clickable.
    ''' </summary>
    Private Sub addRow(ByVal data As Object, ByVal pValue As String, Optional ByVal pDesc As String = "", Optional ByVal pOption As String = "", Optional ByVal Formid As Integer = 1, Optional ByVal CntrId As Integer = 1, Optional ByVal pRecTabid As Integer = 1)
        dg.Rows.Add(1)
        ' Each write targets the last row, which is the one Rows.Add(1) has just appended.
        dg.Rows(dg.Rows.Count - 1).Cells("fieldnm").Value = pValue
        dg.Rows(dg.Rows.Count - 1).Cells("fielddesc").Value = pDesc
        dg.Rows(dg.Rows.Count - 1).Cells("fieldopt").Value = pOption
        dg.Rows(dg.Rows.Count - 1).Cells("ColBtn").Value = "Edit"
        dg.Rows(dg.Rows.Count - 1).Cells("FormId").Value = Formid
        dg.Rows(dg.Rows.Count - 1).Cells("idcntrl").Value = CntrId
        dg.Rows(dg.Rows.Count - 1).Cells("pTabid").Value = pRecTabid
    End Sub

    ''' <summary>
    ''' Appends a bold heading row. Its colours are set on both the normal and the selection styles,
    ''' so the row looks the same when selected. Its button text is blank and its hidden ids are 0,
    ''' so dg_CellClick ignores it.
    ''' </summary>
    Private Sub PrintHeading(ByVal HfeildNm As String, ByVal Hdesc As String, Optional ByVal FormId As Integer = 1)
        dg.Rows.Add(1)
        dg.Rows(dg.Rows.Count - 1).DefaultCellStyle.Font = New Font("Verdana", 9, FontStyle.Bold, GraphicsUnit.Point)
        dg.Rows(dg.Rows.Count - 1).Cells("fieldnm").Value = HfeildNm
        dg.Rows(dg.Rows.Count - 1).Cells("fielddesc").Value = Hdesc
        ' The background colour is also how DeleteHeaders tells heading rows from error rows.
        dg.Rows(dg.Rows.Count - 1).DefaultCellStyle.BackColor = DgHeadBGcolor
        dg.Rows(dg.Rows.Count - 1).DefaultCellStyle.SelectionBackColor = DgHeadBGcolor
        dg.Rows(dg.Rows.Count - 1).DefaultCellStyle.ForeColor = Color.Maroon
        dg.Rows(dg.Rows.Count - 1).DefaultCellStyle.SelectionForeColor = Color.Maroon
        dg.Rows(dg.Rows.Count - 1).Cells("ColBtn").Value = ""
        dg.Rows(dg.Rows.Count - 1).Cells("FormId").Value = 0
        dg.Rows(dg.Rows.Count - 1).Cells("idcntrl").Value = 0
        dg.Rows(dg.Rows.Count - 1).Cells("pTabid").Value = 0
    End Sub

    ''' <summary>
    ''' Rebuilds the whole error list and is called on load and from ShowPreValidation. The checks
    ''' run in the order assessee, return, output, challan, documents, which fixes the order of the
    ''' groups in the grid. Each Fill routine catches its own errors, so one failing table does not
    ''' stop the rest.
    ''' </summary>
    Private Sub FillGrid()
        Try
            ' Clearing first and forcing RowCount to 0 keeps a second run from appending to the
            ' previous list.
            If dg.Rows.Count > 0 Then dg.Rows.Clear() : dg.RowCount = 0

            FillAssessee()
            FillReturnDet()
            FillOutput()
            FillChallans()
            FillDocuments()
            ' Headings are only added together with an error row, so zero rows means every check
            ' passed.
            If dg.RowCount = 0 Then
                ServMDI.Show()
                MsgBox("Pre-Validation Done Successfully !", MsgBoxStyle.Information)
            End If
            dg.Focus()
        Catch ex As Exception
            MsgBox("FILLGRID ERROR : " & Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub

    ''' <summary>
    ''' Walks upward from the last row, with Row1 stepping up one row at a time and stopping above
    ''' index 0. When both the row at Row and the row at Row1 have the heading colour, the row at
    ''' Row is removed and Row takes Row1's position; otherwise Row stays where it is.
    ''' </summary>
    Private Sub DeleteHeaders()
        Dim Row As Integer = dg.Rows.Count - 1
        Dim Row1 As Integer = dg.Rows.Count - 2
        Do While Row1 > 0
            If dg.Rows(Row).DefaultCellStyle.BackColor = DgHeadBGcolor Then
                If dg.Rows(Row1).DefaultCellStyle.BackColor = DgHeadBGcolor Then
                    dg.Rows.RemoveAt(Row)
                    Row = Row1
                End If
            End If
            Row1 -= 1
        Loop
    End Sub

    ''' <summary>
    ''' Checks the single SASS row whose tabid is Tool.AssId. Print starts False and is passed ByRef
    ''' to PrnHeader, so the Assessee Information heading is added before the first failure only.
    ''' Name and verifier name each report either blank or '&amp;', never both. The return value is
    ''' always True; problems are reported through the grid or a message box.
    ''' </summary>
    Private Function FillAssessee() As Boolean
        Try
            Dim Print As Boolean = False
            Tool.StructM.cmd = New OleDbCommand("SELECT * FROM SASS where tabid=" & Tool.AssId, Tool.StructM.con)
            Tool.StructM.dr = Tool.StructM.cmd.ExecuteReader
            FieldOption = "Assessee main entry"
            ' Only the first matching row is read. If there is none, reading its fields throws and
            ' the Catch reports the error.
            Tool.StructM.dr.Read()

            If Tool.StructM.dr("name").ToString.Trim = "" Then
                PrnHeader(Print, "", "Assessee Information", PREASSMASTER)
                addRow(Tool.StructM.dr("name").ToString, "Name", "Name should not be blank.", FieldOption, PREASSMASTER, ASSNAME, 1)
            ElseIf Tool.StructM.dr("name").ToString.IndexOf("&") > -1 Then
                PrnHeader(Print, "", "Assessee Information", PREASSMASTER)
                addRow(Tool.StructM.dr("name"), "Name", "Name should not be contain '&' character.", FieldOption, PREASSMASTER, ASSNAME, 1)
            End If

            ' Example: a 14-character REGNO fails on length, while any 15-character value passes,
            ' because its characters are not checked.
            If Tool.StructM.dr("REGNO").ToString.Trim = "" Or Tool.StructM.dr("REGNO").ToString.Length <> 15 Then
                PrnHeader(Print, "", "Assessee Information", PREASSMASTER)
                addRow(Tool.StructM.dr("REGNO"), "STC NUMBER", "Please give 15 digit Valid STC Number. ", FieldOption, PREASSMASTER, ASSSTCNO, 1)
            End If

            ' The LTU city is required only when Tool.LastTaxPayer is True.
            If Tool.LastTaxPayer = True And Tool.StructM.dr("LTUCITYNM").ToString.Trim = "" Then
                PrnHeader(Print, "", "Assessee Information", PREASSMASTER)
                addRow(Tool.StructM.dr("LTUCITYNM"), "LTU City Name", "Please give LTU City Name for Large Taxpayer.", FieldOption, PREASSMASTER, ASSLTUCITY, 1)
            End If

            ' The premises code must be exactly 10 characters; a 9- or 11-character value is
            ' reported.
            If Tool.StructM.dr("PRMCODENO").ToString.Trim = "" Or Tool.StructM.dr("PRMCODENO").ToString.Length <> 10 Then
                PrnHeader(Print, "", "Assessee Information", PREASSMASTER)
                addRow(Tool.StructM.dr("PRMCODENO"), "Premises Code Number", "Please give 10 digits Premises Code Number.", FieldOption, PREASSMASTER, ASSPRMCODE, 1)
            End If

            If Tool.StructM.dr("VNAME").ToString.Trim = "" Then
                PrnHeader(Print, "", "Assessee Information", PREASSMASTER)
                addRow(Tool.StructM.dr("VNAME"), "Verification Person Name", "Enter Verification Person Name.", FieldOption, PREASSMASTER, ASSVERNAME, 1)
            ElseIf Tool.StructM.dr("VNAME").ToString.IndexOf("&") > -1 Then
                PrnHeader(Print, "", "Assessee Information", PREASSMASTER)
                addRow(Tool.StructM.dr("VNAME"), "Verification Person Name", "Verifier Name (In case of HUF.karta's name) should not contain '&' character.", FieldOption, PREASSMASTER, ASSVERNAME, 1)
            End If

            ' The command and reader are released on both the normal and the error path before the
            ' next Fill routine reuses Tool's shared objects.
            Tool.DisposeCmd(Tool.StructM.cmd, Tool.StructM.dr, Nothing)
        Catch
            Tool.DisposeCmd(Tool.StructM.cmd, Tool.StructM.dr, Nothing)
            MsgBox("Error during Assesse Detail", MsgBoxStyle.Critical)
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Reports each SRET row with a blank DATE or PLACE. It passes the row's own TABID so the click
    ''' handler can find the record in the return form's list.
    ''' </summary>
    Private Function FillReturnDet() As Boolean
        ' From FinYear 2012 the HALF value is the combo index plus one; for earlier years, index 2
        ' or above gives 2 and anything else gives 1. Example: index 3 gives 2 before 2012 and 4
        ' from 2012.
        If Tool.FinYear >= 2012 Then
            Tool.StructAss.cmd = New OleDbCommand("SELECT * FROM SRET WHERE HALF = " & CmbQrt.SelectedIndex + 1, Tool.StructAss.con)
        Else
            Tool.StructAss.cmd = New OleDbCommand("SELECT * FROM SRET WHERE HALF = " & IIf(CmbQrt.SelectedIndex >= 2, 2, 1), Tool.StructAss.con)
        End If

        Try
            Dim Print As Boolean = False
            FieldOption = "Return main entry"

            ' This unfiltered command is the one executed, so every SRET row is checked whatever
            ' the quarter.
            Tool.StructAss.cmd = New OleDbCommand("SELECT * FROM SRET", Tool.StructAss.con)
            Tool.StructAss.dr = Tool.StructAss.cmd.ExecuteReader
            Do While Tool.StructAss.dr.Read
                If Tool.StructAss.dr("DATE").ToString.Trim = "" Then
                    PrnHeader(Print, "", "Return filing Information", PRERETURNDET)
                    addRow(Tool.StructAss.dr("DATE").ToString, "Date of Return", "Please Date of Return filing.", FieldOption, PRERETURNDET, RVERDATE, Tool.StructAss.dr("TABID"))
                End If
                If Tool.StructAss.dr("PLACE").ToString.Trim = "" Then
                    PrnHeader(Print, "", "Return filing Information", PRERETURNDET)
                    addRow(Tool.StructAss.dr("PLACE").ToString, "Place of Return", "Please Place of Return filing.", FieldOption, PRERETURNDET, RVERPLACE, Tool.StructAss.dr("TABID"))
                End If
            Loop
            Tool.DisposeCmd(Tool.StructAss.cmd, Tool.StructAss.dr, Nothing)
        Catch
            Tool.DisposeCmd(Tool.StructAss.cmd, Tool.StructAss.dr, Nothing)
            MsgBox("Error during Return Detail", MsgBoxStyle.Critical)
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Checks the notification serial number N2 of each OPUT row in the selected quarter. A blank
    ''' N2 is accepted and adds no row.
    ''' </summary>
    Private Function FillOutput()
        Try
            Dim Print As Boolean = False

            FieldOption = "Output Service entry"

            ' Combo index 0 to 3 maps to months 1-3, 4-6, 7-9 and 10-12, and any other index falls
            ' to 10-12. Example: index 2 gives MONTH >= 7 AND MONTH <= 9.
            Tool.StructAss.cmd = New OleDbCommand("SELECT * FROM OPUT WHERE MONTH >= " & _
            IIf(CmbQrt.SelectedIndex = 0, 1, IIf(CmbQrt.SelectedIndex = 1, 4, IIf(CmbQrt.SelectedIndex = 2, 7, 10))) & " AND  " & _
            "MONTH <= " & IIf(CmbQrt.SelectedIndex = 0, 3, IIf(CmbQrt.SelectedIndex = 1, 6, IIf(CmbQrt.SelectedIndex = 2, 9, 12))), Tool.StructAss.con)

            Tool.StructAss.dr = Tool.StructAss.cmd.ExecuteReader
            Do While Tool.StructAss.dr.Read
                Tabid = Tool.StructAss.dr("Tabid")
                If Tool.StructAss.dr("N2").ToString.Trim <> "" Then
                    ' Values shorter than 10 characters are reported at once without the format
                    ' test.
                    If Tool.StructAss.dr("N2").ToString.Length >= 10 Then
                        ' A value must have a numeric part before the first '/', four numeric
                        ' characters right after it, and end in -ST or -S.T. with case ignored.
                        ' Mid is 1-based and IndexOf 0-based, hence the +2. Example: '021/2004-ST'
                        ' has the slash at index 3, Mid from position 5 gives '2004', the prefix
                        ' is '021' and it ends in -ST, so it passes.
                        If Not IsNumeric(Tool.StructAss.dr("N2").ToString.Split("/"c)(0)) Or Not IsNumeric(Mid(Tool.StructAss.dr("N2").ToString, Tool.StructAss.dr("N2").ToString.IndexOf("/") + 2, 4)) Or Not _
                        ((Tool.StructAss.dr("N2").ToString.ToUpper.EndsWith("-ST")) Or (Tool.StructAss.dr("N2").ToString.ToUpper.EndsWith("-S.T."))) Then
                            PrnHeader(Print, "", "Output Information", PREOUTPUT)
                            addRow(Tool.StructAss.dr("N2"), "Sr.No. of Notification", "Please give Valid Sr.No. of Notification. (Format1 : 'NNN/NNNN-ST' or Format2 : 'NNN/NNNN-S.T.' ,e.g. 21/2004-ST or 021/2004-S.T.)", FieldOption, PREOUTPUT, NOTESRNO, Tabid)
                        End If
                    Else
                        PrnHeader(Print, "", "Output Information", PREOUTPUT)
                        addRow(Tool.StructAss.dr("N2"), "Sr.No. of Notification", "Please give Valid Sr.No. of Notification. (Format1 : 'NNN/NNNN-ST' or Format2 : 'NNN/NNNN-S.T.' ,e.g. 21/2004-ST or 021/2004-S.T.)", FieldOption, PREOUTPUT, NOTESRNO, Tabid)
                    End If
                End If
            Loop
            Tool.DisposeCmd(Tool.StructAss.cmd, Tool.StructAss.dr, Nothing)
        Catch
            Tool.DisposeCmd(Tool.StructAss.cmd, Tool.StructAss.dr, Nothing)
            MsgBox("Error during Output Detail", MsgBoxStyle.Critical)
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Checks the number and date of each CHAL row in the selected period.
    ''' </summary>
    Private Function FillChallans()
        Try
            Dim Print As Boolean = False
            FieldOption = "Challan entry"

            ' When Tool.AssRetType is 2, the combo index plus one is used as a single month, so
            ' index 4 selects month 5; otherwise the same quarter ranges as FillOutput apply.
            If Tool.AssRetType = 2 Then
                Tool.StructAss.cmd = New OleDbCommand("SELECT * FROM CHAL WHERE MONTH = " & CmbQrt.SelectedIndex + 1, Tool.StructAss.con)
            Else
                Tool.StructAss.cmd = New OleDbCommand("SELECT * FROM CHAL WHERE MONTH >= " & _
                IIf(CmbQrt.SelectedIndex = 0, 1, IIf(CmbQrt.SelectedIndex = 1, 4, IIf(CmbQrt.SelectedIndex = 2, 7, 10))) & " AND  " & _
                "MONTH <= " & IIf(CmbQrt.SelectedIndex = 0, 3, IIf(CmbQrt.SelectedIndex = 1, 6, IIf(CmbQrt.SelectedIndex = 2, 9, 12))), Tool.StructAss.con)
            End If

            Tool.StructAss.dr = Tool.StructAss.cmd.ExecuteReader
            Do While Tool.StructAss.dr.Read
                Tabid = Tool.StructAss.dr("Tabid")
                ' A challan number must be exactly 20 characters, with nonzero values in positions
                ' 1-7, 8-15 and 16-20. Example: '12345670101200612345' splits into 1234567,
                ' 01012006 and 12345, all nonzero, so it passes. Val reads only leading digits, so
                ' a slice that starts with a letter gives 0 and fails.
                If Tool.StructAss.dr("chalNO").ToString.Trim = "" Or Tool.StructAss.dr("chalNO").ToString.Length <> 20 Or Val(Mid(Tool.StructAss.dr("chalNO").ToString, 1, 7)) = 0 Or Val(Mid(Tool.StructAss.dr("chalNO").ToString, 8, 8)) = 0 Or Val(Mid(Tool.StructAss.dr("chalNO").ToString, 16)) = 0 Then
                    PrnHeader(Print, "", "Challan Information", PRECHALLAN)
                    addRow(Tool.StructAss.dr("CHALNO"), "Challan serial number", "Please give 20 digit Number.(<7 digit BSRCode><Date of Submission of Challan DDMMYYYY><5 digit running serial No.> ,e.g. 12345670101200612345)", FieldOption, PRECHALLAN, CCHALNO, Tabid)
                End If
                If Tool.StructAss.dr("CHALDATE").ToString.Trim = "" Then
                    PrnHeader(Print, "", "Challan Information", PRECHALLAN)
                    addRow(Tool.StructAss.dr("CHALDATE").ToString, "Challan Date", "Please give Valid Challan Submission Date.", FieldOption, PRECHALLAN, CCHALDT, Tabid)
                End If
            Loop
            Tool.DisposeCmd(Tool.StructAss.cmd, Tool.StructAss.dr, Nothing)
        Catch
            Tool.DisposeCmd(Tool.StructAss.cmd, Tool.StructAss.dr, Nothing)
            MsgBox("Error during Challan Detail", MsgBoxStyle.Critical)
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Checks payment type, number, date and amount of each DOCS row in the selected quarter. Which
    ''' of the number and amount checks apply depends on Tool.FinYear and the quarter.
    ''' </summary>
    Private Function FillDocuments()
        Try
            Dim Print As Boolean = False
            FieldOption = "Source Document entry"

            Tool.StructAss.cmd = New OleDbCommand("SELECT * FROM DOCS WHERE MONTH >= " & _
            IIf(CmbQrt.SelectedIndex = 0, 1, IIf(CmbQrt.SelectedIndex = 1, 4, IIf(CmbQrt.SelectedIndex = 2, 7, 10))) & " AND  " & _
            "MONTH <= " & IIf(CmbQrt.SelectedIndex = 0, 3, IIf(CmbQrt.SelectedIndex = 1, 6, IIf(CmbQrt.SelectedIndex = 2, 9, 12))), Tool.StructAss.con)

            Tool.StructAss.dr = Tool.StructAss.cmd.ExecuteReader
            Do While Tool.StructAss.dr.Read
                Tabid = Tool.StructAss.dr("Tabid")

                ' OPTNO zero or below means no payment type was chosen. The value passed for the
                ' row is empty.
                If Tool.StructAss.dr("OPTNO") <= 0 Then
                    PrnHeader(Print, "", "Source Document Information", PRESRCDOC)
                    addRow("", "Source Document Payment Type", "Please give Valid Source Document Payment Type.", FieldOption, PRESRCDOC, SOPTNO, Tabid)
                End If

                ' And binds tighter than Or, so this reads (FinYear = 2012 and index >= 1) or
                ' FinYear > 2012, and the empty Then branch then skips the number check. Otherwise
                ' the number must be 30 to 40 characters, with no further format test. Example:
                ' FinYear 2012 with index 0 checks the number; with index 1 it does not.
                If Tool.FinYear = 2012 And CmbQrt.SelectedIndex >= 1 Or Tool.FinYear > 2012 Then
                ElseIf Tool.StructAss.dr("DOCNO").ToString.Trim = "" Or Tool.StructAss.dr("DOCNO").ToString.Length < 30 Or Tool.StructAss.dr("DOCNO").ToString.Length > 40 Then
                    PrnHeader(Print, "", "Source Document Information", PRESRCDOC)
                    addRow(Tool.StructAss.dr("DOCNO"), "Source Document number", "Please give Valid format Source Document Number." & vbNewLine & vbNewLine & _
                    "* FORMAT-1 : Demand Note : 'STCNUMBER_SP_YYYY_nnn_DN' ,e.g. TEMPA0098XST001_SP_2012_123_DN" & vbNewLine & _
                    "* FORMAT-2 : SCN : 'STCNUMBER_SP_YYYY_nnn_SCN' ,e.g. TEMPA0098XST001_SP_2012_123_SCN" & vbNewLine & _
                    "* FORMAT-3 : OIO : 'STCNUMBER_AC_YYYY_nnn_OIO' ,e.g. TEMPA0098XST001_AC_2012_123_OIO" & vbNewLine & _
                    "* FORMAT-4 : OIO : 'STCNUMBER_DC_YYYY_nnn_OIO' ,e.g. TEMPA0098XST001_DC_2012_123_OIO" & vbNewLine & _
                    "* FORMAT-5 : OIO : 'STCNUMBER_JCCOM_YYYY_nnn_OIO' ,e.g. TEMPA0098XST001_JCCOM_2012_123_OIO" & vbNewLine & _
                    "* FORMAT-6 : OIO : 'STCNUMBER_ADCOM_YYYY_nnn_OIO' ,e.g. TEMPA0098XST001_ADCOM_2012_123_OIO" & vbNewLine & _
                    "* FORMAT-7 : OIO : 'STCNUMBER_CO_YYYY_nnn_OIO' ,e.g. TEMPA0098XST001_CO_2012_123_OIO" & vbNewLine & _
                    "* FORMAT-8 : OIA : 'STCNUMBER_COAPL_YYYY_nnn_OIA' ,e.g. TEMPA0098XST001_COAPL_2012_123_OIA" & vbNewLine & _
                    "* FORMAT-9 : ST3 : 'STCNUMBER_PREMISESCODE_ST3_MMYYYY' ,e.g. TEMPA0098XST001_1234567890_062012" & vbNewLine & _
                    "* FORMAT-10: Advance Payment : 'STCNUMBER_ADV_DDMMYYYY_nnn' ,e.g. TEMPA0098XST001_ADV_01012012_123", FieldOption, PRESRCDOC, SDOCNO, Tabid)
                    ' The long format list is drawn in an 8-point font. Any failure while setting
                    ' it is ignored and the row keeps the default font.
                    Try
                        dg.Rows(dg.Rows.Count - 1).Cells("fielddesc").Style.Font = New System.Drawing.Font(dg.RowsDefaultCellStyle.Font.FontFamily, 8, FontStyle.Regular)
                    Catch
                    End Try
                End If
                If Tool.StructAss.dr("DOCDATE").ToString.Trim = "" Then
                    PrnHeader(Print, "", "Source Document Information", PRESRCDOC)
                    addRow(Tool.StructAss.dr("DOCDATE"), "Source Document Date", "Please give Valid Source Document Date.", FieldOption, PRESRCDOC, SDOCDT, Tabid)
                End If

                ' Same year-and-quarter test as above, but here it turns the amount check on
                ' instead of skipping a check.
                If Tool.FinYear = 2012 And CmbQrt.SelectedIndex >= 1 Or Tool.FinYear > 2012 Then
                    If Tool.StructAss.dr("AMOUNT").ToString.Trim = "" Then
                        PrnHeader(Print, "", "Source Document Information", PRESRCDOC)
                        addRow(Tool.StructAss.dr("AMOUNT"), "Source Document Amount", "Please give Valid Source Document Amount.", FieldOption, PRESRCDOC, SDOCAMT, Tabid)
                    End If
                End If
            Loop
            Tool.DisposeCmd(Tool.StructAss.cmd, Tool.StructAss.dr, Nothing)
        Catch
            Tool.DisposeCmd(Tool.StructAss.cmd, Tool.StructAss.dr, Nothing)
            MsgBox("Error during Source Document Detail", MsgBoxStyle.Critical)
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Adds a heading only while PrnHd is False and then sets it True through ByRef. Each Fill
    ''' routine's local Print flag therefore gives one heading per group, however many rows fail.
    ''' HeadFlag reaches PrintHeading as its FormId argument.
    ''' </summary>
    Private Sub PrnHeader(ByRef PrnHd As Boolean, ByVal FieldOpt As String, ByVal Hdesc As String, ByVal HeadFlag As Integer)
        If Not PrnHd = True Then
            PrintHeading(FieldOpt, Hdesc, HeadFlag)
            PrnHd = True
        End If
    End Sub

    ''' <summary>
    ''' Maps an assessee control id to a control on CompMast. For the LTU city and the premises
    ''' code, a button on CompMast is clicked before focus moves to the field.
    ''' </summary>
    Private Sub GuideAssSetFocus(ByVal ControlId As Integer)
        Select Case ControlId
            Case ASSNAME
                SetFocusOn(CompMast.TxtCompNm)
            Case ASSSTCNO
                SetFocusOn(CompMast.TxtSTaxReg)
            Case ASSLTUCITY
                CompMast.BtnPrntDet.PerformClick()
                SetFocusOn(CompMast.TxtLtuNm)
            Case ASSPRMCODE
                CompMast.BtnPremise.PerformClick()
                SetFocusOn(CompMast.TxtPremCode)
            Case ASSVERNAME
                SetFocusOn(CompMast.TxtContNm)
        End Select
    End Sub

    ''' <summary>
    ''' Maps a return control id to the place or date field on FrmPrntDet.
    ''' </summary>
    Private Sub GuideRetSetFocus(ByVal ControlId As Integer)
        Select Case ControlId
            Case RVERPLACE
                SetFocusOn(FrmPrntDet.TxtPlace)
            Case RVERDATE
                SetFocusOn(FrmPrntDet.TxtRetDate)
        End Select
    End Sub

    ''' <summary>
    ''' Only the notification number control on FrmOutPut can be targeted.
    ''' </summary>
    Private Sub GuideOutputSetFocus(ByVal ControlId As Integer)
        Select Case ControlId
            Case NOTESRNO
                SetFocusOn(FrmOutPut.CboOExmpNotifNo1)
        End Select
    End Sub

    ''' <summary>
    ''' Maps a challan control id to the number or date field on FrmChalDet.
    ''' </summary>
    Private Sub GuideChallanSetFocus(ByVal ControlId As Integer)
        Select Case ControlId
            Case CCHALNO
                SetFocusOn(FrmChalDet.TxtChlNo)
            Case CCHALDT
                SetFocusOn(FrmChalDet.TxtChlDate)
        End Select
    End Sub

    ''' <summary>
    ''' Maps a source document control id to the number, payment type, date or amount control on
    ''' FrmDocDet.
    ''' </summary>
    Private Sub GuideSrcDocumentSetFocus(ByVal ControlId As Integer)
        Select Case ControlId
            Case SDOCNO
                SetFocusOn(FrmDocDet.TxtDocNo)
            Case SOPTNO
                SetFocusOn(FrmDocDet.CmbDocFor)
            Case SDOCDT
                SetFocusOn(FrmDocDet.TxtDocDate)
            Case SDOCAMT
                SetFocusOn(FrmDocDet.txtAmount)
        End Select
    End Sub

    ''' <summary>
    ''' Uses late binding, so any control can be passed and its colour properties are set by name.
    ''' If a control lacks one of them, the Catch skips the rest of the colouring. Focus is called
    ''' outside the Try, so it still runs when colouring fails.
    ''' </summary>
    Private Sub SetFocusOn(ByRef ObjCtrl As Object)
        Try
            ObjCtrl.backcolor = System.Drawing.Color.Yellow
            ObjCtrl.forecolor = System.Drawing.Color.Red
            ObjCtrl.Activebackcolor = System.Drawing.Color.Yellow
            ObjCtrl.Activeforecolor = System.Drawing.Color.Red
        Catch
        End Try
        ObjCtrl.Focus()
    End Sub

    ''' <summary>
    ''' Acts only on the ColBtn cell of a row whose button text is not empty, which excludes heading
    ''' rows. It reads the hidden cells, hides this form and opens the matching entry form. For the
    ''' month-based forms it looks up the record's MONTH, picks that month and clicks BtnMonSel to
    ''' load the list. It then selects the record's row and clicks BtnMod before the focus guide
    ''' runs, and any error is shown with this form shown again.
    ''' </summary>
    Private Sub dg_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg.CellClick
        Try
            ' Column header clicks give a row index of -1 and row header clicks a column index of
            ' -1; both are ignored.
            If e.ColumnIndex > -1 And e.RowIndex > -1 Then
                Dim I As Integer, Frm As Form, IdCntrl As Integer = 0

                If dg.Columns("ColBtn").Index = e.ColumnIndex Then
                    If dg("ColBtn", e.RowIndex).Value <> "" Then
                        FormId1 = dg("FormId", e.RowIndex).Value
                        IdCntrl = dg("idcntrl", e.RowIndex).Value
                        Tabid = dg("pTabid", e.RowIndex).Value

                        Me.Hide()
                        Frm = Nothing
                        Select Case FormId1
                            Case PREASSMASTER
                                CompMast.Show()
                                If IdCntrl > 0 Then GuideAssSetFocus(IdCntrl)
                                Frm = CompMast

                            Case PRERETURNDET
                                ' While opened from here, the return form's XML and pre-validation
                                ' buttons are hidden and Save gets the F10 label.
                                FrmPrntDet.BtnXMLFile.Visible = False
                                FrmPrntDet.BtnPrevValid.Visible = False
                                FrmPrntDet.BtnSave.Text = "F10" & vbNewLine & "Save"
                                FrmPrntDet.Show()
                                Try
                                    ' Selects the RETHALF cell of the row whose TABID matches.
                                    ' Errors during the search are ignored, and BtnMod is still
                                    ' clicked afterwards.
                                    For I = 0 To FrmPrntDet.DGrdLst.RowCount - 1
                                        If (FrmPrntDet.DGrdLst("TABID", I).Value = Tabid) Then
                                            FrmPrntDet.DGrdLst("RETHALF", I).Selected = True
                                            Exit For
                                        End If
                                    Next
                                Catch
                                End Try
                                FrmPrntDet.BtnMod.PerformClick()
                                If IdCntrl > 0 Then GuideRetSetFocus(IdCntrl)
                                Frm = FrmPrntDet

                            Case PREOUTPUT
                                FrmOutPut.Show()
                                ' The record's stored month picks the month in the target form, so
                                ' month 1 becomes index 0. The index is set only when Mpos is
                                ' not above the item count.
                                Dim Mpos As Integer = Tool.GetValue(Tool.StructAss.con, "SELECT MONTH FROM OPUT WHERE TABID = " & Tabid, True)
                                If Mpos <= FrmOutPut.CmbMonQtr.Items.Count Then FrmOutPut.CmbMonQtr.SelectedIndex = (Mpos - 1)
                                ' Clicking BtnMonSel loads the chosen month's rows, which must
                                ' happen before the search below can find the record.
                                FrmOutPut.BtnMonSel.PerformClick()
                                Try
                                    For I = 0 To FrmOutPut.DGrdLst.RowCount - 1
                                        If (FrmOutPut.DGrdLst("TABID", I).Value = Tabid) Then
                                            FrmOutPut.DGrdLst("ServName", I).Selected = True
                                            Exit For
                                        End If
                                    Next
                                Catch
                                End Try
                                FrmOutPut.BtnMod.PerformClick()
                                If IdCntrl > 0 Then GuideOutputSetFocus(IdCntrl)
                                Frm = FrmOutPut

                            Case PRECHALLAN
                                FrmChalDet.Show()
                                Dim Mpos As Integer = Tool.GetValue(Tool.StructAss.con, "SELECT MONTH FROM CHAL WHERE TABID = " & Tabid, True)
                                ' Example: MONTH 5 selects index 4, while a month above the item
                                ' count leaves the combo unchanged.
                                If Mpos <= FrmChalDet.CmbMonQtr.Items.Count Then FrmChalDet.CmbMonQtr.SelectedIndex = (Mpos - 1)
                                FrmChalDet.BtnMonSel.PerformClick()
                                Try
                                    For I = 0 To FrmChalDet.DGrdLst.RowCount - 1
                                        If (FrmChalDet.DGrdLst("TABID", I).Value = Tabid) Then
                                            FrmChalDet.DGrdLst("DCHALDATE", I).Selected = True
                                            Exit For
                                        End If
                                    Next
                                Catch
                                End Try
                                FrmChalDet.BtnMod.PerformClick()
                                If IdCntrl > 0 Then GuideChallanSetFocus(IdCntrl)
                                Frm = FrmChalDet

                            Case PRESRCDOC
                                FrmDocDet.Show()
                                ' Same month lookup as the output and challan cases, run against
                                ' DOCS.
                                Dim Mpos As Integer = Tool.GetValue(Tool.StructAss.con, "SELECT MONTH FROM DOCS WHERE TABID = " & Tabid, True)
                                If Mpos <= FrmDocDet.CmbMonQtr.Items.Count Then FrmDocDet.CmbMonQtr.SelectedIndex = (Mpos - 1)
                                FrmDocDet.BtnMonSel.PerformClick()
                                Try
                                    For I = 0 To FrmDocDet.DGrdLst.RowCount - 1
                                        ' The key column on this form is named TabId, unlike TABID
                                        ' on the others.
                                        If (FrmDocDet.DGrdLst("TabId", I).Value = Tabid) Then
                                            FrmDocDet.DGrdLst("OPTNO", I).Selected = True
                                            Exit For
                                        End If
                                    Next
                                Catch
                                End Try

                                FrmDocDet.BtnMod.PerformClick()
                                If IdCntrl > 0 Then GuideSrcDocumentSetFocus(IdCntrl)
                                Frm = FrmDocDet

                            Case Else
                                Exit Sub
                        End Select
                        ' After the guide runs, the target form's active control is coloured. If
                        ' there is none, the Catch colours the whole form instead.
                        If Not IsNothing(Frm) Then
                            Try
                                Frm.ActiveControl.BackColor = Color.Yellow
                                Frm.ActiveControl.ForeColor = Color.Red
                            Catch
                                Frm.BackColor = Color.Yellow
                                Frm.ForeColor = Color.Red
                            End Try
                        End If
                    End If
                End If
            End If
        Catch
            ' Showing this form again reverses the earlier Hide when anything in the hand-off
            ' fails.
            MsgBox(Err.Description, MsgBoxStyle.Critical) : Me.Show()
        End Try
    End Sub

    ''' <summary>
    ''' Clearing FormId1 drops the last selection. When FrmMain's rdPreValidate option is checked,
    ''' ServMDI is hidden; otherwise closing returns to FrmPrntDet.
    ''' </summary>
    Private Sub FrmITRguide_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        FormId1 = 0
        If FrmMain.rdPreValidate.Checked Then
            ServMDI.Hide()
        Else
            FrmPrntDet.Show()
        End If
    End Sub

    Private Sub FrmITRguide_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' And binds tighter than Or, so Escape or F10 alone closes the form, while F4 does so only
        ' with Alt held.
        If e.Alt And (e.KeyCode = Keys.F4) Or (e.KeyCode = Keys.Escape) Or (e.KeyCode = Keys.F10) Then
            e.Handled = True
            btnBack_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' FillGrid runs before the hidden columns are made invisible. The rows it adds already carry
    ''' their hidden ids, which the click handler reads.
    ''' </summary>
    Private Sub FrmITRguide_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Tool.SetMdiChild(Me)
            FillGrid()
            dg.Columns("FormId").Visible = False
            dg.Columns("idcntrl").Visible = False
            dg.Columns("pTabid").Visible = False
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub btnBack_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBack.Click
        Me.Close()
    End Sub

#Region " Designer Variables & Constants "
    ''' <summary>
    ''' Colour that marks heading rows. PrintHeading sets it and DeleteHeaders tests for it, so both
    ''' depend on this one value.
    ''' </summary>
    Dim DgHeadBGcolor As Color = System.Drawing.Color.Tan
#End Region

    ''' <summary>
    ''' Shows the form and then rebuilds the list, so coming back after an edit rechecks every
    ''' table.
    ''' </summary>
    Public Sub ShowPreValidation()
        Me.Show()
        FillGrid()
    End Sub
End Class
