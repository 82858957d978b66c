' Holds shared state and index constants for building e-filed returns, plus two helpers that turn
' stored values into display text. The constant groups give fixed positions into return workbook
' arrays, rows and columns used elsewhere. GenSourceDocSection fills the document-type list on
' FrmDocDet and then picks an entry by its 1-based section number. GetPeriodStr turns a half-year
' period and a position inside it (or a spelled-out month or quarter name) into a quarter or month
' label. Which label style it uses depends on FinYear, SetupArr(3), the IseFileQrtrly flag and,
' for earlier years, the assessee status.
Option Explicit On
Imports Microsoft.Office.Interop.Excel
Partial Module eFileModule

  ''' <summary>
  ''' The array is declared with upper bound 12, so it has 13 slots (0 to 12). IseFileQrtrly starts
  ''' False; GetPeriodStr reads it to choose quarter labels over month labels.
  ''' </summary>
  Public WSPayQuoteArr(12) As _Worksheet, IseFileQrtrly As Boolean = False
  Public ReturnSourcePath As String = "", IEPATH As String = ""

  'Return Workbook State variables-Globalised state variables
#Region "RETWB_STATE_VARIABLES"
  ''' <summary>
  ''' Zero-based slot positions for return workbook state values.
  ''' </summary>
  Public Const RET_STCNUMBER = 0, RET_ASSESSEENAME = 1, RET_FINYEAR = 2, RET_RETPERIOD = 3, _
  RET_SINGLERET = 4, RET_LARGETAXPAYER = 5, RET_CITYNAME = 6, RET_PREMISECODE = 7, RET_CONSTIASS = 8
#End Region
#Region "RETWB_SERVICEAVAILED_STATES"
  ''' <summary>
  ''' SA_TOTLENGTH is 10, the same value as SA_SERVICENAMEEFILE, so it is the highest index rather
  ''' than an element count.
  ''' </summary>
  Public Const SA_SERVICENAME = 0, SA_PAY_SERVPROVIDER = 1, SA_PAY_SERVRECEIVER = 2, _
  SA_PAY_SUBCLAUSE65 = 3, SA_PAY_EXMPTNOTEFY = 4, SA_PAY_SRNOINNOTIFY = 5, SA_PAY_PROVASSESSED = 6, _
  SA_PAY_PROVORDERNO = 7, SA_NOTIFYARRID = 8, SA_PROVRECARRID = 9, SA_SERVICENAMEEFILE = 10, SA_TOTLENGTH = 10
#End Region
#Region "RETWB_SPECPAY_ROWIDX"
  ''' <summary>
  ''' Row indexes start at 1, and SPROWLENGTH is 23, the same value as the last row index
  ''' SPNETTAXAMT.
  ''' </summary>
  Public Const SPAGAINSTSER = 1, SPADVANCE4SER = 2, SPMONEYEQUIVAL = 3, SPAMTRECEXPOSER = 4,
  SPAMTRECOEXPOSER = 5, SPAMTRECPUREAG = 6, SPABATEAMT = 7, SPTAXABLEVAL = 8, _
  SPVALONSTPAY1 = 9, SPVALONSTPAY2 = 10, SPVALONSTPAY3 = 11, SPVALONSTPAY4 = 12, _
  SPVALONSTPAY5 = 13, SPSERTAXPAY = 14, SPEDUCESSPAY = 15, SPSHEPAY = 16, _
  SPGROSSAMT = 17, SPMONEYEQUIV = 18, SPAMTCRG4EXPO = 19, _
  SPAMTCRG4EXPT = 20, SPAMTCRGPUREAG = 21, SPAMTASABET = 22, SPNETTAXAMT = 23, SPROWLENGTH = 23
#End Region
#Region "RETWB_STSPEC_TAXPAY_MONTHS"
  ''' <summary>
  ''' Each index names two months six apart, such as April and October at 0. This matches
  ''' GetPeriodStr, where a position inside the first or second half-year maps to those same months.
  ''' </summary>
  Public Const STPAID_APROCT = 0, STPAID_MAYNOV = 1, STPAID_JUNDEC = 2, STPAID_JULJAN = 3, _
              STPAID_AUGFEB = 4, STPAID_SEPMAR = 5, SPCOLLENGTH = 5
#End Region
#Region "RETWB_ACCDTS_DATA_ROWS"
  ''' <summary>
  ''' Row numbers for the period row and the challan-number row.
  ''' </summary>
  Public Const AD_PERIOD = 1, AD_CHALNOS = 2
#End Region
#Region "RETWB_CENVATCREDITDETS_INFO"
  ''' <summary>
  ''' Row positions for the CENVAT credit detail entries, starting at 1.
  ''' </summary>
  Public Const CENVAT_4C = 1, CENVAT_5Aa = 2, CENVAT_5Ab = 3, CENVAT_5Ac = 4, _
  CENVAT_5Adi = 5, CENVAT_5Adii = 6
#End Region

  Public Function GenSourceDocSection(ByVal xDocSec As String) As String
    Dim xSourceDet As String = ""
    ' The list must be refilled before indexing so it holds the set for the current setup:
    ' argument 3 when SetupArr(3) is 2 or more, otherwise 0.
    FrmDocDet.FillDocuForList(CInt(IIf(SetupArr(3) >= 2, 3, 0)))
    ' xDocSec is a 1-based section number held as text, so "2" selects list item 1. Text that does
    ' not convert to a number makes CDbl throw, and a number outside the list makes the indexer
    ' throw.
    xSourceDet = CStr(FrmDocDet.CmbDocFor.Items(CDbl(xDocSec) - 1))
    Return xSourceDet
  End Function

  ''' <summary>
  ''' xMonthQrtNo is a 0 to 5 position within the half-year, or -1 to match on xMonthName instead.
  ''' </summary>
  Public Function GetPeriodStr(ByVal xAssStatus As String, ByVal xPeriod As String, ByVal xMonthQrtNo As Integer, Optional ByVal xMonthName As String = "") As String
    Dim xPeriodStr As String = ""
    ' Quarter or month labels are chosen by the flag for FinYear 2012 when SetupArr(3) is at least
    ' 2, and for every later year. Other years choose by assessee status.
    If (FinYear = 2012 And (SetupArr(3) >= 2)) Or (FinYear > 2012) Then
      If IseFileQrtrly = True Then
        ' Each half-year or quarter text maps to the labels of its own half. A period matching
        ' none of the cases leaves the result empty.
        Select Case xPeriod
          Case "April-September", "April-June", "July-September"
            Select Case xMonthQrtNo
              ' Positions 0 to 2 fall in the first quarter of the half and 3 to 5 in the second.
              ' For example, "April-September" with position 4 gives "Jul-Sep".
              Case 0, 1, 2
                xPeriodStr = "Apr-Jun"
              Case 3, 4, 5
                xPeriodStr = "Jul-Sep"
              ' With -1, only the exact upper-case quarter name matches. Any other name leaves the
              ' result empty.
              Case -1
                Select Case xMonthName
                  Case "APRIL-JUNE"
                    xPeriodStr = "Apr-Jun"
                  Case "JULY-SEPTEMBER"
                    xPeriodStr = "Jul-Sep"
                End Select
            End Select
          Case "October-March", "October-December", "January-March"
            Select Case xMonthQrtNo
              Case 0, 1, 2
                xPeriodStr = "Oct-Dec"
              Case 3, 4, 5
                xPeriodStr = "Jan-Mar"
              Case -1
                Select Case xMonthName
                  Case "OCTOBER-DECEMBER"
                    xPeriodStr = "Oct-Dec"
                  Case "JANUARY-MARCH"
                    xPeriodStr = "Jan-Mar"
                End Select
            End Select
        End Select
      Else
        ' In monthly mode the position is a month offset from the start of the half-year.
        Select Case xPeriod
          Case "April-September", "April-June", "July-September"
            Select Case xMonthQrtNo
              Case 0
                xPeriodStr = "April"
              Case 1
                xPeriodStr = "May"
              Case 2
                xPeriodStr = "June"
              Case 3
                xPeriodStr = "July"
              Case 4
                xPeriodStr = "August"
              Case 5
                xPeriodStr = "September"
              Case -1
                Select Case xMonthName
                  Case "APRIL"
                    xPeriodStr = "April"
                  Case "MAY"
                    xPeriodStr = "May"
                  Case "JUNE"
                    xPeriodStr = "June"
                  Case "JULY"
                    xPeriodStr = "July"
                  Case "AUGUST"
                    xPeriodStr = "August"
                  Case "SEPTEMBER"
                    xPeriodStr = "September"
                End Select
            End Select
          ' For example, "October-March" with position 3 gives "January", because the half starts
          ' in October.
          Case "October-March", "October-December", "January-March"
            Select Case xMonthQrtNo
              Case 0
                xPeriodStr = "October"
              Case 1
                xPeriodStr = "November"
              Case 2
                xPeriodStr = "December"
              Case 3
                xPeriodStr = "January"
              Case 4
                xPeriodStr = "February"
              Case 5
                xPeriodStr = "March"
              Case -1
                Select Case xMonthName
                  Case "OCTOBER"
                    xPeriodStr = "October"
                  Case "NOVEMBER"
                    xPeriodStr = "November"
                  Case "DECEMBER"
                    xPeriodStr = "December"
                  Case "JANUARY"
                    xPeriodStr = "January"
                  Case "FEBRUARY"
                    xPeriodStr = "February"
                  Case "MARCH"
                    xPeriodStr = "March"
                End Select
            End Select
        End Select
      End If
    Else
      ' For earlier years, the listed assessee statuses get quarter labels and all other statuses
      ' get month labels. The mappings are the same as in the flag-driven branch above.
      Select Case xAssStatus
        Case INDIVIDUAL, HUF_NORMAL, HUF_SPECIFIED, FIRM_NONPROFESSION, FIRM_PROFESSION, FIRM_UNREGISTERED
          Select Case xPeriod
            Case "April-September", "April-June", "July-September"
              Select Case xMonthQrtNo
                ' For example, an INDIVIDUAL with "April-June" and position 1 gets "Apr-Jun".
                Case 0, 1, 2
                  xPeriodStr = "Apr-Jun"
                Case 3, 4, 5
                  xPeriodStr = "Jul-Sep"
                Case -1
                  Select Case xMonthName
                    Case "APRIL-JUNE"
                      xPeriodStr = "Apr-Jun"
                    Case "JULY-SEPTEMBER"
                      xPeriodStr = "Jul-Sep"
                  End Select
              End Select
            Case "October-March", "October-December", "January-March"
              Select Case xMonthQrtNo
                Case 0, 1, 2
                  xPeriodStr = "Oct-Dec"
                Case 3, 4, 5
                  xPeriodStr = "Jan-Mar"
                Case -1
                  Select Case xMonthName
                    Case "OCTOBER-DECEMBER"
                      xPeriodStr = "Oct-Dec"
                    Case "JANUARY-MARCH"
                      xPeriodStr = "Jan-Mar"
                  End Select
              End Select
          End Select
        ' This covers every status not listed above, including unrecognised values.
        Case Else
          Select Case xPeriod
            Case "April-September", "April-June", "July-September"
              Select Case xMonthQrtNo
                Case 0
                  xPeriodStr = "April"
                Case 1
                  xPeriodStr = "May"
                Case 2
                  xPeriodStr = "June"
                Case 3
                  xPeriodStr = "July"
                Case 4
                  xPeriodStr = "August"
                Case 5
                  xPeriodStr = "September"
                Case -1
                  Select Case xMonthName
                    Case "APRIL"
                      xPeriodStr = "April"
                    Case "MAY"
                      xPeriodStr = "May"
                    Case "JUNE"
                      xPeriodStr = "June"
                    Case "JULY"
                      xPeriodStr = "July"
                    Case "AUGUST"
                      xPeriodStr = "August"
                    Case "SEPTEMBER"
                      xPeriodStr = "September"
                  End Select
              End Select
            Case "October-March", "October-December", "January-March"
              ' For example, a status outside the list with "October-December" and position 5 gets
              ' "March". The quarter text only picks the half-year, not the month.
              Select Case xMonthQrtNo
                Case 0
                  xPeriodStr = "October"
                Case 1
                  xPeriodStr = "November"
                Case 2
                  xPeriodStr = "December"
                Case 3
                  xPeriodStr = "January"
                Case 4
                  xPeriodStr = "February"
                Case 5
                  xPeriodStr = "March"
                Case -1
                  Select Case xMonthName
                    Case "OCTOBER"
                      xPeriodStr = "October"
                    Case "NOVEMBER"
                      xPeriodStr = "November"
                    Case "DECEMBER"
                      xPeriodStr = "December"
                    Case "JANUARY"
                      xPeriodStr = "January"
                    Case "FEBRUARY"
                      xPeriodStr = "February"
                    Case "MARCH"
                      xPeriodStr = "March"
                  End Select
              End Select
          End Select
      End Select
    End If
    ' An empty string comes back when nothing matched, for example position 6, an unknown period
    ' text, or -1 with a name that does not match.
    Return xPeriodStr
  End Function

End Module
