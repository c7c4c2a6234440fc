' Produces three report chapters about defects (nedostatky), each returned as a list of paragraph
' entries built with PripravReviznuSpravu's append helpers. One lists the current inspection's
' unresolved defects with their numbers and texts. Another groups the same unresolved defects by
' their removal-deadline text. The third summarizes which defects of a previous inspection were
' resolved. The first two read the same Nedostatky collection, and OdstranenieNedostatkov sets
' that collection's Sorting to TerminOdstranenia, so calling it first changes the order in which
' ZisteneNedostatky lists defects.
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Vtz

    Public Class PripravKapitoluNedostatky

        ''' <summary>
        ''' Writes the heading whenever the inspection has any defect, even if all are already
        ''' resolved; in that case only the heading and a blank line are returned.
        ''' </summary>
        Public Shared Function ZisteneNedostatky(ByVal lAktualneZariadenie As tZariadenie, ByVal lAktualnaPrehliadka As tPrehliadka) As List(Of RichEditDocHelper.ListOfParagraphs)
            '###############################
            'zistené nedostatky
            Dim lKodNedostatku As String
            Dim lPopisNedostatku As String
            Dim lMiestoOdstranenia As String = String.Empty
            Dim lDruh As tDruhNedostatku

            Dim lKapitoly = New List(Of RichEditDocHelper.ListOfParagraphs)

            If Not lAktualnaPrehliadka.Nedostatky Is Nothing AndAlso lAktualnaPrehliadka.Nedostatky.Count > 0 Then
                lKapitoly = PripravReviznuSpravu.AppendListParagraphKapitola(lKapitoly, "Zistené nedostatky", 0)
                lKapitoly = PripravReviznuSpravu.AppendNewLine(lKapitoly)

                For Each lNedostatok As tNedostatok In lAktualnaPrehliadka.Nedostatky
                    ' Resolved defects are skipped, and the rest are emitted in the collection's
                    ' current order.
                    If lNedostatok.NedostatokOdstraneny = False Then

                        ' DruhNedostatku is dereferenced without a check, so each defect is
                        ' expected to have a kind.
                        lKodNedostatku = lNedostatok.DruhNedostatku.KodNedostatku
                        ' Null code and text become empty strings, so the concatenation below
                        ' yields just the number marker when the text is missing.
                        If lKodNedostatku Is Nothing Then lKodNedostatku = String.Empty
                        lPopisNedostatku = lNedostatok.TextNedostatku
                        If lPopisNedostatku Is Nothing Then lPopisNedostatku = String.Empty

                        lDruh = lNedostatok.DruhNedostatku
                        Select Case lDruh.TypTerminuOdstranenia
                            Case enumTypTerminuOdstranenia.V_texte_opatrenia
                                lMiestoOdstranenia = " - v texte opatrenia"
                            Case enumTypTerminuOdstranenia.Pred_uvedením_do_prevádzky
                                lMiestoOdstranenia = " - pred uvedením do prevádzky"
                            Case enumTypTerminuOdstranenia.K_dátumu
                                lMiestoOdstranenia = " - do " & lNedostatok.TerminOdstranenia.ToString("dd.MM.yyyy")
                        End Select

                        ' Each unresolved defect becomes a level 1 entry made of '<<:', Cislo and
                        ' '>>', followed directly by its text, then a blank line.
                        lKapitoly = PripravReviznuSpravu.AppendListParagraphKapitola(lKapitoly, "<<:" & lNedostatok.Cislo & ">>" & lPopisNedostatku, 1)
                        lKapitoly = PripravReviznuSpravu.AppendNewLine(lKapitoly)
                    End If
                Next
            End If
            Return lKapitoly
        End Function

        ''' <summary>
        ''' Lists unresolved defects as 'Nedostatok č.' lines and merges consecutive defects whose
        ''' removal-deadline text is identical into one line. It keeps one pending line
        ''' (lPrevPoradoveCislo plus its deadline text) and writes it only when the next defect's
        ''' deadline text differs or the loop ends.
        ''' </summary>
        Public Shared Function OdstranenieNedostatkov(ByVal lAktualneZariadenie As tZariadenie, ByVal lAktualnaPrehliadka As tPrehliadka) As List(Of RichEditDocHelper.ListOfParagraphs)
            Dim lPrevNed As tNedostatok = Nothing
            Dim lPoradoveCislo As String = String.Empty
            Dim lPrevPoradoveCislo As String = String.Empty
            Dim lPoradoveCisloMiesto As String = String.Empty
            Dim lPrevPoradoveCisloMiesto As String = String.Empty

            Dim lDruh As tDruhNedostatku
            Dim lPrevDruh As tDruhNedostatku
            Dim lPoradoveCisloLast As String = String.Empty
            Dim lMiestoOdstranenia As String = String.Empty
            Dim lPrevMiestoOdstranenia As String = String.Empty


            Dim lSort As DevExpress.Xpo.SortProperty

            Dim lKapitoly = New List(Of RichEditDocHelper.ListOfParagraphs)

            If Not lAktualnaPrehliadka.Nedostatky Is Nothing AndAlso lAktualnaPrehliadka.Nedostatky.Count > 0 Then
                lKapitoly = PripravReviznuSpravu.AppendListParagraphKapitola(lKapitoly, "Užívateľ je povinný zabezpečiť odstránenie závad a nedostatkov", 0)
                lKapitoly = PripravReviznuSpravu.AppendNewLine(lKapitoly)


                ' Ordering by TerminOdstranenia puts defects with the same date next to each
                ' other, and that adjacency is what lets the merge below combine them.
                lSort = New DevExpress.Xpo.SortProperty("TerminOdstranenia", DevExpress.Xpo.DB.SortingDirection.Ascending)
                lSort.Direction = DevExpress.Xpo.DB.SortingDirection.Ascending

                lAktualnaPrehliadka.Nedostatky.Sorting = New DevExpress.Xpo.SortingCollection(lSort)

                For Each lAktNed As tNedostatok In lAktualnaPrehliadka.Nedostatky
                    If lAktNed.NedostatokOdstraneny = False Then
                        lPoradoveCislo = "<<=" & lAktNed.Cislo & ">>"

                        lDruh = lAktNed.DruhNedostatku
                        ' The deadline text is a fixed phrase for the two phrase types, and ' - do
                        ' ' plus the date as dd.MM.yyyy for K_dátumu; with no Case Else, any other
                        ' type keeps the text left by the previous defect.
                        Select Case lDruh.TypTerminuOdstranenia
                            Case enumTypTerminuOdstranenia.V_texte_opatrenia
                                lMiestoOdstranenia = " - v texte opatrenia"
                            Case enumTypTerminuOdstranenia.Pred_uvedením_do_prevádzky
                                lMiestoOdstranenia = " - pred uvedením do prevádzky"
                            Case enumTypTerminuOdstranenia.K_dátumu
                                lMiestoOdstranenia = " - do " & lAktNed.TerminOdstranenia.ToString("dd.MM.yyyy")
                        End Select


                        ' The first unresolved defect only starts the pending line; nothing is
                        ' written yet.
                        If lPrevNed Is Nothing Then
                            lPrevPoradoveCislo = lPoradoveCislo
                            lPrevPoradoveCisloMiesto = lPrevPoradoveCislo & lMiestoOdstranenia
                        Else
                            ' The previous defect's deadline text is recomputed from lPrevNed on
                            ' each pass rather than carried over from the last iteration.
                            lPrevDruh = lPrevNed.DruhNedostatku
                            Select Case lPrevDruh.TypTerminuOdstranenia
                                Case enumTypTerminuOdstranenia.V_texte_opatrenia
                                    lPrevMiestoOdstranenia = " - v texte opatrenia"
                                Case enumTypTerminuOdstranenia.Pred_uvedením_do_prevádzky
                                    lPrevMiestoOdstranenia = " - pred uvedením do prevádzky"
                                Case enumTypTerminuOdstranenia.K_dátumu
                                    lPrevMiestoOdstranenia = " - do " & lPrevNed.TerminOdstranenia.ToString("dd.MM.yyyy")
                            End Select

                            ' Worked example: unresolved defects 1 and 2 share text X, and defect
                            ' 3 has Y. After 1 the pending line is '<<=1>>' + X. After 2 it
                            ' becomes '<<=1>>, <<=2>>' + X. At 3 that line is written and '<<=3>>'
                            ' + Y becomes pending, to be written after the loop.
                            If lPrevMiestoOdstranenia = lMiestoOdstranenia Then
                                lPrevPoradoveCislo = lPrevPoradoveCislo & ", " & lPoradoveCislo
                                lPrevPoradoveCisloMiesto = lPrevPoradoveCislo & lMiestoOdstranenia
                            Else
                                lKapitoly = PripravReviznuSpravu.AppendListParagraphKapitola(lKapitoly, "Nedostatok č. " & lPrevPoradoveCisloMiesto, 1)
                                lKapitoly = PripravReviznuSpravu.AppendNewLine(lKapitoly)
                                lPrevPoradoveCislo = lPoradoveCislo
                                lPrevPoradoveCisloMiesto = lPrevPoradoveCislo & lMiestoOdstranenia
                            End If
                        End If
                        ' lPrevNed advances only on unresolved defects, so resolved ones in
                        ' between never split a group.
                        lPrevNed = lAktNed
                    End If
                Next

                ' Flushes the last pending line; it stays empty only when no defect was
                ' unresolved, which leaves just the heading.
                If lPrevPoradoveCisloMiesto <> String.Empty Then
                    lKapitoly = PripravReviznuSpravu.AppendListParagraphKapitola(lKapitoly, "Nedostatok č. " & lPrevPoradoveCisloMiesto, 1)
                    lKapitoly = PripravReviznuSpravu.AppendNewLine(lKapitoly)
                End If
            End If
            Return lKapitoly
        End Function

        ''' <summary>
        ''' Summarizes what happened to the defects of lPredchadzajucaPrehliadka. The heading is
        ''' always written. The sentence below it depends on whether a previous inspection exists
        ''' and on how many of its defects are resolved versus unresolved, with singular or plural
        ''' wording chosen by count.
        ''' </summary>
        Public Shared Function PredchadzajuceNedostatky(ByVal lAktualneZariadenie As tZariadenie, ByVal lAktualnaPrehliadka As tPrehliadka, ByVal lPredchadzajucaPrehliadka As tPrehliadka) As List(Of RichEditDocHelper.ListOfParagraphs)

            Dim lTextOdstranene As String = String.Empty
            Dim lTextNeodstranene As String = String.Empty
            Dim lCislo As String

            Dim lPoradoveCisloNedostatku As Integer = 0
            Dim lPocetNedostatkov As Integer = 0
            Dim lPocetOdstranenych As Integer = 0
            Dim lPocetNeOdstranenych As Integer = 0

            '###############################
            'predchádzajúce nedostatky
            Dim lKapitoly = New List(Of RichEditDocHelper.ListOfParagraphs)
            lKapitoly = PripravReviznuSpravu.AppendListParagraphKapitola(lKapitoly, "Odstránenie závad z predchádzajúcej odbornej činnosti", 0)
            lKapitoly = PripravReviznuSpravu.AppendNewLine(lKapitoly)

            If lPredchadzajucaPrehliadka Is Nothing Then
                lKapitoly = PripravReviznuSpravu.AppendListParagraphKapitola(lKapitoly, "Nebol predložený žiadny doklad o vykonaní predchádzajúcich odborných činností.", -1)
                lKapitoly = PripravReviznuSpravu.AppendNewLine(lKapitoly)
            Else

                ' Nedostatky of the previous inspection is enumerated without a null check.
                ' lPoradoveCisloNedostatku counts every defect starting at 1, so a defect without
                ' Cislo is shown by its position; for example, the third one appears as '3'.
                For Each lNed As tNedostatok In lPredchadzajucaPrehliadka.Nedostatky
                    lPoradoveCisloNedostatku = lPoradoveCisloNedostatku + 1

                    lCislo = lNed.Cislo
                    If lCislo Is Nothing Then
                        lCislo = lPoradoveCisloNedostatku.ToString
                    End If

                    ' Numbers are gathered into a comma-separated list for each outcome, alongside
                    ' the counts used to pick the wording.
                    If lNed.NedostatokOdstraneny = True Then
                        lPocetOdstranenych = lPocetOdstranenych + 1
                        If lTextOdstranene = String.Empty Then
                            lTextOdstranene = lCislo
                        Else
                            lTextOdstranene = lTextOdstranene & ", " & lCislo
                        End If
                    Else
                        lPocetNeOdstranenych = lPocetNeOdstranenych + 1
                        If lTextNeodstranene = String.Empty Then
                            lTextNeodstranene = lCislo
                        Else
                            lTextNeodstranene = lTextNeodstranene & ", " & lCislo
                        End If
                    End If
                Next

                ' Both counts at zero means the previous inspection had no defects.
                If Not lPredchadzajucaPrehliadka Is Nothing And lPocetOdstranenych = 0 And lPocetNeOdstranenych = 0 Then
                    lKapitoly = PripravReviznuSpravu.AppendListParagraphKapitola(lKapitoly, "Nie sú žiadne nedostatky z predchádzajúcich odborných činností.", -1)
                    lKapitoly = PripravReviznuSpravu.AppendNewLine(lKapitoly)
                Else
                    ' When all defects are resolved, a fixed sentence is written, singular when
                    ' there is exactly one defect.
                    If lPocetNeOdstranenych = 0 Then
                        If lPocetOdstranenych = 1 Then
                            lKapitoly = PripravReviznuSpravu.AppendListParagraphKapitola(lKapitoly, "Nedostatok z predchádzajúcej odbornej činnosti bol odstránený.", -1)
                        Else
                            lKapitoly = PripravReviznuSpravu.AppendListParagraphKapitola(lKapitoly, "Všetky nedostatky z predchádzajúcich odborných činností boli odstránené.", -1)
                        End If
                        lKapitoly = PripravReviznuSpravu.AppendNewLine(lKapitoly)
                    Else
                        ' When all defects are unresolved, a fixed sentence is written, followed
                        ' by two blank lines instead of one.
                        If lPocetOdstranenych = 0 Then
                            If lPocetNeOdstranenych = 1 Then
                                lKapitoly = PripravReviznuSpravu.AppendListParagraphKapitola(lKapitoly, "Nedostatok nebol odstránený a je uvedený v tejto revíznej správe.", -1)
                            Else
                                lKapitoly = PripravReviznuSpravu.AppendListParagraphKapitola(lKapitoly, "Nedostatky neboli odstránené a sú uvedené v tejto revíznej správe.", -1)
                            End If
                            lKapitoly = PripravReviznuSpravu.AppendNewLine(lKapitoly)
                            lKapitoly = PripravReviznuSpravu.AppendNewLine(lKapitoly)
                        Else
                            ' The mixed case builds one sentence that names the previous report's
                            ' CisloRevSpravy and its Termin as dd.MM.yyyy. Example: defects with
                            ' Cislo '1', none and '3', where the second is unresolved, give
                            ' lTextOdstranene '1, 3' and lTextNeodstranene '2'. The plural
                            ' resolved clause 'v bodoch č. 1, 3' is then followed by the singular
                            ' clause ' a v bode č. 2 ...'.
                            If lTextOdstranene <> String.Empty Then
                                If lPocetOdstranenych = 1 Then
                                    lTextOdstranene = "Nedostatok uvedený v správe č. " & lPredchadzajucaPrehliadka.CisloRevSpravy & " zo dňa " & lPredchadzajucaPrehliadka.Termin.ToString("dd.MM.yyyy") & " v bode č. " & lTextOdstranene & " bol odstránený"
                                Else
                                    lTextOdstranene = "Nedostatky uvedené v správe č. " & lPredchadzajucaPrehliadka.CisloRevSpravy & " zo dňa " & lPredchadzajucaPrehliadka.Termin.ToString("dd.MM.yyyy") & " v bodoch č. " & lTextOdstranene & " boli odstránené"
                                End If
                            End If

                            If lTextNeodstranene <> String.Empty Then
                                If lPocetNeOdstranenych = 1 Then
                                    lTextNeodstranene = " a v bode č. " & lTextNeodstranene & " nebol odstránený a je uvedený v tejto revíznej správe"
                                Else
                                    lTextNeodstranene = " a v bodoch č. " & lTextNeodstranene & " neboli odstránené a sú uvedené v tejto revíznej správe"
                                End If
                            End If

                            ' The two clauses are joined and closed with a period into a single
                            ' level -1 entry.
                            lKapitoly = PripravReviznuSpravu.AppendListParagraphKapitola(lKapitoly, lTextOdstranene & lTextNeodstranene & ".", -1)
                            lKapitoly = PripravReviznuSpravu.AppendNewLine(lKapitoly)
                        End If
                    End If
                End If
            End If
            Return lKapitoly
        End Function

    End Class

End Namespace
