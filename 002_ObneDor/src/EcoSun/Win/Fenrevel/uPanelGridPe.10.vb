' Handles toolbar actions for a grid panel of received invoices (tDokladPE) and computes a
' surcharge value for shop document lines. EDI files from a configured folder are imported one by
' one, and selected records are exported to XML in a folder remembered in the registry. Four
' e-invoice buttons share one dialog, and another button starts an online import. Bulk renumbering
' runs in a fixed order: the button handler turns the application year into a half-open date range
' through two overloads, and the core method renumbers inside one transaction.
Imports System.IO
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraBars
Imports DevExpress.Xpo
Imports DevExpress.XtraSpreadsheet
Imports Elcomm
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.NmvsApiClient
Imports System.IO.Compression
Imports DevExpress.XtraGrid.Columns
Imports ObneDor.EcoSun.Data.Fenrevel
Imports Konstanty = ObneDor.EcoSun.Data.Konstanty

Namespace EcoSun.Win.Fenrevel
Partial Public Class uPanelGridPe
    Inherits ObneDor.Fw.Win.uPanelGrid

    ''' <summary>
    ''' Returns the price-list value when it is non-zero and otherwise the catalog point value; 0
    ''' when neither exists. The price list counts only when all of these hold: the line belongs to
    ''' a tDokladFenrevelShop whose organization is set, the organization's price list has Priznak1
    ''' set, that list has an item for the line's catalog entry, and the list is Platný or
    ''' Platný_Od_Do with DatumDanPln inside its range.
    ''' </summary>
    Private Function VratPrirazkuOBRAREL(ByVal polVE As tPolFS, ByVal uowNovy As UnitOfWorkEcoSun) As Decimal
        'Ak nie je premiová kupón tovar tak hodnota prirážky je 0
        'Ak cena v cenníku tovaru je 0 ale v karte je nejaká hodnota tak berieme ako hodnotu prirážky v cenníku.
        Dim priradkaCennik As Decimal = 0
        Dim priradkaKarta As Decimal = 0
        Dim vysledok As Decimal = 0
        'Hodnota z katalogu
        'Pre všetky varianty
        If polVE.Katalog IsNot Nothing Then
            'Len ak je tovar a cenník pre priradku2
            If TypeOf polVE.DokladFS Is tDokladFenrevelShop Then
                Dim dok As tDokladFenrevelShop = polVE.DokladFS
                'Dokument mohol byt zmazany
                If dok.Organizacia IsNot Nothing Then
                    ' FindObject yields a single match, so only one price-list assignment per
                    ' organization is considered.
                    Dim cennikOrganiz As tCennikOrganizacia = uowNovy.FindObject(Of tCennikOrganizacia)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Organizacia.Oid = ?", dok.Organizacia.Oid))
                    If cennikOrganiz IsNot Nothing Then
                        If cennikOrganiz.Cennik IsNot Nothing AndAlso cennikOrganiz.Cennik.Priznak1 Then
                            'ak je príslušný cenník priradiaci
                            Dim cennikPol As tCennikPolozka = uowNovy.FindObject(Of tCennikPolozka)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Katalog.Oid = ? AND Cennik.Oid = ?", polVE.Katalog.Oid, cennikOrganiz.Cennik.Oid))
                            If cennikPol IsNot Nothing Then
                                ' Both sides use .Date and the bounds are inclusive, so a tax date
                                ' on the last valid day qualifies at any time of day.
                                If cennikOrganiz.Cennik.Platnost = tCennik.ePlatnost.Platný OrElse (cennikOrganiz.Cennik.Platnost = tCennik.ePlatnost.Platný_Od_Do AndAlso
                                                                                                        cennikOrganiz.Cennik.DatumOd.Date <= polVE.DatumDanPln.Date AndAlso cennikOrganiz.Cennik.DatumDo.Date >= polVE.DatumDanPln.Date) Then
                                    'vrátime
                                    priradkaCennik = cennikPol.CenaBezDph
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If

        'Prirážka z bodovej hodnoty
        If polVE.SkladKarta IsNot Nothing AndAlso polVE.Katalog IsNot Nothing Then
            'Len ak je zaskladnenie. Môže byť aj tovar ak je to oprava atď
            'A nemusí byť na zarábanie zliav na tovar. A môže byť aj bez voľných bodov

            'V katalógu môže byť viac položiek s rovnakým tovarom. Napr každý variant je daný položkou v katalógu. Ale máme to vyriešené tak, že kupóny máme len k rôznym položkám v katalógu a tak ich môžeme vyhľadať
            Dim katalog As tKatalog = uowNovy.GetObjectByKey(Of tKatalog)(polVE.Katalog.Oid)
            ' The catalog entry is reloaded by key in uowNovy; if it is not found there, the card
            ' value stays 0.
            If katalog IsNot Nothing Then
                priradkaKarta = katalog.BodovaHodnota
            End If

        End If
        ' A list price of exactly 0 counts as absent. List 8 with catalog 12 gives 8; list 0 with
        ' catalog 12 gives 12.
        If priradkaCennik <> 0 Then
            'Vo vyhodnotení berieme najprv hodnotu z katalogu
            vysledok = priradkaCennik
        Else
            vysledok = priradkaKarta
        End If
        Return vysledok
    End Function

    ''' <summary>
    ''' The import folder setting is checked for being non-empty and then for existing, and the user
    ''' is pointed to the settings path if either check fails. Every *.txt file directly in that
    ''' folder goes through one shared PrepojenieEDI instance, and the grid is refreshed at the end.
    ''' </summary>
    Private Sub btnImportEdiDodaciList_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnImportEdiDodaciList.ItemClick
        Dim ediCestaPreImport As String = ADE.Nastavenia.GlobalOasis.Edi_cestaPreImport
        If ediCestaPreImport.IsEmpty Then
            Info.Zakaz("Nie je vyplnený priečinok odkiaľ importovať objednávky",
                        "Nastavenia -> Oasis -> Špeciálne -> časť ""Doklady"" -> ""Edi - cesta pre import""")
            Exit Sub
        End If

        If Not Directory.Exists(ediCestaPreImport) Then
            Info.Zakaz("Nastavený priečinok odkiaľ importovať objednávky neexistuje",
                      "Nastavenia -> Oasis -> Špeciálne -> časť ""Doklady"" -> ""Edi - cesta pre import""")
            Exit Sub
        End If

        Dim subory = Directory.GetFiles(ediCestaPreImport, $"*.txt")
        Dim pocetSuborov = subory.Count
        Dim i = 1
        Dim prepojenie As New PrepojenieEDI(ADE)

        AplikaciaWin.ProgressBarInit("Import EDI dodacích listov", pocetSuborov)
        For Each subor In subory
            ' The label shows the total first and then the counter. For three files, the first
            ' label reads "3/1 - name". The counter is incremented after the update, so progress
            ' runs from 1 to the file count.
            AplikaciaWin.ProgressBarUpdate($"{pocetSuborov}/{i} - {IO.Path.GetFileName(subor)} ", i)

            i += 1
            prepojenie.ImportObjednavkaAleboDodakDosle(subor)
        Next
        AplikaciaWin.ProgressBarClose()
        Me.RefreshGrid()
    End Sub

    ''' <summary>
    ''' Exits when DajOznacene returns Nothing. The start folder is read from the DirVeOberon
    ''' registry value under the application key and written back after the user confirms, so the
    ''' next export opens there. tpoh is passed through to ExportToXmlOberon.
    ''' </summary>
    Private Sub ExportOberonXml(tpoh As String)

        Dim xpc As XPCollectionSun = DajOznacene("Export faktúr do .XML súborov", "Exportovať", Nothing, False, False, False, False)
        If xpc Is Nothing Then Exit Sub

        Dim eto As ExportToXmlOberon


        Dim dir As String = CStr(Microsoft.Win32.Registry.GetValue(Konstanty.GetRegKeyObneDor(oAplikaciaData), "DirVeOberon", ""))
        If String.IsNullOrEmpty(dir) Then
            'Nech rovno ukáže desktop
        End If
        Dim fbd As FolderBrowserDialog
        fbd = New FolderBrowserDialog With {.SelectedPath = dir}
        If fbd.ShowDialog() = DialogResult.OK Then
            'Zaznamenáme vybraný adresár pre ďalšie ukladanie
            Microsoft.Win32.Registry.SetValue(Konstanty.GetRegKeyObneDor(oAplikaciaData), "DirVeOberon", fbd.SelectedPath)
            eto = New ExportToXmlOberon(oAplikaciaData, fbd.SelectedPath, tpoh)

            ' The outcome depends only on SpustitTXT; the success message reports the number of
            ' selected records.
            If Not eto.SpustitTXT(xpc) Then
                Info.Vystraha($"Súbory v adresári {fbd.SelectedPath} neboli vygenerované!")
            Else
                Info.Vystraha($"Súbory ({xpc.Count}) boli uložené do adresára {fbd.SelectedPath}.")
            End If
        End If
    End Sub

    Private Sub BarButtonItemOberonXml_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemOberonXml.ItemClick
        ' "PE" is the type code passed into the exporter.
        ExportOberonXml("PE")
    End Sub

    Private Sub btnStiahnutEFakturyDoPrijatych_ItemClick_1(sender As Object, e As ItemClickEventArgs) Handles btnStiahnutEFakturyDoPrijatych.ItemClick
        EFakturaCore(eEFakturaDruhOperacie.StiahnutZoSapi)
    End Sub

    Private Sub btnNaimportovatEfakturaXmlDoPrijatych_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnNaimportovatEfakturaXmlDoPrijatych.ItemClick
        EFakturaCore(eEFakturaDruhOperacie.ImportovatXmlDoPrijatych)
    End Sub

    Private Sub btnStiahnutPrijateANaimportovatEfaktury_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnStiahnutPrijateANaimportovatEfaktury.ItemClick
        EFakturaCore(eEFakturaDruhOperacie.StiahnutAImportovat)
    End Sub

    Private Sub btnImportovatStiahnuteEFakturyDoFaktur_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnImportovatStiahnuteEFakturyDoFaktur.ItemClick
        EFakturaCore(eEFakturaDruhOperacie.ImportovatStiahnute)
    End Sub

    ''' <summary>
    ''' All four e-invoice buttons end here and differ only in the operation. The dialog receives
    ''' the application window and this panel.
    ''' </summary>
    Private Sub EFakturaCore(operacia As eEFakturaDruhOperacie)
        Dim dlg = New eFakturaDialog(Me.oAplikaciaWin, Me, operacia)
        dlg.ShowDialog()
    End Sub

    ''' <summary>
    ''' The mask comes from the dialog. Nothing changes unless the user confirms. Any exception from
    ''' renumbering, including one rethrown after rollback, is shown by Zakaz, and the grid is
    ''' refreshed only after success.
    ''' </summary>
    Private Sub BarButtonItemHromadnePrecislovanie_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemHromadnePrecislovanieDokladu.ItemClick
        Using dlg As New HromadnePrecislovanieDokladu(oAplikaciaWin)
            If dlg.ShowDialog() <> DialogResult.OK Then Exit Sub
            Dim pouzitaMaska As String = dlg.Maska
            Try
                If oAplikaciaData.ROT.AppRok.JeKalendarny Then
                    ' Rok is text, so a non-numeric value throws here and is reported by the Catch
                    ' below.
                    Dim rok As Integer = Convert.ToInt32(oAplikaciaData.ROT.AppRok.Rok)
                    If Info.Yn($"Naozaj chcete prečíslovať všetky došlé faktúry " & $"za rok {rok} podľa masky '{pouzitaMaska}'?") Then
                        PrecislovatDosleFaktury(oAplikaciaData, rok, pouzitaMaska)
                    Else
                        Exit Sub
                    End If
                Else
                    Dim appRok As AppRok = oAplikaciaData.ROT.AppRok
                    If Info.Yn($"Naozaj chcete prečíslovať všetky došlé faktúry " & $"za účtovný rok {appRok.Rok} podľa masky '{pouzitaMaska}'?") Then
                        PrecislovatDosleFaktury(oAplikaciaData, appRok, pouzitaMaska)
                    Else
                        Exit Sub
                    End If
                End If
                RefreshGrid()
            Catch ex As Exception
                Info.Zakaz("Doklady sa nepodarilo prečíslovať." & Environment.NewLine & ex.Message)
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' For year N, the range is 1 January N up to, but not including, 1 January N+1.
    ''' </summary>
    Private Sub PrecislovatDosleFaktury(oAplikaciaData As AplikaciaData, rok As Integer, maska As String)
        Dim datumOd As Date = New Date(rok, 1, 1)
        Dim datumDo As Date = datumOd.AddYears(1)
        PrecislovatDosleFaktury(oAplikaciaData, rok.ToString(), datumOd, datumDo, maska)
    End Sub

    Private Sub PrecislovatDosleFaktury(oAplikaciaData As AplikaciaData, appRok As AppRok, maska As String)
        ' One day is added to the year's end so the core's strict "<" comparison still covers the
        ' whole last day.
        PrecislovatDosleFaktury(oAplikaciaData, appRok.Rok, appRok.RokuZaciatok.Date, appRok.RokuKoniec.Date.AddDays(1), maska)
    End Sub

    ''' <summary>
    ''' Selects invoices with FA set in the half-open range, ordered by date, then old number, then
    ''' Oid. Oid breaks ties, so invoices with equal date and number get a stable order. Progress
    ''' uses 2n+2 steps: n clearings, one flush, n new numbers and one save, so 10 invoices give 22
    ''' steps.
    ''' </summary>
    Private Sub PrecislovatDosleFaktury(oAplikaciaData As AplikaciaData,
                                        popisRoka As String,
                                        datumOd As Date,
                                        datumDo As Date,
                                        maska As String)
        Using uow As New UnitOfWorkEcoSun(oAplikaciaData)
            Dim doklady As List(Of tDokladPE) = (From d As tDokladPE
                                                 In uow.Query(Of tDokladPE)
                                                 Where d.FA = True AndAlso d.Datum >= datumOd AndAlso d.Datum < datumDo
                                                 Order By d.Datum, d.CisloFa, d.Oid
                                                 Select d).ToList()
            If doklady.Count = 0 Then
                Info.Vystraha($"Za rok {popisRoka} neboli nájdené došlé faktúry.")
                Exit Sub
            End If

            Dim pocetDokladov As Integer = doklady.Count
            Dim pocetKrokov As Integer = pocetDokladov * 2 + 2
            Dim krok As Integer = 0
            Dim uspech As Boolean = False
            Dim transakciaSpustena As Boolean = False

            AplikaciaWin.AktualizujProgress("Prečíslovanie došlých faktúr", String.Empty,
                               pocetKrokov.ToString(), -1, True, False)
            ' Both flushes run inside one transaction, so the state with cleared numbers is never
            ' committed on its own. Any failure rolls back and is rethrown to the caller.
            uow.BeginTransaction()
            Try

                For Each doklad As tDokladPE In doklady
                    ' Every number is cleared and flushed before any new one is assigned. This way
                    ' no new number is written while an old number from the same set is still
                    ' stored, so a new number equal to another invoice's old one does not collide.
                    doklad.ClearUniqueCisloFa()
                    krok += 1
                    AplikaciaWin.AktualizujProgress($"{krok}/{pocetKrokov} – príprava dokladu {doklad.CisloFa}", String.Empty, String.Empty, krok, False, False)
                Next
                krok += 1
                AplikaciaWin.AktualizujProgress($"{krok}/{pocetKrokov} – ukladám prípravu prečíslovania", String.Empty, String.Empty, krok, False, False)
                uow.FlushChanges()

                For i As Integer = 0 To doklady.Count - 1
                    Dim doklad As tDokladPE = doklady(i)
                    ' The sequence is 1-based in sort order, so the third invoice gets sequence 3.
                    ' A result of 0 aborts the whole batch through the exception.
                    Dim cislo As Long = DataSpolfunEcoSun.DajCislozMasky(maska, doklad.Datum, True, i + 1L)
                    If cislo = 0 Then
                        Throw New InvalidOperationException($"Podľa masky '{maska}' sa nepodarilo " &
                                                                 "vytvoriť číslo dokladu.")
                    End If
                    NastavCisloDoslejFaktury(doklad, cislo)

                    krok += 1
                    AplikaciaWin.AktualizujProgress($"{krok}/{pocetKrokov} – nové číslo {cislo}", String.Empty, String.Empty,
                                    krok, False, False)
                Next
                krok += 1
                AplikaciaWin.AktualizujProgress($"{krok}/{pocetKrokov} – ukladám prečíslované doklady", String.Empty, String.Empty,
                                    krok, False, False)
                ' Validation runs before the final flush. Its messages are joined with line breaks
                ' into the exception text, which the caller shows.
                If Not uow.Validacia() Then
                    Throw New InvalidOperationException(String.Join(Environment.NewLine, uow.ZoznamValidacnychSprav))
                End If
                uow.FlushChanges()
                uow.CommitTransaction()
            Catch
                uow.RollbackTransaction()
                Throw
            Finally
                ' This call runs whether the work commits or rolls back.
                AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)
            End Try
            ' Reached only on success, because the Catch rethrows.
            Info.Oznam($"Prečíslovaných bolo {doklady.Count} dokladov.")
        End Using
    End Sub

    ''' <summary>
    ''' The same number is written to the linked Saldo and Predpis records when they exist, so their
    ''' document numbers match the invoice. A missing link is skipped.
    ''' </summary>
    Private Sub NastavCisloDoslejFaktury(doklad As tDokladPE, noveCislo As Long)
        doklad.CisloFa = noveCislo

        If doklad.Saldo IsNot Nothing Then
            doklad.Saldo.CisloDokladu = noveCislo
        End If

        If doklad.Predpis IsNot Nothing Then
            doklad.Predpis.CisloDokladu = noveCislo
        End If
    End Sub

    Private Sub BarButtonItem1_ItemClick_1(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        ' Starts the online import of type OasisSkladTovaru using the application window.
        SpolFunES.ImportEcoSunOnline(SpolFunES.eTypImportEcoSunOnline.OasisSkladTovaru, oAplikaciaWin)
    End Sub

End Class
End Namespace
