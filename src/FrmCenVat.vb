' Edits one month's credit row in the CRED table through two panels: a month picker and an entry
' panel. Choosing a month (F5) loads that row's amounts into the boxes, or zeros when it has none,
' then locks the picker and shows the entry panel. Leaving any component box recalculates the four
' duty totals. SaveDetails writes every box back, creating the row first if needed. It also runs
' before each detail button opens FrmIPutCrdt with a flag naming the credit source. The row is
' found by MONTH, which is the combo index plus one.
Imports System.Data.OleDb
Partial Public Class FrmCenVat
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Row id found or created by the latest SaveDetails; its three UPDATEs all target it.
	''' </summary>
	Private TabId As Integer
	''' <summary>
	''' The boxes form four sets (CV, CEd, CSHE, KCC) whose members map to the CRED column families
	''' listed in SaveDetails and BtnMonSel.
	''' </summary>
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

	Public Sub SaveDetails()
		'code to save the details in the table credit
		'Code to save Month Details and Input Credit
		TabId = GetValue(StructAss.con, "SELECT TABID FROM [CRED] WHERE [MONTH] = " & CmbMonQtr.SelectedIndex + 1, True)
		' A lookup result of 0 is treated as no row for the month, so a new id is taken and a bare
		' row inserted, letting the UPDATEs below always have a target.
		If TabId = 0 Then
			TabId = GetNextId(StructAss.con, "CRED", "")
			DBQuery(StructAss.con, "INSERT INTO CRED (TABID) VALUES (" & TabId & ")", True)
		End If
		' Amounts are written as unquoted numbers taken from each box's Value, so only the
		' description needs quoting.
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
		' Runs after all three UPDATEs, so it sees the finished row.
		UpdtDBNullField(StructAss.con, "CRED")
	End Sub

	Private Sub BtnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnSave.Click
		' Saves, then reuses the Back handler so the form returns to month selection.
		SaveDetails()
		BtnBack_Click(sender, e)
	End Sub
	'Code to handle back button
	Private Sub BtnBack_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnBack.Click
		' Nothing is saved here, so edits made since the last save are dropped when the month is
		' loaded again.
		PnlEntr.Visible = False
		PnlMonSel.Enabled = True
		CmbMonQtr.Focus()
	End Sub
	''' <summary>
	''' Only component boxes are wired here, so totals change only by recalculation. TxtCVExmGClr is
	''' not wired and is not part of any total.
	''' </summary>
	Private Sub TxtCEdGds_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCVIput.LostFocus, TxtCVCapG.LostFocus, TxtCVIPutServ.LostFocus, TxtCVDistr.LostFocus, TxtCVLTU.LostFocus, TxtCVOth.LostFocus, TxtCEdIput.LostFocus, TxtCEdCapG.LostFocus, TxtCEdIPutServ.LostFocus, TxtCEdDistr.LostFocus, TxtCEdLTU.LostFocus, TxtCVEdOth.LostFocus, TxtCSHEIput.LostFocus, TxtCSHECapG.LostFocus, TxtCSHEIPutServ.LostFocus, TxtCSHEDistr.LostFocus, TxtCSHELTU.LostFocus, TxtCVSHEOth.LostFocus
		CalCenVatDet()
	End Sub

	Private Sub BtnInput_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnInput.Click
		' Saving first puts the current amounts in CRED before the detail form opens. EntFlg is
		' set before Show so that form knows which source it is for.
		SaveDetails()
		FrmIPutCrdt.EntFlg = CInt(FrmIPutCrdt.CREDITINPUT)
		FrmIPutCrdt.Show()
	End Sub
	Private Sub BtnGds_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnGds.Click
		SaveDetails()
		FrmIPutCrdt.EntFlg = CInt(FrmIPutCrdt.CREDITCAPGOODS)
		FrmIPutCrdt.Show()
	End Sub
	Private Sub BtnIServ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnIServ.Click
		SaveDetails()
		FrmIPutCrdt.EntFlg = CInt(FrmIPutCrdt.CREDITIPSERVICE)
		FrmIPutCrdt.Show()
	End Sub
	Private Sub CmbMonQtr_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CmbMonQtr.KeyPress
		ContKyPress(sender, e)
	End Sub
	Private Sub BtnDistr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDistr.Click
		SaveDetails()
		FrmIPutCrdt.EntFlg = CInt(FrmIPutCrdt.CREDITDISTRIBUTOR)
		FrmIPutCrdt.Show()
	End Sub
	Private Sub BtnLTU_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLTU.Click
		SaveDetails()
		FrmIPutCrdt.EntFlg = CInt(FrmIPutCrdt.CREDITBYLTU)
		FrmIPutCrdt.Show()
	End Sub
	Private Sub BtnOthr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOthr.Click
		SaveDetails()
		FrmIPutCrdt.EntFlg = CInt(FrmIPutCrdt.CREDITBYOTHER)
		FrmIPutCrdt.Show()
	End Sub

	''' <summary>
	''' The KKC set gets the same recalculation on leaving any of its component boxes.
	''' </summary>
	Private Sub TxtKCCIput_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtKCCIput.LostFocus, TxtKCCCapG.LostFocus, TxtKCCIPutServ.LostFocus, TxtKCCDistr.LostFocus, TxtKCCLTU.LostFocus, TxtKCCOth.LostFocus
		CalCenVatDet()
	End Sub

	' Credit is kept per month (CRED.MONTH 1 to 12 from April).
	Private Sub FrmCenVat_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
		SetMdiChild(Me)
		' Index 0 is selected so the picker never starts empty and a save always has a month.
		FillMonQtr(1, CmbMonQtr)
		CmbMonQtr.SelectedIndex = 0
		' KKC credit from the year it began, as the invoice screens show it.
		If FinYear >= 2016 Then
			' Below that year the KKC controls keep their designed visibility, yet BtnMonSel and
			' SaveDetails still read and write their columns.
			For Each C As Control In New Control() {lblKCCTop, TxtKCCIput, TxtKCCCapG, TxtKCCIPutServ, TxtKCCDistr, TxtKCCLTU, TxtKCCOth, TxtKCCTot} : C.Visible = True : Next
		End If
	End Sub

	Private Sub FrmCenVat_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
		' The picker's Enabled state tells which panel is active, because BtnMonSel disables it
		' and BtnBack enables it again.
		If PnlMonSel.Enabled Then
			Select Case e.KeyCode
				Case Keys.F5 : BtnMonSel_Click(sender, e)
				Case Keys.F6, Keys.Escape, Keys.F10 : e.Handled = True : Me.Close()
			End Select
		Else
			' Buttons and keys are parallel arrays: F2 opens inputs and F10 saves. BtnBack appears
			' twice so that F6 and Escape both go back.
			Dim Btn() As Button = {BtnInput, BtnGds, BtnIServ, BtnDistr, BtnLTU, BtnOthr, BtnSave, BtnBack, BtnBack}
			Dim i As Integer = Array.IndexOf(New Keys() {Keys.F2, Keys.F3, Keys.F4, Keys.F7, Keys.F8, Keys.F9, Keys.F10, Keys.F6, Keys.Escape}, e.KeyCode)
			' A key not in the list gives index -1 and is left to default handling.
			If i >= 0 Then e.Handled = True : Btn(i).PerformClick()
		End If
	End Sub

	''' <summary>
	''' F5: the chosen month's dates and its CRED row, or zeros when it has none, for entry.
	''' </summary>
	Private Sub BtnMonSel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnMonSel.Click
		Dim Prd() As String = GetMonQtrPrd(CmbMonQtr.Text)
		TxtFDate.Text = Prd(0) : TxtTDate.Text = Prd(1)
		' Box and Col are parallel: each of the 30 boxes takes the CRED column at the same
		' position, so reordering one array without the other loads values into the wrong boxes.
		Dim Box() As Control = {TxtCVIput, TxtCVCapG, TxtCVIPutServ, TxtCVDistr, TxtCVLTU, TxtCVTot, TxtCEdIput, TxtCEdCapG, TxtCEdIPutServ, TxtCEdDistr, TxtCEdLTU, TxtCEdTot, _
			TxtCSHEIput, TxtCSHECapG, TxtCSHEIPutServ, TxtCSHEDistr, TxtCSHELTU, TxtCSHETot, TxtCVExmGClr, TxtCVOth, TxtCVEdOth, TxtCVSHEOth, _
			TxtKCCIput, TxtKCCCapG, TxtKCCIPutServ, TxtKCCDistr, TxtKCCLTU, TxtKCCOth, TxtKCCTot, TxtCVOthDesc}
		' Split with no delimiter splits on spaces.
		Dim Col() As String = Split("INPUT CGOOD ISERV IDIST CVLTU CTOT EDINPUT EGOOD ESERV EDIDIST EDLTU ETOT SHEINPUT SHEGOOD SHESERV SHEIDIST SHELTU SHETOT EXMGOOD " & _
			"STOTH EDUOTH SHEOTH KCCINPUT KCCCGOOD KCCISERV KCCIDIST KCCLTU KCCOTH KCCTOT OTHDESC")
		Dim Cmd As New OleDbCommand("SELECT * FROM CRED WHERE [MONTH] = ?", StructAss.con)
		Cmd.Parameters.AddWithValue("?", CmbMonQtr.SelectedIndex + 1)
		' Only the first matching row is read.
		Dim Dr As OleDbDataReader = Cmd.ExecuteReader, Found As Boolean = Dr.Read
		For i As Integer = 0 To Box.Length - 1
			' With no row every amount shows 0 and the description is blank. A null column reads
			' as an empty string.
			Box(i).Text = If(Found, Dr(Col(i)).ToString, If(Box(i) Is TxtCVOthDesc, "", "0"))
		Next
		DisposeCmd(Cmd, Dr)
		' Entry is enabled only after the boxes are filled, so the panel never shows the previous
		' month's figures.
		PnlMonSel.Enabled = False
		PnlEntr.Visible = True
		TxtCVIput.Focus()
	End Sub

	''' <summary>
	''' Totals each duty's credit: inputs, capital goods, input services, distributor, LTU and
	''' other, as the import's SaveCredit does for CTOT, ETOT and SHETOT.
	''' </summary>
	Sub CalCenVatDet()
		' Each total sums six component Values, e.g. 100 + 50 + 0 + 0 + 25 + 0 = 175, and that
		' number is stored as the total box's text.
		TxtCVTot.Text = TxtCVIput.Value + TxtCVCapG.Value + TxtCVIPutServ.Value + TxtCVDistr.Value + TxtCVLTU.Value + TxtCVOth.Value
		TxtCEdTot.Text = TxtCEdIput.Value + TxtCEdCapG.Value + TxtCEdIPutServ.Value + TxtCEdDistr.Value + TxtCEdLTU.Value + TxtCVEdOth.Value
		TxtCSHETot.Text = TxtCSHEIput.Value + TxtCSHECapG.Value + TxtCSHEIPutServ.Value + TxtCSHEDistr.Value + TxtCSHELTU.Value + TxtCVSHEOth.Value
		TxtKCCTot.Text = TxtKCCIput.Value + TxtKCCCapG.Value + TxtKCCIPutServ.Value + TxtKCCDistr.Value + TxtKCCLTU.Value + TxtKCCOth.Value
	End Sub

End Class
