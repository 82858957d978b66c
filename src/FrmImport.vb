Imports myNTOOL.imsTools

''' <summary>
''' Form that imports spreadsheet data in one of two modes chosen by ImpTaxCredit. One mode loads
''' circle, division and range master records into CMAST over StructSM.con. The other loads credit
''' entries into IPUT and rolls them up into the month's CRED row over StructAss.con. Excel
''' workbooks are opened through a single shared Excel instance; CSV files are read as text.
''' </summary>
Public Class FrmImport
    Dim XlDB As New Tool.myDatabase
    Dim I As Integer = 0
    ''' <summary>
    ''' The Excel objects are shared form state: BtnImport_Click opens the workbook, ImportRangeData
    ''' and GetServiceID read WSImport, and CloseWorkbook closes and releases xApp.
    ''' </summary>
    Dim workbooks As Microsoft.Office.Interop.Excel.Workbooks = Nothing
    Dim workbook As Microsoft.Office.Interop.Excel.Workbook = Nothing
    Dim WSImport As Microsoft.Office.Interop.Excel._Worksheet = Nothing
    Dim xApp As Microsoft.Office.Interop.Excel.Application = Nothing
    ''' <summary>
    ''' Scratch key reused by SaveCredit, SaveDetails, ImportRangeData and ImportCSVCENVAT for the
    ''' row they are inserting or updating, so its value is only meaningful inside the call that set
    ''' it.
    ''' </summary>
    Dim TabId As Integer = 0
    ''' <summary>
    ''' True selects the credit import into IPUT/CRED; False selects the circle/range/division
    ''' import into CMAST. Load reads it, so it must be set before the form is shown.
    ''' </summary>
    Public ImpTaxCredit As Boolean = True

    ''' <summary>
    ''' Restores the surrounding windows for the current mode, then closes the first workbook
    ''' without saving and quits Excel. Returns False if any Excel call throws, which includes a
    ''' second call after xApp has already been set to Nothing.
    ''' </summary>
    Private Function CloseWorkbook()
        If ImpTaxCredit Then
            ServMDI.Hide()
            FrmMain.Show()
        Else
            STaxMast.Enabled = True
        End If
        Try
            ' Close(False) discards changes, so the imported file is never written back.
            If xApp.Workbooks.Count > 0 Then
                xApp.Workbooks(1).Close(False)
            End If
            xApp.Quit()
            xApp = Nothing
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Runs even after an import has already closed Excel; in that case CloseWorkbook simply
    ''' returns False.
    ''' </summary>
    Private Sub FrmImport_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        CloseWorkbook()
        ServMDI.Hide()
        FrmMain.Show()
    End Sub
    Private Sub FrmImport_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Because = binds tighter than And, and And binds tighter than Or, this reads as (Alt with
        ' F4) or Escape on its own.
        If e.Alt And e.KeyCode = Keys.F4 Or e.KeyCode = Keys.Escape Then
            ' BtnExit_Click has no Handles clause, so in this form it is reached only through this
            ' key handler.
            BtnExit_Click(sender, e)
        ElseIf e.KeyCode = Keys.F5 Then
            BtnImport_Click(sender, e)
        End If
    End Sub

    Private Sub FrmImport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The form is hidden while it is set up as an MDI child and filled, then shown again at
        ' the end.
        Me.Hide()
        SetMdiChild(Me)
        If Not ImpTaxCredit Then
            Label3.Text = "IMPORT CIRCLE /RANGE /DIVISION FROM EXCEL SHEET"
            ' Default workbook location for the circle/range/division import; the user can still
            ' change or browse it.
            TxtImpPath.Text = EXEPATH & "\stax 2012-13\servicetax.xls"
        Else
            ' In credit mode the combo is filled with NAME/TABID pairs from PAY.
            FillComboWithId(CmbIAllServ, "SELECT NAME,TABID FROM PAY ORDER BY NAME", StructSM.con, 150, False)
        End If
        OpenFileDialog1.InitialDirectory = LanFilePath
        ' Excel is started here once; BtnImport_Click starts it again if a previous import's
        ' CloseWorkbook released it.
        If IsNothing(xApp) Then xApp = New Microsoft.Office.Interop.Excel.ApplicationClass
        ' When the ECXEL.PATH file exists, its whole text replaces ExcelPath.
        If My.Computer.FileSystem.FileExists(EXEPATH & "\ECXEL.PATH") Then ExcelPath = System.IO.File.ReadAllText(EXEPATH & "\ECXEL.PATH")
        Me.Show()
        TxtImpPath.Focus()
    End Sub

    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub TxtFilePath_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtImpPath.KeyDown
        ' Enter acts like Tab and moves focus to the next control.
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
    End Sub

    Private Sub BtnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBrowse.Click
        ' Choosing a .csv file sends the credit import down the text-file path instead of through
        ' Excel.
        OpenFileDialog1.Filter = "Excel Sheet(*.xls)|*.xls|Excel Sheet(*.csv)|*.csv|All Files(*.*)|*.*"
        If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
            TxtImpPath.Text = OpenFileDialog1.FileName
            BtnImport.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Runs the import for the current mode. Circle mode reads sheets 1 to 3 into CMAST. Credit
    ''' mode checks the sheet's year, collects rows, deletes the period's existing IPUT entries,
    ''' inserts the matching rows, and then recomputes the month's CRED totals.
    ''' </summary>
    Private Sub BtnImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnImport.Click
        ' CloseWorkbook sets xApp to Nothing after every import, so a repeated import needs a new
        ' Excel instance.
        If IsNothing(xApp) Then xApp = New Microsoft.Office.Interop.Excel.ApplicationClass
        If Not ImpTaxCredit Then
            Try
                workbooks = xApp.Workbooks
                ' Workbooks.Add with a file path creates a new workbook based on that file rather
                ' than opening the file itself.
                workbook = workbooks.Add(TxtImpPath.Text)
                ' Sheet 1 holds collectorates, sheet 2 divisions and sheet 3 ranges. Each sheet's
                ' rows are stored under that STaxMast type code.
                ImportRangeData(1, STaxMast.COLLECTORATE)
                ImportRangeData(2, STaxMast.DIVISION)
                ImportRangeData(3, STaxMast.RANGE)
                ' Reached only if all three sheets were read without an uncaught error; on failure
                ' Excel stays open until the form closes.
                CloseWorkbook()
                MsgBox("Circle/ Range/ Division records are Imported Successfully ...", MsgBoxStyle.Information)
            Catch
                MsgBox(Err.Description, MsgBoxStyle.Critical)
            End Try
        Else
            '----------- IMPORTING DATA IN EXCEL SHEET -------------
            If My.Computer.FileSystem.GetFileInfo(TxtImpPath.Text).Extension.ToUpper = ".CSV" Then
                ImportCSVCENVAT()
            Else
                Try
                    Dim ServArr As ArrayList
                    Dim CVatArr() As Object
                    workbooks = xApp.Workbooks
                    workbook = workbooks.Add(TxtImpPath.Text)
                    ' Layout expected in sheet 1: cell I1 holds the financial year and K1 the
                    ' month name. Entry rows start at row 3 in columns A to L. The service name/ID
                    ' table starts at row 10 in columns S and T.
                    WSImport = workbook.Worksheets.Item(1)
                    ServArr = New ArrayList
                    CVatArr = Nothing
                    Dim FinYear, I, MonthId As Integer
                    Dim IsPresent As Boolean = False
                    Dim Iden As Integer = 0
                    Dim CondStr As String
                    ' Month text becomes 1 (April) to 12 (March), or 0 if the text is not
                    ' recognised.
                    MonthId = GetMonthId(WSImport.Cells(1, "K").value)
                    If Not IsNothing(WSImport.Cells(1, "I").value) Then
                        ' Only the first four characters are compared, so a cell reading 2012-13
                        ' yields 2012.
                        FinYear = Mid(WSImport.Cells(1, "I").value, 1, 4)
                        If FinYear <> Tool.FinYear Then
                            MsgBox("Invalid Financial Year !", MsgBoxStyle.Information)
                            TxtImpPath.Focus()
                        Else
                            Dim SIdCol As Integer = 3
                            ' Rows.Count is the sheet's full row count, so the real end of the
                            ' data is the first row with an empty A or B cell.
                            Dim LastCol As Integer = WSImport.Rows.Count - 1
                            '------- Filling Services in Array ------
                            For I = SIdCol To LastCol
                                Try
                                    If Not IsNothing(WSImport.Cells(I, "A").value) Then
                                        ' VB's Or does not short-circuit, so both cells are read
                                        ' even when A is already empty.
                                        If WSImport.Cells(I, "A").value.ToString = "" Or WSImport.Cells(I, "B").value = "" Then
                                            Exit For
                                        Else
                                            Dim x As Integer
                                            CVatArr = Nothing
                                            ' Character codes 65 to 76 are the letters A to L, so
                                            ' cell x goes to index x - 65 (A to 0, L to 11). The
                                            ' last ReDim leaves 13 slots, and slot 12 stays empty.
                                            For x = 65 To 76
                                                ReDim Preserve CVatArr(x - 65 + 1)
                                                CVatArr(x - 65) = WSImport.Cells(I, Chr(x).ToString).value
                                            Next
                                            ' A copy is stored per row. Later code uses index 0
                                            ' for the date, 1 for the name, 2 for the registration
                                            ' number, 3 for the service name, 5 for the bill date,
                                            ' 6 for the value, 7, 8 and 9 for the tax, cess and
                                            ' SHE amounts, 10 for ICR and 11 for the credit type.
                                            ServArr.Add(CVatArr.Clone)
                                        End If
                                    Else
                                        Exit For
                                    End If
                                Catch
                                    ' An error on one row is reported and the loop moves on to the
                                    ' next row.
                                    MsgBox(Err.Description, MsgBoxStyle.Critical)
                                End Try
                            Next
                            '---- Preparing Date String ----

                            Dim ImpDate8FromMon, ImpDate8ToMon As String
                            Dim DateStr2 As Integer = 0
                            Dim TabIdFromIPUT As Integer
                            ' GetMonQtrPrd turns the month text into a period; elements 0 and 1
                            ' are used as the from and to bounds.
                            Dim FilMonArr() As String = GetMonQtrPrd(WSImport.Cells(1, "K").value)
                            ImpDate8FromMon = SetDateInSaveFormat(FilMonArr(0))
                            ImpDate8ToMon = SetDateInSaveFormat(FilMonArr(1))

                            ' DATE is stored as text, so VAL converts it to a number and the
                            ' period test becomes a numeric range check.
                            CondStr = "VAL(DATE) >= " & ImpDate8FromMon & " AND VAL(DATE) <= " & ImpDate8ToMon

                            If optSelected.Checked Then
                                ' The entry-type filter is added only when Selected mode has at
                                ' least one box cleared; with every box ticked, the period
                                ' condition alone already covers all types.
                                If chkInput.Checked = False Or chkCapital.Checked = False Or chkIServices.Checked = False Or ChkDistr.Checked = False Or ChkLTU.Checked = False Or ChkOthr.Checked = False Then
                                    CondStr += " AND ("
                                    Dim EntFlg As String = ""
                                    If chkInput.Checked Then EntFlg += " [ENTFLG] = " & FrmIPutCrdt.CREDITINPUT
                                    If chkCapital.Checked Then
                                        If EntFlg <> "" Then EntFlg += " OR "
                                        EntFlg += " [ENTFLG] = " & FrmIPutCrdt.CREDITCAPGOODS
                                    End If
                                    If chkIServices.Checked Then
                                        If EntFlg <> "" Then EntFlg += " OR "
                                        EntFlg += " [ENTFLG] = " & FrmIPutCrdt.CREDITIPSERVICE
                                    End If
                                    If ChkDistr.Checked Then
                                        If EntFlg <> "" Then EntFlg += " OR "
                                        EntFlg += " [ENTFLG] = " & FrmIPutCrdt.CREDITDISTRIBUTOR
                                    End If
                                    If ChkLTU.Checked Then
                                        If EntFlg <> "" Then EntFlg += " OR "
                                        EntFlg += " [ENTFLG] = " & FrmIPutCrdt.CREDITBYLTU
                                    End If
                                    If ChkOthr.Checked Then
                                        If EntFlg <> "" Then EntFlg += " OR "
                                        EntFlg += " [ENTFLG] = " & FrmIPutCrdt.CREDITBYOTHER
                                    End If
                                    ' With no box ticked, 1 = 0 matches no rows, so nothing is
                                    ' deleted.
                                    If EntFlg = "" Then EntFlg = " 1 = 0"
                                    CondStr += EntFlg & ")"
                                End If
                            End If

                            TabIdFromIPUT = GetValue(StructAss.con, "SELECT TABID FROM [IPUT] WHERE " & CondStr)
                            If TabIdFromIPUT > 0 Then
                                ' Existing entries for the period and selected types are removed
                                ' first, so importing the same sheet again replaces them instead
                                ' of doubling them.
                                DBQuery(StructAss.con, "DELETE * FROM [IPUT] WHERE " & CondStr)
                            End If
                            For Iden = 0 To ServArr.Count - 1
                                Dim IsDateIsMatch As Boolean = Val(SetDateInSaveFormat(ServArr(Iden)(0))) >= ImpDate8FromMon
                                ' A row is stored only if its date lies inside the sheet's month
                                ' and its credit type is selected.
                                If IsDateIsMatch And Val(SetDateInSaveFormat(ServArr(Iden)(0))) <= ImpDate8ToMon And IsCreditSelected(ServArr(Iden)(11)) Then
                                    Dim SrvNam As String = ServArr(Iden)(3)
                                    ' Services missing from the S/T table give 0, so their rows
                                    ' are skipped and not counted.
                                    Dim ServId As Integer = GetServiceID(SrvNam)
                                    If ServId > 0 Then
                                        SaveDetails(ServArr(Iden), ServId, StructAss.con, MonthId)
                                        DateStr2 += 1
                                    End If
                                End If
                            Next
                            ' The condition is rebuilt with a leading AND because SaveCredit
                            ' appends it straight after its ENTFLG test.
                            CondStr = " AND VAL(DATE) >= " & ImpDate8FromMon & " AND VAL(DATE) <= " & ImpDate8ToMon
                            If chkInput.Checked Or optAll.Checked Then SaveCredit(CondStr, FrmIPutCrdt.CREDITINPUT, MonthId)
                            If chkCapital.Checked Or optAll.Checked Then SaveCredit(CondStr, FrmIPutCrdt.CREDITCAPGOODS, MonthId)
                            If chkIServices.Checked Or optAll.Checked Then SaveCredit(CondStr, FrmIPutCrdt.CREDITIPSERVICE, MonthId)
                            If ChkDistr.Checked Or optAll.Checked Then SaveCredit(CondStr, FrmIPutCrdt.CREDITDISTRIBUTOR, MonthId)
                            If ChkLTU.Checked Or optAll.Checked Then SaveCredit(CondStr, FrmIPutCrdt.CREDITBYLTU, MonthId)
                            If ChkOthr.Checked Or optAll.Checked Then SaveCredit(CondStr, FrmIPutCrdt.CREDITBYOTHER, MonthId)
                            MsgBox(DateStr2 & " records are Imported Successfully ...", MsgBoxStyle.Information)
                        End If
                    Else
                        MsgBox("Please select Financial Year in Excel Sheet and Import it Again !")
                    End If
                Catch
                    MsgBox(Err.Description, MsgBoxStyle.Critical)
                End Try
                ' This sits outside the Try, so Excel is closed even when the credit import
                ' failed.
                CloseWorkbook()
            End If

        End If
    End Sub
    ''' <summary>
    ''' Totals the TAXVAL, CESSVAL and SHEVAL of IPUT rows with one entry flag and condition into
    ''' the CRED row for the month. It creates that row if needed and returns its TABID. For
    ''' example, Inputs rows with tax 100 and 50 set INPUT to 150, and CTOT is then recomputed.
    ''' </summary>
    Private Function SaveCredit(ByVal Condstr As String, ByVal EntFlag As Integer, ByVal xMonthId As Integer) As Integer
        TabId = 0
        StructAss.cmd = New OleDb.OleDbCommand("SELECT SUM(TAXVAL) AS TAXVAL,SUM(CESSVAL) AS CESSVAL,SUM(SHEVAL) AS SHEVAL FROM IPUT WHERE ENTFLG = " & EntFlag & Condstr, StructAss.con)
        StructAss.dr = StructAss.cmd.ExecuteReader
        ' SUM over no rows gives NULL. DBNull.ToString is an empty string and Val of that is 0, so
        ' an empty type writes zeros.
        StructAss.dr.Read()
        TabId = GetValue(StructAss.con, "SELECT TABID FROM [CRED] WHERE [MONTH] = " & xMonthId)
        If TabId = 0 Then
            TabId = GetNextId(StructAss.con, "CRED")
            DBQuery(StructAss.con, "INSERT INTO CRED ([TABID],[MONTH]) VALUES (" & TabId & "," & xMonthId & ")")
            ' A new row has every amount set to 0 because the total expressions below add columns
            ' together, and a NULL in any column would make its total NULL.
            DBQuery(StructAss.con, "UPDATE CRED SET [PREMID] = 0,[INPUT] = 0,[CGOOD] = 0,[ISERV] = 0,[IDIST] = 0,[CVLTU] = 0,[CTOT] = 0,[EDINPUT] = 0,[EGOOD] = 0,[ESERV] = 0,[EDIDIST] = 0,[EDLTU] = 0,[ETOT] = 0,[SHEINPUT] = 0,[SHEGOOD] = 0,[SHESERV] = 0,[SHEIDIST] = 0,[SHELTU] = 0,[SHETOT] = 0,[EXMGOOD] = 0,[STOTH] = 0,[EDUOTH] = 0,[SHEOTH] = 0 WHERE TABID = " & TabId)
        End If
        Select Case EntFlag
            Case FrmIPutCrdt.CREDITCAPGOODS
                DBQuery(StructAss.con, "UPDATE CRED SET [CGOOD] = " & Val(StructAss.dr("TAXVAL").ToString) & ",[EGOOD] = " & Val(StructAss.dr("CESSVAL").ToString) & ",[SHEGOOD] = " & Val(StructAss.dr("SHEVAL").ToString) & " WHERE TABID = " & TabId)
            Case FrmIPutCrdt.CREDITINPUT
                DBQuery(StructAss.con, "UPDATE CRED SET [INPUT] = " & Val(StructAss.dr("TAXVAL").ToString) & ",[EDINPUT] = " & Val(StructAss.dr("CESSVAL").ToString) & ",[SHEINPUT] = " & Val(StructAss.dr("SHEVAL").ToString) & " WHERE TABID = " & TabId)
            Case FrmIPutCrdt.CREDITDISTRIBUTOR
                DBQuery(StructAss.con, "UPDATE CRED SET [IDIST] = " & Val(StructAss.dr("TAXVAL").ToString) & ",[EDIDIST] = " & Val(StructAss.dr("CESSVAL").ToString) & ",[SHEIDIST] = " & Val(StructAss.dr("SHEVAL").ToString) & " WHERE TABID = " & TabId)
            Case FrmIPutCrdt.CREDITBYLTU
                DBQuery(StructAss.con, "UPDATE CRED SET [CVLTU] = " & Val(StructAss.dr("TAXVAL").ToString) & ",[EDLTU] = " & Val(StructAss.dr("CESSVAL").ToString) & ",[SHELTU] = " & Val(StructAss.dr("SHEVAL").ToString) & " WHERE TABID = " & TabId)
            Case FrmIPutCrdt.CREDITBYOTHER
                DBQuery(StructAss.con, "UPDATE CRED SET [STOTH] = " & Val(StructAss.dr("TAXVAL").ToString) & ",[EDUOTH] = " & Val(StructAss.dr("CESSVAL").ToString) & ",[SHEOTH] = " & Val(StructAss.dr("SHEVAL").ToString) & " WHERE TABID = " & TabId)
            ' Every flag not listed above, including CREDITIPSERVICE, writes the input-service
            ' columns.
            Case Else
                DBQuery(StructAss.con, "UPDATE CRED SET [ISERV] = " & Val(StructAss.dr("TAXVAL").ToString) & ",[ESERV] = " & Val(StructAss.dr("CESSVAL").ToString) & ",[SHESERV] = " & Val(StructAss.dr("SHEVAL").ToString) & " WHERE TABID = " & TabId)
        End Select
        ' Totals are rebuilt from the stored columns, so amounts that earlier calls wrote for
        ' other types stay part of each total.
        DBQuery(StructAss.con, "UPDATE CRED SET [CTOT] = [INPUT] + [CGOOD] + [ISERV] + [IDIST] + [CVLTU] + [STOTH]," & _
                               "[ETOT] = [EDINPUT] + [EGOOD] + [ESERV] + [EDIDIST] + [EDLTU] + [EDUOTH]," & _
                               "[SHETOT] = [SHEINPUT] + [SHEGOOD] + [SHESERV] + [SHEIDIST] + [SHELTU] + [SHEOTH] " & _
                " WHERE TABID = " & TabId)
        ' Called only after the Select Case, because the updates above read values from the open
        ' reader.
        DisposeCmd(StructAss.cmd, StructAss.dr)
        Return TabId
    End Function


    ''' <summary>
    ''' Maps a month name to its position in an April-to-March year, e.g. JANUARY to 10. Any other
    ''' text gives 0, which ImportCSVCENVAT rejects.
    ''' </summary>
    Private Function GetMonthId(ByVal xMonthStr As String) As Integer
        Dim MonthId As Integer = 0
        Select Case xMonthStr
            Case "APRIL" : MonthId = 1
            Case "MAY" : MonthId = 2
            Case "JUNE" : MonthId = 3
            Case "JULY" : MonthId = 4
            Case "AUGUST" : MonthId = 5
            Case "SEPTEMBER" : MonthId = 6
            Case "OCTOBER" : MonthId = 7
            Case "NOVEMBER" : MonthId = 8
            Case "DECEMBER" : MonthId = 9
            Case "JANUARY" : MonthId = 10
            Case "FEBRUARY" : MonthId = 11
            Case "MARCH" : MonthId = 12
        End Select
        Return MonthId
    End Function

    ''' <summary>
    ''' With All selected, every type passes. Otherwise the type text picks its checkbox, and any
    ''' unlisted text, including the input-services label, uses chkIServices.
    ''' </summary>
    Private Function IsCreditSelected(ByVal xType As Object) As Boolean
        If optAll.Checked Then Return True
        Select Case xType
            Case "Capital Goods" : Return chkCapital.Checked
            Case "Inputs" : Return chkInput.Checked
            Case "Distributor" : Return ChkDistr.Checked
            Case "From LTU" : Return ChkLTU.Checked
            Case "Others" : Return ChkOthr.Checked
            Case Else : Return chkIServices.Checked
        End Select
    End Function

    ''' <summary>
    ''' Turns a 10-character dd/mm/yyyy string into yyyymmdd, e.g. 05/07/2012 becomes 20120705. Any
    ''' other length gives an empty string.
    ''' </summary>
    Private Function GetImpDateInSaveFormat(ByVal xDate As String) As String
        Dim CovDate As String = ""
        If xDate.Length = 10 Then
            CovDate = Mid(xDate, 7, 4) & Mid(xDate, 4, 2) & Mid(xDate, 1, 2)
        End If
        Return CovDate
    End Function

    ''' <summary>
    ''' Searches column S of WSImport from row 10 for the service name and returns column T of that
    ''' row. It returns 0 if the name is not found before the first blank S cell, and WSImport must
    ''' already be set.
    ''' </summary>
    Private Function GetServiceID(ByVal xServName As String) As Integer
        Dim ServId As Integer = 0
        Dim SIdCol As Integer = 10
        Dim LastCol As Integer = WSImport.Rows.Count - 1
        For I As Integer = SIdCol To LastCol
            If WSImport.Cells(I, "S").VALUE = "" Then
                Exit For
            ElseIf WSImport.Cells(I, "S").VALUE = xServName Then
                ServId = WSImport.Cells(I, "T").VALUE : Exit For
            End If
        Next
        Return ServId
    End Function
    ''' <summary>
    ''' CSV counterpart of GetServiceID: a linear search of FillServiceID's list, where element 1 is
    ''' the name and element 2 is the ID text, converted to Integer.
    ''' </summary>
    Private Function GetCSVServiceID(ByVal xServName As String, ByRef SrvArr As ArrayList) As Integer
        Dim ServId As Integer = 0
        For I As Integer = 0 To SrvArr.Count - 1
            If SrvArr(I)(1) = xServName Then
                ServId = SrvArr(I)(2) : Exit For
            End If
        Next
        Return ServId
    End Function
    ''' <summary>
    ''' Builds the service table from the CSV, starting at line index 9 (sheet row 10) and fields 18
    ''' and 19 (columns S and T). It stops at the first blank name, and a line with too few fields
    ''' throws to the caller.
    ''' </summary>
    Private Function FillServiceID(ByVal AllLines() As String) As ArrayList
        Dim xArr As ArrayList
        Dim SrvIdFlg As Integer = 0
        Dim SrvArr As New ArrayList
        For I As Integer = 9 To AllLines.Length - 1
            xArr = GetCSVValues(AllLines(I))
            If xArr(18).ToString.Trim <> "" Then
                SrvArr.Add(New String() {Nothing, xArr(18), xArr(19)})
            Else
                Exit For
            End If
        Next
        Return SrvArr
    End Function
    ''' <summary>
    ''' Writes one sheet row as a new IPUT record. It maps the type text to an entry flag, inserts a
    ''' bare row with the next TABID, and fills it with a single UPDATE.
    ''' </summary>
    Private Sub SaveDetails(ByVal CVatArr As Object, ByVal xServId As Integer, ByVal xCon As OleDb.OleDbConnection, ByVal xMonthId As Integer)
        Dim EntFlg As Integer
        ' Unlisted type text falls through to CREDITIPSERVICE, the same default IsCreditSelected
        ' uses.
        EntFlg = IIf(CVatArr(11) = "Capital Goods", FrmIPutCrdt.CREDITCAPGOODS, _
                        IIf(CVatArr(11) = "Inputs", FrmIPutCrdt.CREDITINPUT, _
                        IIf(CVatArr(11) = "Distributor", FrmIPutCrdt.CREDITDISTRIBUTOR, _
                        IIf(CVatArr(11) = "From LTU", FrmIPutCrdt.CREDITBYLTU, _
                        IIf(CVatArr(11) = "Others", FrmIPutCrdt.CREDITBYOTHER, _
                        FrmIPutCrdt.CREDITIPSERVICE)))))
        TabId = GetNextId(xCon, "IPUT")
        DBQuery(xCon, "INSERT INTO IPUT (TABID) VALUES (" & TabId & ")")
        Dim UpdtStr As String = "UPDATE IPUT SET [PREMID] = 0,[ENTFLG] = " & EntFlg & ","
        ' Single quotes in the name and registration number are doubled so they stay inside the
        ' SQL string literals.
        UpdtStr += "[DATE] = '" & GetImpDateInSaveFormat(CVatArr(0)) & "',[DOCNO] = '',[NAME] = '" & Replace(CVatArr(1), "'", "''") & "',[REGNO] = '" & Replace(CVatArr(2), "'", "''") & "',[IADDR] = '',"
        UpdtStr += "[ISERV] = " & xServId & ",[BDATE] = '" & GetImpDateInSaveFormat(CVatArr(5)) & "',[IVAL] = " & Val(CVatArr(6)) & ","
        ' Tax rate is tax as a percentage of value, e.g. 120 on 1000 gives 12.
        UpdtStr += "[TAXR] = " & Math.Round(100 * Val(CVatArr(7)) / Val(CVatArr(6)), 2, MidpointRounding.AwayFromZero) & ","
        ' Cess and SHE rates are percentages of the tax amount, e.g. 2.4 and 1.2 on a tax of 120
        ' give 2 and 1. A zero tax gives rates of 0.
        UpdtStr += "[CESSR] = " & IIf(Val(CVatArr(7)) = 0, 0, Math.Round(100 * Val(CVatArr(8)) / Val(CVatArr(7)), 2, MidpointRounding.AwayFromZero)) & ","
        UpdtStr += "[SHERATE] = " & IIf(Val(CVatArr(7)) = 0, 0, Math.Round(100 * Val(CVatArr(9)) / Val(CVatArr(7)), 2, MidpointRounding.AwayFromZero)) & ","
        UpdtStr += "[TAXVAL] = " & Val(CVatArr(7)) & ",[CESSVAL] = " & Val(CVatArr(8)) & ",[SHEVAL] = " & Val(CVatArr(9)) & ","
        UpdtStr += "[ICR] = " & Val(CVatArr(10))
        UpdtStr += " WHERE TABID = " & TabId

        DBQuery(xCon, UpdtStr)
    End Sub
    ''' <summary>
    ''' Copies the blank ETILCVAT.xls template from BLANKRETPATH into a folder the user picks.
    ''' File.Copy does not overwrite, so an existing copy raises an error, which is shown in the
    ''' message box.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            Try
                ' A failure to preselect the folder is ignored so the dialog still opens.
                FolderBrowserDialog1.SelectedPath = "C:\"
            Catch
            End Try

            If FolderBrowserDialog1.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
                Dim SelPath As String = FolderBrowserDialog1.SelectedPath
                If My.Computer.FileSystem.FileExists(BLANKRETPATH & "\ETILCVAT.xls") Then System.IO.File.Copy(BLANKRETPATH & "\ETILCVAT.xls", SelPath & "\ETILCVAT.xls")
            End If
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub optSelected_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optSelected.CheckedChanged
        ' The individual type checkboxes can be used only while Selected is chosen.
        optPanel.Enabled = optSelected.Checked
    End Sub

    ''' <summary>
    ''' Reads one sheet of the circle workbook from row 2 and upserts each row into CMAST by TYPE
    ''' and CODE. It skips hidden rows and ends at the first empty A cell.
    ''' </summary>
    Private Sub ImportRangeData(ByVal SheetNo As Integer, ByVal xType As Integer)
        WSImport = workbook.Worksheets.Item(SheetNo)
        Dim xArr() As Object = Nothing
        Dim StartCol As Integer
        StartCol = 2
        For I As Integer = StartCol To WSImport.Rows.Count - 1
            Try
                If WSImport.Rows(I).HIDDEN Then Continue For
                If Len(WSImport.Cells(I, "A").value) = 0 Then Exit Sub
                ' Quotes are doubled for SQL, and line feeds inside the address and jurisdiction
                ' cells become CRLF.
                xArr = New Object() {Replace(WSImport.Cells(I, "A".ToString).value, "'", "''"), _
                            Replace(WSImport.Cells(I, "B".ToString).value, "'", "''"), _
                            Replace(Replace(WSImport.Cells(I, "C".ToString).value, "'", "''"), Chr(10), vbCrLf), _
                            Replace(Replace(WSImport.Cells(I, "D".ToString).value, "'", "''"), Chr(10), vbCrLf)}
                ' A matching TYPE/CODE row is updated in place; otherwise a new row is inserted
                ' first, so re-importing does not duplicate codes.
                TabId = GetValue(StructSM.con, "SELECT TABID FROM CMAST WHERE TYPE = " & xType & " AND CODE = '" & xArr(0) & "'")
                If TabId = 0 Then
                    TabId = GetNextId(StructSM.con, "CMAST")
                    DBQuery(StructSM.con, "INSERT INTO CMAST (TABID,TYPE) VALUES (" & TabId & "," & xType & ")")
                End If
                DBQuery(StructSM.con, "Update CMAST Set [CODE] = '" & xArr(0) & "',[NAME] = '" & xArr(1) & "',[ADDR] = '" & xArr(2) & "',[JURISD] = '" & xArr(3) & "' WHERE TABID = " & TabId)
            Catch
                ' An error on one row is reported and the next row is still processed.
                MsgBox(Err.Description, MsgBoxStyle.Critical)
            End Try
        Next
    End Sub

    ''' <summary>
    ''' Splits a line at every comma, treating quotes as ordinary characters, and removes single
    ''' quotes from each field. For example, a,b,,c gives a, b, an empty field and c. A trailing
    ''' comma adds one empty field, and an empty line gives one empty field.
    ''' </summary>
    Private Function GetCSVValues(ByVal xStr As String) As ArrayList
        Dim tempArr As New ArrayList
        Try
            Dim CommaPos As Integer = 0
            Do
                CommaPos = xStr.IndexOf(",", 0)
                If CommaPos = -1 Or xStr.Trim = "" Then
                    tempArr.Add(xStr.Replace("'", ""))
                    Exit Do
                End If
                tempArr.Add(Mid(xStr, 1, CommaPos).Replace("'", ""))
                ' Mid is 1-based, so CommaPos + 2 starts just after the comma that IndexOf found.
                xStr = Mid(xStr, CommaPos + 2)
            Loop
        Catch
        End Try
        Return tempArr
    End Function

    Private Sub ImportCSVCENVAT()
        Try
            Dim AllLines() As String = System.IO.File.ReadAllLines(TxtImpPath.Text)
            Dim ImpDate8ToDate8 As String
            Dim ServArr As ArrayList
            Dim xArr As ArrayList = GetCSVValues(AllLines(0))
            Dim EntryFlg As Integer
            Dim DateStr2, Iden As Integer
            ' Field 8 of the first line holds the year text; its first four characters must match
            ' Tool.FinYear.
            Dim FinYear As Integer = Mid(xArr(8), 1, 4)
            Dim MonthId As Integer = GetMonthId(xArr(10))
            DateStr2 = 0
            Iden = 0
            EntryFlg = 0
            Dim ServID As Integer = 0
            ServArr = New ArrayList
            ServArr = FillServiceID(AllLines)
            If FinYear <> Tool.FinYear Then
                MsgBox("YOUR FINANCIAL YEAR (" & Tool.FinYear & ") NOT MATCHED WITH EXCEL SHEET FINANCIAL YEAR (" & FinYear & ") ...", MsgBoxStyle.Critical) : Exit Sub
            End If
            ' Both checks happen before anything is deleted, so a wrong year or missing month
            ' leaves the database unchanged.
            If MonthId = 0 Then
                MsgBox("PLEASE SELECT MONTH FROM LIST IN EXCEL SHEET ...", MsgBoxStyle.Critical) : Exit Sub
            End If
            Dim FilMonArr() As String = GetMonQtrPrd(xArr(10))
            Dim ImpDate8FromMon, ImpDate8ToMon As String
            ImpDate8FromMon = SetDateInSaveFormat(FilMonArr(0))
            ImpDate8ToMon = SetDateInSaveFormat(FilMonArr(1))
            ImpDate8ToDate8 = " AND VAL(DATE) >= " & ImpDate8FromMon & " AND VAL(DATE) <= " & ImpDate8ToMon
            ' Each selected type is deleted separately for the period, whether or not it has rows,
            ' so the import replaces what was there.
            If optAll.Checked Or chkInput.Checked Then DBQuery(StructAss.con, "DELETE * FROM [IPUT] WHERE [ENTFLG] = " & FrmIPutCrdt.CREDITINPUT & ImpDate8ToDate8)
            If optAll.Checked Or chkCapital.Checked Then DBQuery(StructAss.con, "DELETE * FROM [IPUT] WHERE [ENTFLG] = " & FrmIPutCrdt.CREDITCAPGOODS & ImpDate8ToDate8)
            If optAll.Checked Or chkIServices.Checked Then DBQuery(StructAss.con, "DELETE * FROM [IPUT] WHERE [ENTFLG] = " & FrmIPutCrdt.CREDITIPSERVICE & ImpDate8ToDate8)
            If optAll.Checked Or ChkDistr.Checked Then DBQuery(StructAss.con, "DELETE * FROM [IPUT] WHERE [ENTFLG] = " & FrmIPutCrdt.CREDITDISTRIBUTOR & ImpDate8ToDate8)
            If optAll.Checked Or ChkLTU.Checked Then DBQuery(StructAss.con, "DELETE * FROM [IPUT] WHERE [ENTFLG] = " & FrmIPutCrdt.CREDITBYLTU & ImpDate8ToDate8)
            If optAll.Checked Or ChkOthr.Checked Then DBQuery(StructAss.con, "DELETE * FROM [IPUT] WHERE [ENTFLG] = " & FrmIPutCrdt.CREDITBYOTHER & ImpDate8ToDate8)
            For Iden = 2 To AllLines.Length - 1
                Try
                    xArr = GetCSVValues(AllLines(Iden))
                    ' The data ends at the first line where both the name and service fields are
                    ' blank.
                    If Trim(xArr(1)) = "" And Trim(xArr(3)) = "" Then Exit For
                    ServID = GetCSVServiceID(xArr(3), ServArr)
                    If ServID > 0 Then
                        ' Unlike SaveDetails, unlisted type text here becomes CREDITBYOTHER, and
                        ' only the exact label Input Services maps to CREDITIPSERVICE.
                        EntryFlg = IIf(xArr(11) = "Input Services", FrmIPutCrdt.CREDITIPSERVICE, _
                                        IIf(xArr(11) = "Inputs", FrmIPutCrdt.CREDITINPUT, _
                                        IIf(xArr(11) = "Capital Goods", FrmIPutCrdt.CREDITCAPGOODS, _
                                        IIf(xArr(11) = "Distributor", FrmIPutCrdt.CREDITDISTRIBUTOR, _
                                        IIf(xArr(11) = "From LTU", FrmIPutCrdt.CREDITBYLTU, _
                                        FrmIPutCrdt.CREDITBYOTHER)))))
                        ' Same selection rule as IsCreditSelected, but tested against the mapped
                        ' flag instead of the text.
                        If optAll.Checked Or (chkInput.Checked And EntryFlg = FrmIPutCrdt.CREDITINPUT) _
                        Or (chkCapital.Checked And EntryFlg = FrmIPutCrdt.CREDITCAPGOODS) _
                        Or (chkIServices.Checked And EntryFlg = FrmIPutCrdt.CREDITIPSERVICE) _
                        Or (ChkDistr.Checked And EntryFlg = FrmIPutCrdt.CREDITDISTRIBUTOR) _
                        Or (ChkLTU.Checked And EntryFlg = FrmIPutCrdt.CREDITBYLTU) _
                        Or (ChkOthr.Checked And EntryFlg = FrmIPutCrdt.CREDITBYOTHER) Then
                            TabId = GetNextId(StructAss.con, "IPUT")
                            DBQuery(StructAss.con, "INSERT INTO IPUT (TABID) VALUES (" & TabId & ")")
                            DBQuery(StructAss.con, "UPDATE IPUT SET [PREMID] = 0,[ENTFLG] = " & EntryFlg & "," & _
                                                                            "[DATE] = '" & GetImpDateInSaveFormat(xArr(0)) & "',[DOCNO] = '',[NAME] = '" & xArr(1) & "',[REGNO] = '" & xArr(2) & "',[IADDR] = ''," & "[ISERV] = " & ServID & "," & _
                                                                            "[BDATE] = '" & GetImpDateInSaveFormat(xArr(5)) & "',[IVAL] = " & Val(xArr(6)) & "," & _
                                                                            "[TAXR] = " & Math.Round(100 * Val(xArr(7)) / Val(xArr(6)), 2, MidpointRounding.AwayFromZero) & "," & _
                                                                            "[CESSR] = " & IIf(Val(xArr(7)) = 0, 0, Math.Round(100 * Val(xArr(8)) / Val(xArr(7)), 2, MidpointRounding.AwayFromZero)) & "," & _
                                                                            "[SHERATE] = " & IIf(Val(xArr(7)) = 0, 0, Math.Round(100 * Val(xArr(9)) / Val(xArr(7)), 2, MidpointRounding.AwayFromZero)) & "," & _
                                                                            "[TAXVAL] = " & Val(xArr(7)) & ",[CESSVAL] = " & Val(xArr(8)) & ",[SHEVAL] = " & Val(xArr(9)) & "," & _
                                                                            "[ICR] = " & Val(xArr(10)) & " WHERE TABID = " & TabId)
                            DateStr2 += 1
                        End If
                    End If
                Catch
                    ' A failing line is reported with its own tag and the loop continues with the
                    ' next line.
                    MsgBox("CSV-CENVAT/ERR/01" & vbCrLf & Err.Description, MsgBoxStyle.Critical)
                End Try
            Next
            ' Totals are rebuilt only after all lines are inserted, so each CRED column covers the
            ' whole imported period.
            If chkInput.Checked Or optAll.Checked Then SaveCredit(ImpDate8ToDate8, FrmIPutCrdt.CREDITINPUT, MonthId)
            If chkCapital.Checked Or optAll.Checked Then SaveCredit(ImpDate8ToDate8, FrmIPutCrdt.CREDITCAPGOODS, MonthId)
            If chkIServices.Checked Or optAll.Checked Then SaveCredit(ImpDate8ToDate8, FrmIPutCrdt.CREDITIPSERVICE, MonthId)
            If ChkDistr.Checked Or optAll.Checked Then SaveCredit(ImpDate8ToDate8, FrmIPutCrdt.CREDITDISTRIBUTOR, MonthId)
            If ChkLTU.Checked Or optAll.Checked Then SaveCredit(ImpDate8ToDate8, FrmIPutCrdt.CREDITBYLTU, MonthId)
            If ChkOthr.Checked Or optAll.Checked Then SaveCredit(ImpDate8ToDate8, FrmIPutCrdt.CREDITBYOTHER, MonthId)
            ' UpdtDBNullField is applied to both IPUT and CRED after the inserts and the CRED
            ' update.
            UpdtDBNullField(StructAss.con, "IPUT")
            UpdtDBNullField(StructAss.con, "CRED")
            MsgBox(DateStr2 & " records are Imported Successfully ...", MsgBoxStyle.Information)
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub
End Class
