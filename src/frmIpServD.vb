' Keeps a list of service tax credit records from table IDIST and lets the user add, change and
' remove them, either the received kind or the distributed kind chosen by EntType. Load sets the
' captions and optional grid columns, then FillGrd reads every IDIST row of that type into
' DGrdLst. Moving through the grid copies the current row into the entry panel, which the modify
' and save steps depend on. Save writes the panel back with UPDATE statements, reloads the grid
' and returns to the list.
Imports System.Data.OleDb
Imports System.Windows.Forms
Imports System.Data.Odbc
Imports FenraVo.GenModule
Imports myNTOOL.imsTools.ToolModule
Public Class FrmIPServD
    ''' <summary>
    ''' Record type written to and filtered on the IDIST [TYPE] column; the caller must set it to
    ''' IPSERVRECEIVED or IPSERVDISTRIBUTED before the form loads, since Load and FillGrd read it.
    ''' </summary>
    Public EntType As Integer = 0
    Public ReadOnly IPSERVRECEIVED = 1
    Public ReadOnly IPSERVDISTRIBUTED = 2
    ''' <summary>
    ''' True while the entry panel holds a new record and False while it edits the grid's current
    ''' row; BtnSave passes it to GetTabId to pick the target id.
    ''' </summary>
    Dim AddFlg As Boolean = False

    Private Sub FrmIPServD_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closing this form hides the ServMDI container and brings FrmMain back.
        ServMDI.Hide()
        FrmMain.Show()
    End Sub

    Private Sub FrmIPServD_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        ' The shared key handler runs first; the F-keys below then depend on which panel is
        ' showing, so F1 only works during entry and F5 and F7 only on the list.
        Call FrmSetKeyDown(e, Me, PnlDGrd, PnlEntr, BtnNew, BtnMod, BtnRem, Nothing, BtnPrnt, BtnExit, BtnSave, BtnBack)
        If PnlEntr.Visible = True Then
            Select Case e.KeyCode
                Case Keys.F1
                    BtnPartyHelp_Click(sender, e)
            End Select

        Else
            Select Case e.KeyCode
                Case Keys.F5
                    BtnSumSTax_Click(sender, e)
                Case Keys.F7
                    BtnSumEdCess_Click(sender, e)
            End Select
        End If


    End Sub
    Private Sub FrmIPServD_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The form stays hidden while combos, captions and grid columns are built, and is shown
        ' only after FillGrd.
        Me.Hide()
        SetMdiChild(Me)
        FillComboWithId(CmbIAllServ, "SELECT NAME,TABID FROM PAY ORDER BY NAME", StructSM.con, 150, False)
        ' The distributed type hides the distributed tax, cess and SHE inputs, so only the credit
        ' amounts are entered for it.
        If EntType = IPSERVDISTRIBUTED Then
            Label1.Text = "TAX CREDIT DISTRIBUTED"
            Label10.Visible = False
            Label11.Visible = False
            TxtISTaxDist.Visible = False
            TxtIEduCessDist.Visible = False
            TxtISHECessDist.Visible = False
            ServMDI.tStripFrmNm.Text = "SERVICE TAX CREDIT DISTRIBUTED"
        Else
            ServMDI.tStripFrmNm.Text = "SERVICE TAX CREDIT RECEIVED"
        End If
        LblTitle.Text = ServMDI.tStripFrmNm.Text
        ' SHE columns are always added to the grid, while the KCC inputs and columns appear only
        ' when FinYear is 2016 or later.
        GrdColAdd(DGrdLst, "SHECessCr", "SHE Credit", 100, False, True, False, True, True, False)
        GrdColAdd(DGrdLst, "NSHE", "NSHE Credit", 100, False, True, False, True, True, False)
        Try
            If FinYear >= 2016 Then
                TxtIKCCCrdt.Visible = True
                ' TxtIKCCDist is shown only for the received type, matching the hidden distributed
                ' inputs above.
                If EntType <> IPSERVDISTRIBUTED Then
                    TxtIKCCDist.Visible = True
                End If
                lblKCC.Visible = True
                GrdColAdd(DGrdLst, "KCCCRED", "KKC Credit", 100, False, True, False, True, True, False)
                GrdColAdd(DGrdLst, "KCCDIST", "KKC Distributed", 100, False, True, False, True, True, False)
            End If

        Catch
        End Try
        FillGrd()
        Me.Show()
        ' An empty list drops straight into a new entry, so the user is never left on a blank
        ' grid.
        If DGrdLst.Rows.Count > 0 Then DGrdLst.Focus() Else BtnNew_Click(sender, e)
    End Sub

    Sub FillGrd()
        Dim i As Integer = 0
        DGrdLst.Rows.Clear()
        ' Only rows whose [TYPE] matches EntType are loaded, so received and distributed records
        ' share one table but never one list.
        StructAss.cmd = New OleDbCommand("SELECT * FROM IDIST WHERE [TYPE] = " & EntType, StructAss.con)
        StructAss.dr = StructAss.cmd.ExecuteReader
        Do While StructAss.dr.Read
            Try
                DGrdLst.Rows.Add(1)
                ' The date is kept twice: DCRDATE in display format for the user and CRDATE as the
                ' stored value.
                DGrdLst.Rows.Item(i).Cells("DCRDATE").Value = SetDateInShowFormat(StructAss.dr("DATE").ToString)
                DGrdLst.Rows.Item(i).Cells("CRDATE").Value = StructAss.dr("DATE").ToString
                DGrdLst.Rows.Item(i).Cells("DOCNO").Value = StructAss.dr("DOCNO").ToString
                DGrdLst.Rows.Item(i).Cells("REGNO").Value = StructAss.dr("REGNO").ToString
                DGrdLst.Rows.Item(i).Cells("PNAME").Value = StructAss.dr("NAME").ToString
                DGrdLst.Rows.Item(i).Cells("IADDR").Value = StructAss.dr("IADDR").ToString
                DGrdLst.Rows.Item(i).Cells("TAXCR").Value = StructAss.dr("TAXCR").ToString
                DGrdLst.Rows.Item(i).Cells("CESSCR").Value = StructAss.dr("CESSCR").ToString
                DGrdLst.Rows.Item(i).Cells("NTAX").Value = StructAss.dr("NTAX").ToString
                DGrdLst.Rows.Item(i).Cells("NCESS").Value = StructAss.dr("NCESS").ToString
                ' The service name is looked up in PAY by the stored ISERV id for each row, while
                ' the id itself is kept in the hidden ISERV cell.
                DGrdLst.Rows.Item(i).Cells("ServName").Value = GetValue(StructSM.con, "SELECT NAME FROM PAY WHERE TABID = " & Val(StructAss.dr("ISERV").ToString), True)
                DGrdLst.Rows.Item(i).Cells("ISERV").Value = StructAss.dr("ISERV").ToString
                DGrdLst.Rows.Item(i).Cells("TABID").Value = StructAss.dr("TABID").ToString
                ' SHE and KCC values are read in their own Try blocks so a row still loads when
                ' those columns are absent or unreadable.
                Try
                    DGrdLst.Rows.Item(i).Cells("SHECessCr").Value = StructAss.dr("SHECessCr")
                    DGrdLst.Rows.Item(i).Cells("NSHE").Value = StructAss.dr("NSHE")
                Catch
                End Try
                Try
                    DGrdLst.Rows.Item(i).Cells("KCCCRED").Value = StructAss.dr("KCCCRED").ToString
                    DGrdLst.Rows.Item(i).Cells("KCCDIST").Value = StructAss.dr("KCCDIST").ToString
                Catch
                End Try
                i = i + 1

            Catch
            End Try
        Loop
        DisposeCmd(StructAss.cmd, StructAss.dr, Nothing)
        ' Re-evaluates the modify, remove and print buttons against the refreshed grid.
        SetContr4Grid(DGrdLst, BtnMod, BtnRem, BtnPrnt, True, Nothing)
    End Sub

    Private Sub DGrdLst_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGrdLst.CellEnter
        If DGrdLst.Rows.Count > 0 Then
            TxtICrdDate.Text = DGrdLst.CurrentRow.Cells("DCRDATE").Value
            TxtIDocNo.Text = DGrdLst.CurrentRow.Cells("DOCNO").Value
            TxtIRegNo.Text = DGrdLst.CurrentRow.Cells("REGNO").Value
            CmbIPName.Text = DGrdLst.CurrentRow.Cells("PNAME").Value
            TxtIPAddr.Text = DGrdLst.CurrentRow.Cells("IADDR").Value
            TxtISTaxCrdt.Text = DGrdLst.CurrentRow.Cells("TAXCR").Value
            TxtIEduCessCrdt.Text = DGrdLst.CurrentRow.Cells("CESSCR").Value
            TxtISTaxDist.Text = DGrdLst.CurrentRow.Cells("NTAX").Value
            TxtIEduCessDist.Text = DGrdLst.CurrentRow.Cells("NCESS").Value
            ' Rebuilds the combo text as the service name padded to 150 characters followed by the
            ' id, the same width FillComboWithId uses; for example name AUDIT with id 12 gives 150
            ' characters then 12, and GetSetComboId reads that id back on save.
            CmbIAllServ.Text = padright(DGrdLst.CurrentRow.Cells("ServName").Value, 150, " "c) & DGrdLst.CurrentRow.Cells("ISERV").Value
            Try
                TxtISHECessCrdt.Text = Convert.ToString(DGrdLst.CurrentRow.Cells("SHECessCr").Value)
                TxtISHECessDist.Text = Convert.ToString(DGrdLst.CurrentRow.Cells("NSHE").Value)
            Catch
            End Try
            Try
                TxtIKCCCrdt.Text = DGrdLst.CurrentRow.Cells("KCCCRED").Value
                TxtIKCCDist.Text = DGrdLst.CurrentRow.Cells("KCCDIST").Value
            Catch
            End Try
            ' Entering a cell copies the current row into the entry panel, so BtnMod can open the
            ' panel without reloading anything.
            ClearSearchTB(e, TxtOpSearch, Nothing)
        End If
    End Sub

    Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNew.Click
        AddFlg = True
        PnlDGrd.Visible = False
        PnlEntr.Visible = True
        ' New entry clears every control in the entry panel before focusing the date.
        Call ClearText(Me, PnlEntr)
        TxtICrdDate.Focus()
    End Sub

    Private Sub BtnMod_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnMod.Click
        ' Modify keeps the panel text that DGrdLst_CellEnter already filled from the current row.
        AddFlg = False
        PnlDGrd.Visible = False
        PnlEntr.Visible = True
        TxtICrdDate.Focus()
    End Sub

    Private Sub BtnRem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRem.Click
        If DGrdLst.Rows.Count > 0 Then
            ' The default button is No, so pressing Enter keeps the record.
            If MsgBox("Would you like to remove Details of : " & DGrdLst.CurrentRow.Cells("DOCNO").Value & " ?", vbYesNo + vbDefaultButton2) = vbYes Then
                ' The database row is deleted by TABID before the grid row is removed, then button
                ' states are recalculated for the shorter list.
                DBQuery(StructAss.con, "DELETE * FROM IDIST WHERE TABID = " & Val(DGrdLst.CurrentRow.Cells("TABID").Value), True)
                DGrdLst.Rows.Remove(DGrdLst.CurrentRow)
                SetContr4Grid(DGrdLst, BtnMod, BtnRem, BtnPrnt, True, Nothing)
            End If
        End If
        DGrdLst.Focus()
    End Sub

    Private Sub BtnOExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    Private Sub BtnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        ' Both add and modify end in UPDATE statements keyed on this id, so the id returned for
        ' the current AddFlg must name an IDIST row.
        Dim recTabId As Integer = GetTabId(AddFlg, StructAss.con, "IDIST", DGrdLst)
        ' Single quotes in text fields are doubled so input such as A'B is stored as the literal
        ' 'A''B' inside the SQL string.
        DBQuery(StructAss.con, "UPDATE IDIST SET [TYPE] = " & EntType & _
                        ",[DATE] = '" & TxtICrdDate.SetDateInSaveFormat & "'" & _
                        ",[DOCNO] = '" & Replace(TxtIDocNo.Text, "'", "''") & "'" & _
                        ",[REGNO] = '" & Replace(TxtIRegNo.Text, "'", "''") & "'" & _
                        ",[NAME] = '" & Replace(CmbIPName.Text, "'", "''") & "'," & _
                        "[ISERV] = " & GetSetComboId(CmbIAllServ.Text, True, 0) & _
                        ",[IADDR] = '" & Replace(TxtIPAddr.Text, "'", "''") & "'" & _
                        ",[TAXCR] = " & TxtISTaxCrdt.Value & _
                        ",[CESSCR] = " & TxtIEduCessCrdt.Value & _
                        ",[NTAX] = " & TxtISTaxDist.Value & _
                        ",[NCESS] = " & TxtIEduCessDist.Value & _
                         "" & _
                        " WHERE TABID = " & recTabId, True)

        ' SHE and KCC values are written by their own statements on the same TABID, matching how
        ' FillGrd reads them separately.
        DBQuery(StructAss.con, "UPDATE [IDIST] SET [SHECessCr] = " & TxtISHECessCrdt.Value & _
                ",[NSHE] = " & TxtISHECessDist.Value & " WHERE TABID = " & recTabId, False)

        DBQuery(StructAss.con, "UPDATE [IDIST] SET [KCCCRED] = " & TxtIKCCCrdt.Value & _
                ",[KCCDIST] = " & TxtIKCCDist.Value & " WHERE TABID = " & recTabId, False)

        ' Reloading the grid shows the saved values before the list panel is brought back.
        Call FillGrd()
        BtnBack_Click(sender, e)

    End Sub
    Private Sub BtnBack_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnBack.Click
        PnlEntr.Visible = False
        PnlDGrd.Visible = True
        DGrdLst.Focus()
    End Sub

    Private Sub BtnPartyHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnPartyHelp.Click
        ' This form is disabled before the party list opens; the list is placed just below the
        ' party combo by adding the form's Top to the combo's Bottom.
        Me.Enabled = False
        CommPMast.FrmTop = Me.Top + CmbIPName.Bottom
        CommPMast.Show()
    End Sub

    Private Sub BtnSumSTax_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnSumSTax.Click
        ' The summary buttons all call ShowOpeningBalDet with the same first argument and caption,
        ' and differ only in the second argument, here 1.
        ShowOpeningBalDet(1, 1, "FOR 1ST HALF")
    End Sub
    Private Sub BtnSumEdCess_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnSumEdCess.Click
        ShowOpeningBalDet(1, 2, "FOR 1ST HALF")
    End Sub

    Private Sub CmbIAllServ_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbIAllServ.KeyDown
        ContKyDwn(sender, e)
    End Sub

    Private Sub CmbIAllServ_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CmbIAllServ.KeyPress
        ContKyPress(sender, e)
    End Sub

    Private Sub DGrdLst_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DGrdLst.KeyDown
        Select Case e.KeyCode
            ' Moving through the grid by keys clears the typed search text so the next letters
            ' start a new search.
            Case Keys.PageUp, Keys.PageDown, Keys.Left, Keys.Up, Keys.Right, Keys.Down
                TxtOpSearch.Text = ""
        End Select
    End Sub

    Private Sub DGrdLst_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DGrdLst.KeyPress
        ' Characters typed on the grid go into the search box, whose TextChanged handler then runs
        ' the search.
        DGrdForSearch(e.KeyChar, TxtOpSearch)
    End Sub

    Private Sub TxtSearch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtOpSearch.KeyDown
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.PageUp Then TxtOpSearch.Text = ""
    End Sub

    Private Sub TxtSearch_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtOpSearch.TextChanged
        ' Each change to the search text runs check4Search on DGrdLst, using the column held in
        ' colindex.
        check4Search(DGrdLst, colindex, TxtOpSearch, False, False)
    End Sub

    Private Sub btnSHESumm_Click(sender As Object, e As EventArgs) Handles btnSHESumm.Click
        ' Same summary call with second argument 3.
        ShowOpeningBalDet(1, 3, "FOR 1ST HALF")
    End Sub

    Private Sub btnKKC_Click(sender As Object, e As EventArgs) Handles btnKKC.Click
        ' Same summary call with second argument 4.
        ShowOpeningBalDet(1, 4, "FOR 1ST HALF")
    End Sub
End Class
