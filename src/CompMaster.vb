' Fills the premises address and contact fields, and passes a tax code on to eOption. The copy
' handler asks for confirmation, then overwrites those fields from RAdd1 through AssEmail. The
' verify handler sets eOption.AssSTCode before showing eOption, so the code is already in place
' when that form opens.
Imports System.Data.OleDb
Imports myNTOOL.imsTools

Partial Public Class CompMast
    Inherits System.Windows.Forms.Form

    Friend WithEvents TxtSTaxReg As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents TxtSTaxCode As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents TxtPremAdd1 As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents TxtPremAdd2 As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents TxtPremAdd3 As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents TxtPremPin As myNTOOL.imsTools.myTextbox1.MyTextbox
    ''' <summary>
    ''' The copy handler sets these two combo boxes through their Text, with RState and RCity.
    ''' </summary>
    Friend WithEvents TxtPremAdd5 As System.Windows.Forms.ComboBox
    Friend WithEvents TxtPremAdd4 As System.Windows.Forms.ComboBox
    Friend WithEvents TxteMail As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents TxtMobile As myNTOOL.imsTools.myTextbox1.MyTextbox
    Friend WithEvents TxtPhone As myNTOOL.imsTools.myTextbox1.MyTextbox

    '//**EVENTS**/\\
    Private Sub btnCopyAddress_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopyAddress.Click

        ' DefaultButton2 makes No the default button, so pressing Enter leaves the fields
        ' unchanged; existing premises entries are overwritten only on Yes.
        If MsgBox("Do you wish to Copy Assessee Master Communication Address to Premises Address ?" _
              , CType(MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, MsgBoxStyle)) = MsgBoxResult.Yes Then
            TxtPremAdd1.Text = RAdd1
            TxtPremAdd2.Text = RAdd2
            TxtPremAdd3.Text = RArea
            TxtPremAdd4.Text = RCity
            TxtPremPin.Text = RPin
            TxtPremAdd5.Text = RState
            TxtPhone.Text = RPhone
            TxtMobile.Text = Mobile
            TxteMail.Text = AssEmail
        Else
            Exit Sub
        End If

    End Sub

    Private Sub btnVerify_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnVerify.Click

        ' A blank or whitespace-only code falls back to the registration value; for example, code
        ' "  " and registration "X1" give "X1".
        eOption.AssSTCode = IIf(TxtSTaxCode.Text.Trim = "", TxtSTaxReg.Text.Trim, TxtSTaxCode.Text.Trim)
        eOption.Show()

    End Sub

End Class
