Imports System.IO
Imports Microsoft.VisualBasic
Imports System.Data
Imports System.Data.OleDb
Imports System.IO.File
Imports System.Math
Imports System.Globalization.CultureInfo
Imports System.DateTime

Partial Module Tool
    ''' <summary>
    ''' Bundles one OLE DB connection with the adapter, command, reader and binding source used on
    ''' it, so callers such as StructM and StructSM can pass one value around.
    ''' </summary>
    Public Structure myDatabase
        Public con As OleDbConnection
        Public Adapter As OleDbDataAdapter
        Public cmd As OleDbCommand
        Public bs As BindingSource
        Public dr As OleDbDataReader
        Public Sub OpenConnection(ByVal constr As String)
            con = New OleDbConnection(constr)
            con.Open()
        End Sub
        ''' <summary>
        ''' Disposes the command and closes its reader (the reader only when a command is set), then
        ''' closes and disposes the connection. None of these steps run when no connection was ever
        ''' opened.
        ''' </summary>
        Public Sub CloseConnection(ByRef struct As myDatabase)
            If Not IsNothing(con) Then
                If Not IsNothing(cmd) Then
                    cmd.Dispose()
                    If Not IsNothing(dr) Then dr.Close()
                End If
                con.Close()
                con.Dispose()
            End If
            struct.Finalize()
        End Sub
    End Structure

    'to download File
    Sub DownLoadFileFunc(ByVal DnLoadFile As String, Optional ByVal IsLabel As Boolean = True)
        Dim lReturn As Boolean = False

        ' Downloads into a temporary file first, so that the copy under EXEPATH is replaced only
        ' when the download produced a non-empty file. Any failure, such as no network or a
        ' timeout, is swallowed and the old file is kept.
        Try
            Dim lFileExist As Boolean = My.Computer.FileSystem.FileExists(EXEPATH & "\" & DnLoadFile)
            Dim lTempFile As String = Path.GetTempFileName()
            ' The empty user name and password, no progress dialog, a 1,000,000 ms timeout and
            ' overwrite set to true let the download replace the empty file that GetTempFileName
            ' already created.
            My.Computer.Network.DownloadFile("http://www.softupdates.example/WUPDATE/" & DnLoadFile, lTempFile, "", "", False, 1000000, True)
            If My.Computer.FileSystem.GetFileInfo(lTempFile).Length > 0 Then
                If lFileExist Then My.Computer.FileSystem.DeleteFile(EXEPATH & "\" & DnLoadFile)
                My.Computer.FileSystem.MoveFile(lTempFile, EXEPATH & "\" & DnLoadFile)
            End If

            lFileExist = My.Computer.FileSystem.FileExists(EXEPATH & "\" & DnLoadFile)
            If lFileExist Then
                If My.Computer.FileSystem.GetFileInfo(EXEPATH & "\" & DnLoadFile).Length > 0 Then
                    lReturn = True
                End If
            End If

        Catch

        End Try
    End Sub
    'copy files from lan to the given path
    Public Sub CopyFilesToLan(ByVal FlName As String, ByVal LPath As String)
        ' A file missing on the LAN share is skipped silently. A failed copy, which overwrites any
        ' existing file, only shows a message and does not raise an error.
        Dim lFileExist As Boolean = My.Computer.FileSystem.FileExists(LanFilePath & "\" & FlName)
        If lFileExist Then
            Try
                My.Computer.FileSystem.CopyFile(LanFilePath & "\" & FlName, LPath & "\" & FlName, True)
            Catch
                MsgBox("ERROR IN FILE UPDATE AT " & LPath & vbCrLf & "CHECK YOUR LAN CONNECTION AND PERMISSIONS !", MsgBoxStyle.Information)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Shared by CheckNewFold_Files and sCopyFiles. It is reset at the start of each check and set
    ''' by any failed copy, so one message covers every step.
    ''' </summary>
    Private mCopyFailed As Boolean

    'check eSupport Copy files
    Sub CheckNewFold_Files()
        Dim lFldExist As Boolean
        mCopyFailed = False
        ' The flag is inverted here: the whole setup runs only when eSUPPORTPATH does not exist
        ' yet, so a folder that already exists is never refreshed.
        lFldExist = Not (My.Computer.FileSystem.DirectoryExists(eSUPPORTPATH))
        If lFldExist Then
            My.Computer.FileSystem.CreateDirectory(eSUPPORTPATH)
            lFldExist = My.Computer.FileSystem.DirectoryExists(eSUPPORTPATH)
            ' Each database and subfolder is copied from the LAN eSUPPORT folder only when it
            ' exists there and not locally, so nothing local is overwritten.
            If lFldExist Then
                'copy files
                sCopyFiles("SDATADEF.mdb")
                sCopyFiles("SCODE.MDB")
                sCopyFiles("blank.mdb")

                Try

                    lFldExist = My.Computer.FileSystem.DirectoryExists(LanFilePath & "\eSUPPORT\STAXRETURN")
                    If lFldExist Then
                        lFldExist = Not (My.Computer.FileSystem.DirectoryExists(eSUPPORTPATH & "\STAXRETURN"))
                        If lFldExist Then My.Computer.FileSystem.CopyDirectory(LanFilePath & "\eSUPPORT\STAXRETURN", eSUPPORTPATH & "\STAXRETURN", True)
                    End If
                    lFldExist = My.Computer.FileSystem.DirectoryExists(LanFilePath & "\eSUPPORT\ST3Schema")
                    If lFldExist Then
                        lFldExist = Not (My.Computer.FileSystem.DirectoryExists(eSUPPORTPATH & "\ST3Schema"))
                        If lFldExist Then My.Computer.FileSystem.CopyDirectory(LanFilePath & "\eSUPPORT\ST3Schema", eSUPPORTPATH & "\ST3Schema", True)
                    End If
                Catch
                    mCopyFailed = True
                End Try

                ' On a failure the partly filled folder is deleted. Because the setup runs only
                ' while the folder is absent, the next call retries every copy.
                If mCopyFailed Then
                    MsgBox("ERROR IN FILE UPDATE AT " & eSUPPORTPATH & vbCrLf & "CHECK YOUR LAN CONNECTION AND PERMISSIONS !", MsgBoxStyle.Information)
                    Try
                        My.Computer.FileSystem.DeleteDirectory(eSUPPORTPATH, FileIO.DeleteDirectoryOption.DeleteAllContents)
                    Catch
                    End Try
                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' Copies without overwriting. Errors set mCopyFailed instead of showing a message, so the
    ''' caller reports them once.
    ''' </summary>
    Private Sub sCopyFiles(ByVal FlName As String)
        Dim lFileExist As Boolean
        Try
            lFileExist = My.Computer.FileSystem.FileExists(LanFilePath & "\eSUPPORT\" & FlName)
            If lFileExist Then
                lFileExist = Not (My.Computer.FileSystem.FileExists(eSUPPORTPATH & "\" & FlName))
                If lFileExist Then My.Computer.FileSystem.CopyFile(LanFilePath & "\eSUPPORT\" & FlName, eSUPPORTPATH & "\" & FlName)
            End If
        Catch
            mCopyFailed = True
        End Try
    End Sub


    ''' <summary>
    ''' Builds the opening table tag; attribute values are written unquoted. With only "T1" given,
    ''' the tag ends "width=690  bordercolor=#000000&gt;" because a height of -1 is left out. With
    ''' xHeight 300 it ends "width=690 Height = 300 bordercolor=#000000&gt;". EndHtmlTable closes
    ''' it.
    ''' </summary>
    Public Function StartHtmlTable(ByVal xTbName As String, Optional ByVal xwidth As Integer = 690, Optional ByVal xHeight As Integer = -1, _
        Optional ByVal xBorder As Integer = 0, Optional ByVal xBGColor As String = "#FFFFFF") As String
        StartHtmlTable = ""
        StartHtmlTable = StartHtmlTable & "<table class=MsoNormalTable id=" & xTbName & " border=" & xBorder & " bgcolor=" & xBGColor & " cellspacing=""0"" cellpadding=""0"" "
        StartHtmlTable = StartHtmlTable & "style='border-collapse:collapse;' "
        StartHtmlTable += "width=" & xwidth & IIf(xHeight = -1, " ", " Height = " & xHeight) & " bordercolor=#000000>"
        Return StartHtmlTable
    End Function

    Public Function EndHtmlTable() As String
        EndHtmlTable = "</table>"
    End Function

    Public Sub CheckNewService(ByRef CmbServ As ComboBox, ByRef CmbMonQtr As ComboBox, Optional ByVal xAllowMonth As Integer = 3)
        Dim i As Integer
        Dim k As Integer
        Dim Deact As Boolean
        Dim xService As String
        Dim x As Integer
        Dim Cmd As OleDbCommand = Nothing
        Dim Dr As OleDbDataReader = Nothing
        Try
            ' x is the Pay TABID found on StructSM for a fixed FROMDATE and ACCODE1. When it is
            ' not above zero, neither combo is touched.
            x = GetValue(StructSM.con, "SELECT TABID FROM Pay WHERE [FROMDATE] = '20120701' AND [ACCODE1] = '00441089'", True)
            If x > 0 Then
                Cmd = New OleDbCommand("Select * from SAss where TabId = " & AssId, StructM.con)
                Dr = Cmd.ExecuteReader
                Dr.Read()
                If Dr.HasRows Then
                    Deact = False
                    xService = ""
                    For i = 1 To 10
                        ' Looks through the taxpayer's ten CAT columns for x. Only the first match
                        ' refills the service list, since Exit For follows.
                        If Val(Dr("CAT" & padleft(CStr(i), 2, "0"c)).ToString) = x Then
                            CmbServ.Items.Clear()
                            For k = 1 To SCatgArr.Length - 1
                                ' Up to 2011, or from 2012 while the selected period index is
                                ' below xAllowMonth (default 3, and -1 when nothing is selected),
                                ' an entry is listed only if it is nonzero and differs from x.
                                ' Otherwise every entry is listed. Example: FinYear 2013 with
                                ' index 4 lists all entries, zeros and x included. The loop starts
                                ' at 1, so SCatgArr(0) is never listed.
                                If FinYear <= 2011 Or (FinYear >= 2012 And CmbMonQtr.SelectedIndex < xAllowMonth) Then
                                    Deact = SCatgArr(k) > 0 And SCatgArr(k) <> x
                                Else
                                    Deact = True
                                End If
                                If Deact Then
                                    xService = GetValue(StructSM.con, "SELECT NAME FROM PAY WHERE TABID = " & SCatgArr(k), True)
                                    ' The item text is the service name padded to 150 characters,
                                    ' followed by the Pay TABID, so the id sits after that
                                    ' fixed-width name field.
                                    CmbServ.Items.Add(padright(xService, 150, " "c) & SCatgArr(k))
                                End If
                            Next
                            Exit For
                        End If
                    Next
                End If
                ' No connection is passed, so StructM.con stays open for later reads.
                DisposeCmd(Cmd, Dr, Nothing)
            End If
        Catch
            ' An error shows its text and frees the reader and command, leaving both combos as far
            ' as they had been filled.
            MsgBox(Err.Description, MsgBoxStyle.Critical)
            If Not IsNothing(Dr) Then Dr.Close()
            If Not IsNothing(Cmd) Then Cmd.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds PartArr with one 11-slot array per PART row of the current taxpayer, in TABID
    ''' order. Slots hold NAME through EMAIL as strings, with NULL read as an empty string.
    ''' </summary>
    Private Sub FillPartners()
        Dim sql As String
        Dim Temp() As Object
        Try
            PartArr = New ArrayList
            ReDim Temp(10)
            sql = "Select * From PART where assId = " & AssId & " ORDER BY TABID"
            StructM.cmd = New OleDbCommand(sql, StructM.con)
            StructM.dr = StructM.cmd.ExecuteReader
            Do Until StructM.dr.Read = False
                ' A fresh array for each row is needed; reusing one array would make every list
                ' entry the same object, holding the last row.
                ReDim Temp(10)
                Temp(0) = StructM.dr("NAME").ToString
                Temp(1) = StructM.dr("ADD1").ToString
                Temp(2) = StructM.dr("ADD2").ToString
                Temp(3) = StructM.dr("AREA").ToString
                Temp(4) = StructM.dr("CITY").ToString
                Temp(5) = StructM.dr("STATE").ToString
                Temp(6) = StructM.dr("PIN").ToString
                Temp(7) = StructM.dr("PHONE").ToString
                Temp(8) = StructM.dr("FAX").ToString
                Temp(9) = StructM.dr("MOBILE").ToString
                Temp(10) = StructM.dr("EMAIL").ToString
                PartArr.Add(Temp)
            Loop
            ' Uses the shared StructM command and reader. DisposeCmd takes them ByRef and leaves
            ' them Nothing, while the connection stays open.
            DisposeCmd(StructM.cmd, StructM.dr, Nothing)
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical)
            If Not IsNothing(StructM.dr) Then StructM.dr.Close()
            If Not IsNothing(StructM.cmd) Then StructM.cmd.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Same pattern as FillPartners for PREM rows, with 12 slots: ADD3 and ADD4 replace AREA and
    ''' CITY, and CODENO is last.
    ''' </summary>
    Private Sub FillPremises()
        Dim sql As String
        Dim Temp() As Object
        Try
            PremiseArr = New ArrayList
            ReDim Temp(11)
            sql = "Select * From PREM where assId = " & AssId & " ORDER BY TABID"
            StructM.cmd = New OleDbCommand(sql, StructM.con)
            StructM.dr = StructM.cmd.ExecuteReader
            Do Until StructM.dr.Read = False
                ReDim Temp(11)
                Temp(0) = StructM.dr("NAME").ToString
                Temp(1) = StructM.dr("ADD1").ToString
                Temp(2) = StructM.dr("ADD2").ToString
                Temp(3) = StructM.dr("ADD3").ToString
                Temp(4) = StructM.dr("ADD4").ToString
                Temp(5) = StructM.dr("STATE").ToString
                Temp(6) = StructM.dr("PIN").ToString
                Temp(7) = StructM.dr("PHONE").ToString
                Temp(8) = StructM.dr("FAX").ToString
                Temp(9) = StructM.dr("MOBILE").ToString
                Temp(10) = StructM.dr("EMAIL").ToString
                Temp(11) = StructM.dr("CODENO").ToString
                PremiseArr.Add(Temp)
            Loop
            DisposeCmd(StructM.cmd, StructM.dr, Nothing)
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical)
            If Not IsNothing(StructM.dr) Then StructM.dr.Close()
            If Not IsNothing(StructM.cmd) Then StructM.cmd.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Fills a new DataSet from the query and binds its first table to the grid. The adapter opens
    ''' a closed connection for the fill and closes it again. On error a message is shown and the
    ''' grid keeps its old data.
    ''' </summary>
    Public Sub FillGridData(ByVal con As OleDbConnection, ByVal cmdstr As String, ByRef grid As DataGridView)
        Try
            Dim SqlDa As OleDbDataAdapter = Nothing
            Dim Ds As New DataSet
            SqlDa = New OleDbDataAdapter(cmdstr, con)
            SqlDa.Fill(Ds)
            grid.DataSource = Ds.Tables(0)
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub
End Module
