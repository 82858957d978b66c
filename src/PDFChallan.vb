' Fills in a challan PDF by copying page one of a blank template and stamping the current
' assessee's details and one CHAL row onto it, one character at a time at fixed page coordinates.
' GetPDFContentObject opens the template reader and the output writer into module-level fields;
' PrintPDFChallan then uses those fields to import the template page, and DisposePDFContentObject
' must run afterwards to close them. All text goes through WritePDFLine. Most fields are drawn
' twice, the second copy a fixed distance lower on the same page. SetAcrobatPath supplies the
' viewer used to open the finished file.
Imports myNTOOL.imsTools
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Module PDFChallan
    Dim PDFTICK As Char = Chr(149)
    ''' <summary>
    ''' Document, reader, writer and output stream shared by the methods below; GetPDFContentObject
    ''' overwrites them and DisposePDFContentObject closes them, so only one PDF can be in progress
    ''' at a time.
    ''' </summary>
    Dim PD As Document
    Dim PR As PdfReader
    Dim PW As PdfWriter
    Dim PST As System.IO.FileStream = Nothing
    ''' <summary>
    ''' Draws each character as its own centred text object (alignment 1) at xPos and moves x right
    ''' by CHARSPACE, so a string "AB" at x=162 with spacing 18 puts A at 162 and B at 180. The
    ''' caller's array is a reference, so its x value ends up advanced; every caller passes a fresh
    ''' array literal. Returns False on any exception, leaving the characters already drawn in
    ''' place.
    ''' </summary>
    Public Function WritePDFLine(ByRef PDContent As PdfContentByte, ByVal xContent As String, ByVal xPos() As Single, Optional ByVal CHARSPACE As Single = 10.6, Optional ByVal xMAXContentLen As Single = 75) As Boolean
        Try
            ' An empty string draws nothing and returns True; a Nothing string throws on Length
            ' and returns False.
            For K As Integer = 0 To xContent.Length - 1
                PDContent.BeginText()
                PDContent.ShowTextAligned(1, xContent.Chars(K), xPos(0), xPos(1), 0)
                PDContent.EndText()
                xPos(0) += CHARSPACE
            Next K
        Catch
            Return False
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Opens the template, creates the output file and a new document sized like the template's
    ''' first page, and returns the writer's direct content for drawing. PW and PR stay set
    ''' afterwards, because the caller needs them to import the template page.
    ''' </summary>
    Public Function GetPDFContentObject(ByVal xPDFFile As String, ByVal xOutPDFFile As String) As PdfContentByte
        PR = New PdfReader(xPDFFile)
        PD = New Document()
        ' FileMode.Create replaces an existing file; this fails if the file is still held open,
        ' e.g. by a viewer showing an earlier challan.
        PST = New System.IO.FileStream(xOutPDFFile, IO.FileMode.Create, IO.FileAccess.Write)
        PW = PdfWriter.GetInstance(PD, PST)
        ' The page size has to be set before Open so that the first page gets it.
        PD.SetPageSize(PR.GetPageSize(1))
        PD.Open()
        Return PW.DirectContent
    End Function
    ''' <summary>
    ''' Closing the document finishes the PDF before the stream and reader are closed. Each close
    ''' has its own Try, so one that throws (already closed, or never opened) does not stop the
    ''' rest.
    ''' </summary>
    Public Sub DisposePDFContentObject()
        Try : PD.Close() : Catch : End Try
        Try : PST.Close() : Catch : End Try
        Try : PR.Close() : Catch : End Try
        Try : PW.Close() : Catch : End Try
    End Sub

    ''' <summary>
    ''' Returns Tool.Acrobat unchanged when that file exists. Otherwise it asks the user for the
    ''' viewer executable, starting in Program Files\Adobe when that folder exists. Any error is
    ''' swallowed, and the result may still be the missing path when the user cancels.
    ''' </summary>
    Public Function SetAcrobatPath() As String
        Dim oDlg As System.Windows.Forms.OpenFileDialog
        Try
            If My.Computer.FileSystem.FileExists(Tool.Acrobat.Trim) = False Then
                oDlg = New System.Windows.Forms.OpenFileDialog
                With oDlg
                    oDlg.Title = "Select Acrobat Reader Exe Path (PDF EXE FILE PATH)"
                    If My.Computer.FileSystem.DirectoryExists(My.Computer.FileSystem.SpecialDirectories.ProgramFiles & "\Adobe") = True Then
                        oDlg.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.ProgramFiles & "\Adobe"
                    Else
                        oDlg.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.ProgramFiles
                    End If
                    If oDlg.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
                        If oDlg.FileName.Trim <> "" Then
                            ' The UPDATE has no WHERE clause, so it sets Acrobat on every
                            ' SoftSetup row. Single quotes are doubled so the path fits inside the
                            ' SQL literal.
                            DBQuery(StructM.con, "UPDATE SoftSetup SET Acrobat=" & "'" & oDlg.FileName.Replace("'", "''") & "'", True)
                            Tool.Acrobat = oDlg.FileName.Trim
                        End If
                    End If
                End With
            End If
        Catch
        End Try
        Return Tool.Acrobat
    End Function
    ''' <summary>
    ''' Builds the challan for the CHAL row whose TABID is ChlId into ASSPATH, named from FinYear,
    ''' AssId and AssPAN, and opens it in the viewer when ViewChal is set. Returns False only after
    ''' an error message; when no row matches, nothing is written and it still returns True.
    ''' </summary>
    Function PrintPDFChallan(ByVal ChlId As Integer, Optional ByVal ViewChal As Boolean = True) As Boolean
        Dim xFileName As String = "C" & FinYear & "_" & AssId & "_" & AssPAN & ".pdf"
        Dim xFullPath As String = ASSPATH & "\" & xFileName
        Dim xObj As Object, ChalStr As String = ""
        Dim xLinePos As Single, CharSpace As Single = 18
        Dim xOurPDFFile As String, xPageSizeObj As PdfImportedPage
        Dim xSample As PdfContentByte, xBaseFont As BaseFont, xTotal As Double
        Try
            StructAss.cmd = New System.Data.OleDb.OleDbCommand("SELECT * FROM CHAL WHERE TABID = " & ChlId, StructAss.con)
            StructAss.dr = StructAss.cmd.ExecuteReader
            ' Only the first row is read; HasRows decides whether anything is drawn.
            StructAss.dr.Read()
            If StructAss.dr.HasRows Then
                xOurPDFFile = Tool.BLANKRETPATH & "\CHALLAN" & ".pdf"
                xLinePos = 0 : CharSpace = 18 : ChalStr = ""
                ' Must come before GetImportedPage, which reads the PW and PR fields this call
                ' sets.
                xSample = GetPDFContentObject(xOurPDFFile, xFullPath)
                xPageSizeObj = PW.GetImportedPage(PR, 1)
                ' The template is laid down first so that all later text sits on top of it.
                xSample.AddTemplate(xPageSizeObj, 0, 0)
                xBaseFont = BaseFont.CreateFont(BaseFont.HELVETICA_BOLD, BaseFont.CP1252, False)
                xSample.SetFontAndSize(xBaseFont, 13)
                ' PDF y counts up from the bottom of the page, so 730 is near the top and each
                ' header line steps down 25.
                xLinePos = 730
                WritePDFLine(xSample, AssName, {162, xLinePos}, CharSpace)
                xLinePos -= 25
                ' The address parts are joined with no separator. Above 24 characters the text
                ' splits into the first 24 and the rest; 30 characters give lines of 24 and 6.
                ' Both branches leave xLinePos at 680, so the phone line always lands at 655.
                ChalStr = PremAdd1 & PremAdd2 & PremArea & PremCity & PremAdd5
                If ChalStr.Length > 24 Then
                    WritePDFLine(xSample, Mid(ChalStr, 1, 24), {162, xLinePos}, CharSpace)
                    xLinePos -= 25
                    WritePDFLine(xSample, Mid(ChalStr, 25), {162, xLinePos}, CharSpace)
                Else
                    WritePDFLine(xSample, ChalStr, {162, xLinePos}, CharSpace)
                    xLinePos -= 25
                End If
                xLinePos -= 25
                WritePDFLine(xSample, RPhone, {162, xLinePos}, CharSpace)
                WritePDFLine(xSample, PremPin, {485, xLinePos}, CharSpace)
                xLinePos -= 25
                WritePDFLine(xSample, STAXNO, {162, xLinePos}, CharSpace)
                ' Also drawn at a fixed spot near the bottom of the page, independent of xLinePos.
                WritePDFLine(xSample, STAXNO, {184, 82}, CharSpace)
                xLinePos -= 25
                ' Columns come back in SELECT order, so index 0 is NAME and index 1 is CODE of the
                ' CMAST row named by COLRT.
                xObj = GetValue(StructSM.con, "SELECT NAME,CODE FROM CMAST WHERE TABID = " & StructAss.dr!COLRT, True)
                WritePDFLine(xSample, xObj(0), {162, xLinePos}, CharSpace)
                xLinePos -= 25
                WritePDFLine(xSample, xObj(1), {162, xLinePos}, CharSpace)
                xObj = GetValue(StructSM.con, "SELECT CODE FROM CMAST WHERE TABID = " & StructAss.dr!Divsn, True)
                ' A 4-character code keeps only characters 3 and 4, so "ABCD" becomes "CD"; any
                ' other length is drawn whole. The Try absorbs the error when no value came back.
                Try : xObj = IIf(xObj.ToString.Length = 4, Mid(xObj, 3, 2), xObj) : Catch : End Try
                WritePDFLine(xSample, xObj, {305, xLinePos}, CharSpace)
                xObj = GetValue(StructSM.con, "SELECT CODE FROM CMAST WHERE TABID = " & StructAss.dr!Range, True)
                ' A 6-character code keeps characters 5 and 6, so "ABCDEF" becomes "EF".
                Try : xObj = IIf(xObj.ToString.Length = 6, Mid(xObj, 5, 2), xObj) : Catch : End Try
                WritePDFLine(xSample, xObj, {450, xLinePos}, CharSpace)
                ' Indexes 1 to 4 of this PAY row supply the head codes below: 1 for tax; 2 for
                ' interest, other and late fee; 3 for deduction; 4 for penalty.
                xObj = GetValue(StructSM.con, "SELECT NAME,ACCODE1,ACCODE2,ACCODE3,PENACCD FROM PAY WHERE TABID = " & StructAss.dr!SERV, True)
                ' Each amount that is not empty moves down 22 before it is drawn, so only present
                ' amounts take rows and they stack without gaps. Each row is drawn again 275 lower
                ' for the second copy.
                xLinePos -= 28
                If Not Tool.empty(StructAss.dr!TaxPaid) Then
                    xLinePos -= 22
                    ' The code is zero-padded to 8 characters and the amount space-padded to 10.
                    ' With 18-point spacing, the last digits of every amount line up at the same
                    ' x.
                    WritePDFLine(xSample, Tool.padleft(xObj(1), 8, "0"), {40, xLinePos}, CharSpace)
                    WritePDFLine(xSample, Tool.padleft(StructAss.dr!TaxPaid, 10, " "), {195, xLinePos}, CharSpace)
                    WritePDFLine(xSample, Tool.padleft(xObj(1), 8, "0"), {40, xLinePos - 275}, CharSpace)
                    WritePDFLine(xSample, Tool.padleft(StructAss.dr!TaxPaid, 10, " "), {195, xLinePos - 275}, CharSpace)
                End If
                If Not Tool.empty(StructAss.dr!CessPaid) Then
                    xLinePos -= 22
                    ' The fixed codes are already 8 digits, so padding leaves them unchanged.
                    WritePDFLine(xSample, Tool.padleft("00440298", 8, "0"), {40, xLinePos}, CharSpace)
                    WritePDFLine(xSample, Tool.padleft(StructAss.dr!CessPaid, 10, " "), {195, xLinePos}, CharSpace)
                    WritePDFLine(xSample, Tool.padleft("00440298", 8, "0"), {40, xLinePos - 275}, CharSpace)
                    WritePDFLine(xSample, Tool.padleft(StructAss.dr!CessPaid, 10, " "), {195, xLinePos - 275}, CharSpace)
                End If
                If Not Tool.empty(StructAss.dr!HSE) Then
                    xLinePos -= 22
                    WritePDFLine(xSample, Tool.padleft("00440426", 8, "0"), {40, xLinePos}, CharSpace)
                    WritePDFLine(xSample, Tool.padleft(StructAss.dr!HSE, 10, " "), {195, xLinePos}, CharSpace)
                    WritePDFLine(xSample, Tool.padleft("00440426", 8, "0"), {40, xLinePos - 275}, CharSpace)
                    WritePDFLine(xSample, Tool.padleft(StructAss.dr!HSE, 10, " "), {195, xLinePos - 275}, CharSpace)
                End If
                If Not Tool.empty(StructAss.dr!IntPaid) Then
                    xLinePos -= 22
                    WritePDFLine(xSample, Tool.padleft(xObj(2), 8, "0"), {40, xLinePos}, CharSpace)
                    WritePDFLine(xSample, Tool.padleft(StructAss.dr!IntPaid, 10, " "), {195, xLinePos}, CharSpace)
                    WritePDFLine(xSample, Tool.padleft(xObj(2), 8, "0"), {40, xLinePos - 275}, CharSpace)
                    WritePDFLine(xSample, Tool.padleft(StructAss.dr!IntPaid, 10, " "), {195, xLinePos - 275}, CharSpace)
                End If
                If Not Tool.empty(StructAss.dr!INTPAIDEC) Then
                    xLinePos -= 22
                    WritePDFLine(xSample, Tool.padleft("00440299", 8, "0"), {40, xLinePos}, CharSpace)
                    WritePDFLine(xSample, Tool.padleft(StructAss.dr!INTPAIDEC, 10, " "), {195, xLinePos}, CharSpace)
                    WritePDFLine(xSample, Tool.padleft("00440299", 8, "0"), {40, xLinePos - 275}, CharSpace)
                    WritePDFLine(xSample, Tool.padleft(StructAss.dr!INTPAIDEC, 10, " "), {195, xLinePos - 275}, CharSpace)
                End If
                If Not Tool.empty(StructAss.dr!INTPAIDSHE) Then
                    xLinePos -= 22
                    WritePDFLine(xSample, Tool.padleft("00440427", 8, "0"), {40, xLinePos}, CharSpace)
                    WritePDFLine(xSample, Tool.padleft(StructAss.dr!INTPAIDSHE, 10, " "), {195, xLinePos}, CharSpace)
                    WritePDFLine(xSample, Tool.padleft("00440427", 8, "0"), {40, xLinePos - 275}, CharSpace)
                    WritePDFLine(xSample, Tool.padleft(StructAss.dr!INTPAIDSHE, 10, " "), {195, xLinePos - 275}, CharSpace)
                End If
                If Not Tool.empty(StructAss.dr!OthPaid) Then
                    xLinePos -= 22
                    WritePDFLine(xSample, Tool.padleft(xObj(2), 8, "0"), {40, xLinePos}, CharSpace)
                    WritePDFLine(xSample, Tool.padleft(StructAss.dr!OthPaid, 10, " "), {195, xLinePos}, CharSpace)
                    WritePDFLine(xSample, Tool.padleft(xObj(2), 8, "0"), {40, xLinePos - 275}, CharSpace)
                    WritePDFLine(xSample, Tool.padleft(StructAss.dr!OthPaid, 10, " "), {195, xLinePos - 275}, CharSpace)
                End If
                If Not Tool.empty(StructAss.dr!PENLAMT) Then
                    xLinePos -= 22
                    WritePDFLine(xSample, Tool.padleft(xObj(4), 8, "0"), {40, xLinePos}, CharSpace)
                    WritePDFLine(xSample, Tool.padleft(StructAss.dr!PENLAMT, 10, " "), {195, xLinePos}, CharSpace)
                    WritePDFLine(xSample, Tool.padleft(xObj(4), 8, "0"), {40, xLinePos - 275}, CharSpace)
                    WritePDFLine(xSample, Tool.padleft(StructAss.dr!PENLAMT, 10, " "), {195, xLinePos - 275}, CharSpace)
                End If
                If Not Tool.empty(StructAss.dr!LateFee) Then
                    xLinePos -= 22
                    WritePDFLine(xSample, Tool.padleft(xObj(2), 8, "0"), {40, xLinePos}, CharSpace)
                    WritePDFLine(xSample, Tool.padleft(StructAss.dr!LateFee, 10, " "), {195, xLinePos}, CharSpace)
                    WritePDFLine(xSample, Tool.padleft(xObj(2), 8, "0"), {40, xLinePos - 275}, CharSpace)
                    WritePDFLine(xSample, Tool.padleft(StructAss.dr!LateFee, 10, " "), {195, xLinePos - 275}, CharSpace)
                End If
                If Not Tool.empty(StructAss.dr!Deduct) Then
                    xLinePos -= 22
                    WritePDFLine(xSample, Tool.padleft(xObj(3), 8, "0"), {40, xLinePos}, CharSpace)
                    WritePDFLine(xSample, Tool.padleft(StructAss.dr!Deduct, 10, " "), {195, xLinePos}, CharSpace)
                    WritePDFLine(xSample, Tool.padleft(xObj(3), 8, "0"), {40, xLinePos - 275}, CharSpace)
                    WritePDFLine(xSample, Tool.padleft(StructAss.dr!Deduct, 10, " "), {195, xLinePos - 275}, CharSpace)
                End If
                If Not Tool.empty(StructAss.dr!CCPAID) Then
                    xLinePos -= 22
                    WritePDFLine(xSample, Tool.padleft("00441493", 8, "0"), {40, xLinePos}, CharSpace)
                    WritePDFLine(xSample, Tool.padleft(StructAss.dr!CCPAID, 10, " "), {195, xLinePos}, CharSpace)
                    WritePDFLine(xSample, Tool.padleft("00441493", 8, "0"), {40, xLinePos - 275}, CharSpace)
                    WritePDFLine(xSample, Tool.padleft(StructAss.dr!CCPAID, 10, " "), {195, xLinePos - 275}, CharSpace)
                End If
                If Not Tool.empty(StructAss.dr!INTPAIDCC) Then
                    xLinePos -= 22
                    WritePDFLine(xSample, Tool.padleft("00441494", 8, "0"), {40, xLinePos}, CharSpace)
                    WritePDFLine(xSample, Tool.padleft(StructAss.dr!INTPAIDCC, 10, " "), {195, xLinePos}, CharSpace)
                    WritePDFLine(xSample, Tool.padleft("00441494", 8, "0"), {40, xLinePos - 275}, CharSpace)
                    WritePDFLine(xSample, Tool.padleft(StructAss.dr!INTPAIDCC, 10, " "), {195, xLinePos - 275}, CharSpace)
                End If
                If Not Tool.empty(StructAss.dr!CCPENALTY) Then
                    xLinePos -= 22
                    WritePDFLine(xSample, Tool.padleft("00441496", 8, "0"), {40, xLinePos}, CharSpace)
                    WritePDFLine(xSample, Tool.padleft(StructAss.dr!CCPENALTY, 10, " "), {195, xLinePos}, CharSpace)
                    WritePDFLine(xSample, Tool.padleft("00441496", 8, "0"), {40, xLinePos - 275}, CharSpace)
                    WritePDFLine(xSample, Tool.padleft(StructAss.dr!CCPENALTY, 10, " "), {195, xLinePos - 275}, CharSpace)
                End If
                If Not Tool.empty(StructAss.dr!KCCPAID) Then
                    xLinePos -= 22
                    WritePDFLine(xSample, Tool.padleft("00441509", 8, "0"), {40, xLinePos}, CharSpace)
                    WritePDFLine(xSample, Tool.padleft(StructAss.dr!KCCPAID, 10, " "), {195, xLinePos}, CharSpace)
                    WritePDFLine(xSample, Tool.padleft("00441509", 8, "0"), {40, xLinePos - 275}, CharSpace)
                    WritePDFLine(xSample, Tool.padleft(StructAss.dr!KCCPAID, 10, " "), {195, xLinePos - 275}, CharSpace)
                End If
                If Not Tool.empty(StructAss.dr!KCCINTPAID) Then
                    xLinePos -= 22
                    WritePDFLine(xSample, Tool.padleft("00441510", 8, "0"), {40, xLinePos}, CharSpace)
                    WritePDFLine(xSample, Tool.padleft(StructAss.dr!KCCINTPAID, 10, " "), {195, xLinePos}, CharSpace)
                    WritePDFLine(xSample, Tool.padleft("00441510", 8, "0"), {40, xLinePos - 275}, CharSpace)
                    WritePDFLine(xSample, Tool.padleft(StructAss.dr!KCCINTPAID, 10, " "), {195, xLinePos - 275}, CharSpace)
                End If
                If Not Tool.empty(StructAss.dr!KCCPENALTY) Then
                    xLinePos -= 22
                    WritePDFLine(xSample, Tool.padleft("00441512", 8, "0"), {40, xLinePos}, CharSpace)
                    WritePDFLine(xSample, Tool.padleft(StructAss.dr!KCCPENALTY, 10, " "), {195, xLinePos}, CharSpace)
                    WritePDFLine(xSample, Tool.padleft("00441512", 8, "0"), {40, xLinePos - 275}, CharSpace)
                    WritePDFLine(xSample, Tool.padleft(StructAss.dr!KCCPENALTY, 10, " "), {195, xLinePos - 275}, CharSpace)
                End If
                ' The total row goes at a fixed height whatever the number of rows drawn above,
                ' with its second copy at 115.
                xLinePos = 390
                ' Adds all fourteen amount columns, including those skipped above as empty.
                xTotal = StructAss.dr!TaxPaid + StructAss.dr!IntPaid + StructAss.dr!OthPaid + StructAss.dr!PENLAMT + StructAss.dr!Deduct + StructAss.dr!CessPaid + StructAss.dr!HSE
                xTotal += StructAss.dr!INTPAIDEC + StructAss.dr!INTPAIDSHE
                xTotal += StructAss.dr!CCPAID + StructAss.dr!INTPAIDCC + StructAss.dr!CCPENALTY
                xTotal += StructAss.dr!KCCPAID + StructAss.dr!KCCINTPAID + StructAss.dr!KCCPENALTY
                WritePDFLine(xSample, Tool.padleft(xTotal, 10, " "), {195, xLinePos}, CharSpace)
                WritePDFLine(xSample, Tool.padleft(xTotal, 10, " "), {195, xLinePos - 275}, CharSpace)
                xLinePos -= 30
                ' The words, cheque, date and bank lines use regular Helvetica 10 with 6-point
                ' spacing. Their second copies sit 300 lower, not 275, and some use shifted x
                ' positions.
                xBaseFont = BaseFont.CreateFont(BaseFont.HELVETICA, BaseFont.CP1252, False)
                xSample.SetFontAndSize(xBaseFont, 10)
                ' The amount in words drops " Only" before it is drawn.
                ChalStr = Tool.ConvAmtText(xTotal)
                ChalStr = ChalStr.Replace(" Only", "")
                WritePDFLine(xSample, ChalStr, {128, xLinePos}, 6)
                WritePDFLine(xSample, ChalStr, {111, xLinePos - 300}, 6)
                xLinePos -= 25
                WritePDFLine(xSample, StructAss.dr!CheqNo, {177, xLinePos}, 6)
                WritePDFLine(xSample, StructAss.dr!CheqNo, {191, xLinePos - 300}, 6)

                ' The date is formatted by SetDateInShowFormat before it is drawn.
                WritePDFLine(xSample, myNTOOL.imsTools.ToolModule.SetDateInShowFormat(StructAss.dr!ChalDate), {317, xLinePos}, 6)
                WritePDFLine(xSample, myNTOOL.imsTools.ToolModule.SetDateInShowFormat(StructAss.dr!ChalDate), {321, xLinePos - 300}, 6)

                WritePDFLine(xSample, StructAss.dr!BankName, {461, xLinePos}, 6)
                WritePDFLine(xSample, StructAss.dr!BankName, {461, xLinePos - 300}, 6)

                ' Closing before Shell makes sure the file is complete on disk when the viewer
                ' opens it.
                DisposePDFContentObject()
                If ViewChal Then
                    ' Both paths are quoted so spaces survive. Shell does not wait for the viewer
                    ' to exit.
                    Shell("""" & SetAcrobatPath() & """ """ & xFullPath & """", AppWinStyle.NormalFocus)
                End If
            End If
            ' Runs whether or not a row was found, releasing the CHAL command and reader.
            Tool.DisposeCmd(StructAss.cmd, StructAss.dr, Nothing)
        Catch
            ' Any error in drawing, querying or file access lands here. The PDF objects and the
            ' command are closed even if they were never opened, which the per-close Try blocks
            ' allow.
            MsgBox(Err.Description & vbCrLf & vbCrLf & "Your old PDF Form may be open ! Close it before Generation .", MsgBoxStyle.Critical)
            DisposePDFContentObject()
            Tool.DisposeCmd(StructAss.cmd, StructAss.dr, Nothing)
            Return False
        End Try
        Return True
    End Function

End Module
