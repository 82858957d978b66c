' Adds credit amounts from the IDIST table into a caller's monthly array for one reporting period.
' GetIST3CrDet reads each row of the given type through the shared command and reader, turns its
' date into a month counted from the fourth calendar month, keeps months inside the chosen half or
' quarter, and adds the chosen levy columns into the row for that month. DisposeCmd releases the
' reader once every row is read.
Imports myNTOOL.imsTools.ToolModule
Imports mshtml
Imports SHDocVw
Imports FenraVo.Tool
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports iTextSharp.text.html
Imports System.Data.OleDb
Imports EnDecryption
Imports System.Net.Mail


Partial Module DosReports
    ''' <summary>
    ''' These are shared by the whole module, so this method overwrites whatever another method left
    ''' in them.
    ''' </summary>
    Private cmd As OleDbCommand, dr As OleDbDataReader

    ''' <summary>
    ''' MtArr must already have rows indexed from 1 up to 6, or 3 in quarter mode, each with columns
    ''' 1, 2 and 4.
    ''' </summary>
    Public Sub GetIST3CrDet(ByVal RType As Object, ByRef MtArr As Object, ByVal tFlag As Object, ByVal RHalf As Object, ByVal OptCess As Object)
        Dim Mon, k As Object, SvCr As Boolean = False, incr As Integer = 0, MBool As Boolean = False
        cmd = New OleDbCommand("SELECT * FROM IDIST WHERE (TYPE) = ?", StructAss.con)
        cmd.Parameters.AddWithValue("@TYPE", RType)
        dr = cmd.ExecuteReader
        Do While dr.Read
            Try
                Mon = GetMon(CStr(dr.Item("Date")), True)
                ' This shifts the month so that 4 becomes 1 and 3 becomes 12.
                If Mon <= 3 Then Mon += 9 Else Mon -= 3
                If FinYear = 2012 And SetupArr(3) <= 2 Then
                    ' Only in this branch does RHalf pick a quarter: 1 through 4 select shifted
                    ' months 1-3, 4-6, 7-9 and 10-12.
                    MBool = IIf(RHalf = 1, Mon >= 1 And Mon <= 3, IIf(RHalf = 2, Mon >= 4 And Mon <= 6, IIf(RHalf = 3, Mon >= 7 And Mon <= 9, Mon >= 10 And Mon <= 12)))
                    Select Case RHalf
                        ' incr is the month's place within the quarter, so month 8 with RHalf 3
                        ' gives row 2.
                        Case 1 : incr = Mon
                        Case 2 : incr = Mon - 3
                        Case 3 : incr = Mon - 6
                        Case 4 : incr = Mon - 9
                    End Select
                Else
                    ' Otherwise RHalf 1 selects the first six shifted months and any other value
                    ' selects the last six, so month 8 lands in row 2.
                    MBool = IIf(RHalf = 1, Mon <= 6, Mon > 6)
                    incr = IIf(RHalf = 1, Mon, Mon - 6)
                End If
                If MBool Then
                    ' tFlag picks the levy: 1 is tax, 2 is the cess named by OptCess ("E", "S" or
                    ' "B" for both), and 4, or 2 with "K", is the further levy.
                    Select Case IIf(tFlag = 2 And OptCess = "K", 4, tFlag)
                        ' For RType 1 the credit goes to column 1 and the matching N field to
                        ' column 4; any other type fills only column 2.
                        Case 1
                            If RType = 1 Then
                                MtArr(incr)(1) += dr.Item("TaxCr")
                                MtArr(incr)(4) += dr.Item("NTax")
                            Else
                                MtArr(incr)(2) += dr.Item("TaxCr")
                            End If
                        Case 2
                            If OptCess = "B" Or OptCess = "E" Then
                                If RType = 1 Then
                                    MtArr(incr)(1) += dr.Item("CessCr")
                                    MtArr(incr)(4) += dr.Item("NCess")
                                Else
                                    MtArr(incr)(2) += dr.Item("CessCr")
                                End If
                            End If
                            ' With "B" both cess blocks add into the same columns.
                            If OptCess = "B" Or OptCess = "S" Then
                                If RType = 1 Then
                                    MtArr(incr)(1) += dr.Item("SHECessCr")
                                    MtArr(incr)(4) += dr.Item("NSHE")
                                Else
                                    MtArr(incr)(2) += dr.Item("SHECessCr")
                                End If
                            End If
                        Case 4
                            If RType = 1 Then
                                MtArr(incr)(1) += dr.Item("KCCCRED")
                                MtArr(incr)(4) += dr.Item("KCCDIST")
                            Else
                                MtArr(incr)(2) += dr.Item("KCCCRED")
                            End If
                    End Select
                End If
            Catch
            End Try
        Loop
        ' The empty Catch skips any row whose date or fields fail, and reading continues with the
        ' next row.
        DisposeCmd(cmd, dr, Nothing)
    End Sub

End Module
