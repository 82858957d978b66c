''' <summary>
''' Drives an embedded web browser to the department's online services for one of three jobs chosen
''' by OptionFlag: verifying an assessee code, viewing a challan, or starting an e-payment. The
''' caller sets OptionFlag and the assessee or challan fields before the form loads. Load picks the
''' page, and DocumentCompleted fills that page's inputs from those fields once it arrives, leaving
''' the captcha to the user. For the assessee check, btnCollAssData reads the result page's text
''' through ExtractValue and, once the user confirms, copies the parsed codes and address into the
''' CompMast form. ChLoadFlag and the xInd cursor are form-level state shared between these
''' handlers.
''' </summary>
Public Class eOption

	Private Const GOVERIFYASS = 0
	Private Const GOLOGIN = 1
	Private Const GOYRLOGIN = 2
	Private Const GONEXTCLICK As Int16 = 3
	Private Const GOUPLOADXML = 4
	Private Const GETFILENAME = 5
	Private Const GOLOGOUT = 6
	Private WebPathArr(20) As String
	Public AssSTCode As String
	Public ChalBSRCode As String
	Public ChalDate As String
	Public ChalSrNo As String
	Public ChalAmount As Double
	Public VERIFYASSESSEE = 1
	Public VERIFYCHALLAN = 2
	Public eCHALLAN = 3
	''' <summary>
	''' Chooses the page in eOption_Load; with no other value set, the form opens the assessee
	''' verification page.
	''' </summary>
	Public OptionFlag As Integer = VERIFYASSESSEE
	''' <summary>
	''' Set after the first fill of a challan or e-payment page, so later loads of the same page
	''' keep what the user typed.
	''' </summary>
	Dim ChLoadFlag As Boolean = False
    Const A_NAME = 1, A_ADDRESS = 2, A_LOCATION = 3, A_COMMISIONER = 4, A_DIVISION = 5, A_RANGE = 6
    ''' <summary>
    ''' Search cursor for ExtractValue; btnCollAssData also borrows it as a loop counter, which is
    ''' why it is reset to 0 there twice.
    ''' </summary>
    Dim xInd = 0
	
	
	
	Private Sub eOption_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
		' Hands control back to the CompMast form when it is on screen.
		If CompMast.Visible Then CompMast.Enabled = True
	End Sub
	
	Private Sub eOption_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		' Stays hidden while the page is chosen, so the e-payment path closes without the form
		' ever appearing.
		Me.Hide()
		Me.KeyPreview = True
		FormSkin.Form_Skin(Me)
		Dim SiteURL As String = ""
		DeptWebSite = "http://www.aces.gov.in"
        btnCollAssData.Visible = False
        ChLoadFlag = False
        Select Case OptionFlag
            Case VERIFYASSESSEE
                SiteURL = "https://cbec-easiest.gov.in/EST/AssesseeVerification.do"
                btnCollAssData.Visible = True
            Case VERIFYCHALLAN
                SiteURL = "https://onlineservices.cbec-easiest.gov.in/csi/index.html"
                WebBrowser1.Height = WebBrowser1.Height * 2
            Case eCHALLAN
                SiteURL = "https://cbec-easiest.gov.in/EST/InputPageForEPaymentServlet"
                ' E-payment goes through eChallanDirect with the trimmed assessee code; the
                ' browser panel is not used, and the form closes below.
                Call eChallanDirect(AssSTCode.Trim, SiteURL, "", 0)
        End Select

        If OptionFlag <> eCHALLAN Then
            pnlWeb.BringToFront()
            'Initialize Web Browser & Direct to website
            WebBrowser1.ScriptErrorsSuppressed = True
            WebBrowser1.Navigate(SiteURL)
            Me.BringToFront()
            Me.CenterToScreen()
            Me.Show()
        Else
            Me.Close()
        End If
    End Sub

    Private Sub WebBrowser1_DocumentCompleted(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted
        ' Each loaded page is recognised by its URL path, so redirects or frames that load other
        ' paths are ignored.
        If WebBrowser1.Url.AbsolutePath = "/EST/AssesseeVerification.do" Then
            WebBrowser1.Document.All.Item("assesseeCode").SetAttribute("value", AssSTCode.Trim)
            ' Focus is left on the captcha box because only the user can complete it.
            WebBrowser1.Document.All.Item("captchaText").Focus()
            WebBrowser1.Document.All.Item("submit").ScrollIntoView(False)
            WebBrowser1.Height = pnlWeb.Height - btnCollAssData.Height * 3

        ElseIf WebBrowser1.Url.AbsolutePath = "/csi/index.html" Then
            Call WebButtonClick("input", "value", "CIN Based View")

        ElseIf WebBrowser1.Url.AbsolutePath = "/csi/servlet/ExciseQuery" Then
            ' The fill runs once, and only when the BSR field does not already hold the wanted
            ' code.
            If Not ChLoadFlag And (WebBrowser1.Document.All.Item("EAS_BSR_CODE").GetAttribute("value").Trim <> ChalBSRCode.Trim) Then
                WebBrowser1.Document.All.Item("EAS_BSR_CODE").SetAttribute("value", ChalBSRCode.Trim)
                ' Reorders a DD/MM/YYYY ChalDate into YYYY-MM-DD by fixed character positions:
                ' characters 7-10, then 4-5, then 1-2.
                WebBrowser1.Document.All.Item("ref_date").SetAttribute("value", Mid(ChalDate, 7, 4) + "-" + Mid(ChalDate, 4, 2) + "-" + Mid(ChalDate, 1, 2))
                WebBrowser1.Document.All.Item("EAS_CHLN_SEQ_NO").SetAttribute("value", ChalSrNo.Trim)
                WebBrowser1.Document.All.Item("EAS_TOTAL_AMT").SetAttribute("value", ChalAmount)
                WebBrowser1.Document.All.Item("submit").ScrollIntoView(False)
                WebBrowser1.Document.All.Item("HID_IMG_TXT").Focus()

                ChLoadFlag = True
            End If
        ElseIf WebBrowser1.Url.AbsolutePath = "/EST/InputPageForEPaymentServlet" Then
            If Not ChLoadFlag Then
                WebBrowser1.Document.All.Item("assesseeCode").SetAttribute("value", AssSTCode.Trim)
                ' Firing blur and change lets the page's own scripts react to a value set by code
                ' as if it had been typed.
                WebBrowser1.Document.All("assesseeCode").RaiseEvent("blur")
                WebBrowser1.Document.All("assesseeCode").RaiseEvent("change")
                ChLoadFlag = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Clicks the first element of TagName whose TagProp attribute contains TagPropVal, ignoring
    ''' case. Returns False when none matches or when any call throws.
    ''' </summary>
    Function WebButtonClick(ByVal TagName As String, ByVal TagProp As String, ByVal TagPropVal As String) As Boolean
        Try
            Dim htmlCol As HtmlElementCollection = Nothing
            Dim htmlEle As HtmlElement
            htmlCol = WebBrowser1.Document.GetElementsByTagName(TagName)

            For Each htmlEle In htmlCol
                If htmlEle.GetAttribute(TagProp).ToLower.IndexOf(TagPropVal.ToLower) > -1 Or htmlEle.GetAttribute(TagProp).Equals(TagPropVal) Then
                    htmlEle.InvokeMember("Click")
                    Return True
                End If
            Next
        Catch ex As Exception
        End Try
        Return False
    End Function

    Private Sub btn_exit_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    ' Escape closes the window, as btn_exit does on the program's other screens.
    Private Sub eOption_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then btn_exit_Click(sender, e)
    End Sub


    ''' <summary>
    ''' Returns the trimmed text between SearchText and the next NextText, searching from xInd. For
    ''' example, in "~Code 12 Next", "Code" is found at index 1 and "Next" at 9, so Mid starts at 6
    ''' (1-based) for 9-1-4=4 characters and gives "12". A label at index 0 counts as not found and
    ''' yields "".
    ''' </summary>
    Public Function ExtractValue(ByVal WebText As String, ByVal SearchText As String, ByVal NextText As String) As String
        Dim ReturnValue As String = ""
        Try
            ' xInd is a shared cursor. When a label is not found the cursor keeps its last
            ' position, so later searches still run.
            Dim xPos As Integer = WebText.ToUpper.IndexOf(SearchText.ToUpper, xInd)
            If xPos > 0 Then
                xInd = xPos
                ReturnValue = Mid(WebText, xInd + SearchText.Length + 1, WebText.ToUpper.IndexOf(NextText.ToString.ToUpper, xInd) - xInd - SearchText.Length).Trim
            End If
        Catch ex As Exception
        End Try
        Return ReturnValue
    End Function

    Private Sub btnCollAssData_Click(sender As Object, e As EventArgs) Handles btnCollAssData.Click
        Dim AssData(20) As String
        Dim xStr As String
        xStr = WebBrowser1.Document.Body.InnerText
        ' Labels are read in page order, each search starting where the previous label was found.
        xInd = 0
        AssData(A_NAME) = ExtractValue(xStr, "Name of Assessee", "Address of Assessee")
        AssData(A_ADDRESS) = ExtractValue(xStr, "Address of Assessee", "Location Code")
        AssData(A_LOCATION) = ExtractValue(xStr, "Location Code", "Commissionerate Code")
        AssData(A_COMMISIONER) = ExtractValue(xStr, "Commissionerate Code", "Division Code")
        AssData(A_DIVISION) = ExtractValue(xStr, "Division Code", "Range Code")
        AssData(A_RANGE) = ExtractValue(xStr, "Range Code", "Status")

        ' Collapsing doubled commas keeps empty fields out of the split below.
        Dim xAddress As String = AssData(A_ADDRESS).ToString.Replace(",,", ",").Replace(", ,", ",")
        Dim TempAdd(10) As String
        Dim tmp As String = ""
        Dim xCnt = 0
        ' Splits the address at carriage returns and commas. Once ten pieces are stored, further
        ' separators stay in the text, and the remainder becomes the last piece.
        For xInd = 0 To xAddress.Length
            If (Mid(xAddress, xInd + 1, 1) = vbCr Or Mid(xAddress, xInd + 1, 1) = ",") And xCnt < TempAdd.Length - 1 Then
                TempAdd(xCnt) = tmp
                tmp = ""
                xCnt += 1
            Else
                tmp += Mid(xAddress, xInd + 1, 1)
            End If
        Next
        If tmp.Trim <> "" Then
            TempAdd(xCnt) = tmp
        End If
        ' Pieces that were never filled become "" so the Trim calls below do not fail.
        For xPart As Integer = 0 To TempAdd.Length - 1
            If TempAdd(xPart) Is Nothing Then TempAdd(xPart) = ""
        Next


        ' Resets the shared cursor after the split loop above used it as its counter.
        xInd = 0
        Dim xTemp As String
        xTemp = ""
        xTemp += "VERIFICATION DETAIL" & vbCrLf
        xTemp += "===================" & vbCrLf
        xTemp += vbCrLf
        xTemp += "NAME >" & vbCrLf & AssData(A_NAME) & vbCrLf & vbCrLf
        xTemp += "ADDRESS >" & vbCrLf & AssData(A_ADDRESS) & vbCrLf & vbCrLf
        xTemp += "PREMISES CODE >" & vbCrLf & AssData(A_LOCATION) & vbCrLf & vbCrLf
        xTemp += "COMMISSIONERATE >" & vbCrLf & AssData(A_COMMISIONER) & vbCrLf & vbCrLf
        xTemp += "DIVISION >" & vbCrLf & AssData(A_DIVISION) & vbCrLf & vbCrLf
        xTemp += "RANGE >" & vbCrLf & AssData(A_RANGE) & vbCrLf & vbCrLf
        xTemp += vbCrLf & vbCrLf

        ' The default button is No, so pressing Enter leaves CompMast unchanged.
        If MsgBox(xTemp & "Would you like to update Assessee's Detail ?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) = MsgBoxResult.Yes Then
            Try
                Try
                    Dim ChkId As Integer = 0
                    ' CMAST codes are built from the first two characters of each level. With
                    ' commissionerate "12", division "34" and range "56", TYPE 1 looks up "12",
                    ' TYPE 2 "1234" and TYPE 3 "123456". Single quotes are doubled to keep the SQL
                    ' literal intact.
                    ChkId = GetValue(StructSM.con, "SELECT TabId FROM CMAST WHERE TYPE = 1 AND CODE = '" & Mid(AssData(A_COMMISIONER), 1, 2).Replace("'", "''") & "'", True)
                    ' Only a positive TabId selects an entry in the combo.
                    If ChkId > 0 Then
                        Call GetSetComboId(CompMast.CmbCollectr, False, ChkId)
                    End If
                    ChkId = GetValue(StructSM.con, "SELECT TabId FROM CMAST WHERE TYPE = 2 AND CODE = '" & Mid(AssData(A_COMMISIONER), 1, 2).Replace("'", "''") & Mid(AssData(A_DIVISION), 1, 2).Replace("'", "''") & "'", True)
                    If ChkId > 0 Then
                        Call GetSetComboId(CompMast.CmbDiv, False, ChkId)
                    End If
                    ChkId = GetValue(StructSM.con, "SELECT TabId FROM CMAST WHERE TYPE = 3 AND CODE = '" & Mid(AssData(A_COMMISIONER), 1, 2).Replace("'", "''") & Mid(AssData(A_DIVISION), 1, 2).Replace("'", "''") & Mid(AssData(A_RANGE), 1, 2).Replace("'", "''") & "'", True)
                    If ChkId > 0 Then
                        Call GetSetComboId(CompMast.CmbRange, False, ChkId)
                    End If
                Catch ex As Exception
                End Try
                CompMast.TxtPremCode.Text = AssData(A_LOCATION)
                ' The ", " after a piece is added only when that piece is non-blank.
                CompMast.TxtPremAdd1.Text = TempAdd(0).Trim & IIf(TempAdd(0).Trim <> "", ", ", "") & TempAdd(1).Trim & IIf(TempAdd(1).Trim <> "", ", ", "") & TempAdd(2).Trim
                CompMast.TxtPremAdd2.Text = TempAdd(3).Trim & IIf(TempAdd(3).Trim <> "", ", ", "") & TempAdd(4).Trim
                CompMast.TxtPremAdd3.Text = TempAdd(5).Trim & IIf(TempAdd(5).Trim <> "", ", ", "") & TempAdd(6).Trim
                CompMast.TxtPremAdd4.Text = TempAdd(7).Trim
                ' A piece such as "Town - 123456" splits at the hyphen into the town for Add5 and
                ' "123456" for the PIN. A hyphen at the very start falls to the Val branch.
                If TempAdd(8).IndexOf("-") > 0 Then
                    CompMast.TxtPremPin.Text = TempAdd(8).Substring(TempAdd(8).IndexOf("-") + 1).Trim
                    CompMast.TxtPremAdd5.Text = TempAdd(8).Substring(0, TempAdd(8).IndexOf("-")).Trim
                Else
                    CompMast.TxtPremPin.Text = Val(TempAdd(8).Trim)
                    CompMast.TxtPremAdd5.Text = TempAdd(8)
                End If
                MsgBox("Updated Successfully")
            Catch ex As Exception
            End Try
        End If
    End Sub

End Class
