Option Strict Off
Option Explicit On

Imports System.Data.OleDb
Imports System.Text.RegularExpressions

Imports Microsoft.Win32
Imports System.Drawing.Printing
Imports System.IO

Partial Module Tool
    Public SoftFlg As Integer 'To Indicate the Software is Full Version or Demo Version..
    Public AssTitle As String, AssNatCd As String
    Public cAdd1 As String, cAdd2 As String, cAdd3 As String
    Public cArea As String, cCity As String, cPin As String
    Public cState As String, cStd As String, cPhone As String, cEmail As String
    Public AssOldWard As String, AssVRet As String
    Public StDate As Date, NdDate As Date
    Public FrmTop As Integer   ''This variable is declared to Set the Top Position of the Form Called from menu...
    Public AssId As Integer
    Public StructM As myDatabase, StructY As myDatabase, StructAss As myDatabase, StructSM As myDatabase

    ''Following Variable is for Query Form Macro Definition.
    Public MacroDef() As String

    Public QryColArr(,) As String, rowindex As Integer, colindex As Integer ''This declaration is for LISTBOX functions used in QUERY FORMS
    Public AssFullAdd As String, RAdd1 As String, RAdd2 As String, RAdd3 As String
    Public RArea As String, RCity As String, RPin As String
    Public RState As String, RStd As String, RPhone As String, AssEmail As String
    Public FaxNo As String, Mobile As String, ContNm As String, ContDesg As String
    Public Contaddr1, Contaddr2, Contaddr3 As String ''address of contact person
    Public AmdntDate As String
    Public LTUName As String, PremCode As String, PremAdd1 As String, PremAdd2 As String, PremArea As String
    Public PremCity As String, PremPin As String, PremAdd5 As String
    Public AssRetType As Integer, NatureType As Integer, CompType As Integer, Amendmt As Integer
    Private tmprowid As Integer
    Private pcol As Integer
    Public IsDemoFlag As Boolean = False
    Public NCOPlace As String = "http://www.vendor.example/ncs/"
    Public IsLLP As Boolean = False


    ''Public Declaration of Constant Variables.......
    Public AssStatus As Integer = 1
    Public Const FROMEASYTAX = 1
    Public MainPCFlag As String = "M"
    Public Const INDIVIDUAL = 1             ''This Contsant is used in Return Type Radio Boxes...
    Public Const HUF_NORMAL = 2
    Public Const HUF_SPECIFIED = 3
    Public Const FIRM_UNREGISTERED = 4
    Public Const FIRM_NONPROFESSION = 5
    Public Const FIRM_PROFESSION = 6
    Public Const AOP = 7
    Public Const TRUST = 8
    Public Const BOI = 9
    Public Const AJP = 10
    Public Const CO_OPERATIVE = 11
    Public Const COMPANY_DOMESTIC = 13
    Public Const COMPANY_FOREIGN = 15
    Public Const L_AUTHORITY = 16
    Public Const MINORS = 17
    Public Const ASSETS = 1     ''These Constants are used in TrialBalance Form, so as to correspond to the Parent id of the Table...
    Public Const LIABILITY = 2
    Public Const EXPENSE = 3
    Public Const INCOME = 4
    Public Const TRADINGDEBIT = 5
    Public Const TRADINGCREDIT = 6
    Public Const TAXPROVISION = 7
    Public Const ADJBEFOREAPPR = 8
    Public Const APPROPRIATION = 9

    'For efile related info.
    Public IsEfileValid As Boolean = False
    Public XMLLocation As String = ""
    Public XSDLocation As String = ""
    Public ErrLocation As String = ""
    Public IexplorerPath As String = ""
    Public DeptWebSite As String = ""
    Public eFileFromTool As Boolean = False
    Public WordPath As String = ""
    Public ExcelPath As String = ""
    Public Acrobat As String = ""

    Public FinYear As Integer = 2007
    Public AssYear As Integer = 2008

    Public Const TICK = "&#8730;"
    ''Added on 9-jan-2008
    Public OwnerEmail As String = ""
    Public OIPAddress As String = ""
    Public OeMail As String = ""

    ''Printer Related Declarations
    Public InitPrn As String = Chr(27) + "t" + Chr(1)
    Public Boldon As String = Chr(27) + "G"
    Public BoldOff As String = Chr(27) + "H"
    Public CompOn As String = Chr(27) + Chr(15)
    Public CompOff As String = Chr(18)
    Public UnderOn As String = Chr(27) + "-1"
    Public UnderOff As String = Chr(27) + "-0"
    Public DwidthOn As String = Chr(27) + "W1"
    Public DwidthOff As String = Chr(27) + "W0"
    Public C12On As String = Chr(27) + "M"
    Public C12Off As String = Chr(27) + "P"
    ''Print Related variables *******************
    Public PORT As String = "LPT1"
    Public LeftMargin As Integer = 0
    Public topMargin As Integer = 0

    Public PageLen As Integer = 0

    Public EsChrflg As Boolean = True
    Public PrevColid As Integer = 0
    Public PartArr As New ArrayList
    Public PremiseArr As New ArrayList

    Public MainSUPPORTPATH As String = "" 'for font dbf, Taxstart dbf
    Public eSUPPORTPATH As String = "" 'for odbc.ini & other odbc files
    Public BLANKRETPATH As String = "" 'for blank Dbf's ret
    Public EXEPATH As String = "" 'for Tiny Error Exe...
    Public DATAPATH As String = "" 'for setup & state dbf
    Public YEARPATH As String = "" 'FY or AY Selected Path...
    Public ASSPATH As String = "" '  Select Path Of Assesee dbf
    Public LanFilePath As String = "" 'Select from States File
    Public ASSREPPATH As String = "" 'Report Path in respect to Assesee
    Public USERFILESPATH As String = "" '  Select Path Of USER dbf
    Public TXTDATAPATH As String = "" '  Select Path Of txtdata For preparing RET_NEW
    Public STaxMconstr As String = ""
    Public STaxAConstr As String = ""
    Public STaxYConstr As String = ""
    Public SetUpCon As String = ""
    Public STAXFILEPATH As String = "" ' For STaxBlank and STaxXls Path

    Public PrntRepFlg As String = ""
    Public PrntFlName As String = ""

    Public QCON1 As New OleDbConnection
    Public QCMDSTR1 As String = ""
    Public QFIELDINDEX As Integer = 0
    Public QCON2 As New OleDbConnection
    Public QCMDSTR2 As String = ""
    Public QDB2FLAG2 As Boolean = False

    Function GetStateCode(ByVal StateStr As String) As String
        Dim i As Integer
        GetStateCode = "04"
        For i = 1 To StateArr.Length - 1
            If UCase(StateArr(i)) = UCase(StateStr) Then
                GetStateCode = StateCodeArr(i)
                Exit For
            End If
        Next
    End Function

    ''This Variable is used in ListBoxPanelSetting Function and Also used in ListBoxPanelDataEntry Function
    ''Total Recs as per date 2010-10-09

    Public TotTaxRateRec As Integer = 0
    ' ''Total Recs as per date 2010-10-09
    Public TotSpcRateRec As Integer = 8
    Public DgColFocusIndex As Integer = 0
    Public DgRowFocusIndex As Integer = 0
    Public StrCondition As String = "" 'STRING CONTAINING CONDITION FOR INTIALIZING LISTBOX
    Public MYQSTR As String = "" 'STRING CONTAINING QUERY STRING USED IN Query perform
    Public queryStr As String = "" 'STRING CONTAINING QUERY STRING(MAIN)
    Public RetQueryStr As String = "" 'STRING CONTAINING QUERY STRING FORM RETURN WHICH IS TO BE PASSED TO ANY SELECTION FORM
    ' ''FROM HERE:
    Public qcounter As Integer = 0
    Public qPrevious_Query As New ArrayList
    Public qFinal_Query_String As String = ""
    Public Prev_Cond_Str As String = "" 'STRING CONTAINING CONDITION FOR Previous INTIALIZATION OF LISTBOX
    ' ''TO HERE:
    Public TxtBackColor As Color = Color.SeaShell
    Public TxtABackColor As Color = Color.Linen '' To Show Current Split No.

    Public ActTxtBackColor As Color = Color.Yellow '' for online valitated colunm showing  
    Public DGCELLWIDTHRATIO As Double = 1 '' For Column Width Ratio ...
    Public DGCELLHEIGHTRATIO As Double = 1 '' FOR COULUM HEIGHT RATIO ...
    Public CellVl As String = ""
    Private Const CONTRACTSERVID As Object = 121

    ''These Configuration Entries are used For ViewReports Functions
    Public ChlColltr(1) 'Store The Chalan Collector Details of A CHalan
    Public ChlRange(1) 'Store The Chalan Collector Range Details of A CHalan
    Public ChlBank(1) 'Store The Chalan Bank Details of A CHalan
    Public ChlDiv(1) 'Store The Chalan Division Details of A CHalan
    Public FocalBnk(1) 'Store The Chalan Focal Bank Details of A CHalan

    Public FOOTER As String = CStr(Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Internet Explorer\PageSetup", "footer", ""))
    Public HEADER As String = CStr(Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Internet Explorer\PageSetup", "header", ""))

 
    Public s As New Object()
    Public e As New EventArgs()
    Dim StateArr() As String = New String() {"", "ANDAMAN AND NICOBAR ISLANDS", _
                           "ANDHRA PRADESH", "ARUNACHAL PRADESH", "ASSAM", "BIHAR", _
                           "CHANDIGARH", "DADRA & NAGAR HAVELI", "DAMAN & DIU", "DELHI", "GOA", "GUJARAT", "HARYANA", "HIMACHAL PRADESH", _
                           "JAMMU & KASHMIR", "KARNATAKA", "KERALA", "LAKSHWADEEP", "MADHYA PRADESH", "MAHARASTRA", "MANIPUR", "MEGHALAYA", _
                           "MIZORAM", "NAGALAND", "ORISSA", "PONDICHERRY", "PANJAB", "RAJASTHAN", "SIKKIM", "TAMILNADU", "TRIPURA", _
                           "UTTAR PRADESH", "WEST BENGAL", "CHHATISHGARH", "UTTARANCHAL", "JHARKHAND", "OTHERS"}

    Dim StateCodeArr() As String = New String() {"", "52", "01", "23", "02", "03", "53", "54", "56", "55", "24", "04", "05", "06", "07", "08", "09", "57", "10", _
                "11", "12", "13", "58", "14", "15", "59", "16", "17", "22", "18", "99", "20", "21", "99", "99", "99", "99"}
    Public SetupArr(51) 'This ARRAY AS THE NAME SUGGESTS IS USED TO STORE SETUP TABLE VALUES FOR THE CURRENT ASSESSEE/INDIVIDUAL.
    Private IdValForPos As Integer = 0
    Public MonArr() As String = New String() {"APRIL", "MAY", "JUNE", "JULY", "AUGUST", "SEPTEMBER", "OCTOBER", _
                                               "NOVEMBER", "DECEMBER", "JANUARY", "FEBRUARY", "MARCH"}
    Public QtrArr() As String = New String() {"APR-JUN", "JUL-SEP", "OCT-DEC", "JAN-MAR"}

    Sub FillStateList(ByRef Cboname As ComboBox, Optional ByVal CodeFlg As Boolean = False)
        Cboname.Items.Clear()
        Try
            Dim i As Integer
            For i = 0 To StateArr.Length - 1
                If CodeFlg Then
                    Cboname.Items.Add(padright(StateArr(i), 30, " ") + "(" + StateCodeArr(i) + ")")
                Else
                    Cboname.Items.Add(StateArr(i))
                End If
            Next
        Catch ex As Exception
            MsgBox(Err.Description(), vbCritical + vbOKOnly, Err.Source())
        End Try
    End Sub
    Function ConvAmtToWord(ByVal Aval As Double) As String()  ''It Converts Number Into its Equivalent WORDING 
        Dim TmpStr As String, Indx As Integer ''used to find charlen of rupee amount'      
        Dim TmpWStr1, TmpWStr2 As String ''Taking If Amount Length Is more than two and its last two value is requird for reverse process..

        Dim retwordamount(6) As String '' Used to Store Rup Hund Thousad Lac Cror and now Arab Amt.
        retwordamount(0) = ""
        retwordamount(1) = "" '' Cror
        retwordamount(2) = "" '' Lac
        retwordamount(3) = "" '' Thousand
        retwordamount(4) = ""
        retwordamount(5) = ""
        retwordamount(6) = ""
        Dim Indx1 As Integer, ttbs As Boolean
        ConvAmtToWord = retwordamount ''prepare Blank Array of fixed length
        Try
            TmpStr = "" : TmpWStr1 = "" : TmpWStr2 = "" : ttbs = False
            TmpStr = Format(Aval, "#############")
            Indx = TmpStr.Length
            Indx1 = 0
            While Indx > 0
                If Indx > 2 Then
                    If Indx1 <> 1 Then
                        TmpWStr2 = Mid(TmpStr, Indx - 1, 2) : TmpWStr1 = RetWAmt(TmpWStr2)
                        TmpStr = Mid(TmpStr, 1, Indx - 2) '' Removing Last two Digit Already Processed above
                        Indx = TmpStr.Length
                    Else '' not required converison as the third digit of the string is already processed above
                        TmpWStr2 = Mid(TmpStr, Indx, 1) : TmpWStr1 = RetWAmt(TmpWStr2)
                        TmpStr = Mid(TmpStr, 1, Indx - 1) '' Removing Last two Digit Already Processed above
                        Indx = TmpStr.Length
                    End If
                Else
                    If Indx1 <> 1 Then
                        TmpWStr2 = TmpStr : TmpWStr1 = RetWAmt(TmpStr) : TmpStr = "" : Indx = 0
                    Else
                        TmpWStr2 = Mid(TmpStr, Indx, 1) : TmpWStr1 = RetWAmt(TmpWStr2)
                        TmpStr = Mid(TmpStr, 1, Indx - 1) '' Removing Last two Digit Already Processed above
                        Indx = TmpStr.Length
                    End If
                End If
                If TmpWStr1 <> "" Then
                    If Indx1 = 0 Then '' Rupee Al 2 Digit Amount is left.
                        If TmpWStr2.Length = 1 Then
                            retwordamount(6) = RetWAmt(TmpWStr2)
                        ElseIf TmpWStr2.Length > 1 Then '' This occur not more than 2 Amount in String.                    
                            retwordamount(5) = RetWAmt(Mid(TmpWStr2, 1, 1))
                            retwordamount(6) = RetWAmt(Mid(TmpWStr2, 2, 1))
                        End If
                    Else
                        If Indx1 = 1 Then
                            retwordamount(4) = TmpWStr1
                        ElseIf Indx1 = 2 Then
                            retwordamount(3) = TmpWStr1
                        ElseIf Indx1 = 3 Then
                            retwordamount(2) = TmpWStr1 '' Lac 
                        ElseIf Indx1 = 4 Then
                            retwordamount(1) = TmpWStr1
                        ElseIf Indx1 = 5 Then
                            retwordamount(0) = TmpWStr1
                        End If
                    End If
                    If Indx1 > 0 And Indx1 < 5 Then : TmpWStr1 = "" : End If
                End If
                Indx1 += 1
            End While
        Catch
        End Try
    End Function

    Function RetWAmt(ByVal PStr As String) As String
        Dim strtowamt As String = "", TStr As String = "", TStr1 As String = ""
        Try
            If PStr = "00" Or PStr = "0" Then ''Do nothing
            ElseIf PStr = "01" Or PStr = "1" Then : strtowamt = strtowamt + "One"
            ElseIf PStr = "02" Or PStr = "2" Then : strtowamt = strtowamt + "Two"
            ElseIf PStr = "03" Or PStr = "3" Then : strtowamt = strtowamt + "Three"
            ElseIf PStr = "04" Or PStr = "4" Then : strtowamt = strtowamt + "Four"
            ElseIf PStr = "05" Or PStr = "5" Then : strtowamt = strtowamt + "Five"
            ElseIf PStr = "06" Or PStr = "6" Then : strtowamt = strtowamt + "Six"
            ElseIf PStr = "07" Or PStr = "7" Then : strtowamt = strtowamt + "Seven"
            ElseIf PStr = "08" Or PStr = "8" Then : strtowamt = strtowamt + "Eight"
            ElseIf PStr = "09" Or PStr = "9" Then : strtowamt = strtowamt + "Nine"
            ElseIf PStr = "10" Then : strtowamt = strtowamt + "Ten"
            ElseIf PStr = "11" Then : strtowamt = strtowamt + "Eleven"
            ElseIf PStr = "12" Then : strtowamt = strtowamt + "Twelve"
            ElseIf PStr = "13" Then : strtowamt = strtowamt + "Thirteen"
            ElseIf PStr = "14" Then : strtowamt = strtowamt + "Fourteen"
            ElseIf PStr = "15" Then : strtowamt = strtowamt + "Fifteen"
            ElseIf PStr = "16" Then : strtowamt = strtowamt + "Sixteen"
            ElseIf PStr = "17" Then : strtowamt = strtowamt + "Seventeen"
            ElseIf PStr = "18" Then : strtowamt = strtowamt + "Eighteen"
            ElseIf PStr = "19" Then : strtowamt = strtowamt + "Nineteen"
            ElseIf PStr = "20" Then : strtowamt = strtowamt + "Twenty"
            ElseIf PStr = "30" Then : strtowamt = strtowamt + "Thirty"
            ElseIf PStr = "40" Then : strtowamt = strtowamt + "Forty"
            ElseIf PStr = "50" Then : strtowamt = strtowamt + "Fifty"
            ElseIf PStr = "60" Then : strtowamt = strtowamt + "Sixty"
            ElseIf PStr = "70" Then : strtowamt = strtowamt + "Seventy"
            ElseIf PStr = "80" Then : strtowamt = strtowamt + "Eighty"
            ElseIf PStr = "90" Then : strtowamt = strtowamt + "Ninety"
            ElseIf PStr Like "##*" Then : TStr = Mid(PStr, 1, 1) : TStr1 = Mid(PStr, 2, 1) : TStr = TStr + "0"
                strtowamt = strtowamt + RetWAmt(TStr) + " " : strtowamt = strtowamt + RetWAmt(TStr1)
            End If
        Catch ex As Exception
            MsgBox(Err.Description(), vbCritical + vbOKOnly, Err.Source())
        End Try
        Return strtowamt
    End Function
    Function ConvAmtText(ByVal AmtVal As Double) As String ''This Functions Convert Amount into Text
        Dim AmtStr = ""
        Dim Indx As Integer, TStaLen As Integer
        Dim Astr = "", TStr2 = "" ''Taking If Amount Length Is more than two and its last two value is requird for reverse process..
        Dim MainStr = "" '' Used To Check Recursively
        Dim i As Integer, ValString = "", ValFlag As Boolean = False
        Dim MinusStr As String = "", RetStr As String = ""
        'Amount Text is Only Restricted To Invoice Value, So It can only his Within Lac
        Try
            'Restricting Only Upto 11 Digit…
            If AmtVal < 0 Then : MinusStr = "minus "
            End If
            AmtStr = Format(System.Math.Abs(AmtVal), "0000000000.00")
            i = AmtStr.IndexOf(".")
            If i > 0 Then
                TStr2 = Mid(CStr(AmtStr), i + 2, 2)
                Astr = RetWAmt(CStr(TStr2))
                If Astr <> "" Then : Astr = Astr + " Paisa" : End If
                ValString = Astr
                AmtStr = Mid(CStr(AmtStr), 1, i)
            End If
            TStaLen = AmtStr.Length
            Indx = 0
            RetStr = "" ''Initilaization of the Variable Retstr
            While TStaLen > 0
                If TStaLen > 2 Then
                    If Indx <> 1 Then
                        TStr2 = Mid(AmtStr, TStaLen - 1, 2)
                        Astr = RetWAmt(CStr(TStr2))
                        AmtStr = Mid(AmtStr, 1, TStaLen - 2) '' Removing Last two Digit Already Processed above
                        TStaLen = AmtStr.Length
                    Else '' not required converison as the third digit of the string is already processed above
                        TStr2 = Mid(AmtStr, TStaLen, 1)
                        Astr = RetWAmt(CStr(TStr2))
                        AmtStr = Mid(AmtStr, 1, TStaLen - 1) '' Removing Last two Digit Already Processed above
                        TStaLen = AmtStr.Length
                    End If
                Else '' String Lenght left in TmpStr is 2 
                    If Indx <> 1 Then
                        Astr = RetWAmt(AmtStr) : AmtStr = "" : TStaLen = 0
                    Else
                        TStr2 = Mid(CStr(AmtStr), TStaLen, 1)
                        Astr = RetWAmt(CStr(TStr2))
                        AmtStr = Mid(CStr(AmtStr), 1, TStaLen - 1) '' Removing Last two Digit Already Processed above
                        TStaLen = AmtStr.Length
                    End If
                End If
                If Astr <> "" Then
                    If Indx = 0 Then
                        Astr = Astr + " Rupees Only" : ValFlag = True
                    ElseIf Indx = 1 Then
                        Astr = Astr + " Hundred "
                    ElseIf Indx = 2 Then
                        Astr = Astr + " Thousand "
                    ElseIf Indx = 3 Then
                        Astr = Astr + " Lac "
                    ElseIf Indx = 4 Then
                        Astr = Astr + " Crore "
                    ElseIf Indx = 5 Then
                        Astr = Astr + " Arab "
                    End If
                End If
                RetStr = Astr + RetStr : Indx += 1
            End While
            ''Fraction Writing of the Amount Follows
            MainStr = RetStr
            If Not ValFlag Then : MainStr += IIf(MainStr.ToString().Trim() <> "", "Rupees Only", "") : End If
            If ValString <> "" Then MainStr += CStr(IIf(MainStr.ToString().Trim() <> "", " and ", "")) + ValString ''Saving Astr from Fraction reverse When rupee's alone passed.
        Catch
        End Try
        Return MinusStr + MainStr
    End Function
    ''''Function Of Validating An Email Address...
    Function IsValidEmail(ByVal strIn As String) As Boolean
        Try
            ''If String is empty then return it valid 
            If strIn.Trim() = "" Then : Return True : End If
            ''Below regular expression is modified for validating nested domains.
            Return Regex.IsMatch(strIn, "^([\w-\.]+)@((\[[0-9]{1,3}\.[0-9]{1,3}\.[0-9]{1,3}\.)|(([\w-]+\.)+))([a-zA-Z]{2,4}|[0-9]{1,3})(\]?)$")

        Catch
            MsgBox(Err.Description(), vbCritical + vbOKOnly, Err.Source())
        End Try
    End Function

End Module
