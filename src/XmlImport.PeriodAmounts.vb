' Pulls repeated child elements out of a named section of XML text and returns an object array
' whose slot 0 is an ArrayList header starting with the child tag name. In flat mode each later
' slot holds one child's inner text, and any leading attribute text moves into the header. In
' nested mode each slot holds an ArrayList wrapping four rate and cess values plus a recursive
' flat parse of that child. Six or more values, except for CHALLAN-NUMBER, are folded into two
' sums of three.
Imports FenraVo.myNTOOL
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Partial Public Class XmlImport
    Inherits System.Windows.Forms.Form

    Private Function GetPeriodAmtArr(ByVal xAllText As String, ByVal xMainTag As String, ByVal xSubTag As String, _
                                     Optional ByVal xSubTag1 As String = "") As Object
        Dim l_Ret() As Object
        ReDim l_Ret(0)
        Dim l_SubRec1 As String = "", l_OrgText As String = "", l_xmlstr As String = "", l_SubRec As String = ""
        Dim i As Integer = 1, j As Integer
        Try
            l_Ret(0) = New ArrayList
            l_Ret(0).Add(xSubTag)
            ' The main-tag section is read once into l_SubRec1, and the loop then takes successive
            ' xSubTag records from it until GetSubRecordStr returns False.
            GetSubRecordStr(xAllText, l_SubRec1, xMainTag)
            While GetSubRecordStr(l_SubRec1, l_OrgText, xSubTag)
                ' Each record found adds one slot, so l_Ret.Length - 1 is the current record's
                ' index throughout the loop body.
                ReDim Preserve l_Ret(l_Ret.Length)
                If xSubTag1.Trim = "" Then
                    l_xmlstr = GetXmlTagValue(l_OrgText, xSubTag, False, False)
                    ' Text before the first ">" is the tag's attribute part; it goes into the
                    ' header and only the remainder is kept as the value.
                    If l_xmlstr.IndexOf(">") > -1 Then
                        l_SubRec = l_xmlstr.Substring(0, l_xmlstr.IndexOf(">"))
                        l_Ret(0).Add(l_SubRec)
                        l_xmlstr = l_xmlstr.Substring(l_xmlstr.IndexOf(">") + 1)
                    End If
                    l_Ret(l_Ret.Length - 1) = l_xmlstr
                Else
                    l_Ret(l_Ret.Length - 1) = New ArrayList
                    l_Ret(l_Ret.Length - 1).Add(New Object() {New ArrayList, Nothing})
                    ' Grows the wrapper to three items: index 0 holds the four numbers, index 1
                    ' the nested parse, and index 2 stays Nothing.
                    ReDim Preserve l_Ret(l_Ret.Length - 1)(0)(2)
                    ' Four slots in the order rate, EDUCESS, SECEDUCESS, SBCCESS; all stay 0 when
                    ' RATE= is absent.
                    l_Ret(l_Ret.Length - 1)(0)(0).Add(0)
                    l_Ret(l_Ret.Length - 1)(0)(0).Add(0)
                    l_Ret(l_Ret.Length - 1)(0)(0).Add(0)
                    l_Ret(l_Ret.Length - 1)(0)(0).Add(0)

                    If UCase(l_OrgText).IndexOf("RATE=") > -1 Then
                        If UCase(l_OrgText).IndexOf("EDUCESS=") > -1 Then
                            ' The offsets skip the key and its opening quote, and stop before the
                            ' closing quote and the following space. For RATE="10" EDUCESS=...,
                            ' RATE= is at 0 and EDUCESS= at 10, so Substring(6, 10-0-8) gives
                            ' "10".
                            l_Ret(l_Ret.Length - 1)(0)(0)(0) = _
                                l_OrgText.Substring(UCase(l_OrgText).IndexOf("RATE=") + 6, _
                                UCase(l_OrgText).IndexOf("EDUCESS=") - UCase(l_OrgText).IndexOf("RATE=") - 8)
                        Else
                            l_Ret(l_Ret.Length - 1)(0)(0)(0) = _
                               l_OrgText.Substring(UCase(l_OrgText).IndexOf("RATE=") + 6, _
                               l_OrgText.IndexOf(">") - UCase(l_OrgText).IndexOf("RATE=") - 7)
                        End If
                        ' SECEDUCESS= also contains EDUCESS=, so IndexOf("EDUCESS=") finds the
                        ' right key only when EDUCESS comes before SECEDUCESS in the tag.
                        If UCase(l_OrgText).IndexOf("SECEDUCESS=") > -1 Then
                            l_Ret(l_Ret.Length - 1)(0)(0)(1) = _
                                l_OrgText.Substring(UCase(l_OrgText).IndexOf("EDUCESS=") + 9, _
                                UCase(l_OrgText).IndexOf("SECEDUCESS=") - UCase(l_OrgText).IndexOf("EDUCESS=") - 11)
                            l_Ret(l_Ret.Length - 1)(0)(0)(2) = _
                                l_OrgText.Substring(UCase(l_OrgText).IndexOf("SECEDUCESS=") + 12, _
                                UCase(l_OrgText).IndexOf(">") - UCase(l_OrgText).IndexOf("SECEDUCESS=") - 13)
                        ElseIf UCase(l_OrgText).IndexOf("EDUCESS=") > -1 Then
                            l_Ret(l_Ret.Length - 1)(0)(0)(1) = _
                                l_OrgText.Substring(UCase(l_OrgText).IndexOf("EDUCESS=") + 9, _
                                UCase(l_OrgText).IndexOf(">") - UCase(l_OrgText).IndexOf("EDUCESS=") - 10)
                        End If
                        ' When SBCCESS is present it ends the cess values instead of ">", so slots
                        ' 1 and 2 are recomputed against that end point. Here -14 is 12 for the
                        ' key and quote plus 2 for the closing quote and space.
                        If UCase(l_OrgText).IndexOf("SBCCESS=") > -1 Then
                            If UCase(l_OrgText).IndexOf("SECEDUCESS=") > -1 Then
                                l_Ret(l_Ret.Length - 1)(0)(0)(1) = _
                                    l_OrgText.Substring(UCase(l_OrgText).IndexOf("EDUCESS=") + 9, _
                                    UCase(l_OrgText).IndexOf("SECEDUCESS=") - UCase(l_OrgText).IndexOf("EDUCESS=") - 11)
                                l_Ret(l_Ret.Length - 1)(0)(0)(2) = _
                                    l_OrgText.Substring(UCase(l_OrgText).IndexOf("SECEDUCESS=") + 12, _
                                    UCase(l_OrgText).IndexOf("SBCCESS=") - UCase(l_OrgText).IndexOf("SECEDUCESS=") - 14)
                            ElseIf UCase(l_OrgText).IndexOf("EDUCESS=") > -1 Then
                                l_Ret(l_Ret.Length - 1)(0)(0)(1) = _
                                    l_OrgText.Substring(UCase(l_OrgText).IndexOf("EDUCESS=") + 9, _
                                    UCase(l_OrgText).IndexOf("SBCCESS=") - UCase(l_OrgText).IndexOf("EDUCESS=") - 11)
                            End If
                            l_Ret(l_Ret.Length - 1)(0)(0)(3) = _
                                l_OrgText.Substring(UCase(l_OrgText).IndexOf("SBCCESS=") + 9, _
                                UCase(l_OrgText).IndexOf(">") - UCase(l_OrgText).IndexOf("SBCCESS=") - 10)
                        Else
                            ' Without SBCCESS the fourth slot becomes the Double 0.0 rather than
                            ' the Integer 0 added above.
                            l_Ret(l_Ret.Length - 1)(0)(0)(3) = 0.0
                        End If
                    End If

                    ' The recursive call treats xSubTag as the section and xSubTag1 as the
                    ' repeated tag, with no fourth argument, so the nested result is in flat form.
                    l_Ret(l_Ret.Length - 1)(0)(1) = GetPeriodAmtArr(l_OrgText, xSubTag, xSubTag1)
                End If
            End While
            ' Needs a header plus at least six values. The four RemoveAt calls turn header
            ' [tag,a1..a6] into [tag,a1,a4], and the clone keeps the values for the sums.
            If l_Ret.Length >= 7 And xSubTag <> "CHALLAN-NUMBER" Then
                Dim l_tmp As Object = l_Ret.Clone
                l_Ret(0).RemoveAt(2)
                l_Ret(0).RemoveAt(2)
                l_Ret(0).RemoveAt(3)
                l_Ret(0).RemoveAt(3)
                ReDim Preserve l_Ret(2)
                ' For example, values 100,200,300,10,20,30 give 600 and 60; any values past the
                ' sixth are dropped.
                l_Ret(1) = Val(l_tmp(1)) + Val(l_tmp(2)) + Val(l_tmp(3))
                l_Ret(2) = Val(l_tmp(4)) + Val(l_tmp(5)) + Val(l_tmp(6))
            End If
        Catch ex As Exception
            ' After the message, the partly built array is still returned.
            MsgBox(Err.Description, vbCritical)
        End Try
        Return l_Ret
    End Function

End Class
