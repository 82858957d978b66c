Imports System.Data.OleDb
Partial Public Class FrmCenVat
	Inherits System.Windows.Forms.Form

	Private TabId As Integer
	Friend WithEvents TxtCSHELTU As myNTOOL.imsTools.myTextbox1.MyTextbox
	Friend WithEvents TxtCEdLTU As myNTOOL.imsTools.myTextbox1.MyTextbox
	Friend WithEvents TxtCVLTU As myNTOOL.imsTools.myTextbox1.MyTextbox
	Friend WithEvents TxtCSHECapG As myNTOOL.imsTools.myTextbox1.MyTextbox
	Friend WithEvents TxtCSHEIput As myNTOOL.imsTools.myTextbox1.MyTextbox
	Friend WithEvents TxtCEdCapG As myNTOOL.imsTools.myTextbox1.MyTextbox
	Friend WithEvents TxtCEdIput As myNTOOL.imsTools.myTextbox1.MyTextbox
	Friend WithEvents TxtCVExmGClr As myNTOOL.imsTools.myTextbox1.MyTextbox
	Friend WithEvents TxtCSHETot As myNTOOL.imsTools.myTextbox1.MyTextbox
	Friend WithEvents TxtCEdTot As myNTOOL.imsTools.myTextbox1.MyTextbox
	Friend WithEvents TxtCVTot As myNTOOL.imsTools.myTextbox1.MyTextbox
	Friend WithEvents TxtCSHEDistr As myNTOOL.imsTools.myTextbox1.MyTextbox
	Friend WithEvents TxtCSHEIPutServ As myNTOOL.imsTools.myTextbox1.MyTextbox
	Friend WithEvents TxtCEdDistr As myNTOOL.imsTools.myTextbox1.MyTextbox
	Friend WithEvents TxtCEdIPutServ As myNTOOL.imsTools.myTextbox1.MyTextbox
	Friend WithEvents TxtCVDistr As myNTOOL.imsTools.myTextbox1.MyTextbox
	Friend WithEvents TxtCVIPutServ As myNTOOL.imsTools.myTextbox1.MyTextbox
	Friend WithEvents TxtCVCapG As myNTOOL.imsTools.myTextbox1.MyTextbox
	Friend WithEvents TxtCVIput As myNTOOL.imsTools.myTextbox1.MyTextbox
	Friend WithEvents PnlEntr As System.Windows.Forms.Panel
	Friend WithEvents PnlMonSel As System.Windows.Forms.Panel
	Friend WithEvents CmbMonQtr As System.Windows.Forms.ComboBox
	Friend WithEvents TxtCVSHEOth As myNTOOL.imsTools.myTextbox1.MyTextbox
	Friend WithEvents TxtCVEdOth As myNTOOL.imsTools.myTextbox1.MyTextbox
	Friend WithEvents TxtCVOth As myNTOOL.imsTools.myTextbox1.MyTextbox
	Friend WithEvents TxtCVOthDesc As myNTOOL.imsTools.myTextbox1.MyTextbox
	Friend WithEvents TxtKCCOth As myNTOOL.imsTools.myTextbox1.MyTextbox
	Friend WithEvents TxtKCCLTU As myNTOOL.imsTools.myTextbox1.MyTextbox
	Friend WithEvents TxtKCCCapG As myNTOOL.imsTools.myTextbox1.MyTextbox
	Friend WithEvents TxtKCCIput As myNTOOL.imsTools.myTextbox1.MyTextbox
	Friend WithEvents TxtKCCTot As myNTOOL.imsTools.myTextbox1.MyTextbox
	Friend WithEvents TxtKCCDistr As myNTOOL.imsTools.myTextbox1.MyTextbox
	Friend WithEvents TxtKCCIPutServ As myNTOOL.imsTools.myTextbox1.MyTextbox

	''' <summary>
	''' Saves the chosen month's credit amounts to one CRED row, creating that row first if the
	''' month has none.
	''' </summary>
	Public Sub SaveDetails()
		'code to save the details in the table credit
		'Code to save Month Details and Input Credit
		TabId = GetValue(StructAss.con, "SELECT TABID FROM [CRED] WHERE [MONTH] = " & CmbMonQtr.SelectedIndex + 1, True)
		' A TabId of 0 is taken to mean no row exists yet for this month. An empty row keyed only
		' by TABID is inserted here, so the UPDATEs below always have a row to match.
		If TabId = 0 Then
			TabId = GetNextId(StructAss.con, "CRED", "")
			DBQuery(StructAss.con, "INSERT INTO CRED (TABID) VALUES (" & TabId & ")", True)
		End If
		' All three UPDATEs target the same TabId, so they must run after the lookup or insert
		' above.
		DBQuery(StructAss.con, "UPDATE CRED SET " & _
		"[PREMID] = 0," & _
		"[MONTH] = " & CmbMonQtr.SelectedIndex + 1 & "," & _
		"[INPUT] = " & TxtCVIput.Value & "," & _
		"[CGOOD] = " & TxtCVCapG.Value & "," & _
		"[ISERV] = " & TxtCVIPutServ.Value & "," & _
		"[IDIST] = " & TxtCVDistr.Value & "," & _
		"[CVLTU] = " & TxtCVLTU.Value & "," & _
		"[CTOT] = " & TxtCVTot.Value & "," & _
		"[EDINPUT] = " & TxtCEdIput.Value & "," & _
		"[EGOOD] = " & TxtCEdCapG.Value & "," & _
		"[ESERV] = " & TxtCEdIPutServ.Value & "," & _
		"[EDIDIST] = " & TxtCEdDistr.Value & "," & _
		"[EDLTU] = " & TxtCEdLTU.Value & "," & _
		"[ETOT] = " & TxtCEdTot.Value & "," & _
		"[SHEINPUT] = " & TxtCSHEIput.Value & "," & _
		"[SHEGOOD] = " & TxtCSHECapG.Value & "," & _
		"[SHESERV] = " & TxtCSHEIPutServ.Value & "," & _
		"[SHEIDIST] = " & TxtCSHEDistr.Value & "," & _
		"[SHELTU] = " & TxtCSHELTU.Value & "," & _
		"[SHETOT] = " & TxtCSHETot.Value & "," & _
		"[EXMGOOD] = " & TxtCVExmGClr.Value & _
		" WHERE TABID = " & TabId, True)
		' Single quotes in the description are doubled so they stay inside the SQL string literal.
		DBQuery(StructAss.con, "UPDATE CRED SET " & _
		"[OTHDESC] = '" & TxtCVOthDesc.Text.Trim.Replace("'", "''") & "'," & _
		"[STOTH] = " & TxtCVOth.Value & "," & _
		"[EDUOTH] = " & TxtCVEdOth.Value & "," & _
		"[SHEOTH] = " & TxtCVSHEOth.Value & _
		" WHERE TABID = " & TabId, False)

		DBQuery(StructAss.con, "UPDATE CRED SET " & _
		"[KCCINPUT] = " & TxtKCCIput.Value & "," & _
		"[KCCCGOOD] = " & TxtKCCCapG.Value & "," & _
		"[KCCISERV] = " & TxtKCCIPutServ.Value & "," & _
		"[KCCIDIST] = " & TxtKCCDistr.Value & "," & _
		"[KCCLTU] = " & TxtKCCLTU.Value & "," & _
		"[KCCOTH] = " & TxtKCCOth.Value & "," & _
		"[KCCTOT] = " & TxtKCCTot.Value & _
		" WHERE TABID = " & TabId, False)
		UpdtDBNullField(StructAss.con, "CRED")
	End Sub

	Private Sub BtnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs)
		SaveDetails()
		' After saving, the screen goes back to month selection as if Back were pressed.
		BtnBack_Click(sender, e)
	End Sub
	'Code to handle back button
	Private Sub BtnBack_Click(ByVal sender As Object, ByVal e As System.EventArgs)
		' Hiding the entry panel and re-enabling the month panel lets the user pick another month.
		PnlEntr.Visible = False
		PnlMonSel.Enabled = True
		CmbMonQtr.Focus()
	End Sub
	''' <summary>
	''' Leaving this field recomputes the credit figures through CalCenVatDet.
	''' </summary>
	Private Sub TxtCEdGds_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs)
		CalCenVatDet()
	End Sub

	Private Sub BtnInput_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		' Saving first means the month's CRED row exists and holds the amounts on screen before
		' the detail screen opens.
		SaveDetails()
		' EntFlg is set before Show to pick which credit source the detail screen handles. The
		' other source buttons follow the same order.
		FrmIPutCrdt.EntFlg = CInt(FrmIPutCrdt.CREDITINPUT)
		FrmIPutCrdt.Show()
	End Sub
	Private Sub BtnGds_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		SaveDetails()
		FrmIPutCrdt.EntFlg = CInt(FrmIPutCrdt.CREDITCAPGOODS)
		FrmIPutCrdt.Show()
	End Sub
	Private Sub BtnIServ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		SaveDetails()
		FrmIPutCrdt.EntFlg = CInt(FrmIPutCrdt.CREDITIPSERVICE)
		FrmIPutCrdt.Show()
	End Sub
	Private Sub CmbMonQtr_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
		ContKyPress(sender, e)
	End Sub
	Private Sub BtnDistr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		SaveDetails()
		FrmIPutCrdt.EntFlg = CInt(FrmIPutCrdt.CREDITDISTRIBUTOR)
		FrmIPutCrdt.Show()
	End Sub
	Private Sub BtnLTU_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		SaveDetails()
		FrmIPutCrdt.EntFlg = CInt(FrmIPutCrdt.CREDITBYLTU)
		FrmIPutCrdt.Show()
	End Sub
	Private Sub BtnOthr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		SaveDetails()
		FrmIPutCrdt.EntFlg = CInt(FrmIPutCrdt.CREDITBYOTHER)
		FrmIPutCrdt.Show()
	End Sub

	Private Sub TxtKCCIput_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs)
		CalCenVatDet()
	End Sub

End Class
