''' <summary>
''' Gates the program on an activation key kept in the REG table of winoff.sys, a Jet database
''' opened with RegModule.WPassOff. On load, ChkActivationKey reads UsrType, T3 and Regkey into the
''' shared fields. A demo user, or a stored key equal to the one GetActkey derives from Regkey, sets
''' GoROCProceed and closes the form at once. Otherwise the user types a key, ChkActKey compares it
''' with the derived key, and btnActivate_Click writes it into T3 through the connection the load
''' check left open.
''' </summary>
Public Class actform
    Public Sub New()
        InitializeComponent()
    End Sub
    Dim MStr As String
    Dim MCon As New System.Data.OleDb.OleDbConnection
    Dim MCmd As New System.Data.OleDb.OleDbCommand
    Dim ActKey As String = ""
    ''' <summary>
    ''' Holds the whole T3 column; characters 63 to 74 (1-based) are the stored activation key.
    ''' </summary>
    Dim T3Val As String = ""
    Dim RegKey As String = ""
    ''' <summary>
    ''' DEMO skips every key check; REGISTERED is also the default assumed when the REG read fails
    ''' before UsrType is set.
    ''' </summary>
    Public Const DEMO = 1
    Public Const REGISTERED = 2
    Private Sub btnActivate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnActivate.Click
        If ChkActKey() = False Then
            MsgBox("Invalid Activation Key ! Try Again ")
            txtAct.Focus()
        Else
            Dim T3Delete74Char As String = ""
            Try
                If T3Val.Length > 74 Then
                    T3Delete74Char = T3Val.Substring(73)
                End If
            Catch
            End Try
            ' Pads the prefix to 62 characters so the typed key starts at position 63, where
            ' ChkActivationKey reads it back, then appends the tail taken above.
            T3Val = Tool.padright(T3Val, 62, " "c) + txtAct.Text + T3Delete74Char
            ' Single quotes are doubled so the value stays a valid SQL literal; with no WHERE
            ' clause every REG row receives this T3.
            If Tool.DBQuery(MCon, "UPDATE REG SET T3 = '" & T3Val.Replace("'", "''") & "'", True) = True Then
                RegModule.GoROCProceed = True
                btnExit_Click(sender, e)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Succeeds only when Regkey is non-blank and txtAct equals the derived key exactly, with no
    ''' trimming or case folding of the typed text.
    ''' </summary>
    Public Function ChkActKey() As Boolean
        If RegKey.ToString.Trim <> "" Then
            ActKey = GetActkey(RegKey.ToString.Trim)
            If txtAct.Text = ActKey Then
                Return True
            End If
        End If
        Return False
    End Function

    Private Sub actform_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FormSkin.Form_Skin(Me)
        Me.CenterToScreen()
        ' Passing True keeps MCon open after a successful check so btnActivate_Click can still
        ' update REG through it.
        If ChkActivationKey(True) Then
            RegModule.GoROCProceed = True
            btnExit_Click(sender, e)
        End If
    End Sub

    Public Function ChkActivationKey(ByVal SrcFORM As Boolean) As Boolean
        Dim UsrType As Integer = REGISTERED
        Try
            MStr = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Tool.LanFilePath & "\winoff.sys;Jet OLEDB:Database Password=" & RegModule.WPassOff & ";"
            MCon = New System.Data.OleDb.OleDbConnection(MStr)
            MCon.Open()

            UsrType = Tool.GetValue(MCon, "SELECT UsrType FROM REG", True)
            T3Val = Tool.GetValue(MCon, "SELECT T3 FROM REG", True)
            Dim T3Length As Integer = T3Val.ToString.Length
            ' Only a T3 of at least 74 characters holds a full key slot; a shorter value leaves
            ' ActKey blank, which fails the comparison below.
            ActKey = IIf(T3Length >= 74, Mid(T3Val.ToString, 63, 12), "")
            RegKey = Tool.GetValue(MCon, "SELECT Regkey FROM REG", True)
        Catch
            MsgBox("SYSTEM ERROR !")
            Me.Close()
        End Try
        If UsrType = DEMO Then
            Tool.IsDemoFlag = True
            Return True
        Else
            If ActKey.ToString.Trim <> "" AndAlso RegKey.ToString.Trim <> "" AndAlso ActKey = GetActkey(RegKey.ToString.Trim) Then
                If SrcFORM = False Then
                    MCon.Close()
                End If
                Return True
            Else
                Return False
            End If
        End If
    End Function

    Public Function GetActkey(ByVal SoftRegKey As String) As String
        Dim cActKey As String = ""
        Dim cRegChar As String
        Dim i As Integer
        ' Each Regkey character contributes one digit, so a three-character Regkey yields three
        ' digits before reversal and padding to 12.
        For i = 1 To SoftRegKey.Length
            Try
                cRegChar = Mid(SoftRegKey, i, 1)
                cActKey = cActKey & GetPropSERVNumber(cRegChar)
            Catch
            End Try
        Next
        cActKey = cActKey.ToString.Replace(" ", "")
        cActKey = cActKey.ToString.Replace("_", "")
        cActKey = cActKey.ToString.Replace(".", "")

        cActKey = RevNumber(cActKey)
        cActKey = Tool.padright(cActKey, 12, "1"c)
        Return cActKey
    End Function

    ''' <summary>
    ''' Select Case compares case-sensitively, so lowercase letters and any unlisted character fall
    ''' to Case Else and give 6.
    ''' </summary>
    Public Function GetPropSERVNumber(ByVal cRegChar As String) As String
        Select Case cRegChar
            Case "0"
                Return "1"
            Case "1"
                Return "3"
            Case "2"
                Return "5"
            Case "3"
                Return "4"
            Case "4"
                Return "6"
            Case "5"
                Return "8"
            Case "6"
                Return "9"
            Case "7"
                Return "7"
            Case "8"
                Return "5"
            Case "9"
                Return "3"
            Case "A"
                Return "1"
            Case "B"
                Return "0"
            Case "C"
                Return "2"
            Case "D"
                Return "4"
            Case "E"
                Return "6"
            Case "F"
                Return "4"
            Case "G"
                Return "2"
            Case "H"
                Return "1"
            Case "I"
                Return "3"
            Case "J"
                Return "5"
            Case "K"
                Return "7"
            Case "L"
                Return "9"
            Case "M"
                Return "9"
            Case "N"
                Return "8"
            Case "0"
                Return "7"
            Case "P"
                Return "1"
            Case "Q"
                Return "0"
            Case "R"
                Return "4"
            Case "S"
                Return "2"
            Case "T"
                Return "3"
            Case "U"
                Return "7"
            Case "V"
                Return "5"
            Case "W"
                Return "9"
            Case "X"
                Return "2"
            Case "Y"
                Return "1"
            Case "Z"
                Return "8"
            Case Else
                Return "6"
        End Select
    End Function

    Private Sub actform_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Home And e.Shift = True Then
            Dim Rsp As MsgBoxResult = MsgBoxResult.No
            ' AbortRetryIgnore (2) Or OkCancel (1) equals 3, the YesNoCancel style, which is why
            ' the replies tested are Cancel and Yes; No does nothing.
            Rsp = MsgBox("Would you like to Exit ?", MsgBoxStyle.AbortRetryIgnore Or MsgBoxStyle.OkCancel Or MsgBoxStyle.DefaultButton2)
            If Rsp = MsgBoxResult.Cancel Then
                ' Cancel shows the expected key for this Regkey, framed by SRV and Z and then
                ' reversed.
                MsgBox(RevNumber("SRV" & GetActkey(RegKey.ToString.Trim) & "Z"))
            ElseIf Rsp = MsgBoxResult.Yes Then
                btnExit_Click(sender, e)
            End If
        ElseIf e.KeyCode = Keys.Escape Then
            e.Handled = True
            btnExit_Click(sender, e)
        ElseIf e.KeyCode = Keys.F10 Then
            btnActivate_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Closes the main form and splash screen along with this form; callers that succeed set
    ''' GoROCProceed before calling it.
    ''' </summary>
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        MStr = ""
        MCmd.Dispose()
        MCon.Close()
        Me.Parent = Nothing
        FrmMain.Close()
        SplashScrn.Close()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Builds the reversed string one character at a time, so "123" becomes "321" and an empty
    ''' string returns empty.
    ''' </summary>
    Public Function RevNumber(ByVal pKey As String) As String
        Dim act As String = ""
        For i As Integer = pKey.Length To 1 Step -1
            act = act & Mid(pKey, i, 1)
        Next
        Return act
    End Function
End Class
