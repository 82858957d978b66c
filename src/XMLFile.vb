' Builds a service tax return as XML by adding text lines to a shared buffer, FileStr, instead of
' using an XML writer. GeneratXMLeEFile picks the schema and output paths from the year, assessee
' ID and PAN, and deletes any earlier output. It then fills the module-level ReturnArr from
' getReturnArr and writes the opening tags, the header from XMLSetReturnDet, the service, payment,
' CENVAT and distributor sections, and the closing tags. Last, it saves FileStr to disk. ReturnArr
' must be filled before XMLSetReturnDet runs, because that routine reads the module field and
' takes no parameter.
Imports System.Xml
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports System.IO
Imports System.Security.Cryptography
Imports System.Xml.Schema

Partial Module XMLFile

    Public XmlSchemaPath As String = ""
    ''' <summary>
    ''' Output folder for the XML and error files. GeneratXMLeEFile adds its own backslash, so a
    ''' path ending in a separator gives a doubled one.
    ''' </summary>
    Public XMLpath As String = ""
    ''' <summary>
    ''' Header values indexed by the eFileModule.RET_ constants. It is assigned only from
    ''' getReturnArr's result, inside GeneratXMLeEFile.
    ''' </summary>
    Dim ReturnArr() As String = Nothing
    ''' <summary>
    ''' Section data objects that GeneratXMLeEFile passes unchanged to the section writers.
    ''' </summary>
    Dim P4AdvChlArr As Object = Nothing
    Dim P4APaidArr As Object = Nothing
    Dim P4AIIChalArr As Object = Nothing
    Dim P4BSrcDocArr As Object = Nothing
    Dim SrcDocArr As Object = Nothing
    Dim CENVATArr As Object = Nothing
    Dim DistrArr As Object = Nothing


    ''' <summary>
    ''' Fills nine header slots from Tool settings. This local array hides the module field, so the
    ''' caller must assign the result. On an error, the empty Catch returns whatever was filled so
    ''' far, with the other slots left as "".
    ''' </summary>
    Public Function getReturnArr() As String()
        Dim ReturnArr() As String = {"", "", "", "", "", "", "", "", ""}
        Try
            ReturnArr(eFileModule.RET_STCNUMBER) = Tool.STAXRegNo
            ReturnArr(eFileModule.RET_ASSESSEENAME) = Tool.AssName

            ' Addition binds tighter than &, so FinYear 2013 gives "2013-2014".
            ReturnArr(eFileModule.RET_FINYEAR) = Tool.FinYear & "-" & Tool.FinYear + 1

            ' In 2012, a SetupArr(3) of 1 or 2 gives a quarterly label (1 gives April-June, 2
            ' gives July-September). Any other case is half-yearly: 1 gives April-September, and
            ' every other value gives October-March.
            If Tool.FinYear = 2012 And Tool.SetupArr(3) <= 2 Then
                Select Case Tool.SetupArr(3)
                    Case 1 : ReturnArr(eFileModule.RET_RETPERIOD) = "April-June"
                    Case 2 : ReturnArr(eFileModule.RET_RETPERIOD) = "July-September"
                    Case 3 : ReturnArr(eFileModule.RET_RETPERIOD) = "October-December"
                    Case 4 : ReturnArr(eFileModule.RET_RETPERIOD) = "January-March"
                End Select
            Else
                If Tool.SetupArr(3) = 1 Then
                    ReturnArr(eFileModule.RET_RETPERIOD) = "April-September"
                Else
                    ReturnArr(eFileModule.RET_RETPERIOD) = "October-March"
                End If
            End If

            ReturnArr(eFileModule.RET_SINGLERET) = "Yes"
            ReturnArr(eFileModule.RET_LARGETAXPAYER) = IIf(Tool.LastTaxPayer = True, "Yes", "No")
            ReturnArr(eFileModule.RET_CITYNAME) = Tool.LTUName
            ReturnArr(eFileModule.RET_PREMISECODE) = Tool.PremCode

            ' This is the same test that XMLSetReturnDet uses to pick its header layout, so the
            ' two must change together. In the newer list, a status with no matching Case leaves
            ' the slot as "". The older list below falls back to "Others".
            If (Tool.FinYear = 2012 And Tool.SetupArr(3) >= 2) Or (Tool.FinYear > 2012) Then
                Select Case Tool.AssStatus
                    Case Tool.INDIVIDUAL
                        ReturnArr(eFileModule.RET_CONSTIASS) = "Proprietorship/Individual"
                    Case Tool.HUF_NORMAL, Tool.HUF_SPECIFIED
                        ReturnArr(eFileModule.RET_CONSTIASS) = "Hindu Undivided Family"
                    Case Tool.FIRM_NONPROFESSION, Tool.FIRM_PROFESSION, Tool.FIRM_UNREGISTERED
                        If Tool.IsLLP Then
                            ReturnArr(eFileModule.RET_CONSTIASS) = "Limited Liability Partnership"
                        Else
                            ReturnArr(eFileModule.RET_CONSTIASS) = "A Firm"
                        End If
                    Case Tool.COMPANY_DOMESTIC
                        ' A CompType of 2 means public; any other value is written as private.
                        If Tool.CompType = 2 Then
                            ReturnArr(eFileModule.RET_CONSTIASS) = "Registered Public Limited Company"
                        Else
                            ReturnArr(eFileModule.RET_CONSTIASS) = "Registered Private Limited Company"
                        End If
                    Case Tool.TRUST
                        ReturnArr(eFileModule.RET_CONSTIASS) = "Registered Trust"
                    Case Tool.CO_OPERATIVE
                        ReturnArr(eFileModule.RET_CONSTIASS) = "Society/Cooperative Society"
                    Case Tool.AOP
                        ReturnArr(eFileModule.RET_CONSTIASS) = "An Association of Persons or Body of Individuals, whether incorporated or not"
                    Case Tool.L_AUTHORITY
                        ReturnArr(eFileModule.RET_CONSTIASS) = "A Local Authority"
                    Case Tool.AJP
                        ReturnArr(eFileModule.RET_CONSTIASS) = "Every Artificial Juridical Person, not falling within any of the preceding sub-clauses"
                End Select
            Else
                Select Case Tool.AssStatus
                    Case Tool.INDIVIDUAL, Tool.HUF_NORMAL, Tool.HUF_SPECIFIED
                        ReturnArr(eFileModule.RET_CONSTIASS) = "Proprietorship"
                    Case Tool.FIRM_NONPROFESSION, Tool.FIRM_PROFESSION, Tool.FIRM_UNREGISTERED
                        ReturnArr(eFileModule.RET_CONSTIASS) = "Partnership"
                    Case Tool.COMPANY_DOMESTIC
                        If Tool.CompType = 2 Then
                            ReturnArr(eFileModule.RET_CONSTIASS) = "Registered Public Limited Company"
                        Else
                            ReturnArr(eFileModule.RET_CONSTIASS) = "Registered Private Limited Company"
                        End If
                    Case Tool.TRUST
                        ReturnArr(eFileModule.RET_CONSTIASS) = "Registered Trust"
                    Case Tool.CO_OPERATIVE
                        ReturnArr(eFileModule.RET_CONSTIASS) = "Society/Cooperative Society"
                    Case Else
                        ReturnArr(eFileModule.RET_CONSTIASS) = "Others"
                End Select
            End If
        Catch
        End Try
        Return ReturnArr
    End Function

    ''' <summary>
    ''' Adds one line plus CRLF to FileStr. Empty input becomes a single space so the line is still
    ''' written. Only ampersands are replaced with &amp;amp;. Other characters pass through as
    ''' given, and text that already holds "&amp;amp;" becomes "&amp;amp;amp;".
    ''' </summary>
    Public Sub PLine(ByVal WrtStr As String)
        If WrtStr = "" Then
            WrtStr = " "
        End If
        Dim iIndexNo
        Try
            iIndexNo = WrtStr.IndexOf("&")
            If iIndexNo >= 0 Then
                WrtStr = WrtStr.Replace("&", "&amp;")
            End If

            FileStr &= WrtStr
            FileStr &= vbCrLf
            ' Crow goes up by one per line until it passes PageLength, then stays there.
            If Crow > PageLength Then
            Else
                Crow += 1
            End If
        Catch
        End Try
    End Sub

    Public Sub GeneratXMLeEFile()
        Try
            ' The schema suffix depends on year and period. 2012 with period 1 gives V2, period 2
            ' gives V3, and period 3 or any year from 2013 gives V4. Anything else has no suffix,
            ' so the result is ACES_ST3.xsd.
            XSDLocation = eSUPPORTPATH & "\ACES_ST3_Schema\ACES_ST3" & IIf(FinYear = 2012 And SetupArr(3) = 1, "V2", IIf(FinYear = 2012 And SetupArr(3) = 2, "V3", IIf(FinYear >= 2013 Or (FinYear = 2012 And SetupArr(3) = 3), "V4", ""))) & ".xsd"
            Dim TFileName As String
            ' Substring(3, 1) takes the fourth character of AssYear, so AssYear needs at least
            ' four characters. For example, AssYear 2014 with AssId 7 gives "ST3E4_0007_" followed
            ' by the PAN.
            TFileName = "ST3E" & Tool.AssYear.ToString.Substring(3, 1) & "_" & AssId.ToString.PadLeft(4, "0") & "_" & AssPAN
            XMLLocation = XMLpath & "\" & TFileName & ".XML"
            ' The error report uses the same year, ID and PAN pattern, with an Err_ prefix and an
            ' .htm extension.
            ErrLocation = XMLpath & "\" & "Err_" & AssYear.ToString.Substring(3, 1) & "_" & AssId.ToString.PadLeft(4, "0") & "_" & AssPAN & ".htm"
            ' The old file is deleted first, so if an exception occurs before WriteAllText, no
            ' stale return is left on disk.
            If My.Computer.FileSystem.FileExists(XMLLocation) Then My.Computer.FileSystem.DeleteFile(XMLLocation)
            ' This assignment must happen before XMLSetReturnDet, which reads the module-level
            ' ReturnArr.
            ReturnArr = getReturnArr()

            ' The buffer is cleared so that lines from an earlier run are not carried into this
            ' file.
            FileStr = ""

            PLine("<ACES>")
            ' ToolVer is 5.4 from FinYear 2012 onward and 5.3 before that.
            PLine("    " & "<RETURN ReturnType=""ST3"" ToolVer=""" & IIf(FinYear >= 2012, "5.4", "5.3") & """>")

            XMLSetReturnDet()
            ' The payment, service and CENVAT sections are written only when SCatgArr has more
            ' than one element. The distributor section below is always written.
            If SCatgArr.Length > 1 Then
                XMLSetPayQuote()
                XMLSetAdvancePayService(P4AdvChlArr, AssStatus, ReturnArr(eFileModule.RET_RETPERIOD))
                XMLSetPaidService(P4APaidArr, AssStatus)
                XMLSetChallanService(P4APaidArr, P4BSrcDocArr, AssStatus, ReturnArr(eFileModule.RET_RETPERIOD))
                XMLSetCENVAT(CENVATArr, AssStatus, ReturnArr(eFileModule.RET_RETPERIOD))
            End If
            XMLSetDistributors(DistrArr, AssStatus)
            PLine("    " & "</" & "RETURN>")
            PLine("</" & "ACES>")

            ' The whole buffer is written in one call, which replaces any existing file.
            System.IO.File.WriteAllText(XMLLocation, FileStr)
            PrintOpt.LblFlName.Text = LCase(XMLLocation)

        Catch
            ' Any exception shows a message box and skips the rest of the run, including the file
            ' write if it had not yet happened.
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Populating xml for return detail to eFile
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub XMLSetReturnDet()

        Try
            ' The header block goes between the RETURN open tag and the service sections. The
            ' elements inside it follow the layout chosen below.
            PLine("    " & "<HEADER-DATA" & ">")

            ' The newer layout adds the original and revised indicators and leaves out
            ' SINGL-RET-IND. The older layout writes SINGL-RET-IND, which getReturnArr always sets
            ' to "Yes".
            If (FinYear = 2012 And Tool.SetupArr(3) >= 2) Or (FinYear > 2012) Then
                ' SetupArr(34) equal to "Y" marks a revised return, so exactly one of these two
                ' indicators is "Yes".
                PLine("        " & "<ORIGINAL-RET-IND>" & IIf(SetupArr(34) <> "Y", "Yes", "No") & "</ORIGINAL-RET-IND>")
                PLine("        " & "<REVISED-RET-IND>" & IIf(SetupArr(34) = "Y", "Yes", "No") & "</REVISED-RET-IND>")

                PLine("        " & "<STC-NUMBER>" & ReturnArr(eFileModule.RET_STCNUMBER) & "</STC-NUMBER>")
                PLine("        " & "<ASSESSEE-NAME>" & ReturnArr(eFileModule.RET_ASSESSEENAME) & "</ASSESSEE-NAME>")
                PLine("        " & "<FINANCIAL-YEAR>" & ReturnArr(eFileModule.RET_FINYEAR) & "</FINANCIAL-YEAR>")
                PLine("        " & "<RETURN-PERIOD>" & ReturnArr(eFileModule.RET_RETPERIOD) & "</RETURN-PERIOD>")

                PLine("        " & "<LARGE-TAXPAYER>" & ReturnArr(eFileModule.RET_LARGETAXPAYER) & "</LARGE-TAXPAYER>")
                PLine("        " & "<LTU-CITY>" & ReturnArr(eFileModule.RET_CITYNAME) & "</LTU-CITY>")
                PLine("        " & "<PREMISES-CODE>" & ReturnArr(eFileModule.RET_PREMISECODE) & "</PREMISES-CODE>")
                PLine("        " & "<ASSESSEE-CONSTITUTION>" & ReturnArr(eFileModule.RET_CONSTIASS) & "</ASSESSEE-CONSTITUTION>")
            Else
                PLine("        " & "<STC-NUMBER>" & ReturnArr(eFileModule.RET_STCNUMBER) & "</STC-NUMBER>")
                PLine("        " & "<ASSESSEE-NAME>" & ReturnArr(eFileModule.RET_ASSESSEENAME) & "</ASSESSEE-NAME>")
                PLine("        " & "<FINANCIAL-YEAR>" & ReturnArr(eFileModule.RET_FINYEAR) & "</FINANCIAL-YEAR>")
                PLine("        " & "<RETURN-PERIOD>" & ReturnArr(eFileModule.RET_RETPERIOD) & "</RETURN-PERIOD>")
                PLine("        " & "<SINGL-RET-IND>" & ReturnArr(eFileModule.RET_SINGLERET) & "</SINGL-RET-IND>")
                PLine("        " & "<LARGE-TAXPAYER>" & ReturnArr(eFileModule.RET_LARGETAXPAYER) & "</LARGE-TAXPAYER>")
                PLine("        " & "<LTU-CITY>" & ReturnArr(eFileModule.RET_CITYNAME) & "</LTU-CITY>")
                PLine("        " & "<PREMISES-CODE>" & ReturnArr(eFileModule.RET_PREMISECODE) & "</PREMISES-CODE>")
                PLine("        " & "<ASSESSEE-CONSTITUTION>" & ReturnArr(eFileModule.RET_CONSTIASS) & "</ASSESSEE-CONSTITUTION>")
            End If

            PLine("    " & "</" & "HEADER-DATA" & ">")

        Catch
            ' Errors are only reported here, so GeneratXMLeEFile goes on and writes the remaining
            ' sections.
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub
End Module
