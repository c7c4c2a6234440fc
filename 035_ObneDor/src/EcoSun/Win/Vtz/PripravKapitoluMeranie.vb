' Builds the measurements chapter of a report for one device from the quantities recorded on an
' inspection, and returns it as a list of paragraph entries made through PripravReviznuSpravu's
' append helpers. Quantities are walked in PoradieRiadku order and split by owning device. Those
' whose device name matches the current device go straight under the device subheading. The rest
' are collected in a second list, grouped under their own item headings, and that list is appended
' after the main entries under its own subheading. The returned list is empty when the inspection
' has no quantities.
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Vtz

    Public Class PripravKapitoluMeranie

        Public Shared Function MeranieNaZariadeni(ByVal lRichEditDocument As Document, ByVal lAktualneZariadenie As tZariadenie, ByVal lAktualnaPrehliadka As tPrehliadka) As List(Of RichEditDocHelper.ListOfParagraphs)
            ' Merania
            Dim lPreviousZariadenie As String = String.Empty
            Dim lVtzElektrickeZariadenie As tVtzZariadenieElektricke

            Dim lRietok As String
            Dim lPoradoveCislo As String

            Dim lKapitoly = New List(Of RichEditDocHelper.ListOfParagraphs)
            Dim lKapitolyPolozkyZariadenia = New List(Of RichEditDocHelper.ListOfParagraphs)
            Dim lSort As DevExpress.Xpo.SortProperty
            If Not lAktualnaPrehliadka.Veliciny Is Nothing AndAlso lAktualnaPrehliadka.Veliciny.Count > 0 Then
                lKapitoly = PripravReviznuSpravu.AppendListParagraphKapitola(lKapitoly, "Merania", 0)
                lKapitoly = PripravReviznuSpravu.AppendNewLine(lKapitoly)

                ' Only electrical devices of type Vtz_Elektro_Rozvadzac get the switchboard-input
                ' subheading; every other device, electrical or not, is headed by its Nazov.
                If lAktualneZariadenie.DruhVtz = EnumDruhVTZ.Elektrické Then
                    ' Narrowing assignment to the electrical subtype, reached only after DruhVtz
                    ' has marked the device as electrical.
                    lVtzElektrickeZariadenie = lAktualneZariadenie
                    If lVtzElektrickeZariadenie.TypZariadeniaElektricke = EnumTypCiselnika.Vtz_Elektro_Rozvadzac Then
                        PripravReviznuSpravu.AppendListParagraphKapitola(lKapitoly, "Merania na vstupe rozvádzača :", 1)
                    Else
                        PripravReviznuSpravu.AppendListParagraphKapitola(lKapitoly, "Merania na zariadení : " & lAktualneZariadenie.Nazov, 1)
                    End If
                Else
                    PripravReviznuSpravu.AppendListParagraphKapitola(lKapitoly, "Merania na zariadení : " & lAktualneZariadenie.Nazov, 1)
                End If

                ' Sorting is set on the collection itself, so the enumeration below follows
                ' PoradieRiadku ascending and the collection keeps this order for later readers.
                lSort = New DevExpress.Xpo.SortProperty("PoradieRiadku", DevExpress.Xpo.DB.SortingDirection.Ascending)
                lSort.Direction = DevExpress.Xpo.DB.SortingDirection.Ascending

                lAktualnaPrehliadka.Veliciny.Sorting = New DevExpress.Xpo.SortingCollection(lSort)

                For Each lVelicina As tMeranieVelicina In lAktualnaPrehliadka.Veliciny
                    ' Ownership is decided by comparing device names, not object identity, so
                    ' another device with the same Nazov is treated as the current one.
                    If lVelicina.Zariadenie.Nazov = lAktualneZariadenie.Nazov Then
                        lRietok = lVelicina.Nazov & " " & lVelicina.Skratka & " = " & lVelicina.Hodnota.ToString & " " & lVelicina.MernaJednotka.Kod.ToString
                        lKapitoly = PripravReviznuSpravu.AppendListParagraphKapitola(lKapitoly, lRietok, 2)
                    Else
                        'výpis parametrov položiek zariadenia
                        If Not lVelicina.Zariadenie.SerioveCislo Is Nothing Then
                            ' The item heading gets a ' - v.č. ' suffix with the serial number
                            ' only when one is set.
                            lPoradoveCislo = " - v.č. " & lVelicina.Zariadenie.SerioveCislo
                        Else
                            lPoradoveCislo = String.Empty
                        End If

                        lRietok = lVelicina.Zariadenie.Nazov & lPoradoveCislo
                        ' A heading is written for the first foreign item and again whenever the
                        ' item name differs from the previous quantity's, so only consecutive
                        ' quantities share a heading; for the item order A, A, B, A the headings
                        ' are A, B, A.
                        If lPreviousZariadenie = String.Empty Then
                            lKapitolyPolozkyZariadenia = PripravReviznuSpravu.AppendListParagraphKapitola(lKapitolyPolozkyZariadenia, lRietok, 2)
                        Else
                            If lPreviousZariadenie <> lVelicina.Zariadenie.Nazov Then
                                lKapitolyPolozkyZariadenia = PripravReviznuSpravu.AppendListParagraphKapitola(lKapitolyPolozkyZariadenia, lRietok, 2)
                            End If
                        End If

                        lRietok = lVelicina.Nazov & " " & lVelicina.Skratka & " = " & lVelicina.Hodnota.ToString & " " & lVelicina.MernaJednotka.Kod.ToString
                        ' Item quantities use level -1, while the device's own quantities use
                        ' level 2.
                        lKapitolyPolozkyZariadenia = PripravReviznuSpravu.AppendListParagraphKapitola(lKapitolyPolozkyZariadenia, lRietok, -1)
                        lPreviousZariadenie = lVelicina.Zariadenie.Nazov
                    End If
                Next

                lKapitoly = PripravReviznuSpravu.AppendNewLine(lKapitoly)
                ' The item subheading and its collected entries come after the device's own
                ' quantities and a blank line.
                If lKapitolyPolozkyZariadenia.Capacity > 0 Then
                    PripravReviznuSpravu.AppendListParagraphKapitola(lKapitoly, "Merania na položkách zariadenia : ", 1)
                    lKapitoly.AddRange(lKapitolyPolozkyZariadenia)
                    lKapitoly = PripravReviznuSpravu.AppendNewLine(lKapitoly)
                End If
            End If
            Return lKapitoly
        End Function

    End Class

End Namespace
