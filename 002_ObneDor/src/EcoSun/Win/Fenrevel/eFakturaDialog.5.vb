' Collects the documents the eFaktura dialog should export, driven by the dialog's Param_Export_*
' settings and its Uow session. In import mode it returns an empty list. Otherwise it gathers
' candidates either from selected or focused grid rows or by querying Uow. It then narrows them in
' a fixed order: already-sent records, duplicate Oids, send obligation, issue-day shortcuts, date
' ranges and number ranges. Optionally it rewrites each remaining document's issue date to the
' current moment, asking for confirmation when the change looks large, and commits each changed
' document while the Uow application-logic flag is off.
Option Compare Text
Option Strict Off
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class eFakturaDialog
    Inherits ObneDor.Fw.Win.bXtraForm


    ''' <summary>
    ''' The result can be empty in two cases: in import mode, or when the user stops the date
    ''' rewrite. Filtering can also commit changes to Uow as a side effect.
    ''' </summary>
    Public Function DajDokladyNaExport() As List(Of tDokladFS)

        Dim zoznamDokladov As New List(Of tDokladFS)
        ' The wait text covers candidate search and filtering and is closed before the rewrite
        ' confirmation and progress display.
        Fw.Win.AplikaciaWin.WaitKolieskoAKratkyTextStart("Filtrovanie dokladov", "Hľadanie dokladov na export", Me.FindForm)

        ' nie je možnosť filtrovania dokladov na exporte, ak ide o import z EG

        If JeDruhOperacieImport() Then

            ' ide o import zo subsystéu EG
            Return zoznamDokladov

        Else
            ' ide o export z FENREVEL

            Dim tabulka As gr(Of tDokladVE)
            Dim tabulkaPDF As gr(Of tDokladPDFV)
            Dim uplnyVyber As Boolean

            ' The selection mode decides where candidates come from: grid rows, or queries over
            ' the whole Uow.
            Select Case Param_Export_Filter_OznacenieVyber

                Case Fw.Data.eTypVyberu.ColumnRowFocus
                    uplnyVyber = True

                    ' Each collector is built with a callback that appends to zoznamDokladov;
                    ' matching grid objects are passed to Invoke below.
                    tabulka = New gr(Of tDokladVE)(Sub(d)
                                                       zoznamDokladov.Add(d)

                                                   End Sub)

                    tabulkaPDF = New gr(Of tDokladPDFV)(Sub(d)
                                                            zoznamDokladov.Add(d)

                                                        End Sub)

                    ' podľa zvoleného typu virtuálneho pohľadu se riadi spôsob výberu datových gridov (buď aktuálny grid alebo aj "detaily"
                    Dim listOfGrids As List(Of ObneDor.Fw.Win.uPanelGrid)
                    ' uplnyVyber is set True just above, so on this path only this dialog's
                    ' PanelGrid is read.
                    If uplnyVyber Then
                        ' jeden
                        listOfGrids = {PanelGrid}.ToList
                    Else
                        'vsetky v objekte
                        listOfGrids = (From f In Application.OpenForms.OfType(Of ObneDor.Fw.Win.bXtraForm)() Where ObjectInForm(Of tDokladVE, Transformacia_POJ)().Contains(f) OrElse
                                                                                                                  ObjectInForm(Of tDokladPDF, TransformaciaPDF_POJ)().Contains(f) OrElse
                                                                                                                  ObjectInForm(Of tEfakturaOdoslana, EfakturaOdoslane_POJ)().Contains(f) Select f.GridPanel).ToList
                    End If

                    For Each grindik In listOfGrids

                        Dim oznaceneObjekty = grindik.GetObjectsOfSelectedOrFocusedRows(Of Fw.Data.XPObjectObneDor)().ToList
                        For Each ob In oznaceneObjekty
                            ' Select Case on GetType compares exact runtime types. An object of a
                            ' derived type matches no case, and rows of other types are skipped.
                            Select Case ob.GetType
                                Case GetType(tDokladVE)
                                    tabulka.Invoke(ob)
                                Case GetType(tDokladPDFV)
                                    tabulkaPDF.Invoke(ob)
                                Case GetType(tEfakturaOdoslana)
                                    ' A sent-eFaktura row stands for its document, which is
                                    ' dispatched by the same exact-type rule. The same document
                                    ' can therefore arrive twice, once directly and once through
                                    ' its sent record; the Oid grouping below removes such
                                    ' duplicates.
                                    Dim doklad As tDokladFS = CType(ob, tEfakturaOdoslana).Doklad
                                    Select Case doklad.GetType
                                        Case GetType(tDokladVE)
                                            tabulka.Invoke(CType(doklad, tDokladVE))
                                        Case GetType(tDokladPDFV)
                                            tabulkaPDF.Invoke(CType(doklad, tDokladPDFV))
                                    End Select
                            End Select
                        Next
                    Next

                Case Fw.Data.eTypVyberu.ColumnFilter

                    If Param_Export_Filter_ExportovatTypDoklFA Then
                        ' The query covers all VE invoice documents in Uow marked with OznacX "X",
                        ' not just the rows visible in a grid.
                        zoznamDokladov.AddRange(From d In New XPQuery(Of tDokladVE)(Uow) Where d.Tpoh = eTpoh.VE AndAlso d.FA AndAlso d.OznacX = "X")
                    End If

                    If Param_Export_Filter_ExportovatTypDoklPDF Then
                        zoznamDokladov.AddRange(From d In New XPQuery(Of tDokladPDFV)(Uow) Where d.Tpoh = eTpoh.PDFV AndAlso d.FA AndAlso d.OznacX = "X")
                    End If

                Case Fw.Data.eTypVyberu.ColumnFilterMixVsetky
                    ' The current user's Id is looked up in OznacVx, so each user's own marks
                    ' select the documents in this mode.
                    Dim idUzivatela = CType(CType(ADE, Fw.Data.AplikaciaData).AktualnyUzivatel, Fw.Data.tUzivatelBase).Id

                    If Param_Export_Filter_ExportovatTypDoklFA Then
                        zoznamDokladov.AddRange(From d In New XPQuery(Of tDokladVE)(Uow) Where d.Tpoh = eTpoh.VE AndAlso d.FA AndAlso d.OznacVx.Contains(idUzivatela))
                    End If

                    If Param_Export_Filter_ExportovatTypDoklPDF Then
                        zoznamDokladov.AddRange(From d In New XPQuery(Of tDokladPDFV)(Uow) Where d.Tpoh = eTpoh.PDFV AndAlso d.FA AndAlso d.OznacVx.Contains(idUzivatela))
                    End If

                Case Fw.Data.eTypVyberu.ColumnFilterMixNezoz
                    If Param_Export_Filter_ExportovatTypDoklFA Then
                        ' This mode ignores marks and takes every FA document of each enabled
                        ' type.
                        zoznamDokladov.AddRange(From d In New XPQuery(Of tDokladVE)(Uow) Where d.Tpoh = eTpoh.VE AndAlso d.FA)
                    End If

                    If Param_Export_Filter_ExportovatTypDoklPDF Then
                        zoznamDokladov.AddRange(From d In New XPQuery(Of tDokladPDFV)(Uow) Where d.Tpoh = eTpoh.PDFV AndAlso d.FA)
                    End If

            End Select

            ' Documents with no sending record are kept. A document with a record is dropped when
            ' EfakturaOdoslaniePravidla.JePrijataPostarom returns true for its state.
            If Param_Export_VynechatUzExportovane Then
                ' odstraň z existujúceho výberu doklady, ktoré sa už raz exportovali
                zoznamDokladov = zoznamDokladov.Where(Function(d) d.eFakturaOdoslanie Is Nothing OrElse Not EfakturaOdoslaniePravidla.JePrijataPostarom(d.eFakturaOdoslanie.Stav)).ToList
            End If
            ' Grouping by Oid keeps the first occurrence of each document. The next statement then
            ' keeps only documents the user marked for sending, or auto-decided ones evaluated as
            ' send or as unclear-rather-send.
            zoznamDokladov = (From objekt In zoznamDokladov
                              Group objekt By objekt.Oid Into prve_objekty = Group Select prve_objekty.First).ToList

            ' aj tie ktoré sa podľa kritérií majú exportovať alebo nie
            ' varianty eFakturaPovinnostOdoslat
            zoznamDokladov = zoznamDokladov.Where(Function(d) d.eFakturaPovinnostOdoslat = eEfakturaPovinnostOdoslat.Odoslat_UrcenePouzivatelom OrElse
                                                               (d.eFakturaPovinnostOdoslat = eEfakturaPovinnostOdoslat.RozhodnutAutomaticky AndAlso
                                                                {eEfakturaPovinnostAutoVyhodnotenie.NieJeJasne_RadsejOdoslat, eEfakturaPovinnostAutoVyhodnotenie.Odoslat}.Contains(d.eFakturaPovinnostAutoVyhodnotenie)
                                                               )
                                                     ).ToList
            ' The today and yesterday filters apply one after the other, so if both flags are set
            ' no document can pass both.
            If Param_Export_Filter_ExportovatLenDnesneDokl Then
                zoznamDokladov = zoznamDokladov.Where(Function(d) d.DatumV.Date = Today).ToList
            End If

            If Param_Export_Filter_ExportovatLenVcerajsieDokl Then
                Dim vcera = Today.AddDays(-1).Date
                zoznamDokladov = zoznamDokladov.Where(Function(d) d.DatumV.Date = vcera).ToList
            End If

            ' odrez podľa filtra datumov
            If Param_Export_Filter_DatumDo <> Nothing Then
                ' A Date compared with Nothing means the default Date, so an unset bound skips the
                ' filter. Bounds are inclusive. This range uses Datum, while the next pair uses
                ' the issue date DatumV.
                zoznamDokladov = zoznamDokladov.Where(Function(d) d.Datum.Date <= Param_Export_Filter_DatumDo).ToList
            End If
            If Param_Export_Filter_DatumOd <> Nothing Then
                zoznamDokladov = zoznamDokladov.Where(Function(d) d.Datum.Date >= Param_Export_Filter_DatumOd).ToList
            End If

            If Param_Export_Filter_DatumVystaveniaDo <> Nothing Then
                zoznamDokladov = zoznamDokladov.Where(Function(d) d.DatumV.Date <= Param_Export_Filter_DatumVystaveniaDo).ToList
            End If
            If Param_Export_Filter_DatumVystaveniaOd <> Nothing Then
                zoznamDokladov = zoznamDokladov.Where(Function(d) d.DatumV.Date >= Param_Export_Filter_DatumVystaveniaOd).ToList
            End If

            ' odrez podla čísla dokladu
            If Param_Export_Filter_CisloDoklDo > 0 Then
                ' A number bound of zero or less means no limit on that side.
                zoznamDokladov = zoznamDokladov.Where(Function(d) d.CisloFa <= Param_Export_Filter_CisloDoklDo).ToList
            End If
            If Param_Export_Filter_CisloDoklOd > 0 Then
                zoznamDokladov = zoznamDokladov.Where(Function(d) d.CisloFa >= Param_Export_Filter_CisloDoklOd).ToList
            End If

            ' prepis dnešným dátumom
            ' ak už je to prekročenie 15 dní, vyskočí varovanie
            Fw.Win.AplikaciaWin.WaitKolieskoAKratkyTextEnd()

            ' The Count check matters because Min below throws on an empty list.
            If Param_Export_PrepisatDatumVystaveniaNaDnesny AndAlso zoznamDokladov.Count > 0 Then
                ' Application logic stays off for the whole rewrite and is switched back on after
                ' the loop.
                CType(Uow, Fw.Data.UnitOfWorkSun).AplikacnaLogikaVypnuta = True

                Dim pocetVsetky = zoznamDokladov.Count
                Dim najstarsiDatum = zoznamDokladov.Min(Function(x) x.DatumV)
                ' pocetFA counts every FA VE document in Uow, not only selected ones, and no PDFV
                ' documents.
                Dim pocetFA = (From d In New XPQuery(Of tDokladVE)(Uow) Where d.FA).Count

                Dim textHlaseni = String.Format("POZOR, prepíše sa dátum vystavenia {0} dokladom z {1}, najstarší je z {2:dd.MM.yyyy}. Prestať?", pocetVsetky, pocetFA, najstarsiDatum)

                ' Example: on 10 March, 60 selected of 100 FA gives 0.6 > 0.5, so the question
                ' appears. In January, 60/100 asks only if the oldest issue date is more than 15
                ' days old. With pocetFA 0, the floating division gives Infinity and still
                ' triggers the question.
                If (najstarsiDatum.AddDays(15).Date < Today OrElse
                    (Today.Month < 2 AndAlso pocetVsetky / pocetFA > 0.9) OrElse
                    (Today.Month >= 2 AndAlso pocetVsetky / pocetFA > 0.5)) AndAlso Fw.Win.Info.Yn(textHlaseni) Then
                    ' The question asks whether to stop, so answering yes empties the list:
                    ' nothing is rewritten and an empty list is returned.
                    zoznamDokladov.Clear()
                End If

                Dim iter = 0

                ' The progress total stays pocetVsetky even when the list was just cleared.
                ZapisProgressInicializacia("Prepisovanie dátumov vystavenia na dnešný deň", pocetVsetky)
                For Each dok In zoznamDokladov
                    iter += 1
                    ZapisProgress($"Doklad {dok.CisloFa} {dok.OrganizaciaNazov}", iter)

                    ' Documents already issued today are neither changed nor committed.
                    If dok.DatumV.Date <> Now.Date Then
                        Dim puvodniSplatnost = dok.DatumSplatnosti
                        ' sval is the payment term in days. Example: issued 1.3 and due 15.3 gives
                        ' 14, and a rewrite on 10.3 moves the due date to 24.3 (with Now's time)
                        ' when shifting is enabled. The else branch reassigns the due date
                        ' captured before DatumV changed, and PDFV due dates are not assigned
                        ' here.
                        Dim sval = (dok.DatumSplatnosti.Date - dok.DatumV.Date).Days
                        dok.DatumV = Now
                        Select Case dok.Tpoh
                            Case eTpoh.PDFV
                                ' nič
                            Case eTpoh.VE
                                If (Param_Export_PosunutSplatnostPoPrepisaniDatumuVystavenia) Then
                                    dok.DatumSplatnosti = dok.DatumV.AddDays(sval)
                                Else
                                    ' vráť pôvodnú splatnosť
                                    dok.DatumSplatnosti = puvodniSplatnost
                                End If

                        End Select
                        ' Each changed document is committed on its own, so documents processed
                        ' before a failure stay saved.
                        CType(Uow, Fw.Data.UnitOfWorkSun).CommitChanges()
                    End If

                Next
                ZapisProgressKoniec()
                ' Application logic is re-enabled only after the loop and progress finish.
                CType(Uow, Fw.Data.UnitOfWorkSun).AplikacnaLogikaVypnuta = False

            End If

        End If

        ' In export mode this is the filtered list, possibly after issue dates were rewritten.
        Return zoznamDokladov
    End Function

End Class
End Namespace
