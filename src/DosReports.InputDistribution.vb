' Prints the report of input service credit received and distributed as fixed-width text lines,
' and supplies two helpers for building its rows. PrnIDistDet writes a bold title and then a
' period line, chosen from Flag, FinYear and SetupArr(3). It then prints two column-headed
' sections, and each section is filled by PrnIdstRU with the same Flag and a section code of 1 or
' 2. ClubSrvDetArr joins two line arrays side by side. GetPerPrn builds a rate label from the
' current record in Tool.StructAss.dr.
Imports Microsoft.VisualBasic
Imports System
Imports Microsoft.Office.Interop
Imports VB = Microsoft.VisualBasic
Imports System.Drawing.Printing
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports mshtml
Imports myNTOOL.imsTools
Imports iTextSharp.text.html



Partial Module DosReports
   Public Function ClubSrvDetArr(ByVal DetArr, ByVal SrvArr, ByVal WdAdd)
      Dim idx
      Dim Arr
      Dim Str
      ' If neither array has anything past index 0, the loop never runs and Nothing is returned.
      Arr = Nothing
      For idx = 1 To Math.Max(DetArr.Length - 1, SrvArr.Length - 1)

         If idx <= SrvArr.Length - 1 Then
            Str = Tool.padright(SrvArr(idx), WdAdd, " ")
         Else
            Str = Space(WdAdd)
         End If
         Str = Str + If(idx <= DetArr.Length - 1, DetArr(idx), "")

         aadd(Arr, Str)

      Next
      Return Arr
   End Function


   Public Function GetPerPrn()
      Dim ArrTmp As System.Collections.ArrayList
      Dim QtrArr As String()
      Dim Quotient
      Quotient = 0
      ' MONTH minus one indexes Tool.MonArr, and element 1 of the resulting period array is the
      ' date used for the lookup below.
      QtrArr = Tool.GetMonQtrPrd(Tool.MonArr(Tool.StructAss.dr("MONTH") - 1))
      ' The scheme argument is True only when COMPNSCHM evaluates numerically to exactly 1.
      ArrTmp = Tool.GetCatgDateRateArr(Tool.StructAss.dr("SERV"), IIf(Val(Tool.StructAss.dr("COMPNSCHM").ToString()) = 1, True, False), ToolModule.SetDateInSaveFormat(QtrArr(1)))

      If ArrTmp.Count > 0 Then
         ' Only the first returned row is read, and its element 5 is taken as the rate; with no
         ' rows the rate stays 0.
         Quotient = ArrTmp(0)(5)
      End If
      ' A positive rate becomes "@" followed by the rate masked with "99%"; otherwise four spaces
      ' are returned, so the caller's layout still receives a value.
      Return IIf(Quotient > 0, "@" + ServCalModule.Transform(Quotient, "99%"), Space(4))
   End Function


   Public Sub PrnIDistDet(ByVal Flag As Integer)
      Dim Noticebd, vYes

      Dim IHead As String()
      Dim Qty
      Noticebd = Nothing

      vYes = False

      If Flag > 1 Then
      End If
      PLine(Boldon + padcentre("DETAILS OF INPUT SERVICE CREDIT RECEIVED & DISTRIBUTED", 78) + BoldOff, False)
      ' For FinYear 2012 with SetupArr(3) of 2 or less, Flag 1 means the whole year and Flags 2 to
      ' 5 mean the four quarters from April–June to January–March. The last quarter uses FinYear +
      ' 1 for both of its dates. In every other case, Flag 1 is the whole year, 2 is
      ' April–September and 3 is October–March. Any other Flag prints no period line.
      If (FinYear = 2012 And SetupArr(3) <= 2) Then
         Select Case Flag
            Case 1
               PLine(padcentre("(For the period from 01/04/" & ServCalModule.Transform(FinYear, "9999") & " To 31/03/" & ServCalModule.Transform(FinYear + 1, "9999") & ")", 78) + BoldOff, False)
            Case 2
               PLine(padcentre("(For the period from 01/04/" & ServCalModule.Transform(FinYear, "9999") & " To 30/06/" & ServCalModule.Transform(FinYear, "9999") & ")", 78) + BoldOff, False)
            Case 3
               PLine(padcentre("(For the period from 01/07/" & ServCalModule.Transform(FinYear, "9999") & " To 30/09/" & ServCalModule.Transform(FinYear, "9999") & ")", 78) + BoldOff, False)
            Case 4
               PLine(padcentre("(For the period from 01/10/" & ServCalModule.Transform(FinYear, "9999") & " To 31/12/" & ServCalModule.Transform(FinYear, "9999") & ")", 78) + BoldOff, False)
            Case 5
               PLine(padcentre("(For the period from 01/01/" & ServCalModule.Transform(FinYear + 1, "9999") & " To 31/03/" & ServCalModule.Transform(FinYear + 1, "9999") & ")", 78) + BoldOff, False)
         End Select
      Else
         Select Case Flag
            Case 1
               PLine(padcentre("(For the period from 01/04/" & ServCalModule.Transform(FinYear, "9999") & " To 31/03/" & ServCalModule.Transform(FinYear + 1, "9999") & ")", 78) + BoldOff, False)
            Case 2
               PLine(padcentre("(For the period from 01/04/" & ServCalModule.Transform(FinYear, "9999") & " To 30/09/" & ServCalModule.Transform(FinYear, "9999") & ")", 78) + BoldOff, False)
            Case 3
               PLine(padcentre("(For the period from 01/10/" & ServCalModule.Transform(FinYear, "9999") & " To 31/03/" & ServCalModule.Transform(FinYear + 1, "9999") & ")", 78) + BoldOff, False)

         End Select
      End If

      PLine("", False)
      PLine(Boldon + "INPUT SERVICE CREDIT RECEIVED" + BoldOff, False)
      PLine(CompOn + "========================================================================================================================================" + CompOff, False)
      PLine(CompOn + "Sr  Date and No. of            Detail of                           Category of Service                     ------ Credit Received ------" + CompOff, False)
      PLine(CompOn + "No. Document on which          service provider                    on which credit                           Service Education     Total" + CompOff, False)
      PLine(CompOn + "    credit is received         ST Reg. No./Address                 received                                      Tax      Cess    Credit" + CompOff, False)
      PLine(CompOn + "----------------------------------------------------------------------------------------------------------------------------------------" + CompOff, False)
      ' Section code 1 fills the received section, and PrnIdstRU is called only after its
      ' compressed headings are printed.
      PrnIdstRU(Flag, 1, False)

      PLine("", False)

      PLine(Boldon + "SERVICE CREDIT DISTRIBUTED" + BoldOff, False)
      PLine(CompOn + "========================================================================================================================================" + CompOff, False)
      PLine(CompOn + "Sr  Date and                   Detail of                           Category of Service                    ---- Credit Distributed ------" + CompOff, False)
      PLine(CompOn + "No. Document no. of            service recepient                   on which credit                           Service Education     Total" + CompOff, False)
      PLine(CompOn + "    credit distributed         ST Reg. No./Address                 distributed                                   Tax      Cess    Credit" + CompOff, False)
      PLine(CompOn + "----------------------------------------------------------------------------------------------------------------------------------------" + CompOff, False)
      ' The same Flag with section code 2 fills the distributed section beneath its own headings.
      PrnIdstRU(Flag, 2, False)
   End Sub
End Module
