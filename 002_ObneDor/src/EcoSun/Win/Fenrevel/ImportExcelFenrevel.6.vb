' Imports production norms and individual price list items from an Excel sheet into the data
' store. Each import runs Otazocka, then SetSheet, then reads its bounds and column mapping from
' the XML configuration in xDoc. It prepares the log file and shows a splash screen. It then
' checks and saves one row at a time through a single UnitOfWorkEcoSun, closes the log with
' KoniecLogSubor and shows it with ukazLogovySubor. Option Compare Text makes the VB string
' comparisons in this file case-insensitive.
Option Compare Text

Imports DevExpress.Data.Filtering
Imports DevExpress.Spreadsheet
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel

Partial Friend Class ImportExcelFenrevel
    Inherits ImportExcel

    ''' <summary>
    ''' Imports production norms. Each row links a product (a catalog item, or the card held in
    ''' objekt) with a production operation and pieces per hour. A new pair creates a
    ''' tVykonovaNorma, while an existing pair can only have its row order changed.
    ''' </summary>
    Private Sub ImportXlsNormy(ByVal openFileDialog As OpenFileDialog)

        ' When Otazocka returns False, the import ends before the sheet, log or unit of work is
        ' touched.
        If Otazocka(openFileDialog, "Normy") = False Then Exit Sub

        Const key As String = "ImportXLS/Normy/"

        ' Column mappings sit under "ImportXLS/Normy/Stlpce/", and DajHodnotuStlpca combines this
        ' key with a row number to read each mapped cell.
        Const key2_columns As String = key & "Stlpce" & "/"

        If SetSheet(openFileDialog, key, False) = False Then Exit Sub

        ' The loop bounds come from the import configuration, not from the used range of the
        ' sheet.
        Dim totalRows = CInt(GetNodeValue(xDoc, key, "MaxPocetZaznamov"))
        Dim firstRowData = CInt(GetNodeValue(xDoc, key, "PrvyRiadokDat"))

        Dim progress As Integer = 0

        PripravLogSubor()

        Dim countErrors As Integer = 0

        ' Every rejected row goes through this helper, which logs the row number and reason and
        ' raises the shared BolaChybaNejaka counter; countErrors is left unchanged.
        Dim errorLog = Sub(riadok As Integer, text As String)
                           zapisLogovyRiadok($"Chyba: riadok {riadok} - {text}")
                           BolaChybaNejaka += 1
                       End Sub

        ' One unit of work serves the whole import and is committed after each accepted row, so
        ' rows committed earlier stay saved when a later row is rejected.
        Dim uow As New UnitOfWorkEcoSun(oAplikaciaData)
        uow.WriteLog = False

        AplikaciaWin.SplashInit(totalRows, "Import dát z Excelu", "Normy", "", True, False)

        Dim objektKarta As Boolean = False
        Dim karta As tKatalog = Nothing

        ' When the import runs for a card, the card is reloaded in this unit of work by Oid. Its
        ' Katalog becomes the product for every row, so the Artikel_KartaCislo column is then
        ' ignored.
        If objekt IsNot Nothing AndAlso TypeOf (objekt) Is tKarta Then
            objektKarta = True
            karta = uow.FindObject(Of tKarta)(CriteriaOperator.Parse("Oid=?", objekt.Oid)).Katalog
        End If

        ' Both bounds are inclusive: with PrvyRiadokDat 2 and MaxPocetZaznamov 100, the loop
        ' visits rows 2 to 102, which is 101 rows.
        For riadok As Integer = firstRowData To firstRowData + totalRows
            Dim normaVyrobok As tKatalog
            Dim normaOperacia As tVyrobnaOperacia

            Dim IksDajKartu As String = DajHodnotuStlpca(riadok, key2_columns, "Artikel_KartaCislo")
            Dim IksJeObjektKarta As String = DajHodnotuStlpca(riadok, key2_columns, "KodOperacie")

            Dim IksNormyKusyZaHod As String = DajHodnotuStlpca(riadok, key2_columns, "Norma_KusyZaHod")

            Dim IksNormyPoradoveCislo As String = DajHodnotuStlpca(riadok, key2_columns, "PoradoveCislo")
            Dim IksNormyTriedaID As String = DajHodnotuStlpca(riadok, key2_columns, "TriedaID")
            Dim IksNormyUrovenNormyKod As String = DajHodnotuStlpca(riadok, key2_columns, "UrovenNormyKod")
            Dim IksKoeficienObsluhyNazov As String = DajHodnotuStlpca(riadok, key2_columns, "KoeficienObsluhyNazov")
            Dim IksNormyPocetRezov As String = DajHodnotuStlpca(riadok, key2_columns, "PocetRezov")
            Dim IksNormyPripravnyCas As String = DajHodnotuStlpca(riadok, key2_columns, "PripravnyCas")
            Dim IksNormyJednotkovyCas As String = DajHodnotuStlpca(riadok, key2_columns, "JednotkovyCas")
            Dim IksNormyNormoMinuty As String = DajHodnotuStlpca(riadok, key2_columns, "NormoMinuty")
            Dim IksNormyNormoSadzba As String = DajHodnotuStlpca(riadok, key2_columns, "NormoSadzba")

            Dim IksNormyNazov As String = DajHodnotuStlpca(riadok, key2_columns, "Nazov")
            Dim IksNormyFinalna As String = DajHodnotuStlpca(riadok, key2_columns, "Finalna")
            Dim IksNormyPopis As String = DajHodnotuStlpca(riadok, key2_columns, "Popis")

            ' In card mode, a row lacks a product only when the card has no catalog; otherwise it
            ' lacks one when the card number cell is empty.
            Dim negativnaPodmienka As Boolean = If(objektKarta, karta Is Nothing, String.IsNullOrEmpty(IksDajKartu))

            If negativnaPodmienka = False AndAlso String.IsNullOrEmpty(IksJeObjektKarta) = False AndAlso String.IsNullOrEmpty(IksNormyKusyZaHod) = False Then

                If objektKarta = True Then
                    normaVyrobok = karta
                Else

                    ' Only the text before the first hyphen is used as the card number, so
                    ' "12345-A" becomes "12345". A hyphen at position 0 leaves the text as it is.
                    If IksDajKartu.IndexOf("-") > 0 Then
                        IksDajKartu = IksDajKartu.Substring(0, IksDajKartu.IndexOf("-"))
                    Else
                        IksDajKartu = IksDajKartu
                    End If

                    normaVyrobok = uow.FindObject(Of tKatalog)(CriteriaOperator.Parse("Cislo=?", IksDajKartu))

                End If

                Dim IksNormyKusyZaHodCIS As Decimal

                ' Pieces per hour are parsed before any lookup, using Decimal.TryParse with the
                ' current culture; if parsing fails, the row is skipped.
                If Decimal.TryParse(IksNormyKusyZaHod, IksNormyKusyZaHodCIS) = False Then
                    errorLog.Invoke(riadok, $"hodnotu kusov za hod ({IksNormyKusyZaHod}) sa nepodarilo konvertovať na desatinné číslo")
                    Continue For
                End If


                normaOperacia = uow.FindObject(Of tVyrobnaOperacia)(CriteriaOperator.Parse("Kod=?", IksJeObjektKarta))

                ' A missing product is reported before a missing operation, so a row lacking both
                ' logs only the product.
                If normaVyrobok Is Nothing OrElse normaOperacia Is Nothing Then
                    If normaVyrobok Is Nothing Then
                        errorLog.Invoke(riadok, $"karta nenájdená")
                    ElseIf normaOperacia Is Nothing Then
                        errorLog.Invoke(riadok, $"operácia nenájdená")
                    End If

                    Continue For
                End If

                ' Norms are unique per product and operation pair: any existing norm for the pair
                ' prevents a second one from being created.
                Dim find = New XPQuery(Of tVykonovaNorma)(uow).Where(Function(n) n.Vyrobok Is normaVyrobok AndAlso n.Operacia Is normaOperacia)

                ' An existing pair is logged as an error even when its order is updated, and no
                ' other column from the row is applied to it.
                If find IsNot Nothing AndAlso find.Count > 0 Then
                    errorLog.Invoke(riadok, $"norma s touto kartou a operáciou už existuje")

                    ' The order is changed only when exactly one norm matches and the order cell
                    ' is filled; with two or more matches, nothing is changed.
                    If find.Count = 1 AndAlso String.IsNullOrEmpty(IksNormyPoradoveCislo) = False Then
                        Dim cPoradieNormy As Decimal = GetCDec(IksNormyPoradoveCislo)

                        Dim findNorma As tVykonovaNorma = find.First

                        If cPoradieNormy <> findNorma.iPoradieRiadku Then
                            zapisLogovyRiadok($"zmena: riadok {riadok} - poradie zmenené z ""{findNorma.iPoradieRiadku}"" na ""{cPoradieNormy}""")
                            findNorma.iPoradieRiadku = cPoradieNormy
                            uow.CommitChanges()
                        End If
                    End If

                    Continue For
                End If

                ' Each optional column below is applied only when its cell is non-empty. Class,
                ' level and service coefficient are looked up by ID, code and name. An unknown
                ' value stays unset and is not logged.
                Dim dNorma As New tVykonovaNorma(uow)
                dNorma.Vyrobok = normaVyrobok
                dNorma.Operacia = normaOperacia
                dNorma.KusyZaHod = IksNormyKusyZaHodCIS

                If String.IsNullOrEmpty(IksNormyPoradoveCislo) = False Then dNorma.iPoradieRiadku = GetCDec(IksNormyPoradoveCislo)

                If String.IsNullOrEmpty(IksNormyTriedaID) = False Then
                    Dim objTrieda As tPracaTrieda = uow.FindObject(Of tPracaTrieda)(CriteriaOperator.Parse("IDTriedy = ?", IksNormyTriedaID))

                    If objTrieda IsNot Nothing Then
                        dNorma.Trieda = objTrieda
                    End If
                End If

                If String.IsNullOrEmpty(IksNormyUrovenNormyKod) = False Then
                    Dim objNUroven As tNormaUroven = uow.FindObject(Of tNormaUroven)(CriteriaOperator.Parse("Kod = ?", IksNormyUrovenNormyKod))

                    If objNUroven IsNot Nothing Then dNorma.Uroven = objNUroven
                End If

                If String.IsNullOrEmpty(IksKoeficienObsluhyNazov) = False Then
                    Dim objKoeficientObsluhy As tKoeficientObsluhy = uow.FindObject(Of tKoeficientObsluhy)(CriteriaOperator.Parse("Nazov = ?", IksKoeficienObsluhyNazov))

                    If objKoeficientObsluhy IsNot Nothing Then dNorma.KoeficientObsluhy = objKoeficientObsluhy
                End If

                If String.IsNullOrEmpty(IksNormyPocetRezov) = False Then dNorma.PocetRezov = GetCDec(IksNormyPocetRezov)
                If String.IsNullOrEmpty(IksNormyPripravnyCas) = False Then dNorma.PripravnyCas = GetCDec(IksNormyPripravnyCas)
                If String.IsNullOrEmpty(IksNormyJednotkovyCas) = False Then dNorma.JednotkovyCas = GetCDec(IksNormyJednotkovyCas)
                If String.IsNullOrEmpty(IksNormyNormoMinuty) = False Then dNorma.NormoMinuty = GetCDec(IksNormyNormoMinuty)
                If String.IsNullOrEmpty(IksNormyNormoSadzba) = False Then dNorma.NormoSadzba = GetCDec(IksNormyNormoSadzba)

                If String.IsNullOrEmpty(IksNormyNazov) = False Then dNorma.Nazov = IksNormyNazov
                If String.IsNullOrEmpty(IksNormyFinalna) = False Then dNorma.Finalna = GetCBool(IksNormyFinalna)
                If String.IsNullOrEmpty(IksNormyPopis) = False Then dNorma.Popis = IksNormyPopis

                ' progress and countErrors rise only when a norm is created. The splash bar
                ' therefore tracks created norms, not rows read, and countErrors is the count
                ' passed to KoniecLogSubor.
                progress += 1

                AplikaciaWin.SplashUpdate($"Číslo normy: {IksDajKartu}", "", progress, False)

                countErrors += 1

                uow.CommitChanges()

            Else

                ' Only the first missing required value is reported, checked in the order product,
                ' operation code, pieces per hour.
                If negativnaPodmienka Then
                    errorLog.Invoke(riadok, "chýba číslo karty")
                ElseIf String.IsNullOrEmpty(IksJeObjektKarta) Then
                    errorLog.Invoke(riadok, "chýba kód oprácie")
                ElseIf String.IsNullOrEmpty(IksNormyKusyZaHod) Then
                    errorLog.Invoke(riadok, "chýbajú kusy za hod.")
                End If

            End If

        Next

        KoniecLogSubor(countErrors, False)

        ukazLogovySubor()

    End Sub

    ''' <summary>
    ''' Fills individual price lists. Each row names a price list and identifies a catalog item, and
    ''' its prices create or update the tCennikPolozka for that list and item.
    ''' </summary>
    Private Sub ImportXlsIndividualnyCennik(ByVal openFileDialog As OpenFileDialog)

        If Otazocka(openFileDialog, "IndividualnyCennik") = False Then Exit Sub

        Dim katalogoveCislo As String
        Dim icoDodavatela As String

        Const key As String = "ImportXLS/IndividualnyCennik/"

        Const key2_columns As String = key & "Stlpce" & "/"

        If SetSheet(openFileDialog, key, False) = False Then Exit Sub

        PripravLogSubor()

        Dim totalRows = CInt(GetNodeValue(xDoc, key, "MaxPocetZaznamov"))
        Dim firstRowData = CInt(GetNodeValue(xDoc, key, "PrvyRiadokDat"))

        Dim progress As Integer = 0

        Dim uow As New UnitOfWorkEcoSun(oAplikaciaData)
        uow.WriteLog = False
        ' Change logging and application logic are switched off on this unit of work for the
        ' import and switched back on after the loop.
        uow.AplikacnaLogikaVypnuta = True

        AplikaciaWin.SplashInit(totalRows, "Import dát z Excelu", "IndividualnyCennik", "", True, True)

        Dim pocetImportovanych As Integer = 0
        Dim Chybys As Integer = 0

        ' These three mapped columns are read by their configured column names through
        ' GetCellValue, and the names are fetched once before the loop.
        Dim IksKatalogoveCisloPolozkyColumn As String = GetNodeValue(xDoc, key2_columns, "KatalogoveCisloPolozky")
        Dim IksIcoDodavateColumn As String = GetNodeValue(xDoc, key2_columns, "IcoDodavatela")
        Dim IksEanPolozkyColumn As String = GetNodeValue(xDoc, key2_columns, "EanPolozky")

        For riadok As Integer = firstRowData To firstRowData + totalRows

            ' The shared cancellation flag is cleared before leaving, so it does not carry over
            ' into the next progress run; rows already committed stay saved.
            If PomocneFunkcie.ProgressCancelled = True Then
                PomocneFunkcie.ProgressCancelled = False
                Exit For
            End If

            Dim IksNazovCennika As String = DajHodnotuStlpca(riadok, key2_columns, "NazovCennika")
            Dim IksCisloPolozky As String = DajHodnotuStlpca(riadok, key2_columns, "CisloPolozky")
            Dim IksNazovPolozky As String = DajHodnotuStlpca(riadok, key2_columns, "NazovPolozky")

            Dim IksCenaBezDph As String = DajHodnotuStlpca(riadok, key2_columns, "CenaBezDph")
            Dim IksCenaDph As String = DajHodnotuStlpca(riadok, key2_columns, "CenaDph")

            katalogoveCislo = GetCellValue(sheet, riadok, IksKatalogoveCisloPolozkyColumn)
            icoDodavatela = GetCellValue(sheet, riadok, IksIcoDodavateColumn)
            Dim IksEanPolozky As String = GetCellValue(sheet, riadok, IksEanPolozkyColumn)

            ' Progress counts every row visited, including rows that are skipped below.
            progress += 1

            AplikaciaWin.SplashUpdate($"Číslo položky: {IksCisloPolozky}, názov položky: {IksNazovPolozky}", "", progress, False)

            ' A row with no price list name, or with neither price filled, is counted in Chybys
            ' but not written to the log. This check guarantees that at least one price exists
            ' below.
            If String.IsNullOrEmpty(IksNazovCennika) OrElse (IksCenaBezDph.IsEmpty And IksCenaDph.IsEmpty) Then

                Chybys += 1

            Else

                Dim oCennik As tCennik = uow.FindObject(Of tCennik)(CriteriaOperator.Parse("Nazov=?", IksNazovCennika))

                If oCennik Is Nothing Then
                    zapisLogovyRiadok($"&CNa riadku {riadok} nebol nájdený cenník: {IksNazovCennika}.")
                    Chybys += 1
                    Continue For
                End If

                Dim oKatalog As tKatalog = Nothing

                ' Item lookup order: a filled item number is the only key used, even when it finds
                ' nothing. Otherwise the EAN is tried, and then the supplier catalog number.
                If IksCisloPolozky.IsNotEmpty Then
                    oKatalog = uow.FindObject(Of tKatalog)(CriteriaOperator.Parse("Cislo=?", IksCisloPolozky))
                Else

                    If IksEanPolozky.IsNotEmpty Then
                        oKatalog = uow.FindObject(Of tKatalog)(CriteriaOperator.Parse("EAN=?", IksEanPolozky))
                    End If

                    If oKatalog Is Nothing And katalogoveCislo.IsNotEmpty Then
                        ' With a supplier ICO, the item comes from the supplier relation that
                        ' matches both the catalog number and the organization ICO. Without an
                        ' ICO, the catalog's own KatalogoveCislo is tried first, then any relation
                        ' with that number.
                        If icoDodavatela.IsNotEmpty Then
                            Dim relacie = New XPQuery(Of tOrganizaciaRelacia)(uow).Where(Function(r) r.KatalogoveCislo = katalogoveCislo AndAlso r.Organizacia.ICO = icoDodavatela).FirstOrDefault()
                            If relacie IsNot Nothing Then
                                oKatalog = relacie.Katalog
                            End If

                        Else
                            oKatalog = uow.FindObject(Of tKatalog)(CriteriaOperator.Parse("KatalogoveCislo=?", katalogoveCislo))
                            If oKatalog Is Nothing Then
                                Dim rel = uow.FindObject(Of tOrganizaciaRelacia)(CriteriaOperator.Parse("KatalogoveCislo=?", katalogoveCislo))
                                If rel IsNot Nothing Then oKatalog = rel.Katalog
                            End If
                        End If
                    End If
                End If

                ' The message quotes the item number cell, which is empty when the item was
                ' searched by EAN or catalog number.
                If oKatalog Is Nothing Then
                    zapisLogovyRiadok($"&CNa riadku {riadok} nebol nájdený katalóg číslo: {IksCisloPolozky}.")
                    Chybys += 1
                    Continue For
                End If

                ' There is one item per price list and catalog pair. An existing item is updated
                ' in place; otherwise a new one is attached to both.
                Dim oPolozka As tCennikPolozka = uow.FindObject(Of tCennikPolozka)(CriteriaOperator.Parse("Cennik=? And Katalog=?", oCennik, oKatalog))

                If oPolozka Is Nothing Then
                    oPolozka = New tCennikPolozka(uow)
                    oPolozka.Cennik = oCennik
                    oPolozka.Katalog = oKatalog
                End If

                ' When the row has no name and the item has none yet, the catalog name is used.
                If IksNazovPolozky.IsEmpty And oPolozka.Nazov.IsEmpty Then IksNazovPolozky = oKatalog.Nazov

                oPolozka.Nazov = IksNazovPolozky

                ' When both prices are filled, both are stored as given. When only one is filled,
                ' that one is stored and PrepoctyOasis is called on both prices with the catalog
                ' VAT rate. The price character is retail when starting from the price with VAT
                ' and wholesale when starting from the price without VAT.
                If IksCenaBezDph.IsNotEmpty And IksCenaDph.IsNotEmpty Then
                    oPolozka.CenaBezDph = ZTextuUrobCislo(IksCenaBezDph)
                    oPolozka.CenaDph = ZTextuUrobCislo(IksCenaDph)
                ElseIf IksCenaBezDph.IsEmpty And IksCenaDph.IsNotEmpty Then
                    oPolozka.CenaDph = ZTextuUrobCislo(IksCenaDph)
                    PrepoctyOasis.VypocitajCenyZhora(oPolozka.CenaBezDph,
                                      oPolozka.CenaDph,
                                      oKatalog.DphSadzba,
                                      eCharakterCeny.Maloobchodná,
                                      999,
                                      False)
                ElseIf IksCenaBezDph.IsNotEmpty And IksCenaDph.IsEmpty Then
                    oPolozka.CenaBezDph = ZTextuUrobCislo(IksCenaBezDph)
                    PrepoctyOasis.VypocitajCenyZdola(oPolozka.CenaBezDph,
                                      oPolozka.CenaDph,
                                      oKatalog.DphSadzba,
                                      eCharakterCeny.Veľkoobchodná,
                                      999,
                                      False)
                End If
                ' Each row is committed on its own, and only committed rows raise
                ' pocetImportovanych, the count later passed to KoniecLogSubor.
                uow.CommitChanges()

                pocetImportovanych += 1

            End If

        Next

        uow.WriteLog = True
        uow.AplikacnaLogikaVypnuta = False

        KoniecLogSubor(pocetImportovanych, False)

        ukazLogovySubor()

    End Sub

End Class

End Namespace
