' Stand-in for the Windows programs the code starts through Shell, which can't be had here: Explorer (Explorer.exe,
' explorer) on a folder, on a file or on "/select,FILE"; Notepad (NOTEPAD, notepad) on a text file; the calculator
' (CALC.EXE). The build lays this program beside FenraVo.exe under each of those names, and the name it is started
' under says which one it stands in for. Explorer: a window listing the folder's files, the named file selected.
' Notepad: a window showing the file's text, read-only. Calculator: a window that takes an arithmetic expression and
' shows its value on Enter.
Imports System.Drawing
Imports System.IO
Imports System.Windows.Forms

Public Module WinShell

    Sub Main(ByVal args As String())
        Dim Name As String = Path.GetFileNameWithoutExtension(Environment.GetCommandLineArgs()(0)).ToLower
        ' The program's paths come with Windows backslashes, and unquoted paths may be split at their spaces.
        Dim Arg As String = String.Join(" ", args).Replace("\"c, Path.DirectorySeparatorChar)
        Dim F As New Form With {.Size = New Size(640, 480)}
        Select Case Name
            Case "explorer"
                Dim Sel As String = If(Arg.StartsWith("/select,"), Arg.Substring(8), If(File.Exists(Arg), Arg, ""))
                Dim Folder As String = If(Sel = "", Arg, Path.GetDirectoryName(Sel))
                Dim Lst As New ListBox With {.Dock = DockStyle.Fill}
                Dim Entries As String() = Directory.GetFileSystemEntries(Folder)
                Array.Sort(Entries)
                For Each Fl As String In Entries
                    Lst.Items.Add(Path.GetFileName(Fl))
                Next
                Lst.SelectedItem = Path.GetFileName(Sel)
                F.Text = Folder : F.Controls.Add(Lst)
            Case "notepad"
                F.Text = Path.GetFileName(Arg)
                F.Controls.Add(New TextBox With {.Multiline = True, .ReadOnly = True, .ScrollBars = ScrollBars.Both, .Dock = DockStyle.Fill, .Lines = File.ReadAllLines(Arg)})
            Case Else
                Dim Expr As New TextBox With {.Dock = DockStyle.Top}
                Dim Result As New Label With {.Dock = DockStyle.Fill, .Font = New Font(FontFamily.GenericSansSerif, 16)}
                AddHandler Expr.KeyDown, Sub(s, e)
                                             If e.KeyCode <> Keys.Enter Then Exit Sub
                                             Try
                                                 Result.Text = New DataTable().Compute(Expr.Text, "").ToString
                                             Catch ex As Exception
                                                 Result.Text = ex.Message
                                             End Try
                                         End Sub
                F.Text = "Calculator" : F.Size = New Size(320, 120)
                F.Controls.AddRange({Result, Expr})
        End Select
        Application.Run(F)
    End Sub
End Module
