Imports System.IO
Imports System.Data.OleDb
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checks online for a newer build and, if the user agrees, starts the sUpdate.exe helper and
    ''' closes this form. Every failure in this method is swallowed, so a missing or unreadable
    ''' download only skips the check.
    ''' </summary>
    Private Sub OnlineExeUpdt()
        Dim Strnewver As String
        Dim Strnewverdt As String
        Dim StrDate As String
        Dim S1 As Boolean
        Dim S2 As Boolean
        Dim BoUpdated As Boolean
        Dim EXEFile As String
        EXEFile = "NetSUpDt.exe"
        Try
            Dim StrStg As String = ""
            ' The old download is deleted first so that the existence test after DownLoadFileFunc
            ' is true only when this run fetched the file.
            If My.Computer.FileSystem.FileExists(EXEPATH & "\" & EXEFile) Then
                My.Computer.FileSystem.DeleteFile(EXEPATH & "\" & EXEFile)
            End If
            DownLoadFileFunc(EXEFile, False)

            If My.Computer.FileSystem.FileExists(EXEPATH & "\" & EXEFile) Then

                ' The menu is shown before any update prompt appears.
                Me.Show()

                StrStg = System.IO.File.ReadAllText(EXEPATH & "\" & EXEFile).Trim
                ' The downloaded text holds the version in its first seven characters and, when
                ' longer than ten characters, an eight-character date starting at character 9.
                Strnewver = Mid(StrStg, 1, 7)
                Strnewverdt = ""
                Try
                    If StrStg.Length > 10 Then
                        Strnewverdt = Mid(StrStg, 9, 8)
                    End If
                Catch ex As Exception
                    ' An empty date part gives Val 0, so S2 below cannot be True unless the
                    ' installed date is negative.
                    Strnewverdt = ""
                End Try

                Try
                    eNetVerNumber = Strnewver
                Catch
                End Try

                If Strnewver.ToString.Trim <> "" Then
                    ' A difference alone is not enough. S1 or S2 must also show that the online
                    ' build is newer.
                    If (SoftVerNumber <> Strnewver) Or (SoftVerDate <> Strnewverdt) Then
                        'soft update only
                        S1 = Val(Mid$(SoftVerNumber, SoftVerNumber.Length - 1, 2)) < Val(Mid$(Strnewver, Strnewver.Length - 1, 2)) And Val(Mid$(SoftVerNumber, 3, 2)) = Val(Mid$(Strnewver, 3, 2)) Or Val(Mid$(SoftVerNumber, 3, 2)) < Val(Mid$(Strnewver, 3, 2))
                        ' And binds tighter than Or, so S1 is True when characters 3 and 4 match
                        ' and the last two characters rise (for example, installed ending 05 and
                        ' online ending 07), or when characters 3 and 4 alone rise. S2 compares
                        ' the dates as numbers.
                        S2 = Val(Strnewverdt) > Val(SoftVerDate)

                        ' The date part is read as YYYYMMDD and shown as DD/MM/YYYY.
                        StrDate = Mid$(Strnewverdt, 7, 2) + "/" & Mid$(Strnewverdt, 5, 2) & "/" & Mid$(Strnewverdt, 1, 4)

                        If S1 Or S2 Then
                            BoUpdated = False
                            ' An update can be started only when sUpdate.exe sits in EXEPATH.
                            ' Without it the user only gets a notice.
                            If My.Computer.FileSystem.FileExists(EXEPATH & "\sUpdate.exe") Then
                                If Not SWAutoUpdate Then
                                    ' Without auto-update the prompt defaults to No, so pressing
                                    ' Enter declines.
                                    If MsgBox("Latest Service Tax Software version " & Strnewver & " Update Dated " & StrDate & " is available on NET !" & vbCrLf & "Do you wish to Update ?", MsgBoxStyle.Information + MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then BoUpdated = True
                                Else
                                    If MsgBox("Proceed for update of New Service Tax Software version " & Strnewver & " Dated " & StrDate & " ?", MsgBoxStyle.Information + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then BoUpdated = True
                                End If
                            Else
                                MsgBox("Latest Service Tax Software version " & Strnewver & " Update Dated " & StrDate & "is available on NET !" & vbCrLf & "Use Download Update for latest Version", MsgBoxStyle.Information)
                            End If

                            If BoUpdated Then
                                ' "M" marks the main computer. Any other value takes the LAN path.
                                Dim MainEXEFile As String = IIf(MainPCFlag = "M", "eSERVu.exe", "LanSERVu.exe")
                                Try
                                    If MainPCFlag = "M" Then
                                        Shell("""" & EXEPATH & "\sUpdate.exe"" M """ & EXEPATH & """ " & MainEXEFile, AppWinStyle.NormalFocus)
                                    Else
                                        ' On a LAN computer the helper is copied in first, and the
                                        ' user is asked to confirm that the server already has the
                                        ' new version.
                                        CopyFilesToLan("sUpdate.exe", EXEPATH)
                                        If MsgBox("Latest Service Tax Software version : " & Strnewver & " Update Dated : " & StrDate & vbCrLf & "Check your Service Tax Software version at SERVER !" & vbCrLf & "(Update of Service Tax Software at SERVER is must before LAN Update)" & vbCrLf & "if it is new version " & Strnewver & " then you can update this LAN Computer" & vbCrLf & vbCrLf & "Do you wish to Update this LAN Computer ?", MsgBoxStyle.Information + MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                                            Shell("""" & EXEPATH & "\sUpdate.exe"" L """ & LanFilePath & """ """ & EXEPATH & """", AppWinStyle.NormalFocus)
                                        Else
                                            ' Declining here leaves the menu open and skips the
                                            ' Close below.
                                            Exit Sub
                                        End If
                                    End If

                                    ' Closing runs FrmMain_FormClosing, which ends the application
                                    ' while the launched helper keeps running.
                                    Me.Close()
                                Catch
                                End Try

                            End If
                        End If

                    End If
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Startup runs in this order: skin the form, check activation, show assessee info, build the
    ''' grid columns, show the form, check for updates, sync return sheets on LAN computers, upload
    ''' the version file, and set the menu state.
    ''' </summary>
    Private Sub FrmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim StrMsg As String
        Me.Hide()

        Form_Skin(Me)
        Me.Top = 0
        Me.Left = 0
        ' The Shown handler reads GoROCProceed again. When it is False, that handler runs the
        ' activation form modally.
        GoROCProceed = actform.ChkActivationKey(False)

        ' The run key is checked only for an activated non-demo copy. A failure closes every open
        ' connection and ends the program.
        If Not IsDemoFlag And GoROCProceed Then
            If Not CheckRunKey() Then
                StrMsg = "Your Software is not Activated for FY " & FinYear & "-" & FinYear + 1 & vbCrLf & "Select Financial Year from MAIN login Screen !"
                MsgBox(StrMsg, MsgBoxStyle.OkOnly)
                Try
                    If StructM.con.State = ConnectionState.Open Then StructM.con.Close()
                    If StructSM.con.State = ConnectionState.Open Then StructSM.con.Close()
                    If StructY.con.State = ConnectionState.Open Then StructY.con.Close()
                    If StructAss.con.State = ConnectionState.Open Then StructAss.con.Close()
                Catch
                End Try
                End
            End If
            Me.PictureBox2.Visible = True
        Else
            ' In demo mode, or when not activated, the financial year cannot be changed.
            Me.CmbFinYr.Enabled = False
            Me.BtnChngYear.Visible = False
        End If

        ShowAssInfo()
        ' Only the columns are built here. BtnChngAss_Click loads the rows later by these column
        ' names.
        FillGrid(True)

        Me.Label5.Text = SoftVerNumber
        Me.CenterToScreen()
        Me.Show()

        OnlineExeUpdt()
        ' Only LAN computers refresh their local copies of the return sheets.
        If Not MainPCFlag = "M" Then
            Try
                ' The marker file makes each stale sheet be deleted once. If the delete throws,
                ' for example because the sheet is absent, the marker is not written and the step
                ' repeats on the next start.
                If Not My.Computer.FileSystem.FileExists(EXEPATH & "\Serv2017_2.txt") Then
                    My.Computer.FileSystem.DeleteFile(EXEPATH & "\ACES-EFiling-ST3_April-June_2017.xls")
                    My.Computer.FileSystem.WriteAllText(EXEPATH & "\Serv2017_2.txt", "updated", False)
                End If
            Catch ex As Exception

            End Try
            Try
                If Not My.Computer.FileSystem.FileExists(EXEPATH & "\Serv2016_3.txt") Then
                    My.Computer.FileSystem.DeleteFile(EXEPATH & "\ACES-EFiling-ST3_April-Sep_2016.xls")
                    My.Computer.FileSystem.WriteAllText(EXEPATH & "\Serv2016_3.txt", "updated", False)
                End If
            Catch ex As Exception

            End Try

            Try
                If Not My.Computer.FileSystem.FileExists(EXEPATH & "\Serv0104.txt") Then
                    My.Computer.FileSystem.DeleteFile(EXEPATH & "\ACES-EFiling-ST3_Oct-Mar_2013.xls")
                    My.Computer.FileSystem.WriteAllText(EXEPATH & "\Serv0104.txt", "updated", False)
                End If
            Catch ex As Exception

            End Try

            ' Each sheet found on the LAN share is copied over the local one, so the server's copy
            ' replaces any local one.
            If My.Computer.FileSystem.FileExists(LanFilePath & "\SRVSUPPORT\STAXRETURN\ACES-EFiling-ST3_April-June_2017.xls") Then
                Try
                    My.Computer.FileSystem.CopyFile(LanFilePath & "\SRVSUPPORT\STAXRETURN\ACES-EFiling-ST3_April-June_2017.xls", EXEPATH & "\ACES-EFiling-ST3_April-June_2017.xls", True)
                Catch ex As Exception
                End Try
            End If
            If My.Computer.FileSystem.FileExists(LanFilePath & "\SRVSUPPORT\STAXRETURN\ACES-EFiling-ST3_April-Sep_2016.xls") Then
                Try
                    My.Computer.FileSystem.CopyFile(LanFilePath & "\SRVSUPPORT\STAXRETURN\ACES-EFiling-ST3_April-Sep_2016.xls", EXEPATH & "\ACES-EFiling-ST3_April-Sep_2016.xls", True)
                Catch ex As Exception

                End Try
            End If
            If My.Computer.FileSystem.FileExists(LanFilePath & "\SRVSUPPORT\STAXRETURN\ACES-EFiling-ST3_Oct-Mar_2013.xls") Then
                Try
                    My.Computer.FileSystem.CopyFile(LanFilePath & "\SRVSUPPORT\STAXRETURN\ACES-EFiling-ST3_Oct-Mar_2013.xls", EXEPATH & "\ACES-EFiling-ST3_Oct-Mar_2013.xls", True)
                Catch ex As Exception

                End Try
            End If
            If My.Computer.FileSystem.FileExists(LanFilePath & "\SRVSUPPORT\STAXRETURN\ACES-EFiling-ST3_July-Sept_2012.xls") Then
                Try
                    My.Computer.FileSystem.CopyFile(LanFilePath & "\SRVSUPPORT\STAXRETURN\ACES-EFiling-ST3_July-Sept_2012.xls", EXEPATH & "\ACES-EFiling-ST3_July-Sept_2012.xls", True)
                Catch

                End Try
            End If

            If My.Computer.FileSystem.FileExists(LanFilePath & "\SRVSUPPORT\STAXRETURN\ACES-EFiling-ST3_Apr-June_2012.xls") Then
                Try
                    My.Computer.FileSystem.CopyFile(LanFilePath & "\SRVSUPPORT\STAXRETURN\ACES-EFiling-ST3_Apr-June_2012.xls", EXEPATH & "\ACES-EFiling-ST3_Apr-June_2012.xls", True)
                Catch

                End Try
            End If

            If My.Computer.FileSystem.FileExists(LanFilePath & "\SRVSUPPORT\STAXRETURN\ACES-EFiling-ST3.xls") Then
                Try
                    My.Computer.FileSystem.CopyFile(LanFilePath & "\SRVSUPPORT\STAXRETURN\ACES-EFiling-ST3.xls", EXEPATH & "\ACES-EFiling-ST3.xls", True)
                Catch

                End Try
            End If
        End If


        Try
            ' Failures while uploading the version file are ignored so that startup still
            ' finishes.
            UploadVersionFile()
        Catch
        End Try

        If FinYear >= 2015 Then
            rdState.Visible = True

        End If
        ' Years after 2016 disable both ST-3 return options, so FinYear 2017 disables them and
        ' 2016 enables them. BtnChngYear_Click resets the same three controls after a year change.
        If FinYear > 2016 Then
            rdState.Visible = False
            RdeRetST3.Enabled = False
            RdFormST3.Enabled = False
        Else
            rdState.Visible = False
            RdeRetST3.Enabled = True
            RdFormST3.Enabled = True
        End If
        Me.BtnOpnFld.Text = AssId.ToString
        ' The owner label keeps its designer text unless CreateDB supplies a non-blank owner name.
        If Not CreateDB.SwOwnerName.Trim = "" Then Me.Label21.Text = CreateDB.SwOwnerName

    End Sub

End Class
