' Builds HTML for a distribution detail report and for a note page from template files under
' BLANKRETPATH. Spec_DistrbDet fills the period placeholder, repeats the template's row block once
' per record and wraps the rows in the template's surrounding text, while Spec_PrntSRetNote
' expands macros in a note and inserts it into a second template.
Imports System.Drawing.Printing
Imports selvoNoBase

Partial Module SpecialRep

    Function Spec_DistrbDet(ByVal PrntArr As ArrayList) As String
        Dim TmpString As String

        Spec_DistrbDet = My.Computer.FileSystem.ReadAllText(BLANKRETPATH & "\DISTRDET.Html")
        ' Element 0 of PrntArr holds the period text, and the records start at index 1.
        Spec_DistrbDet = Spec_DistrbDet.Replace("?prdfrmto?", PrntArr(0))

        ' Elements 1, 2 and 3 of the result are used as the row block, the text before it and the
        ' text after it.
        Dim HtmTblInfo = GetHtmTableInfo("<rowstart>", "<rowend>", Spec_DistrbDet)

        TmpString = ""

        Dim varName(7) As String
        varName(0) = "?srno?"       'NUMERO PROGRESSIVO
        varName(1) = "?docdateno?"  'DATA del DOCum.

        varName(2) = "?prvdet?"     'Precedente
        varName(3) = "?servdesc?"   'SERVIZI DESC

        varName(4) = "?servval?"    'SERVIZIO CUI FA RIFERIMENTO
        varName(5) = "?stax?"        'ALIQUOTA

        varName(6) = "?edshe?"    'EDIZIONE SERVIZIO
        varName(7) = "?totcr?"    'TOTALE C/D

        Dim idxArr As Integer
        ' When PrntArr holds only the period element, no rows are built and the result is just the
        ' surrounding text.
        For idxArr = 1 To PrntArr.Count - 1
            Try
                TmpString = TmpString + HtmTblInfo(1)
                If IsArray(PrntArr(idxArr)) Then
                    'FLD --> n.|n.DATA DOC|PREC.|VALORI PRODOTTO SERVIZIO| VALORE PREZ|ALIQUOTA|EDIZIONE SERVIZIO|TOTALE C/
                    Dim fld(7) As String
                    fld(0) = PrntArr(idxArr)(0) 'NUMERO PROGRESSIVO
                    fld(1) = PrntArr(idxArr)(1) 'DATA del DOCum.

                    fld(2) = PrntArr(idxArr)(2) 'Precedente
                    fld(3) = PrntArr(idxArr)(3) 'SERVIZI DESC

                    ' No source column fills this placeholder, so source items 4 to 6 move to
                    ' fields 5 to 7.
                    fld(4) = "" 'SERVIZIO CUI FA RIFERIMENTO
                    fld(5) = PrntArr(idxArr)(4) 'ALIQUOTA

                    fld(6) = PrntArr(idxArr)(5)    'EDIZIONE SERVIZIO
                    fld(7) = PrntArr(idxArr)(6)    'TOTALE C/D

                    ' The last argument is True only for the final record.
                    ReplaceVar(TmpString, varName, fld, CBool(IIf(idxArr = PrntArr.Count - 1, True, False)))
                End If
            Catch
            End Try
        Next

        Spec_DistrbDet = HtmTblInfo(2) & TmpString & HtmTblInfo(3)

    End Function

    Function Spec_PrntSRetNote(ByVal aNote As String) As String
        Dim RetStr As String
        RetStr = Rep2Macro(aNote, True)

        RetStr = RepMacro(RetStr)
        ' Line breaks become <br> so they still show in the HTML.
        RetStr = RetStr.Replace(vbCrLf, "<br>")

        Spec_PrntSRetNote = My.Computer.FileSystem.ReadAllText(BLANKRETPATH & "\EditFl.Html")

        Spec_PrntSRetNote = Spec_PrntSRetNote.Replace("?replchr?", RetStr)

    End Function

End Module
