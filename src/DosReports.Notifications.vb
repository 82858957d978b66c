' Reads notification details for one service number from the OPUT table over a half-year or
' quarter and packs them into a 20-slot array for report output. The month window depends on
' FinYear, SetupArr(3) and RHalf. Each matching row fills only the slots that are still empty, so
' the earliest row that supplies a value wins. Summary Y/N flags and a default tick are then
' derived, and ticks are rendered as HTML or as plain text.
Imports myNTOOL
Imports myNTOOL.imsTools
Imports myNTOOL.imsTools.ToolModule
Imports System.Data.OleDb
Imports Microsoft.Office.Interop

Partial Module DosReports

    ''' <summary>
    ''' NotiArr is replaced with a fresh array rather than merged. Errors from the query are
    ''' swallowed, so a failed read leaves blanks plus the defaults applied after the loop.
    ''' </summary>
    Sub GetNotDet(ByVal AssVal As Integer, ByVal RHalf As Integer, ByVal SrvNo As Double, ByRef NotiArr As Object, Optional ByVal HtmlFlg As Boolean = False)
        Dim MultiplePays As Boolean = False
        MultiplePays = False
        Dim i As Object = -1
        Try
            NotiArr = New Object(19) {}
            afill(NotiArr, "", 0)
            ' RHalf is read as a quarter only when FinYear is exactly 2012 and SetupArr(3) is at
            ' most 2. For example, RHalf = 3 selects months 7 to 9, and any value outside 1-3
            ' selects months 10 to 12.
            If FinYear = 2012 And SetupArr(3) <= 2 Then
                NotiArr = New Object(19) {}
                afill(NotiArr, "", 0)
                Tool.StructAss.cmd = New OleDbCommand( _
                                                        "SELECT * FROM OPUT WHERE [SERV] = " & SrvNo & _
                                                        " AND [MONTH] >= " & IIf(RHalf = 1, "1", IIf(RHalf = 2, "4", IIf(RHalf = 3, "7", "10"))) & _
                                                        " AND [MONTH] <= " & IIf(RHalf = 1, "3", IIf(RHalf = 2, "6", IIf(RHalf = 3, "9", "12"))) _
                                                        , Tool.StructAss.con)
            Else
                ' Here RHalf = 1 means months 1 to 6, and any other value means months 7 to 12.
                Tool.StructAss.cmd = New OleDbCommand( _
                                                        "SELECT * FROM OPUT WHERE [SERV] = " & SrvNo & _
                                                        " AND [MONTH] " & IIf(RHalf = 1, "<=", ">") & " 6", Tool.StructAss.con)
            End If

            Tool.StructAss.dr = Tool.StructAss.cmd.ExecuteReader
            Do Until Not Tool.StructAss.dr.Read
                ' Each row is guarded on its own, so a failing column read skips only the rest of
                ' that row.
                Try
                    NotiArr(2) = IIf(Tool.empty(NotiArr(2)), Tool.StructAss.dr("N2"), NotiArr(2))
                    NotiArr(3) = IIf(Tool.empty(NotiArr(3)), Tool.StructAss.dr("N1"), NotiArr(3))
                    NotiArr(5) = IIf(Tool.empty(NotiArr(5)), Tool.StructAss.dr("N3"), NotiArr(5))
                    NotiArr(8) = IIf(Tool.empty(NotiArr(8)), Tool.StructAss.dr("EXMNOTIF2"), NotiArr(8))
                    NotiArr(9) = IIf(Tool.empty(NotiArr(9)), Tool.StructAss.dr("EXMNOTIF3"), NotiArr(9))
                    ' Two spaces trim to empty, so a later row can still turn the slot into a
                    ' tick, and a tick never reverts. As a result, slot 6 is ticked if any row has
                    ' SERVTYPE other than 2, and slot 7 if any row has SERVTYPE other than 1.
                    If Trim(NotiArr(6)) = "" Then NotiArr(6) = IIf(Tool.StructAss.dr("SERVTYPE") <> 2, "\/", "  ")
                    If Trim(NotiArr(7)) = "" Then NotiArr(7) = IIf(Tool.StructAss.dr("SERVTYPE") <> 1, "\/", "  ")
                    If FinYear >= 2012 Then
                        If Tool.StructAss.dr("SERVTYPE") <> 2 Then
                            If Trim(NotiArr(10)) = "" Then NotiArr(10) = IIf(Tool.StructAss.dr("LSTAX1") = 1, "\/", "  ")
                            ' The rate is copied only while the tick is set and the stored rate
                            ' reads as zero, so the first nonzero rate from a ticked row is kept.
                            If (NotiArr(10) = "\/" And Val(NotiArr(12)) = 0) Then NotiArr(12) = Tool.StructAss.dr("LSTAXRAT1").ToString
                        End If
                        If Tool.StructAss.dr("SERVTYPE") <> 1 Then
                            If Trim(NotiArr(11)) = "" Then NotiArr(11) = IIf(Tool.StructAss.dr("LSTAX1") = 1, "\/", "  ")
                            If (NotiArr(11) = "\/" And Val(NotiArr(13)) = 0) Then NotiArr(13) = Tool.StructAss.dr("LSTAXRAT1").ToString
                        End If
                        NotiArr(14) = IIf(Tool.empty(NotiArr(14)), SetDateInShowFormat(Tool.StructAss.dr("PAODATE")), NotiArr(14))
                        If Trim(NotiArr(15)) = "" Then NotiArr(15) = IIf(Tool.StructAss.dr("ABATEYN") = 1, "\/", "  ")
                        NotiArr(16) = IIf(Tool.empty(NotiArr(16)), Tool.StructAss.dr("NSRNO1").ToString, NotiArr(16))
                        NotiArr(17) = IIf(Tool.empty(NotiArr(17)), Tool.StructAss.dr("NSRNO2").ToString, NotiArr(17))
                        NotiArr(18) = IIf(Tool.empty(NotiArr(18)), Tool.StructAss.dr("NSRNO3").ToString, NotiArr(18))
                        NotiArr(19) = IIf(Tool.empty(NotiArr(19)), Tool.StructAss.dr("ABATNTNO").ToString, NotiArr(19))
                    End If
                Catch : End Try
            Loop
            Tool.DisposeCmd(Tool.StructAss.cmd, Tool.StructAss.dr, Nothing)
        Catch : End Try

        ' Slot 1 is Y when any of slots 2, 8 or 9 received a value, and slot 4 follows slot 5
        ' alone.
        NotiArr(1) = IIf(Not Tool.empty(NotiArr(2)) Or Not Tool.empty(NotiArr(8)) Or Not Tool.empty(NotiArr(9)), "Y", "N")
        NotiArr(4) = IIf(Not Tool.empty(NotiArr(5)), "Y", "N")
        ' When no row ticked either service type, for example when the query matched nothing, slot
        ' 6 is ticked by default.
        If Trim(NotiArr(6)) = "" And Trim(NotiArr(7)) = "" Then
            NotiArr(6) = "\/"
        End If

        Try
            ' HTML output turns each "\/" into TICK and anything else into HtmlSpace(2). Slots 10
            ' and 11 are converted only from FinYear 2012 on, the same years the loop fills them.
            If HtmlFlg Then
                If Trim(NotiArr(6)) = "\/" Then
                    NotiArr(6) = TICK
                Else
                    NotiArr(6) = HtmlSpace(2)
                End If
                If Trim(NotiArr(7)) = "\/" Then
                    NotiArr(7) = TICK
                Else
                    NotiArr(7) = HtmlSpace(2)
                End If
                If FinYear >= 2012 Then
                    If Trim(NotiArr(10)) = "\/" Then
                        NotiArr(10) = TICK
                    Else
                        NotiArr(10) = HtmlSpace(2)
                    End If
                    If Trim(NotiArr(11)) = "\/" Then
                        NotiArr(11) = TICK
                    Else
                        NotiArr(11) = HtmlSpace(2)
                    End If
                End If
            Else
                ' Plain output keeps "\/" as it is and pads blank slots to two spaces.
                If Trim(NotiArr(6)) = "" Then NotiArr(6) = "  "
                If Trim(NotiArr(7)) = "" Then NotiArr(7) = "  "
                If FinYear >= 2012 Then
                    If Trim(NotiArr(10)) = "" Then NotiArr(10) = "  "
                    If Trim(NotiArr(11)) = "" Then NotiArr(11) = "  "
                End If
            End If
        Catch : End Try
    End Sub

End Module
