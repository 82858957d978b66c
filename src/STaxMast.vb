' Maintains the CMAST master list for one TYPE value at a time (collectorate, division, range or
' bank), chosen by HelpType. Load and SetHelpType fill the list grid with rows WHERE TYPE =
' HelpType, so HelpType must be set before the form loads. New and Modify open the entry panel,
' and Save writes both UPDATE statements against the TabId from GetTabId before handing the row to
' SetContr4Grid. Outside bank mode, FillTree and AddNodes build a collectorate, division and range
' tree from code prefixes. In bank mode, a second grid read from BANKMASTER.mdb fills the entry
' boxes, and codes already on the list are refused.
Imports myNTOOL.imsTools.ToolModule
Imports System.Data.OleDb
Imports myNTOOL.imsTools.myTextbox1
Imports myNTOOL.imsTools.GenModule
Imports myNTOOL.imsTools
Imports Microsoft.Office.Interop
Imports Microsoft.VisualBasic
Imports System.Runtime.InteropServices
Imports System.Data.Common
Imports FenraVo.Tool
Imports FenraVo.RegModule


Public Class STaxMast

    ''' <summary>
    ''' Decides which TYPE is listed, written and looked up. It is compared against the four
    ''' constants below and changed later by the radio buttons through SetHelpType.
    ''' </summary>
    Public HelpType As Integer
    ''' <summary>
    ''' These numbers are the values stored in CMAST.TYPE. FillTree and TreeView1_AfterSelect rely
    ''' on COLLECTORATE, DIVISION and RANGE being the first, second and third levels.
    ''' </summary>
    Public ReadOnly COLLECTORATE = 1
    Public ReadOnly DIVISION = 2
    Public ReadOnly RANGE = 3
    Public ReadOnly BANKS = 4
    ''' <summary>
    ''' Set to True by BtnNew and to False by BtnMod. BtnSave passes it to GetTabId and
    ''' SetContr4Grid to tell an added row from an edited one.
    ''' </summary>
    Dim AddFlg As Boolean = False
    ''' <summary>
    ''' Closing hides the MDI host and brings the main form back instead of leaving the host on
    ''' screen.
    ''' </summary>
    Private Sub STaxMast_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        servMDI.Hide()
        FrmMain.Show()
    End Sub

    ''' <summary>
    ''' Routes keys by the panel in use. Bank mode hides PnlDGrdLst but leaves it enabled, so the
    ''' PnlBank test must come before the PnlDGrdLst.Enabled test. Otherwise Escape would close the
    ''' whole form instead of leaving the bank picker.
    ''' </summary>
    Private Sub STaxMast_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        If (PnlTreeView.Visible = True) Then
            Select Case e.KeyCode
                Case Keys.Escape, Keys.F6, Keys.F10
                    e.Handled = True ''--- so that no sound comes while enter key is pressed
                    BtnTreeBack_Click(sender, e)
            End Select

        ElseIf (PnlBank.Visible = True) Then
            Select Case e.KeyCode
                Case Keys.Escape, Keys.F6
                    e.Handled = True ''--- so that no sound comes while enter key is pressed
                    BtnBackBank_Click(sender, e)

                Case Keys.F10
                    BtnBankOK_Click(sender, e)
            End Select


        ElseIf (PnlDGrdLst.Enabled = True) Then

            Select Case e.KeyCode
                Case Keys.F2
                    BtnNew_Click(sender, e)

                ' Enter on the list opens the selected row for editing, the same as F3.
                Case Keys.F3, Keys.Enter
                    e.Handled = True ''--- so that no sound comes while enter key is pressed
                    BtnMod_Click(sender, e)

                Case Keys.F4
                    BtnRem_Click(sender, e)

                Case 116 And BtnTree.Visible
                    BtnTree_Click(sender, e)

                Case Keys.F9
                    BtnQry.PerformClick()

                Case Keys.F8
                    BtnPrnt.PerformClick()

                ' On the list itself, Escape, F6 and F10 close the form, which in turn runs
                ' STaxMast_FormClosing.
                Case Keys.Escape, Keys.F6, Keys.F10
                    e.Handled = True ''--- so that no sound comes while enter key is pressed
                    Me.Close()
            End Select

        ElseIf (PnlEntr.Visible = True) Then
            Select Case e.KeyCode
                Case Keys.Escape, Keys.F6
                    e.Handled = True ''--- so that no sound comes while enter key is pressed
                    BtnBack_Click(sender, e)
                Case Keys.F10
                    BtnSave_Click(sender, e)
            End Select
        End If

    End Sub

    ''' <summary>
    ''' The form is hidden before SetMdiChild and is then set up according to HelpType.
    ''' </summary>
    Private Sub STaxMast_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Hide()
        SetMdiChild(Me)

        If HelpType = BANKS Then
            Button1.Visible = False
            Label2.Visible = False
            TxtAddress.Visible = False
            Label3.Visible = False
            txtJurisd.Visible = False

            ' Bank rows get no ADDR or JURISD columns, so the name column is widened to take the
            ' free space.
            DGrdLst.Columns("CNAME").Width = 650
            RdCollectorate.Visible = False
            RdDivision.Visible = False
            RdRange.Visible = False
            BtnTree.Text = "F5." & vbCrLf & "Select Banks"
            btnbankhelp.Visible = True
            BtnTree.Visible = False
        Else
            ' These columns are added before SetDllGridFld loads the rows. Their DataPropertyName
            ' equals their Name, so the ADDR and JURISD fields of CMAST bind into them.
            GrdColAdd(Me.DGrdLst, "ADDR", "ADDRESS", 200, True, True, False, True, True, False)
            GrdColAdd(Me.DGrdLst, "JURISD", "JURISDICTIONS", 200, True, True, False, True, True, False)
            DGrdLst.Columns("ADDR").DataPropertyName = DGrdLst.Columns("ADDR").Name
            DGrdLst.Columns("JURISD").DataPropertyName = DGrdLst.Columns("JURISD").Name
        End If

        SetHelpPath(Me, False, "STAXMAST.MDB")
        ' Loads only rows of the current type. For example, HelpType 2 gives the filter " WHERE
        ' TYPE = 2".
        ToolModule.SetDllGridFld(Me.PnlDGrdLst, Tool.DATAPATH & "\STAXMAST.MDB", " WHERE TYPE = " & HelpType, STaxPswd, False)

        ' A HelpType outside the four constants matches no case and leaves whatever title the
        ' strip already holds.
        Select Case HelpType

            Case COLLECTORATE
                servMDI.tStripFrmNm.Text = "ACCOUNTING COLLECTORATE"

            Case RANGE
                servMDI.tStripFrmNm.Text = "RANGE"

            Case DIVISION
                servMDI.tStripFrmNm.Text = "DIVISION"

            Case BANKS
                servMDI.tStripFrmNm.Text = "BANK"

        End Select

        LblTitle.Text = servMDI.tStripFrmNm.Text

    End Sub
#Region "Control"
    ''' <summary>
    ''' Hiding the radio buttons matters here: their GotFocus handlers call SetHelpType, which would
    ''' switch the type and reload the grid in the middle of an entry.
    ''' </summary>
    Private Sub BtnNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnNew.Click
        AddFlg = True
        PnlDGrdLst.Enabled = False
        RdCollectorate.Visible = False
        RdDivision.Visible = False
        RdRange.Visible = False
        PnlEntr.Visible = True
        PnlEntr.BringToFront()
        ' Empties the entry panel's boxes so a new record starts blank.
        ClearText(Me, PnlEntr)
        TxtName.Focus()
    End Sub

    ''' <summary>
    ''' Nothing happens without a selected row. Otherwise the row's cells are copied into the entry
    ''' boxes.
    ''' </summary>
    Private Sub BtnMod_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnMod.Click
        If DGrdLst.CurrentRow Is Nothing Then Exit Sub

        AddFlg = False
        PnlDGrdLst.Enabled = False
        RdCollectorate.Visible = False
        RdDivision.Visible = False
        RdRange.Visible = False

        PnlEntr.Visible = True
        PnlEntr.BringToFront()
        TxtName.Text = DGrdLst.CurrentRow.Cells("CNAME").Value
        TxtCode.Text = DGrdLst.CurrentRow.Cells("CODE").Value

        Select Case HelpType
            Case COLLECTORATE, DIVISION, RANGE
                ' An empty ADDR or JURISD cell holds DBNull, which cannot be turned into text. If
                ' either copy fails, both boxes are cleared.
                Try
                    TxtAddress.Text = DGrdLst.CurrentRow.Cells("ADDR").Value
                    txtJurisd.Text = DGrdLst.CurrentRow.Cells("JURISD").Value
                Catch ex As Exception
                    TxtAddress.Text = ""
                    txtJurisd.Text = ""
                End Try

        End Select

        TxtName.Focus()

    End Sub

    ''' <summary>
    ''' Asks first, with No as the default button, then deletes the row by TABID from the table and
    ''' removes the same row from the grid.
    ''' </summary>
    Private Sub BtnRem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnRem.Click
        If DGrdLst.Rows.Count > 0 Then


            If MsgBox("Would you like to remove " & DGrdLst.CurrentRow.Cells("CNAME").Value & " ?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) = MsgBoxResult.Yes Then

                DBQuery(StructSM.con, "DELETE * FROM CMAST WHERE TABID = " & DGrdLst.CurrentRow.Cells("TABID").Value, True)
                DGrdLst.Rows.Remove(DGrdLst.CurrentRow)

            End If
        End If
        DGrdLst.Focus()

    End Sub

    ''' <summary>
    ''' A name is the only required field. Both UPDATEs below use WHERE TABID, so they change only
    ''' the row GetTabId returns for the current AddFlg.
    ''' </summary>
    Private Sub BtnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnSave.Click

        If TxtName.Text.Trim = "" Then
            MsgBox("Please enter Name !", MsgBoxStyle.Information)
            TxtName.Focus()
            Exit Sub
        End If

        Dim TabId As Integer = GetTabId(AddFlg, StructSM.con, "CMAST", DGrdLst)

        ' Single quotes are doubled so that names like O'Neil stay inside the SQL string literal.
        DBQuery(StructSM.con, "Update CMAST Set [NAME] = '" & TxtName.Text.Replace("'", "''") & "',[CODE] = '" & TxtCode.Text.Replace("'", "''") & "',[TYPE] = " & HelpType & " WHERE TABID = " & TabId, True)

        ' This runs for every type, banks included. In bank mode the address and jurisdiction
        ' boxes are hidden, and their current text is written anyway.
        DBQuery(StructSM.con, "Update CMAST Set [ADDR] = '" & TxtAddress.Text.Trim.Replace("'", "''") & "', [JURISD] = '" & txtJurisd.Text.Trim.Replace("'", "''") & "' WHERE TABID = " & TabId, True)

        ' After an add, the grid is reloaded from the database with the same TYPE filter.
        If AddFlg = True Then
            ToolModule.SetDllGridFld(Me.PnlDGrdLst, Tool.DATAPATH & "\STAXMAST.MDB", " WHERE TYPE = " & HelpType, STaxPswd, False)
        End If

        ' The order must match the grid columns CNAME, CODE, TYPE, TABID. ADDR and JURISD are set
        ' on their own, as banks have no such columns.
        Dim DSP() As Object = {TxtName.Text, TxtCode.Text, HelpType, TabId}
        ' An edit does not reload the grid, so the visible ADDR and JURISD cells are updated by
        ' hand to match what was just saved.
        If Not AddFlg And HelpType <> BANKS Then DGrdLst.CurrentRow.Cells("ADDR").Value = TxtAddress.Text.Trim : DGrdLst.CurrentRow.Cells("JURISD").Value = txtJurisd.Text.Trim

        ''--- added new value into grid
        SetContr4Grid(DGrdLst, BtnMod, BtnRem, BtnPrnt, AddFlg, DSP)

        ' Save ends by returning to the list through the same path as the Back button.
        BtnBack_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Brings the list back. The type radio buttons are shown again only outside bank mode.
    ''' </summary>
    Private Sub BtnBack_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnBack.Click
        PnlDGrdLst.Enabled = True
        RdCollectorate.Visible = HelpType <> BANKS
        RdDivision.Visible = HelpType <> BANKS
        RdRange.Visible = HelpType <> BANKS
        PnlEntr.Visible = False
        DGrdLst.Focus()
    End Sub


    ''' <summary>
    ''' This form is disabled while the import form is shown, with ImpTaxCredit set to False before
    ''' it opens.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Enabled = False
        FrmImport.ImpTaxCredit = False
        FrmImport.Show()
    End Sub


#End Region

#Region "TREE VIEW"

    ''' <summary>
    ''' Builds a nested ArrayList in which each item is a two-element array: display text such as
    ''' "North [C1]" and a child ArrayList. For a collectorate with CODE C1, the method recurses
    ''' with DIVISION and the filter CODE LIKE 'C1%'. Each division does the same for RANGE, and
    ''' ranges do not recurse.
    ''' </summary>
    Private Sub FillTree(ByVal xType As Integer, Optional ByVal xRangeArr As Object = Nothing, Optional ByVal CODE As String = "")

        If IsNothing(xRangeArr) Then
            xRangeArr = New ArrayList
        End If

        Dim DRTree As OleDbDataReader
        ' With xType 2 and CODE "C1", the query becomes "... WHERE TYPE = 2 AND CODE LIKE 'C1%'
        ' ORDER BY NAME". An empty CODE drops the LIKE part.
        Dim CMDTree As New OleDbCommand("SELECT * FROM CMAST WHERE TYPE = " & xType & IIf(CODE.Trim = "", "", " AND CODE LIKE " & "'" & Replace(CODE, "'", "''") & "%'") & " ORDER BY NAME", StructSM.con)
        DRTree = CMDTree.ExecuteReader
        Do While DRTree.Read
            Dim Str(1) As Object
            Str(0) = DRTree("Name") & " [" & DRTree("Code") & "]"
            Str(1) = New ArrayList
            ' A fresh array is added for each row. The recursive call below then fills that new
            ' item's child list, taken as the last item's element 1.
            xRangeArr.Add(Str.Clone)

            Select Case DRTree("Type")
                Case COLLECTORATE
                    FillTree(DIVISION, xRangeArr(xRangeArr.Count - 1)(1), DRTree("CODE"))
                Case DIVISION
                    FillTree(RANGE, xRangeArr(xRangeArr.Count - 1)(1), DRTree("CODE"))
            End Select
        Loop
        DisposeCmd(CMDTree, DRTree, Nothing)
    End Sub

    ''' <summary>
    ''' Mirrors the FillTree structure into TreeView1. On the first call it clears the tree and uses
    ''' TreeView1 itself as the parent, since both the tree and its nodes expose Nodes. Each item's
    ''' text becomes a node, and its child list is added beneath that node.
    ''' </summary>
    Private Sub AddNodes(ByVal CodeList As ArrayList, Optional ByVal Node As Object = Nothing)

        If IsNothing(Node) Then
            TreeView1.Nodes.Clear()
            Node = TreeView1
        End If

        Dim i As Integer
        For i = 0 To CodeList.Count - 1
            Node.Nodes.Add(CodeList(i)(0))
            AddNodes(CodeList(i)(1), Node.Nodes(Node.Nodes.Count - 1))
        Next
    End Sub

    ''' <summary>
    ''' Names the bank grid's columns by position, so it depends on the four-column SELECT order in
    ''' BtnTree_Click. The empty Catch lets a grid with fewer columns pass without these settings.
    ''' </summary>
    Private Sub GridBHeader()
        Try

            DgBank.Columns(0).Name = "bankcode"
            DgBank.Columns(1).Name = "bankname"
            DgBank.Columns(2).Name = "branch"
            DgBank.Columns(3).Name = "address"

            DgBank.Columns.Item("bankcode").Width = 150
            DgBank.Columns.Item("bankname").Width = 330
            DgBank.Columns.Item("branch").Width = 280
            DgBank.Columns.Item("address").Width = 500

            ' Freezing a column also fixes every column to its left, so code, name and branch stay
            ' in view while the wide address scrolls.
            DgBank.Columns.Item("branch").Frozen = True

            DgBank.Columns.Item("bankcode").HeaderText = "BSRCODE"
            DgBank.Columns.Item("bankname").HeaderText = "BANK NAME"
            DgBank.Columns.Item("branch").HeaderText = "BRANCH"
            DgBank.Columns.Item("address").HeaderText = "ADDRESS"

        Catch : End Try

    End Sub

    ''' <summary>
    ''' In bank mode this opens the bank picker. For the other types it opens the collectorate tree.
    ''' </summary>
    Private Sub BtnTree_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnTree.Click

        If HelpType = BANKS Then
            Try
                ' The list panel is hidden rather than disabled; BtnBackBank shows it again. The bank
                ' panel shows before the grid is filled: Mono makes bound columns again when it shows.
                PnlDGrdLst.Visible = False
                PnlBank.Visible = True
                PnlBank.BringToFront()
                ' The bank list is read from BANKMASTER.mdb only the first time. Later openings
                ' reuse the rows already in DgBank.
                If DgBank.RowCount = 0 Then
                    Dim BankDatabase As New myDatabase()
                    Dim Rowsmade As New Integer
                    BankDatabase.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & DATAPATH & "\BANKMASTER.mdb")
                    Tool.FillGridData(BankDatabase.Con, "SELECT BANKCODE,BANKNAME,BRANCH,ADDRESS FROM BSRCODE", DgBank)
                    GridBHeader()
                End If

                DgBank.Focus()

            Catch
                MsgBox(Err.Description, MsgBoxStyle.Critical)
            End Try

        Else
            ' The tree is rebuilt from CMAST each time it is opened, so it reflects any saves made
            ' since the last look.
            PnlDGrdLst.Enabled = False
            PnlTreeView.BringToFront()
            PnlTreeView.Visible = True
            Dim RangeArr As New ArrayList
            FillTree(COLLECTORATE, RangeArr, "")
            AddNodes(RangeArr)
            TreeView1.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Closes the tree panel, enables the list again and shows the type radio buttons.
    ''' </summary>
    Private Sub BtnTreeBack_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnTreeBack.Click
        PnlTreeView.Visible = False
        PnlDGrdLst.Enabled = True
        RdCollectorate.Visible = True
        RdDivision.Visible = True
        RdRange.Visible = True
        DGrdLst.Focus()
    End Sub

#End Region

    ''' <summary>
    ''' A bank is accepted only if no CMAST row of this type already has its BSR code, with a lookup
    ''' result of 0 taken as none found. The bank's name and code are copied into TxtName and
    ''' TxtCode and nothing is written yet; BtnSave stores them. With no current row, the picker
    ''' simply closes.
    ''' </summary>
    Private Sub BtnBankOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBankOK.Click
        Dim xmax As New Integer
        xmax = 0
        Dim xlookup As Integer = -1

        If IsNothing(DgBank.CurrentRow) = False Then

            xmax = DgBank.CurrentRow.Index

            xlookup = GetValue(StructSM.con, "SELECT TABID FROM CMAST WHERE TYPE = " & HelpType & " AND CODE = '" & DgBank.Item("bankcode", xmax).Value & "'", True)
            If xlookup = 0 Then
                TxtName.Text = DgBank.Item("bankname", xmax).Value
                TxtCode.Text = DgBank.Item("bankcode", xmax).Value
                BtnBackBank_Click(sender, e)
            Else
                MsgBox("SELECT BANK DETAIL IS ALREADY IN LIST !", MsgBoxStyle.Information)
            End If
        Else
            BtnBackBank_Click(sender, e)
        End If

    End Sub

    ''' <summary>
    ''' Undoes BtnTree_Click's bank branch by hiding the picker and showing the list panel again.
    ''' </summary>
    Private Sub BtnBackBank_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBackBank.Click
        PnlBank.Visible = False
        PnlDGrdLst.Visible = True
        DGrdLst.Focus()
    End Sub


    ''' <summary>
    ''' The type changes on focus, not on a click, so tabbing onto a radio button also reloads the
    ''' grid.
    ''' </summary>
    Private Sub RdCollectorate_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles RdCollectorate.GotFocus
        SetHelpType(COLLECTORATE)
    End Sub

    Private Sub RdDivision_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles RdDivision.GotFocus
        SetHelpType(DIVISION)
    End Sub

    Private Sub RdRange_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles RdRange.GotFocus
        SetHelpType(RANGE)
    End Sub

    ''' <summary>
    ''' Sets HelpType, reloads the grid with the new TYPE filter and refreshes the title, using the
    ''' same mapping as STaxMast_Load.
    ''' </summary>
    Private Sub SetHelpType(ByVal xHelpType As Integer)
        HelpType = xHelpType

        ToolModule.SetDllGridFld(Me.PnlDGrdLst, Tool.DATAPATH & "\STAXMAST.MDB", " WHERE TYPE = " & HelpType, STaxPswd, False)

        Select Case HelpType

            Case COLLECTORATE
                servMDI.tStripFrmNm.Text = "ACCOUNTING COLLECTORATE"

            Case RANGE
                servMDI.tStripFrmNm.Text = "RANGE"

            Case DIVISION
                servMDI.tStripFrmNm.Text = "DIVISION"

            Case BANKS
                servMDI.tStripFrmNm.Text = "BANK"

        End Select

        LblTitle.Text = servMDI.tStripFrmNm.Text

    End Sub

    ''' <summary>
    ''' Node depth gives the type, matching the nesting FillTree builds: level 1 is a division,
    ''' level 2 a range, and anything else a collectorate. The address and jurisdiction are then
    ''' looked up by type and name with two separate queries.
    ''' </summary>
    Private Sub TreeView1_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect

        Dim TreeType As Integer = IIf(TreeView1.SelectedNode.Level = 1, DIVISION, _
                                IIf(TreeView1.SelectedNode.Level = 2, RANGE, COLLECTORATE))

        ' For "ABC [X1]" IndexOf returns 4, so Mid keeps the first four characters; RTrim drops
        ' the space before the bracket, and that text is matched against NAME.
        Dim TreeName As String = RTrim(Mid(TreeView1.SelectedNode.Text, 1, TreeView1.SelectedNode.Text.IndexOf("[")))

        LblAddress.Text = GetValue(StructSM.con, "SELECT  ADDR FROM CMAST WHERE TYPE = " & TreeType & " AND NAME = '" & Replace(TreeName, "'", "''") & "'", True)
        LblJurisd.Text = GetValue(StructSM.con, "SELECT JURISD FROM CMAST WHERE TYPE = " & TreeType & " AND NAME = '" & Replace(TreeName, "'", "''") & "'", True)

    End Sub


    Private Sub btnbankhelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnbankhelp.Click
        BtnTree_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Moving to another cell in the bank grid resets the search box through ClearSearchTB.
    ''' </summary>
    Private Sub DgBank_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DgBank.CellEnter
        If DgBank.Rows.Count >= 1 Then
            ClearSearchTB(e, txtBSearch, Nothing)
        End If

    End Sub

    Private Sub DgBank_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DgBank.DoubleClick
        BtnBankOK_Click(sender, e)
    End Sub
    ''' <summary>
    ''' The navigation keys move focus from the search box to the bank grid so the selection can be
    ''' moved.
    ''' </summary>
    Private Sub TxtBSearch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBSearch.KeyDown

        If (e.KeyCode = Keys.Up) Or (e.KeyCode = Keys.Down) Or (e.KeyCode = Keys.PageDown) Or (e.KeyCode = Keys.PageUp) Then
            DgBank.Focus()

        End If
    End Sub
    ''' <summary>
    ''' Each change to the text searches DgBank in the column of the current cell, so DgBank must
    ''' have a current cell by then.
    ''' </summary>
    Private Sub TxtBSearch_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBSearch.TextChanged
        check4Search(DgBank, DgBank.CurrentCell.ColumnIndex, txtBSearch, False, False)
        txtBSearch.Update()
    End Sub
    ''' <summary>
    ''' Enter picks the bank only when the grid has rows, and F10 picks it in any case. Navigation
    ''' keys clear the search text so the next typed search starts fresh.
    ''' </summary>
    Private Sub DgBank_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DgBank.KeyDown

        If DgBank.Rows.Count >= 1 And e.KeyCode = Keys.Enter Then
            e.Handled = True
            BtnBankOK_Click(sender, e)
        ElseIf e.KeyCode = Keys.F10 Then
            BtnBankOK_Click(sender, e)
        ElseIf (e.KeyCode = Keys.Up) Or (e.KeyCode = Keys.Down) Or (e.KeyCode = Keys.Left) Or (e.KeyCode = Keys.Right) Or (e.KeyCode = Keys.PageDown) Or (e.KeyCode = Keys.PageUp) Then
            txtBSearch.Text = ""

        End If
    End Sub
    ''' <summary>
    ''' Typed characters in the grid go to txtBSearch through DGrdForSearch, which in turn fires the
    ''' incremental search above.
    ''' </summary>
    Private Sub DgBank_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DgBank.KeyPress
        DGrdForSearch(e.KeyChar, txtBSearch)
    End Sub
End Class
