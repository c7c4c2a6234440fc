' Imports Excel rows into warehouse master data and stock: product groups, warehouses, batches,
' storage positions and opening stock per position, plus helpers that set VAT on items, split a
' set into component lines and choose an item's unit. Each import follows the same order. It
' confirms with Otazocka where called, opens the log and calls SetSheet with the mapping root
' "ImportXLS/<name>/". Only after SetSheet succeeds does it read the row count, the first data row
' and the column letters from xDoc and cells from sheet. Each row is then found or created by key
' in one UnitOfWorkEcoSun and committed, and KoniecLogSubor and ukazLogovySubor close and show the
' log.
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win.Pu.Faktury
Imports DevExpress.Data.Filtering

Namespace EcoSun.Win.Fenrevel
    Partial Class ImportExcelFenrevel
        Inherits ImportExcel

#Region "Aplikacne procedury"
        ''' <summary>
        ''' Only movement type 217 changes anything: each item gets the VAT rate whose Percento is
        ''' 0, looked up again for every item. If no such rate exists, the item keeps its current
        ''' rate. Any other type leaves all items untouched.
        ''' </summary>
        Private Sub NastavDphPoloziek(polozky As XPCollectionSun, typPohybu As Integer, uow As UnitOfWorkEcoSun)
            For Each polozka As tPol In polozky
                Select Case typPohybu
                    Case 217 'nakup nemedicinske vyrobky sklad
                        Dim dph As tDphSadzba = uow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse("Percento = ?", 0D))
                        If dph IsNot Nothing Then
                            polozka.DphSadzba = dph
                        End If
                End Select
            Next
        End Sub

        ''' <summary>
        ''' Creates one new line per component of the set's stock card on the same document and
        ''' scales the set's quantities by the component quantity. For example, a set with Vydaj 2
        ''' and a component quantity of 3 gives Vydaj 6. The price is the set's CenaBezDph split by
        ''' the percentage from KoeficientCenyKomponentu.
        ''' </summary>
        Private Sub RozlozSadu(sada As tPol, uow As UnitOfWorkEcoSun)
            Dim novaPolozka As tPol
            Dim koeficient As Decimal

            'zrat koeficient

            For Each komponent As tKomponentar In sada.SkladKarta.Komponenty
                ' The line is created with the set's own runtime class, so the component line has
                ' the same item type as the set. That class must have a constructor taking the
                ' unit of work.
                novaPolozka = CType(Activator.CreateInstance(sada.ClassInfo.ClassType, uow), tPol)
                novaPolozka.SetDokladFenrevel(sada.DokladFenrevel)
                novaPolozka.SkladKarta = komponent.Komponent
                novaPolozka.MJ = komponent.Komponent.Katalog.MJ
                novaPolozka.Vydaj = sada.Vydaj * komponent.Mnozstvo
                novaPolozka.Vydaj_mj = sada.Vydaj_mj * komponent.Mnozstvo
                novaPolozka.Prijem = sada.Prijem * komponent.Mnozstvo
                novaPolozka.Prijem_mj = sada.Prijem_mj * komponent.Mnozstvo
                ' SkladKarta must already be assigned above, because the coefficient reads the new
                ' line's card; all components are summed again for every line.
                koeficient = KoeficientCenyKomponentu(sada, novaPolozka)
                ' Worked example: set price 50, coefficient 20 gives 50 / 100 * 20 = 10.
                novaPolozka.CenaBezDph = sada.CenaBezDph / 100 * koeficient
            Next
        End Sub

        ''' <summary>
        ''' Returns the component card's CenaPriem12 as a percent of the set's total production
        ''' cost, the sum of CenaPriem12 times Mnozstvo over all components. Example: components A
        ''' (10 × 1) and B (20 × 2) give a total of 50, so A gets 10 * 100 / 50 = 20. A zero total
        ''' returns 0 instead of dividing by zero, so the line's price becomes 0.
        ''' </summary>
        Private Function KoeficientCenyKomponentu(sada As tPol, komponent As tPol) As Decimal
            Dim celkovaVyrobnaCena As Decimal
            Dim percentoNaKomp As Decimal

            celkovaVyrobnaCena = 0
            For Each komp As tKomponentar In sada.SkladKarta.Komponenty
                celkovaVyrobnaCena += komp.Komponent.Katalog.CenaPriem12 * komp.Mnozstvo
            Next
            If celkovaVyrobnaCena = 0 Then
                percentoNaKomp = 0
            Else
                percentoNaKomp = (komponent.SkladKarta.Katalog.CenaPriem12 * 100) / celkovaVyrobnaCena
            End If

            Return percentoNaKomp
        End Function

        ''' <summary>
        ''' Sets the item's unit from the catalogue's receipt or issue unit, depending on the
        ''' document direction. When that unit is a package, Balenie gets the piece count passed for
        ''' that direction. The same item object is returned, changed in place.
        ''' </summary>
        Private Function VratPolozkuvMJPV(KusyVydaj As Decimal, KusyPrijem As Decimal, polozkaDokl As tPol) As tPol
            ' The document must be a tDokladFenrevelShop, or DirectCast throws. Receipt is checked
            ' first, so a document flagged as both receipt and issue gets the receipt unit.
            If DirectCast(polozkaDokl.DokladFenrevel, tDokladFenrevelShop).TpohPrijem Then
                ' With no receipt unit in the catalogue the item keeps its unit, and the issue
                ' branch is not tried.
                If polozkaDokl.SkladKarta.Katalog.PrijmovaMJ IsNot Nothing Then
                    polozkaDokl = NaplnMJPV(polozkaDokl, eTypMJPV.PrijmovaMJ)
                    If polozkaDokl.MJPV.Typ = eTypMJ.Balenie Then 'zrychlenie vkladania
                        polozkaDokl.Balenie = KusyPrijem
                    End If
                End If
            ElseIf DirectCast(polozkaDokl.DokladFenrevel, tDokladFenrevelShop).TpohVydaj Then
                If polozkaDokl.SkladKarta.Katalog.VydajovaMJ IsNot Nothing Then
                    polozkaDokl = NaplnMJPV(polozkaDokl, eTypMJPV.VydajovaMJ)
                    If polozkaDokl.MJPV.Typ = eTypMJ.Balenie Then 'zrychlenie vkladania
                        polozkaDokl.Balenie = KusyVydaj
                    End If
                End If

            End If
            Return polozkaDokl
        End Function

        ''' <summary>
        ''' Copies both the unit definition and its MJ from the catalogue. The caller must make sure
        ''' the chosen catalogue unit is not Nothing, or reading .MJ throws. Any other enum value
        ''' returns the item unchanged.
        ''' </summary>
        Private Function NaplnMJPV(polozkaDokl As tPol, typMJPV As eTypMJPV) As tPol
            If typMJPV = eTypMJPV.PrijmovaMJ Then
                polozkaDokl.MJPV = polozkaDokl.SkladKarta.Katalog.PrijmovaMJ
                polozkaDokl.MJ = polozkaDokl.SkladKarta.Katalog.PrijmovaMJ.MJ
            ElseIf typMJPV = eTypMJPV.VydajovaMJ Then
                polozkaDokl.MJPV = polozkaDokl.SkladKarta.Katalog.VydajovaMJ
                polozkaDokl.MJ = polozkaDokl.SkladKarta.Katalog.VydajovaMJ.MJ
            End If
            Return polozkaDokl
        End Function

        ''' <summary>
        ''' Upserts product groups keyed by Skupina: an existing group only has its name
        ''' overwritten.
        ''' </summary>
        Private Sub XlsImportTovaroveSkupiny(openFileDialog As System.Windows.Forms.OpenFileDialog)

            If Not Otazocka(openFileDialog, "TovaroveSkupiny") Then Exit Sub

            PripravLogSubor()

            Dim pocet As Integer = 0

            'hladame default mapovaci subor
            Dim aZakl As String = "ImportXLS/TovaroveSkupiny/"
            Dim aStlp As String = String.Format("{0}Stlpce/", aZakl)
            If Not SetSheet(openFileDialog, aZakl, False) Then Exit Sub
            Dim dPocetZaznamov As Integer = GetNodeValue(xDoc, aZakl, "MaxPocetZaznamov")
            Dim dPrvyRiadokDat As Integer = GetNodeValue(xDoc, aZakl, "PrvyRiadokDat")

            Dim aSkupina As String = GetNodeValue(xDoc, aStlp, "Skupina")
            Dim aNazov As String = GetNodeValue(xDoc, aStlp, "Nazov")

            Dim Skupina As String
            Dim Nazov As String

            Dim uow As New UnitOfWorkEcoSun(oAplikaciaData)
            uow.WriteLog = False
            Dim skup As tKartaSkupina = Nothing

            AplikaciaWin.SplashInit(dPocetZaznamov, "Import dát z Excelu", "Karta skupina", "", True)
            ' Column limits are read once before the loop, and Left cuts each value to them so
            ' saved text fits the property size.
            Dim maxSice As Integer = oAplikaciaData.GetMaxPropertySize(GetType(tKartaSkupina), "Skupina")
            Dim maxSiceN As Integer = oAplikaciaData.GetMaxPropertySize(GetType(tKartaSkupina), "Nazov")

            ' The upper bound is inclusive, so count + 1 rows are visited. For example, first row
            ' 2 and MaxPocetZaznamov 100 read rows 2 to 102.
            For r As Integer = dPrvyRiadokDat To dPrvyRiadokDat + dPocetZaznamov

                Skupina = GetCellValue(sheet, r, aSkupina)
                Skupina = Left(Skupina, maxSice)
                Nazov = GetCellValue(sheet, r, aNazov)
                Nazov = Left(Nazov, maxSiceN)

                ' Rows with an empty code are skipped before the progress update and are not
                ' counted.
                If String.IsNullOrEmpty(Skupina) Then Continue For

                AplikaciaWin.SplashUpdate($"Skupina: {Skupina} - {Nazov}", "", r)
                ' The lookup runs in the same unit of work as earlier commits. A code repeated in
                ' the sheet updates the record created before it, and each repeat still adds to
                ' pocet.
                skup = uow.FindObject(Of tKartaSkupina)(CriteriaOperator.Parse($"{NameOf(tKartaSkupina.Skupina)} = ?", Skupina))
                If skup Is Nothing Then
                    skup = New tKartaSkupina(uow)
                    skup.Skupina = Skupina
                End If
                skup.Nazov = Nazov
                pocet += 1
                ' Committing per row keeps earlier rows saved if a later row throws.
                uow.CommitChanges()

            Next

            KoniecLogSubor(pocet)
            ukazLogovySubor()
        End Sub

        ''' <summary>
        ''' Upserts warehouses keyed by Cislo, which is truncated per row to the property size;
        ''' Nazov is stored as read.
        ''' </summary>
        Private Sub XlsImportSklady(openFileDialog As System.Windows.Forms.OpenFileDialog)

            If Not Otazocka(openFileDialog, "Sklady") Then Exit Sub

            PripravLogSubor()

            Dim pocet As Integer = 0

            'hladame default mapovaci subor
            Dim aZakl As String = "ImportXLS/Sklady/"
            Dim aStlp As String = String.Format("{0}Stlpce/", aZakl)
            If Not SetSheet(openFileDialog, aZakl, False) Then Exit Sub
            Dim dPocetZaznamov As Integer = GetNodeValue(xDoc, aZakl, "MaxPocetZaznamov")
            Dim dPrvyRiadokDat As Integer = GetNodeValue(xDoc, aZakl, "PrvyRiadokDat")

            Dim aCislo As String = GetNodeValue(xDoc, aStlp, "Cislo")
            Dim aNazov As String = GetNodeValue(xDoc, aStlp, "Nazov")
            Dim aNaviazany As String = GetNodeValue(xDoc, aStlp, "Naviazany")

            Dim dCislo As String
            Dim dNazov As String
            Dim dNaviazany As String

            Dim uow As New UnitOfWorkEcoSun(oAplikaciaData)
            uow.WriteLog = False
            AplikaciaWin.SplashInit(dPocetZaznamov, "Import dát z Excelu", "Skladov", "", True)
            For r As Integer = dPrvyRiadokDat To dPrvyRiadokDat + dPocetZaznamov

                dCislo = GetCellValue(sheet, r, aCislo)
                dCislo = Left(dCislo, oAplikaciaData.GetMaxPropertySize(GetType(tSklad), NameOf(tSklad.Cislo)))
                dNazov = GetCellValue(sheet, r, aNazov)
                dNaviazany = GetCellValue(sheet, r, aNaviazany)

                If String.IsNullOrEmpty(dCislo) Then Continue For

                AplikaciaWin.SplashUpdate($"Cislo: {dCislo} - {dNazov}", "", r)
                Dim skl As tSklad = Nothing
                Dim vsetkoOK As Boolean = False
                Dim preRozhodnut As Boolean = False
                skl = uow.FindObject(Of tSklad)(CriteriaOperator.Parse($"{NameOf(tSklad.Cislo)} = ?", dCislo))
                If skl Is Nothing Then
                    skl = New tSklad(uow)
                    skl.Cislo = dCislo
                Else
                    preRozhodnut = True
                End If
                skl.Nazov = dNazov
                ' Any nonzero number sets Neviazany. An empty or non-numeric cell makes CInt
                ' throw, which ends the import after the rows already committed.
                skl.Neviazany = CInt(dNaviazany) <> 0
                pocet += 1
                uow.CommitChanges()
            Next

            KoniecLogSubor(pocet)
            ukazLogovySubor()
        End Sub

        ''' <summary>
        ''' Upserts batch stock per stock card. Each row needs warehouse, card number and batch. The
        ''' card is found by catalogue number and warehouse number, and rows whose card does not
        ''' exist are skipped without counting.
        ''' </summary>
        Private Sub XlsImportSarze(openFileDialog As System.Windows.Forms.OpenFileDialog)

            If Not Otazocka(openFileDialog, "Šarže") Then Exit Sub

            PripravLogSubor()

            Dim pocet As Integer = 0

            'hladame default mapovaci subor
            Dim aZakl As String = "ImportXLS/Sarze/"
            Dim aStlp As String = String.Format("{0}Stlpce/", aZakl)
            If Not SetSheet(openFileDialog, aZakl, False) Then Exit Sub
            Dim dPocetZaznamov As Integer = GetNodeValue(xDoc, aZakl, "MaxPocetZaznamov")
            Dim dPrvyRiadokDat As Integer = GetNodeValue(xDoc, aZakl, "PrvyRiadokDat")

            Dim aSkladNazov As String = GetNodeValue(xDoc, aStlp, "Sklad")
            Dim aCisloKarty As String = GetNodeValue(xDoc, aStlp, "CisloKarty")
            Dim aSarza As String = GetNodeValue(xDoc, aStlp, "Sarza")
            Dim aExspiracia As String = GetNodeValue(xDoc, aStlp, "Expiracia")
            Dim aStav As String = GetNodeValue(xDoc, aStlp, "Stav")

            'kontrola povinnych stlpcoo
            Dim vsetkoOK As Boolean = True
            ' Exits before the unit of work is created when a required column letter is missing
            ' from the mapping.
            If (aSkladNazov.IsEmpty() Or aCisloKarty.IsEmpty() Or aSarza.IsEmpty()) Then
                Me.zapisLogovyRiadok("&C Stĺpce musia byť zadané: Sklad, Číslo karty, Šarža")
                vsetkoOK = False
            End If
            If Not vsetkoOK Then Exit Sub

            Dim rSkladNazov As String
            Dim rCisloKarty As String
            Dim rSarza As String
            Dim rExspiracia As String
            Dim rStav As String

            Dim uow As New UnitOfWorkEcoSun(oAplikaciaData)
            uow.WriteLog = False

            Dim stav As tKartaStavSarza = Nothing
            Dim karta As tKarta = Nothing

            AplikaciaWin.SplashInit(dPocetZaznamov, "Import dát z Excelu", "Šarže", "", True)
            For r As Integer = dPrvyRiadokDat To dPrvyRiadokDat + dPocetZaznamov

                rSkladNazov = GetCellValue(sheet, r, aSkladNazov)
                rCisloKarty = GetCellValue(sheet, r, aCisloKarty)
                rSarza = GetCellValue(sheet, r, aSarza)
                rExspiracia = GetCellValue(sheet, r, aExspiracia)
                rStav = GetCellValue(sheet, r, aStav)

                If String.IsNullOrEmpty(rSarza) Or String.IsNullOrEmpty(rCisloKarty) Or String.IsNullOrEmpty(rSkladNazov) Then Continue For

                AplikaciaWin.SplashUpdate($"Cislo: {rSarza} - {rCisloKarty}", "", r)
                ' The warehouse column is compared with Sklad.Cislo, so the sheet must hold the
                ' warehouse number, not its name.
                karta = uow.FindObject(Of tKarta)(CriteriaOperator.Parse($"{NameOf(tKarta.Katalog)}.Cislo=? and {NameOf(tKarta.Sklad)}.Cislo = ? ", rCisloKarty, rSkladNazov))
                If karta Is Nothing Then Continue For
                ' The batch state is keyed by card Oid plus batch text. A second row with the same
                ' pair overwrites Exspiracia and Stav00 instead of adding to them.
                stav = uow.FindObject(Of tKartaStavSarza)(CriteriaOperator.Parse("Karta.Oid=? and Sarza=?", karta.Oid, rSarza))
                If stav Is Nothing Then
                    stav = New tKartaStavSarza(uow)
                    stav.Karta = karta
                End If
                stav.Sarza = rSarza
                stav.Exspiracia = GetCDate(rExspiracia)
                stav.Stav00 = GetCDec(rStav)
                ' Any imported batch marks the catalogue item as batch-tracked.
                karta.Katalog.MaSarze = True
                pocet += 1
                uow.CommitChanges()

                ' The recalculation runs after the commit, on the state just saved.
                stav.PrepocetJednejKomplet()
            Next

            KoniecLogSubor(pocet)
            ukazLogovySubor()
        End Sub

        ''' <summary>
        ''' Upserts storage positions keyed by the space-normalised Nazov. Unlike the other imports
        ''' it asks no confirmation, opens the log only after SetSheet, logs changes through
        ''' WriteLog and calls CleanUp at the end.
        ''' </summary>
        Protected Sub XlsImportSkladovePozicie(fileDialog As OpenFileDialog)

            Dim aZakl As String = "ImportXLS/SkladovePozicie/"
            Dim aStlp As String = $"{aZakl}Stlpce/"

            If Not SetSheet(OpenFileDialog, aZakl, False) Then Exit Sub
            Me.PripravLogSubor()

            Dim pocetRiadkov As Integer = Me.SheetPocetRiadkov
            ' MaxPocetZaznamov replaces the sheet's row count and is treated as the last row
            ' number. For example, 100 with the first data row 3 gives 98 rows, and the loop
            ' covers rows 3 to 100.
            pocetRiadkov = GetNodeValue(xDoc, aZakl, "MaxPocetZaznamov")
            Dim dPrvyRiadokDat As Integer = GetNodeValue(xDoc, aZakl, "PrvyRiadokDat")

            pocetRiadkov = pocetRiadkov - (dPrvyRiadokDat - 1)

            Dim aNazov As String = GetNodeValue(xDoc, aStlp, "Nazov")
            Dim aSklad As String = GetNodeValue(xDoc, aStlp, "Sklad")
            Dim aPopis As String = GetNodeValue(xDoc, aStlp, "Popis")
            Dim aBudova As String = GetNodeValue(xDoc, aStlp, "Budova")
            Dim aRegal As String = GetNodeValue(xDoc, aStlp, "Regal")
            Dim aPole As String = GetNodeValue(xDoc, aStlp, "Pole")
            Dim aPolica As String = GetNodeValue(xDoc, aStlp, "Polica")

            Dim rNazov As String
            Dim rSklad As String
            Dim rPopis As String
            Dim rBudova As String
            Dim rRegal As String
            Dim rPole As String
            Dim rPolica As String


            Dim uow As New UnitOfWorkEcoSun(oAplikaciaData)
            uow.WriteLog = True
            ObneDor.Fw.Win.Info.Cakaj(True, "Import skladových pozícií")
            Dim skladovaPozicia As tSkladovaPozicia = Nothing

            Dim pocet As Integer
            Dim pocetChyb As Integer
            AplikaciaWin.SplashInit(pocetRiadkov, "Import skladových pozícií", , , True, True)
            For riadok As Integer = dPrvyRiadokDat To dPrvyRiadokDat + pocetRiadkov - 1

                rNazov = Me.GetCellValue(sheet, riadok, aNazov)
                rSklad = Me.GetCellValue(sheet, riadok, aSklad)

                ' Rows without a name add to pocetChyb and are skipped before the other cells are
                ' read.
                If String.IsNullOrEmpty(rNazov) Then
                    pocetChyb += 1
                    Continue For
                End If

                rPopis = Me.GetCellValue(sheet, riadok, aPopis)
                rBudova = Me.GetCellValue(sheet, riadok, aBudova)
                rRegal = Me.GetCellValue(sheet, riadok, aRegal)
                rPole = Me.GetCellValue(sheet, riadok, aPole)
                rPolica = Me.GetCellValue(sheet, riadok, aPolica)

                ' Normalising before the lookup lets names that differ only in spacing match the
                ' same position.
                rNazov = Retazce.RemoveXtraSpaces(rNazov)

                AplikaciaWin.SplashUpdate($"Skladová pozícia: {rNazov}", "", riadok, False)

                skladovaPozicia = uow.FindObject(Of tSkladovaPozicia)(CriteriaOperator.Parse($"{NameOf(tSkladovaPozicia.Nazov)}=?", rNazov))
                If skladovaPozicia Is Nothing Then
                    skladovaPozicia = New tSkladovaPozicia(uow) With {.Nazov = rNazov}
                End If

                ' Sklad is a plain text field here, stored as read without checking it against
                ' existing warehouses.
                skladovaPozicia.Sklad = rSklad
                skladovaPozicia.Popis = rPopis
                skladovaPozicia.Budova = rBudova
                skladovaPozicia.Regal = rRegal
                skladovaPozicia.Pole = rPole
                skladovaPozicia.Polica = rPolica
                uow.CommitChanges()
                pocet += 1

            Next
            Me.KoniecLogSubor(pocet)
            Me.ukazLogovySubor()

            ObneDor.Fw.Win.Info.Cakaj(False, "Pracujem")

            Me.CleanUp()
        End Sub

        ''' <summary>
        ''' Imports opening stock per storage position. The card is found as in the batch import,
        ''' and its position state is keyed by card Oid and position name.
        ''' </summary>
        Private Sub XlsImportSkladovePoziciePocStav(openFileDialog As System.Windows.Forms.OpenFileDialog)

            If Not Otazocka(openFileDialog, "Skladové pozície") Then Exit Sub

            PripravLogSubor()

            Dim pocet As Integer = 0

            'hladame default mapovaci subor
            Dim aZakl As String = "ImportXLS/SkladovePoziciePocStav/"
            Dim aStlp As String = String.Format("{0}Stlpce/", aZakl)
            If Not SetSheet(openFileDialog, aZakl, False) Then Exit Sub
            Dim dPocetZaznamov As Integer = GetNodeValue(xDoc, aZakl, "MaxPocetZaznamov")
            Dim dPrvyRiadokDat As Integer = GetNodeValue(xDoc, aZakl, "PrvyRiadokDat")

            Dim aSklad As String = GetNodeValue(xDoc, aStlp, "Sklad")
            Dim aCisloKarty As String = GetNodeValue(xDoc, aStlp, "CisloKarty")
            Dim aSkladovaPozicia As String = GetNodeValue(xDoc, aStlp, "SkladovaPozicia")
            Dim aStav As String = GetNodeValue(xDoc, aStlp, "Stav")

            'kontrola povinnych stlpcoo
            Dim vsetkoOK As Boolean = True
            ' Warehouse, card number and position are required; Stav is optional and read through
            ' GetCDec.
            If (aSklad.IsEmpty() Or aCisloKarty.IsEmpty() Or aSkladovaPozicia.IsEmpty()) Then
                Me.zapisLogovyRiadok("&C Stĺpce musia byť zadané: Sklad, Číslo karty, Skladová pozícia")
                vsetkoOK = False
            End If
            If Not vsetkoOK Then Exit Sub

            Dim rSklad As String
            Dim rCisloKarty As String
            Dim rSkladovaPozicia As String
            Dim rStav As String

            Dim uow As New UnitOfWorkEcoSun(oAplikaciaData)
            uow.WriteLog = False

            Dim stavPozicia As tKartaStavPozicia = Nothing
            Dim skladovaPozicia As tSkladovaPozicia = Nothing
            Dim karta As tKarta = Nothing

            AplikaciaWin.SplashInit(dPocetZaznamov, "Import dát z Excelu", "Skladové pozície", "", True)
            For r As Integer = dPrvyRiadokDat To dPrvyRiadokDat + dPocetZaznamov

                rSklad = GetCellValue(sheet, r, aSklad)
                rCisloKarty = GetCellValue(sheet, r, aCisloKarty)
                rSkladovaPozicia = GetCellValue(sheet, r, aSkladovaPozicia)
                rStav = GetCellValue(sheet, r, aStav)

                If String.IsNullOrEmpty(rSkladovaPozicia) Or String.IsNullOrEmpty(rCisloKarty) Or String.IsNullOrEmpty(rSklad) Then Continue For

                AplikaciaWin.SplashUpdate($"Cislo: {rSkladovaPozicia} - {rCisloKarty}", "", r)
                karta = uow.FindObject(Of tKarta)(CriteriaOperator.Parse($"{NameOf(tKarta.Katalog)}.Cislo=? and {NameOf(tKarta.Sklad)}.Cislo = ? ", rCisloKarty, rSklad))
                If karta Is Nothing Then Continue For
                ' The position name is used exactly as read, without the space normalisation of
                ' XlsImportSkladovePozicie, so it matches only identical names.
                stavPozicia = uow.FindObject(Of tKartaStavPozicia)(CriteriaOperator.Parse("Karta.Oid=? and SkladovaPozicia.Nazov=?", karta.Oid, rSkladovaPozicia))
                If stavPozicia Is Nothing Then
                    stavPozicia = New tKartaStavPozicia(uow)
                    stavPozicia.Karta = karta
                End If

                skladovaPozicia = uow.FindObject(Of tSkladovaPozicia)(CriteriaOperator.Parse("Nazov=?", rSkladovaPozicia))
                ' A missing position is created with the row's warehouse number as its Sklad text.
                ' An existing position keeps its own Sklad.
                If skladovaPozicia Is Nothing Then
                    skladovaPozicia = New tSkladovaPozicia(uow)
                    skladovaPozicia.Nazov = rSkladovaPozicia
                    skladovaPozicia.Sklad = rSklad
                End If

                stavPozicia.SkladovaPozicia = skladovaPozicia
                stavPozicia.Stav00 = GetCDec(rStav)
                pocet += 1
                uow.CommitChanges()
                ' Recalculation runs after the commit, on the saved position state.
                stavPozicia.PrepocetJednejKomplet()
            Next

            KoniecLogSubor(pocet)
            ukazLogovySubor()
        End Sub
#End Region
    End Class
End Namespace
