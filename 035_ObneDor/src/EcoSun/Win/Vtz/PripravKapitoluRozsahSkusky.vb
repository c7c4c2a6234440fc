' Writes the checks (kontroly) of one inspection for one device into a rich edit document as a
' table inserted at the caret. Each group of checks gets a merged, centered, bold row with its
' name, and each check gets a pair of description and result cells. Checks are ordered by group
' code and then PoradieRiadku, and checks of other devices are skipped. Devices in the elevator
' category get a four-column table whose second column pair is filled by jumping back to earlier
' rows at fixed row indexes; other devices get two columns. The table goes directly into the
' document, so the returned list carries only the spacing entries added after it.
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Vtz
    Public Class PripravKapitoluRozsahSkusky


        ''' <summary>
        ''' lZatialCislo is the current row index, and lPocetRiadkov is the column offset of the
        ''' description/result pair being filled: 0 for the left pair, or 2 for the right pair in
        ''' the elevator layout.
        ''' </summary>
        Public Shared Function KontrolyNaZariadeni(ByVal lRichEditDocument As Document, ByVal lAktualneZariadenie As tZariadenie, ByVal lAktualnaPrehliadka As tPrehliadka) As List(Of RichEditDocHelper.ListOfParagraphs)
            Dim lSort = New SortingCollection
            Dim lPrevSkupinaKontrol As String = String.Empty
            Dim lZatialCislo As Integer = 0
            Dim lPocetRiadkov As Integer = 0
            Dim lStlpecCislo As Integer = 0
            Dim g_Vytah As Boolean = False
            Dim lTable As Table
            Dim lKapitoly = New List(Of RichEditDocHelper.ListOfParagraphs)
            Dim lKapitolyPolozkyZariadenia = New List(Of RichEditDocHelper.ListOfParagraphs)

            Dim lVysledok As String
            Dim lPrevCharacterProperties As CharacterProperties
            Dim lPrevParagraphProperties As ParagraphProperties
            'pridaj kontroly
            If Not lAktualnaPrehliadka.Kontroly Is Nothing AndAlso lAktualnaPrehliadka.Kontroly.Count > 0 Then
                ' Sorting by group code first keeps each group contiguous, so a group header is
                ' written once per run of that group.
                lSort.Add(New SortProperty("DruhKontroly.SkupinaKontrol.Kod", DevExpress.Xpo.DB.SortingDirection.Ascending))
                lSort.Add(New SortProperty("PoradieRiadku", DevExpress.Xpo.DB.SortingDirection.Ascending))
                lAktualnaPrehliadka.Kontroly.Sorting = lSort
                ' The elevator layout is chosen only when Skupina and its KategReviznejSpravy both
                ' exist and the category name equals 'Kat.:Výťah' exactly, including case.
                If Not lAktualneZariadenie.Skupina Is Nothing AndAlso Not lAktualneZariadenie.Skupina.KategReviznejSpravy Is Nothing AndAlso lAktualneZariadenie.Skupina.KategReviznejSpravy.Nazov.Equals("Kat.:Výťah") Then
                    g_Vytah = True
                    ' vytvorit tabulku
                    lTable = lRichEditDocument.Tables.Create(lRichEditDocument.CaretPosition, 1, 4)
                    ' Unit is switched to millimetres before the widths are set, so the
                    ' PreferredWidth values below are millimetres: 100/20/100/20 for two
                    ' description/result pairs.
                    lRichEditDocument.Unit = DevExpress.Office.DocumentUnit.Millimeter
                    lTable(0, 0).PreferredWidthType = DevExpress.XtraRichEdit.API.Native.WidthType.Fixed
                    lTable(0, 0).PreferredWidth = 100
                    lTable(0, 1).PreferredWidthType = DevExpress.XtraRichEdit.API.Native.WidthType.Fixed
                    lTable(0, 1).PreferredWidth = 20
                    lTable(0, 2).PreferredWidthType = DevExpress.XtraRichEdit.API.Native.WidthType.Fixed
                    lTable(0, 2).PreferredWidth = 100
                    lTable(0, 3).PreferredWidthType = DevExpress.XtraRichEdit.API.Native.WidthType.Fixed
                    lTable(0, 3).PreferredWidth = 20
                Else
                    g_Vytah = False
                    lTable = lRichEditDocument.Tables.Create(lRichEditDocument.CaretPosition, 1, 2)
                    ' Same unit switch; here a single pair of a 200 mm description cell and a 30
                    ' mm result cell.
                    lRichEditDocument.Unit = DevExpress.Office.DocumentUnit.Millimeter
                    lTable(0, 0).PreferredWidthType = DevExpress.XtraRichEdit.API.Native.WidthType.Fixed
                    lTable(0, 0).PreferredWidth = 200
                    lTable(0, 1).PreferredWidthType = DevExpress.XtraRichEdit.API.Native.WidthType.Fixed
                    lTable(0, 1).PreferredWidth = 30
                End If




                lPrevSkupinaKontrol = String.Empty
                For Each lKontrola As tKontrola In lAktualnaPrehliadka.Kontroly
                    ' A check belongs to the device when the device names match; checks of other
                    ' devices produce nothing.
                    If lKontrola.Zariadenie.Nazov = lAktualneZariadenie.Nazov Then
                        ' Skupina kontrol
                        If Not lKontrola.DruhKontroly Is Nothing AndAlso Not lKontrola.DruhKontroly.SkupinaKontrol Is Nothing Then
                            ' A header row is added only when the group Kod changes. Checks with
                            ' no kind or group get no header and leave the previous group code in
                            ' place for the next comparison.
                            If lPrevSkupinaKontrol <> lKontrola.DruhKontroly.SkupinaKontrol.Kod Then
                                ' Appending first keeps a spare row after the one being written,
                                ' because row lZatialCislo is then merged across all columns and
                                ' filled with the group Nazov.
                                lTable.Rows.Append()
                                If g_Vytah = True Then
                                    lTable.MergeCells(lTable(lZatialCislo, 0), lTable(lZatialCislo, 3))
                                Else
                                    lTable.MergeCells(lTable(lZatialCislo, 0), lTable(lZatialCislo, 1))
                                End If

                                ' Get paragraph properties of the specified paragraph range
                                lPrevParagraphProperties = lRichEditDocument.BeginUpdateParagraphs(lTable(lZatialCislo, 0).Range)
                                ' Change paragraph properties
                                lPrevParagraphProperties.Alignment = ParagraphAlignment.Center
                                ' Get clone character properties for the specified character range.
                                lPrevCharacterProperties = lRichEditDocument.BeginUpdateCharacters(lTable(lZatialCislo, 0).Range)
                                ' Modify boldness for the cloned properties
                                lPrevCharacterProperties.Bold = True
                                lRichEditDocument.InsertSingleLineText(lTable(lZatialCislo, 0).Range.Start, lKontrola.DruhKontroly.SkupinaKontrol.Nazov)
                                ' The row index moves on by one after the header, so the next
                                ' check writes into the row just appended.
                                lZatialCislo = lZatialCislo + 1
                                lPrevSkupinaKontrol = lKontrola.DruhKontroly.SkupinaKontrol.Kod
                            Else
                                lPrevSkupinaKontrol = lKontrola.DruhKontroly.SkupinaKontrol.Kod
                            End If
                        End If


                        If Not lKontrola.DruhKontroly Is Nothing Then
                            ' Vysledok 0 takes the kind's positive outcome and any other value
                            ' takes the negative one. The outcome is shown by its enum member
                            ' name, or as a dash string when it is Neuplatňuje_sa.
                            If lKontrola.Vysledok = 0 Then
                                If lKontrola.DruhKontroly.PozitivnyVysledok = EnumKontrolaPozitivna.Neuplatňuje_sa Then
                                    lVysledok = "–––"
                                Else
                                    lVysledok = lKontrola.DruhKontroly.PozitivnyVysledok.ToString
                                End If
                            Else
                                If lKontrola.DruhKontroly.NegativnyVysledok = EnumKontrolaNegativna.Neuplatňuje_sa Then
                                    lVysledok = "–––"
                                Else
                                    lVysledok = lKontrola.DruhKontroly.NegativnyVysledok.ToString
                                End If
                            End If
                        Else
                            'ak nie je Druh kontroly
                            lVysledok = "–––"
                        End If

                        ' The elevator layout wraps into the right column pair at fixed rows.
                        ' Reaching row 11 in the left pair jumps to row 1 on the right, 22 jumps
                        ' to 12, 32 to 23 and 37 to 33, while reaching 12, 23, 33 or 38 switches
                        ' back to the left pair. The lPocetRiadkov = 0 guard allows a jump only
                        ' from the left pair, so the right pair passes those indexes without
                        ' looping.
                        If g_Vytah = True Then
                            If lZatialCislo = 38 Then
                                lPocetRiadkov = 0
                            ElseIf lZatialCislo = 37 Then
                                If lPocetRiadkov = 0 Then
                                    lZatialCislo = 33
                                    lPocetRiadkov = 2
                                End If
                            ElseIf lZatialCislo = 33 Then
                                lPocetRiadkov = 0
                            ElseIf lZatialCislo = 32 Then
                                If lPocetRiadkov = 0 Then
                                    lZatialCislo = 23
                                    lPocetRiadkov = 2
                                End If
                            ElseIf lZatialCislo = 23 Then
                                lPocetRiadkov = 0
                            ElseIf lZatialCislo = 22 Then
                                If lPocetRiadkov = 0 Then
                                    lZatialCislo = 12
                                    lPocetRiadkov = 2
                                End If
                            ElseIf lZatialCislo = 12 Then
                                lPocetRiadkov = 0
                            ElseIf lZatialCislo = 11 Then
                                If (lPocetRiadkov = 0) Then
                                    lZatialCislo = 1
                                    lPocetRiadkov = 2
                                End If
                            End If
                        End If

                        ' The description goes into column lPocetRiadkov and the result into the
                        ' next column, both in row lZatialCislo.
                        lRichEditDocument.InsertSingleLineText(lTable(lZatialCislo, lPocetRiadkov).Range.Start, lKontrola.PopisKontroly)
                        lRichEditDocument.InsertSingleLineText(lTable(lZatialCislo, lPocetRiadkov + 1).Range.Start, lVysledok)

                        ' Rows are appended only while the left pair is being filled; the right
                        ' pair writes into rows the left pair already created.
                        If lPocetRiadkov = 0 Then
                            lTable.Rows.Append()
                        End If

                        lZatialCislo = lZatialCislo + 1
                    End If
                Next
                ' The returned list gets only blank-line entries here; the table itself is already
                ' in lRichEditDocument.
                lKapitoly = PripravReviznuSpravu.AppendNewLine(lKapitoly)


                lKapitoly = PripravReviznuSpravu.AppendNewLine(lKapitoly)
                If lKapitolyPolozkyZariadenia.Capacity > 0 Then
                    lKapitoly = PripravReviznuSpravu.AppendListParagraphKapitola(lKapitoly, "Kontroly na položkách zariadenia : ", 1)
                    lKapitoly.AddRange(lKapitolyPolozkyZariadenia)
                    lKapitoly = PripravReviznuSpravu.AppendNewLine(lKapitoly)
                End If
            End If
            Return lKapitoly
        End Function

    End Class
End Namespace
