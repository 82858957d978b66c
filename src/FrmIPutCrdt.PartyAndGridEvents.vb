' Event handlers for the credit input form. They show and hide the item-name help list and fill
' the item name from the chosen service. They also run a type-ahead search over DGrdLst and a
' small calculator panel, pnlASBC, whose net total can be copied into the bill value. The grid and
' the search box share TxtIpSearch: keys typed in the grid go into it, its TextChanged runs the
' search, and navigation keys empty it so the next keys start a new search.
Imports myNTOOL.ImsTools
Partial Public Class FrmIPutCrdt
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Entry mode read by CmbIAllServ_SelectedIndexChanged; in the CREDITINPUT and CREDITCAPGOODS
    ''' modes an item name already typed is kept.
    ''' </summary>
    Public EntFlg%

    Private Sub BtnINameHlp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnINameHlp.Click
        Tool.HlpVis(txtIName, True, True)
    End Sub

    Private Sub TxtIName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtIName.GotFocus
        Tool.HlpVis(txtIName, True, False)
    End Sub

    Private Sub TxtIName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtIName.KeyDown
        ' F2 calls HlpVis with the same arguments as the help button, so the key and the button
        ' behave alike.
        If e.KeyCode = Keys.F2 Then
            Tool.HlpVis(txtIName, True, True)
        End If
    End Sub

    Private Sub TxtIName_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtIName.LostFocus
        Tool.HlpVis(txtIName, False, False)
    End Sub

    Private Sub CmbIAllServ_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbIAllServ.SelectedIndexChanged
        ' In the two credit modes the service name only fills an empty item name; in every other
        ' mode it overwrites it.
        If EntFlg = CREDITINPUT Or EntFlg = CREDITCAPGOODS Then
            If txtIName.Text = "" Then
                txtIName.Text = CmbIAllServ.Text
            End If
        Else
            txtIName.Text = CmbIAllServ.Text
        End If
    End Sub
    Private Sub DGrdLst_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGrdLst.CellEnter
        Tool.ClearSearchTB(e, TxtIpSearch, Nothing)
    End Sub
    Private Sub DGrdLst_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DGrdLst.KeyDown
        Select Case e.KeyCode
            Case Keys.Up, Keys.Down, Keys.PageUp, Keys.PageDown, Keys.Left, Keys.Right
                TxtIpSearch.Text = ""
        End Select
    End Sub
    Private Sub DGrdLst_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DGrdLst.KeyPress
        Tool.DGrdForSearch(e.KeyChar, TxtIpSearch)
    End Sub

    Private Sub TxtSearch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtIpSearch.KeyDown
        ' Unlike the grid handler, this one does not list Left and Right, so they leave the search
        ' text as it is.
        If (e.KeyCode = Keys.Up) Or (e.KeyCode = Keys.Down) Or (e.KeyCode = Keys.PageDown) Or (e.KeyCode = Keys.PageUp) Then
            TxtIpSearch.Text = ""
        End If
    End Sub
    Private Sub TxtSearch_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtIpSearch.TextChanged
        Tool.check4Search(DGrdLst, Tool.colindex, TxtIpSearch, False, False)
    End Sub
    Private Sub btnAUpt_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAUpt.Click
        ' The net total reaches the bill value only here; closing the panel any other way leaves
        ' the bill value unchanged.
        TxtIBillValI.Text = txtATot.Text
        pnlASBC.Visible = False
    End Sub

    Private Sub btnACross_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnACross.Click
        pnlASBC.Visible = False
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        pnlASBC.Visible = True
        pnlASBC.BringToFront()
        txtA1.Focus()
    End Sub

    Private Sub txtA1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtA1.LostFocus
        ' Takes 0.5/100.5 of the amount, rounded to 2 places with halves away from zero: 10050
        ' gives 50.00 and a net of 10000; 1000 gives 4.975..., which rounds to 4.98, and a net of
        ' 995.02.
        txtA2.Text = Math.Round(txtA1.Value * 0.5 / 100.5, 2, MidpointRounding.AwayFromZero)
        txtATot.Text = txtA1.Value - txtA2.Value
    End Sub
    Private Sub PnlEntr_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PnlEntr.MouseClick
        pnlASBC.Visible = False
    End Sub
    ''' <summary>
    ''' Leaving any of the four rate or amount boxes recomputes the figures through CalCenVatDet.
    ''' </summary>
    Private Sub TxtKCCRate_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKCCRate.LostFocus, txtKCC.LostFocus, txtSBCRate.LostFocus, txtSBC.LostFocus
        CalCenVatDet()
    End Sub
End Class
