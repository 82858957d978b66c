' Edits and saves one output-tax entry and parses import text for this form. Saving first checks
' the entered date against the period on FrmOutPut and reruns CalOutputDet so the computed fields
' are current. It then gets a row id from GetTabId and writes every field to OPUTDET through
' UPDATE statements keyed on that id. After that it refreshes the grid and returns to the list
' panel. Leaving an amount or rate field recalculates the totals, and leaving the date or service
' refreshes the rates. The helpers at the end turn month names, import dates, service names and
' comma-separated lines into values for saving.
Partial Public Class FrmOPutEnt
    Inherits System.Windows.Forms.Form

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        ' A date is accepted when both range checks pass, or when it equals either bound exactly.
        ' Because the code uses non-short-circuit And/Or, both range checks always run.
        If (TxtODate.IsMaxDate(FrmOutPut.TxtFDate.Text) And TxtODate.IsMinDate(FrmOutPut.TxtTDate.Text)) Or (TxtODate.Text = FrmOutPut.TxtFDate.Text Or TxtODate.Text = FrmOutPut.TxtTDate.Text) Then
            CalOutputDet()
            Dim xTabId As Integer = GetTabId(AddFlg, StructAss.con, "OPUTDET", DGrdLst)
            ' Apostrophes in the document number and party name are doubled so they cannot end the
            ' SQL text literal. The reverse-charge flag is stored as 1 or 0. TOTTAX is written
            ' from the same box as TOTTAX1.
            DBQuery(StructAss.con, "UPDATE OPUTDET SET [RCM] = " & IIf(IsReverseCharge, 1, 0) & ",[OPTABID] = " & OPTabId & "," & "[DATE] = '" & TxtODate.SetDateInSaveFormat & "',[DOCNO] = '" & TxtIDocNo.Text.Replace("'", "''") & "',[NAME] = '" & CmbOPName.Text.Replace("'", "''") & "'," & "[ISERV] = " & GetSetComboId(CmbOAllServ.Text, True, 0) & ",[TOTAMT] = " & TxtTotAmt.Value & ",[EXPORT] = " & TxtExport.Value & "," & "[Exempted] = " & TxtExmpt.Value & ",[OthrDed] = " & TxtOthDed.Value & ",[TAXABLEAMT] = " & TxtTaxable.Value & "," & "[TAXR] = " & Val(TxtSRate.Text) & ",[CESSR] = " & Val(TxtEdRate.Text) & ",[SHERATE] = " & Val(TxtSheRate.Text) & "," & "[TAXVAL] = " & TxtISTax.Value & ",[CESSVAL] = " & TxtIEduCess.Value & ",[SHEVAL] = " & TxtISheCess.Value & "," & "[TOTTAX1] = " & TxtTotTax1.Value & ",[ADVANCE] = " & TxtAdvnc.Value & ",[TOTTAX] = " & TxtTotTax1.Value & "" & " WHERE TABID = " & xTabId, True)
            ' The later columns are set by separate UPDATEs on the same TABID, so each one depends
            ' on xTabId from above.
            DBQuery(StructAss.con, "UPDATE OPUTDET SET [CURRADV] = " & txtCurrAdvance.Value & " WHERE TABID = " & xTabId, False)
            DBQuery(StructAss.con, "UPDATE [OPUTDET] SET [CCessR] = " & Val(TxtCCessRate.Text) & ", [CNCess] = " & TxtCCess.Value & " WHERE TABID = " & xTabId, False)
            DBQuery(StructAss.con, "UPDATE [OPUTDET] SET [KCCRATE] = " & Val(txtKCCRate.Text) & ", [KCCVAL] = " & txtKCCVal.Value & " WHERE TABID = " & xTabId, False)
            ' The grid is refilled before BtnBack_Click switches panels, so the list that gets
            ' focus already shows the saved row.
            FillGrd()
            BtnBack_Click(sender, e)
        Else
            ' Nothing is written. Focus returns to the date so the user can correct it.
            MsgBox("Please Enter Date Between : " & FrmOutPut.TxtFDate.Text & " - " & FrmOutPut.TxtTDate.Text & " !", MsgBoxStyle.Critical, "Date Out of Range")
            TxtODate.Focus()
        End If
    End Sub

    Private Sub BtnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBack.Click
        PnlEntr.Visible = False
        PnlDGrd.Visible = True
        Me.DGrdLst.Focus()
    End Sub

    ''' <summary>
    ''' One handler covers every amount and rate box, so leaving any of them recomputes the
    ''' dependent totals.
    ''' </summary>
    Private Sub TxtTotAmt_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtISheCess.LostFocus, TxtIEduCess.LostFocus, TxtISTax.LostFocus, TxtTotAmt.LostFocus, TxtOthDed.LostFocus, TxtExmpt.LostFocus, TxtExport.LostFocus, TxtTaxable.LostFocus, TxtSRate.LostFocus, TxtAdvnc.LostFocus, TxtSheRate.LostFocus, TxtEdRate.LostFocus, TxtCCessRate.LostFocus, TxtCCess.LostFocus, txtKCCRate.LostFocus, txtKCCVal.LostFocus
        CalOutputDet()
    End Sub

    Private Sub CmbIAllServ_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbOAllServ.KeyDown, TxtSRate.KeyDown, TxtSheRate.KeyDown, TxtEdRate.KeyDown, TxtCCessRate.KeyDown, txtKCCRate.KeyDown
        ContKyDwn(sender, e)
    End Sub

    ''' <summary>
    ''' The rate lookup is keyed on the date in save format. It reruns whenever the date or the
    ''' service changes.
    ''' </summary>
    Private Sub TxtODate_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtODate.LostFocus, CmbOAllServ.LostFocus
        GetPTRate(TxtODate.SetDateInSaveFormat)
    End Sub

    Private Sub BtnPartyHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPartyHelp.Click
        ' Both this form and FrmOutPut are disabled while the party list is open. The list is
        ' placed level with the party combo.
        FrmOutPut.Enabled = False
        Me.Enabled = False
        CommPMast.FrmTop = Me.Top + CmbOPName.Top
        CommPMast.Show()
    End Sub

    Private Sub CmbIAllServ_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CmbOAllServ.KeyPress, CmbMonQtr.KeyPress
        ContKyPress(sender, e)
    End Sub

    Private Sub BtnImp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnImp.Click
        PnlDGrd.Visible = False
        Panel1.BringToFront()
        Panel1.Visible = True
        TxtImpPath.Focus()
    End Sub

    Private Sub BtnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBrowse.Click
        ' Cancel leaves any existing path unchanged.
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub
        TxtImpPath.Text = OpenFileDialog1.FileName
        BtnImport.Focus()
    End Sub

    ''' <summary>
    ''' Months are counted from April, so April is 1 and March is 12. Any unmatched text gives 0.
    ''' </summary>
    Private Function GetMonthId(ByVal xMonthStr As String) As Integer
        GetMonthId = 0
        Select Case xMonthStr
            Case "APRIL" : GetMonthId = 1
            Case "MAY" : GetMonthId = 2
            Case "JUNE" : GetMonthId = 3
            Case "JULY" : GetMonthId = 4
            Case "AUGUST" : GetMonthId = 5
            Case "SEPTEMBER" : GetMonthId = 6
            Case "OCTOBER" : GetMonthId = 7
            Case "NOVEMBER" : GetMonthId = 8
            Case "DECEMBER" : GetMonthId = 9
            Case "JANUARY" : GetMonthId = 10
            Case "FEBRUARY" : GetMonthId = 11
            Case "MARCH" : GetMonthId = 12
        End Select
    End Function
    ''' <summary>
    ''' Expects dd/mm/yyyy text and reorders it to yyyymmdd by taking characters 7–10, then 4–5,
    ''' then 1–2. Input of any other length gives an empty result.
    ''' </summary>
    Private Function GetImpDateInSaveFormat(ByVal xDate As String) As String
        GetImpDateInSaveFormat = ""
        If xDate.Length = 10 Then GetImpDateInSaveFormat = Mid(xDate, 7, 4) & Mid(xDate, 4, 2) & Mid(xDate, 1, 2)
    End Function
    ''' <summary>
    ''' Only combo items longer than 150 characters are checked. The name is matched against the
    ''' item's leading characters, trimmed, and the id is the text from position 150 on. The first
    ''' match wins, and no match gives 0.
    ''' </summary>
    Private Function GetServiceID(ByVal xServName As String) As Integer
        GetServiceID = 0
        For i = 0 To Me.CmbOAllServ.Items.Count - 1
            If Me.CmbOAllServ.Items(i).ToString.Length > 150 Then
                If Mid(CmbOAllServ.Items(i), 1, xServName.Length).Trim = xServName Then
                    GetServiceID = CmbOAllServ.Items(i).ToString.Substring(150).Trim
                    Exit For
                End If
            End If
        Next i
    End Function
    ''' <summary>
    ''' Splits on every comma, with no quote handling, and strips apostrophes. For example, "a,b,c"
    ''' finds a comma at 1, adds "a" and continues with "b,c". A trailing comma adds an empty last
    ''' value. Any exception returns the values collected so far.
    ''' </summary>
    Private Function GetCSVValues(ByVal xStr As String) As ArrayList
        GetCSVValues = New ArrayList
        Try
            Dim com As Integer = 0
            Do
                com = xStr.IndexOf(",", 0)
                If com = -1 Or xStr.Trim = "" Then
                    GetCSVValues.Add(xStr.Replace("'", ""))
                    Exit Do
                End If
                GetCSVValues.Add(Mid(xStr, 1, com).Replace("'", ""))
                xStr = Mid(xStr, com + 2)
            Loop
        Catch
        End Try
    End Function
End Class
