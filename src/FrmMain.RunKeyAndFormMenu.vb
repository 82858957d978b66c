' Decides whether the installed software may run for the current financial year, and also uploads
' a version marker file and handles the main form's return-form menu items. The run check reads a
' seed and a stored key from an Access database and compares the stored key with one derived from
' the seed. FinYear picks the source and the derivation: the previous year's STAXYEAR.mdb with
' GenUActKey for 2012–2013, or the password-protected Jet file TAXWARE.dll with GenU2014ActKey or
' GenU2015ActKey. The derivations share RevNumber, and the 2015 one uses GetTotalofDigits.
Imports System.Data.OleDb

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True when running is allowed. The result starts as False, so an exception swallowed
    ''' by the outer Catch leaves False unless a branch has already set True. Years 2015 and later
    ''' return True at once, before any key is read.
    ''' </summary>
    Function CheckRunKey() As Boolean
        CheckRunKey = False
        Try
            Dim sActKey As String = ""
            Dim fActKey As String = ""
            Dim dummycheck As Boolean = False
            Dim Expired As Boolean = False
            If FinYear >= 2015 Then Return True
            ' Expired is set by serial ranges: above 9265 for years before 2013, or strictly
            ' between 1001 and 7000 for years up to 2015, which after the early return means up to
            ' 2014. Val turns a non-numeric serial into 0, which sets neither.
            If Val(SoftSrNo) > 9265 And FinYear < 2013 Then Expired = True
            Try
                If FinYear <= 2015 Then
                    If Val(SoftSrNo) > 1001 And Val(SoftSrNo) < 7000 Then Expired = True
                End If
            Catch
            End Try
            ' For 2012 and 2013 the key is read from the prior year's folder. For example, FinYear
            ' 2013 reads DATAPATH\2012\STAXYEAR.mdb. If that file is absent, the result stays
            ' False.
            If (FinYear = 2012 Or FinYear = 2013) And Not Expired Then
                If My.Computer.FileSystem.FileExists(DATAPATH & "\" & FinYear - 1 & "\" & "STAXYEAR.mdb") Then
                    Dim M_XACTT As OleDbConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & DATAPATH & "\" & FinYear - 1 & "\" & "STAXYEAR.mdb")
                    M_XACTT.Open()
                    If M_XACTT.State = ConnectionState.Open Then
                        Dim M_ACTT As OleDbCommand = New OleDbCommand("SELECT * FROM YrCont", M_XACTT)
                        Dim R_ACTT As OleDbDataReader = M_ACTT.ExecuteReader()
                        ' Only the first row of YrCont is read. Tax holds the seed and Surcharge
                        ' holds the expected key stored reversed, so RevNumber restores it before
                        ' the string comparison.
                        R_ACTT.Read()
                        If R_ACTT.HasRows Then
                            sActKey = R_ACTT("Tax").ToString().Trim()
                            fActKey = RevNumber(R_ACTT("Surcharge").ToString().Trim())
                            If GenUActKey(sActKey).ToString = fActKey And Not dummycheck Then CheckRunKey = True
                        End If
                        DisposeCmd(M_ACTT, R_ACTT, Nothing)
                        M_XACTT.Close()
                    End If
                End If
            ElseIf FinYear >= 2014 And Not Expired Then
                If My.Computer.FileSystem.FileExists(LanFilePath & "\" & "TAXWARE.dll") Then
                    Try
                        Dim M_ACTT As OleDbCommand
                        Dim R_ACTT As OleDbDataReader
                        Dim M_XACTT As Object
                        Dim iTemp As Integer = 0
                        ' Later years read the row for this assessment year and SOFTID 10. A
                        ' missing file or any failure inside this block leaves False. FinYear 2015
                        ' chooses GenU2015ActKey; other years choose GenU2014ActKey.
                        Dim SelCond As String = "AY = " & FinYear & " AND SOFTID = 10"
                        M_XACTT = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & LanFilePath & "\" & "TAXWARE.dll;Jet OLEDB:Database Password='" & SoftRunPs & "';")
                        M_XACTT.Open()
                        If M_XACTT.State = ConnectionState.Open Then
                            M_ACTT = New OleDbCommand("SELECT * FROM YrCont WHERE " & SelCond, M_XACTT)
                            R_ACTT = M_ACTT.ExecuteReader()
                            R_ACTT.Read()
                            If R_ACTT.HasRows Then
                                sActKey = R_ACTT("Tax").ToString().Trim()
                                fActKey = RevNumber(R_ACTT("Surcharge").ToString().Trim())
                                iTemp = Val(GetValue(M_XACTT, "SELECT Mat FROM YRCONT WHERE " & SelCond, True))
                                Dim cActKey As String = ""
                                If FinYear = 2015 Then cActKey = GenU2015ActKey(sActKey, 10).ToString Else cActKey = GenU2014ActKey(sActKey, 10).ToString
                                ' An empty stored key never matches, even if the derived key is
                                ' also empty.
                                If fActKey <> "" Then
                                    If cActKey = fActKey And Not dummycheck Then CheckRunKey = True
                                End If
                            End If
                            DisposeCmd(M_ACTT, R_ACTT, Nothing)
                            M_XACTT.Close()
                        End If
                    Catch
                    End Try
                End If
            Else
                ' Reached for years before 2012 and for any case where Expired was set, and
                ' returns True.
                CheckRunKey = True
            End If
        Catch
        End Try
    End Function

    ''' <summary>
    ''' Produces one digit per seed character. The first pass takes the digit root of each character
    ''' code minus its position. The second pass walks those digits backward and takes the digit
    ''' root of each digit's character code. For seed "AB", 65-0 and 66-1 both give 65, then 11,
    ''' then 2, so firstPass is "22"; code 50 then gives 5, so the key is "55". The two RevNumber
    ''' calls cancel, so the substitutions 9→3, 1→8 and 4→7 act on the backward-order digits.
    ''' </summary>
    Function GenU2015ActKey(ByVal aKey As String, ByVal SoftId As Integer) As String
        Dim ch As String
        Dim pos As Integer
        Dim part, result As String
        Dim firstPass As String = ""
        result = ""
        For pos = 0 To aKey.Length - 1
            ch = aKey.Substring(pos, 1)
            part = GetTotalofDigits(Asc(ch) - pos).ToString
            firstPass = firstPass & part
        Next
        For pos = aKey.Length - 1 To 0 Step -1
            ch = firstPass.Substring(pos, 1)
            part = GetTotalofDigits(Asc(ch)).ToString
            result = result & part
        Next
        result = RevNumber(result)
        result = result.Replace("9", "3")
        result = result.Replace("1", "8")
        result = result.Replace("4", "7")
        result = RevNumber(result)
        Return result
    End Function

    ''' <summary>
    ''' Reduces a number to its repeated digit sum, so 65 gives 11 and then 2, and 0 gives 0. A
    ''' leading minus sign counts as 0, since Val("-") is 0, so -15 gives 6. The value set first,
    ''' the second character of the zero-padded text, stands only if the loop throws. The Catch pads
    ''' on the right instead.
    ''' </summary>
    Function GetTotalofDigits(ByVal xVal As Integer) As Integer
        Try
            GetTotalofDigits = padleft(xVal.ToString.Trim, 2, "0").Substring(1, 1)
            Dim p As Integer = xVal
            Dim TotVal As Integer
            While True
                TotVal = 0
                For i As Integer = 1 To p.ToString.Length
                    TotVal = TotVal + Val(Mid(p, i, 1).ToString)
                Next
                If TotVal.ToString.Length = 1 Then
                    GetTotalofDigits = TotVal
                    Exit While
                Else
                    p = TotVal
                End If
            End While
        Catch
            GetTotalofDigits = padright(xVal.ToString.Trim, 2, "0").Substring(1, 1)
        End Try
    End Function

    ''' <summary>
    ''' Keeps only the second character of each number's text in both passes. So 65 gives "5", a
    ''' one-digit value gives a space, and -3 gives "3". For seed "AB", firstPass is "55". Going
    ''' backward, 53+1 gives "4" and 53+0 gives "3", so result is "43", which reverses to "34".
    ''' </summary>
    Function GenU2014ActKey(ByVal aKey As String, ByVal SoftId As Integer) As String
        Dim ch As String
        Dim pos As Integer
        Dim part, result As String
        Dim firstPass As String = ""
        result = ""
        For pos = 0 To aKey.Length - 1
            ch = aKey.Substring(pos, 1)
            part = padright(Str(Asc(ch) - pos).Trim, 2, " ").Substring(1, 1)
            firstPass = firstPass & part
        Next
        For pos = aKey.Length - 1 To 0 Step -1
            ch = firstPass.Substring(pos, 1)
            part = padright(Str(Asc(ch) + pos).Trim, 2, " ").Substring(1, 1)
            result = result & part
        Next
        result = RevNumber(result)
        ' The replacements run in sequence, so a chain resolves to its last target. Thus 0 ends as
        ' 9, 5 as 1, 6 as 5 (not 1), 4 as 2, and 7 as 4 (not 2). Continuing the example, "34"
        ' becomes "32", and the final reversal gives "23".
        result = result.Replace("9", "3")
        result = result.Replace("0", "9")
        result = result.Replace("5", "1")
        result = result.Replace("6", "5")
        result = result.Replace("4", "2")
        result = result.Replace("7", "4")
        result = RevNumber(result)
        Return result
    End Function

    ''' <summary>
    ''' Runs the same two passes as GenU2014ActKey with no digit substitution. It has no declared
    ''' return type, so it returns Object and the caller calls ToString. Its caller runs only for
    ''' FinYear 2012 or 2013, so the final reversal always applies there, putting the digits back in
    ''' seed-position order.
    ''' </summary>
    Private Function GenUActKey(ByVal aKey As String)
        Dim ch As String
        Dim pos As Integer
        Dim part, result As String
        Dim firstPass As String = ""
        result = ""
        For pos = 0 To aKey.Length - 1
            ch = aKey.Substring(pos, 1)
            part = padright(Str(Asc(ch) - pos).Trim, 2, " ").Substring(1, 1)
            firstPass = firstPass & part
        Next
        For pos = aKey.Length - 1 To 0 Step -1
            ch = firstPass.Substring(pos, 1)
            part = padright(Str(Asc(ch) + pos).Trim, 2, " ").Substring(1, 1)
            result = result & part
        Next
        If FinYear >= 2012 Then result = RevNumber(result)
        Return result
    End Function

    ''' <summary>
    ''' Returns the characters in reverse order using 1-based Mid; an empty string gives an empty
    ''' string. Used both to undo the reversed storage of Surcharge and inside the key derivations.
    ''' </summary>
    Function RevNumber(ByVal pKey As String) As String
        Dim a As Integer
        Dim r As String = ""
        For a = pKey.Length To 1 Step -1
            r = r + Mid(pKey, a, 1)
        Next
        RevNumber = r
    End Function

    ''' <summary>
    ''' Runs only on the main PC (flag "M") and only when the local version equals eNetVerNumber. It
    ''' writes S&lt;serial&gt;.txt, relative to the current directory, holding the version. It then
    ''' publishes the file to a server folder named by the version without dots, so 1.2.3 gives 123.
    ''' </summary>
    Sub UploadVersionFile()
        Dim tFile As String = "S" & SoftSrNo.Trim & ".txt"
        Dim rFile As String = eNetVerNumber.Replace(".", "")
        If MainPCFlag = "M" Then
            If SoftVerNumber = eNetVerNumber Then
                Call My.Computer.FileSystem.WriteAllText(tFile, SoftVerNumber, False)
                Try
                    If My.Computer.FileSystem.FileExists(tFile) Then
                        Dim lRequest As System.Net.WebRequest
                        Dim lResponse As System.Net.WebResponse
                        Dim bStatus As Boolean = False

                        ' An HTTP request checks whether the file is already on the server;
                        ' success means nothing is uploaded. A WebException, such as a not-found
                        ' response, leads to the FTP upload below. Any other exception jumps to
                        ' the outer Catch and skips the upload.
                        lRequest = System.Net.WebRequest.Create("http://www.taxvendor.example/" & rFile & "/" & tFile)
                        Try
                            lResponse = lRequest.GetResponse()
                            lResponse.Close()
                            bStatus = True
                        Catch ex As System.Net.WebException
                            Dim resp As System.Net.WebResponse = ex.Response
                            bStatus = False
                        End Try
                        If bStatus = False Then
                            ' Timeout is in milliseconds. Upload failures are swallowed by the
                            ' outer Catch. The account is the installation's (FtpUser, FtpPassword).
                            My.Computer.Network.UploadFile(tFile, "ftp://" & My.Settings.FtpUser & "@www.taxvendor.example/" & rFile & "/" & tFile, My.Settings.FtpUser, My.Settings.FtpPassword, False, 1000000, FileIO.UICancelOption.DoNothing)
                        End If
                    End If
                Catch

                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each menu handler hides the main form, shows ServMDI, puts the form name in its strip label
    ''' and opens the shared FrmASTR1. The mode comes from FormFlag, which is set before Show so the
    ''' mode is already in place when the form appears.
    ''' </summary>
    Private Sub ASTR1ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ASTR1ToolStripMenuItem.Click
        Me.Hide()
        ServMDI.Show()
        ServMDI.tStripFrmNm.Text = "FORM ASTR1"
        FrmASTR1.FormFlag = FrmASTR1.FORMASTR1
        FrmASTR1.Show()
    End Sub

    Private Sub ASTR2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ASTR2ToolStripMenuItem.Click
        Me.Hide()
        ServMDI.Show()
        ServMDI.tStripFrmNm.Text = "FORM ASTR2"
        FrmASTR1.FormFlag = FrmASTR1.FORMASTR2
        FrmASTR1.Show()
    End Sub

    ''' <summary>
    ''' The ST-4 to ST-7 handlers repeat the same steps, differing only in the caption text and the
    ''' FrmASTR1 constant.
    ''' </summary>
    Private Sub ST4ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ST4ToolStripMenuItem.Click
        Me.Hide()
        ServMDI.Show()
        ServMDI.tStripFrmNm.Text = "FORM ST-4"
        FrmASTR1.FormFlag = FrmASTR1.FORMST4
        FrmASTR1.Show()
    End Sub

    Private Sub ST5ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ST5ToolStripMenuItem.Click
        Me.Hide()
        ServMDI.Show()
        ServMDI.tStripFrmNm.Text = "FORM ST-5"
        FrmASTR1.FormFlag = FrmASTR1.FORMST5
        FrmASTR1.Show()
    End Sub

    Private Sub ST6ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ST6ToolStripMenuItem.Click
        Me.Hide()
        ServMDI.Show()
        ServMDI.tStripFrmNm.Text = "FORM ST-6"
        FrmASTR1.FormFlag = FrmASTR1.FORMST6
        FrmASTR1.Show()
    End Sub

    Private Sub ST7ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ST7ToolStripMenuItem.Click
        Me.Hide()
        ServMDI.Show()
        ServMDI.tStripFrmNm.Text = "FORM ST-7"
        FrmASTR1.FormFlag = FrmASTR1.FORMST7
        FrmASTR1.Show()
    End Sub

End Class
