' Maps legacy DBF records onto persistent objects held in a UnitOfWorkEcoSun, on top of the import
' logic inherited from ImportVfpEcosun. Private helpers adjust one catalog or card at a time:
' label units, blocking flags, package units, the main supplier, the typed card lookup and the
' customs VAT card. Public routines import component recipes and opening prices, copy card and
' goods-group images, and read run parameters. Legacy keys are turned into Oids through
' lOrginalOID, and most row importers commit the passed uow at the end, so each row is persisted
' on its own. ImportRiadok runs the base import of a row before the FENREVEL handling of the same
' row.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports p = DevExpress.Data.Filtering.CriteriaOperator


Partial Public Class ImportVfpFENREVEL
    Inherits ImportVfpEcosun

    ''' <summary>
    ''' When the catalog's label unit code, trimmed and lower-cased, is kg or l, its label-printing
    ''' coefficient is set to 1000. For example, a code of " KG " becomes "kg" and matches. Any
    ''' other unit keeps its coefficient, and a catalog with no label unit is left untouched.
    ''' </summary>
    Private Shared Sub NastavMjPreLaKG(Katalog As tKatalog)
        If Katalog.MJPreTlacStitkov Is Nothing Then Exit Sub
        If (Katalog.MJPreTlacStitkov.Kod.Trim.ToLower = "kg") Or (Katalog.MJPreTlacStitkov.Kod.Trim.ToLower = "l") Then
            Katalog.MJPreTlacStitkov.KoeficientPreTlacStitkov = 1000
        End If
    End Sub


    ''' <summary>
    ''' Treats btyp_cien as a string of per-position flags with 1-based position i. If that
    ''' character is "1", the property named "Blokovana" &amp; i &amp; suffix is set to True by
    ''' name. For example, btyp_cien "0110" with i = 2 and suffix "X" reads character index 1, which
    ''' is "1", and sets Blokovana2X. A flag is only ever set to True here and never reset.
    ''' </summary>
    Private Sub NastavBlokovana(karta As XPObjectObneDor, lKartaFenrevel As Dbf.Import.Karty, suffix As String, i As Integer)
        If lKartaFenrevel.btyp_cien.IsEmpty Then Exit Sub
        '**************** ak je blokovaná tá doterajšia registratúra
        If Not lKartaFenrevel.btyp_cien.Length < i Then
            If lKartaFenrevel.btyp_cien.Substring(i - 1, 1) = "1" Then
                karta.SetMemberValue("Blokovana" & i.ToString & suffix, True)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Ak máme nastavenú podskladovú kartu a varianty - nie vyrábané/nakupované je podskladová karta ak je e_podskl = true, 
    ''' ak má kartu rozšírenú o ďalší znak (napr cmat = jqdkl  - podklad jqd a podsklad kl)
    ''' </summary>
    ''' <param name="uow"></param>
    ''' <param name="lKartaFenrevel"></param>
    ''' <returns></returns>
    Private Function JePodskladovaKarta(uow As UnitOfWorkEcoSun, lKartaFenrevel As Dbf.Import.Karty) As Boolean
        ' The Dates flag makes every card count as not a sub-warehouse card, whatever the variant
        ' setting says.
        If oAplikaciaData.SpolocneAppData.Dates Then Return False
        '*** Ak máme poskladové karty vypnuté, tak neimportujeme bez ohľadu na to, či ide o podskladovú kartu alebo nie.
        If uow.AplikaciaDataEcoSun.Nastavenia.Global.FenrevelModulyVarianty Then
            ' A worked example: with PocetZnakovPodsklad = 2 and cmat "jqdkl" (trimmed length 5),
            ' 2 + 1 = 3 < 5, so the card is a sub-warehouse card when e_podskl is set. And is used
            ' instead of AndAlso, so all three operands are evaluated.
            If lKartaFenrevel.e_podskl And PocetZnakovPodsklad > 0 And (PocetZnakovPodsklad + 1) < lKartaFenrevel.cmat.Trim.Length Then Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Finds or creates the catalog's package unit row for the "bal" unit. It sets that row to
    ''' relate to the catalog base unit through the Krát function with the given konstanta, and
    ''' makes it the catalog's receiving unit.
    ''' </summary>
    Private Sub PriradBalenie(uow As UnitOfWorkEcoSun, Katalog As tKatalog, konstanta As Decimal)
        Dim lMJ As tMjPV = Nothing
        Dim balenie = DajObjekt(Of tMJ)("Kod", "bal", uow, True)
        '*** Hľadáme, či na páse mj sa už taká mj nenachádza
        For Each mj In Katalog.VsetkyMJ
            ' Is compares object identity, so a row matches only when it holds the same tMJ
            ' instance loaded in this uow. If several rows match, the last one is reused.
            If mj.MJ Is balenie Then
                lMJ = mj
            End If
        Next
        '**** Ak sme ho nenašli, vytvoríme ho
        If lMJ Is Nothing Then
            ' A newly created row is linked to the catalog before its unit fields are filled in
            ' below.
            lMJ = New tMjPV(uow)
            lMJ.Katalog = Katalog
        End If

        lMJ.WriteLog = False
        lMJ.ReferencnaMJ = Katalog.MJ
        lMJ.MJ = balenie
        lMJ.Funkcia = eFunkciaMJ.Krát
        lMJ.Konstanta = konstanta
        lMJ.Typ = eTypMJ.Balenie
        Katalog.PrijmovaMJ = lMJ
        ' Only with the Oil flag is the package weight taken from the catalog's Objem.
        If oAplikaciaData.SpolocneAppData.Oil Then
            lMJ.Hmotnost = Katalog.Objem
        End If

    End Sub


    ''' <summary>
    ''' Links the catalog to the supplier identified by z_r1 and makes that link the main supplier,
    ''' but only when no such link exists yet. An existing link is left as it is and HlavnyDodavatel
    ''' is not changed. The collection filter set during the check is cleared at the end, so later
    ''' code sees all suppliers again.
    ''' </summary>
    Private Sub PridajHlavnehoDodavatela(uow As UnitOfWorkEcoSun, Katalog As tKatalog, z_r1 As String)
        ' z_r1 - hľavný dodávateľ
        Dim novyDodavatel As Boolean = True
        ' With an empty supplier collection the filter step is skipped and a new link is always
        ' created.
        If Katalog.Dodavatelia.Count > 0 Then
            '*** Stiahneme dodavateľov na katalóg, podľa toho či máme obsiahnutý z_r1 dodavateľa.
            Katalog.Dodavatelia.FilterCriteria = p.Parse($"{NameOf(tOrganizaciaRelacia.z_r1)} = ?", z_r1)
            '*** Zistím, či už nemam zviazaného dodavateľa na katalóg
            If Katalog.Dodavatelia.Count > 0 Then novyDodavatel = False
        End If

        ' The filter is still active while a new link is added below.
        If novyDodavatel Then
            '*** Pri Importe FENREVEL je daný dodávateľ z_r1 hlavný dodavateľ na kartu.
            Dim Dodavatel = New tOrganizaciaRelacia(uow)

            '*** Je to nový záznam, takže potrebujeme nastaviť vlastníka záznamu.
            lOrginalOID.PridelVlastnikaZaznamu(Dodavatel)

            ' The organization is looked up by z_r1 first. If it is not found, the supplier DBF
            ' import is run for that key and the lookup is repeated.
            Dim lOrganizacia As tOrganizacia = DajObjekt(Of tOrganizacia)(uow, p.Parse($"{NameOf(tOrganizacia.z_r1)} = ? ", z_r1))

            If lOrganizacia Is Nothing Then
                ' The last argument is True only when Rok is non-empty.
                DbfImportDodod(ImportModeDdod.OasisDododFullPovolene, z_r1, Not String.IsNullOrEmpty(Rok))
                lOrganizacia = DajObjekt(Of tOrganizacia)(uow, p.Parse($"z_r1=?", z_r1))
            End If

            ' If the second lookup also finds nothing, Organizacia stays Nothing while the
            ' relation is still created and added.
            Dodavatel.Organizacia = lOrganizacia

            Dodavatel.Katalog = Katalog
            Dodavatel.z_r1 = z_r1

            Katalog.Dodavatelia.Add(Dodavatel)

            Katalog.HlavnyDodavatel = Dodavatel
        End If
        '*** Vyčistenie filtra
        Katalog.Dodavatelia.FilterCriteria = Nothing
    End Sub


    ''' <summary>
    ''' Loads the card with the given Oid through lOrginalOID as the subclass chosen by ido. X gives
    ''' tKartaNeskladova, O and N give tKartaObal, and K gives tKartaKomis. Any other value,
    ''' including an empty one, falls through to tKartaSkladova.
    ''' </summary>
    Private Function DajKartu(uow As UnitOfWorkEcoSun, lKartaFenrevel As Dbf.Import.Karty, OidSkladKarta As Guid) As tKarta
        Select Case lKartaFenrevel.ido
            '**** Pre "O" obaly a "N" Nezauhľovanie záporu hľadám obaly.
            Case "X"
                Return lOrginalOID.GetObjectByKey(Of tKartaNeskladova)(uow, OidSkladKarta)
            Case "O"
                Return lOrginalOID.GetObjectByKey(Of tKartaObal)(uow, OidSkladKarta)
            Case "N"
                '" Nezauhľovanie záporu",
                Return lOrginalOID.GetObjectByKey(Of tKartaObal)(uow, OidSkladKarta)
            Case "K"
                Return lOrginalOID.GetObjectByKey(Of tKartaKomis)(uow, OidSkladKarta)
            Case Else
                Return lOrginalOID.GetObjectByKey(Of tKartaSkladova)(uow, OidSkladKarta)
        End Select

    End Function

    ''' <summary>
    ''' Finds or creates the non-stock customs VAT card for a warehouse and rate, working in a
    ''' separate unit of work that is committed at once. For example, percento "20" gives catalog
    ''' number CloDPH20, name "Clo DPH 20%" and a VAT rate looked up with Percento = 20. The card is
    ''' then reloaded by Oid into the caller's uow, because XPO objects belong to the session that
    ''' loaded them.
    ''' </summary>
    Private Function DajKartuCloDPH(Uow As UnitOfWorkEcoSun, lSklad As tSklad, percento As String) As tKartaNeskladova
        Dim OidKartaCloDPH As Guid

        '*** Na tento účel vytváram vlastný Uow. 
        Using KartaClodDPHUow As New UnitOfWorkEcoSun(oAplikaciaData)
            ' The warehouse is loaded again into the separate uow so the new card can reference an
            ' object from its own session.
            Dim skladClo As tSklad = KartaClodDPHUow.FindObject(Of tSklad)(p.Parse("Oid = ? ", lSklad.Oid))
            Dim sCenrum As String = $"CloDPH{percento}"
            ' A card counts as existing only when both the warehouse Oid and the catalog number
            ' match.
            Dim kartaCloDph As tKartaNeskladova = KartaClodDPHUow.FindObject(Of tKartaNeskladova)(p.Parse($"Sklad.Oid = ? and Katalog.Cislo=?", lSklad.Oid, sCenrum))
            If kartaCloDph Is Nothing Then
                Dim KatalogCloDPH As tKatalog
                ' The catalog is matched by number alone, so one CloDPH catalog is shared by the
                ' cards of all warehouses.
                KatalogCloDPH = KartaClodDPHUow.FindObject(Of tKatalog)(p.Parse($"({NameOf(tKatalog.Cislo)} = ?)", sCenrum))
                If KatalogCloDPH Is Nothing Then
                    KatalogCloDPH = New tKatalog(KartaClodDPHUow)
                    KatalogCloDPH.Charakter = eCharakterKarty.JCD
                    KatalogCloDPH.Cislo = sCenrum
                    KatalogCloDPH.Nazov = $"Clo DPH {percento}%"
                    ' CDec throws when percento is not numeric, and this conversion runs only when
                    ' the catalog has to be created.
                    KatalogCloDPH.DphSadzba = DajObjekt(Of VatRate)(KartaClodDPHUow, p.Parse("Percento=?", CDec(percento)), False, "", Nothing)
                    KatalogCloDPH.JeJCD = True
                End If
                kartaCloDph = New tKartaNeskladova(KartaClodDPHUow)
                kartaCloDph.Katalog = KatalogCloDPH
                kartaCloDph.Sklad = skladClo
                kartaCloDph.Typ = eTypKarty.Lubovolna
                kartaCloDph.DphSadzba = KatalogCloDPH.DphSadzba
                ' The Oid is assigned explicitly so it is known before the commit and can be used
                ' to reload the card into the caller's uow.
                kartaCloDph.Oid = Guid.NewGuid
                kartaCloDph.Katalog.JeJCD = True
                OidKartaCloDPH = kartaCloDph.Oid
            Else
                ' On an existing card, the JCD flag and the VAT rate are re-synced from the
                ' catalog on every call.
                kartaCloDph.Katalog.JeJCD = True
                kartaCloDph.DphSadzba = kartaCloDph.Katalog.DphSadzba
                OidKartaCloDPH = kartaCloDph.Oid
            End If
            ' If this commit throws, the exception leaves the method and nothing is returned.
            KartaClodDPHUow.CommitChanges()
        End Using
        'Clo DPH vytvorené už len pre účely jeho nájdenia tu v aktuálnom uow podľa Oid
        Return Uow.GetObjectByKey(Of tKartaNeskladova)(OidKartaCloDPH)
    End Function

    ''' <summary>
    ''' Imports one recipe row as a product and component pair. Both keys have the form sklad_kod;
    ''' for example, sklad1 "01" and z_cmat1 "ABC" give "01_ABC". Each key is translated through the
    ''' SKKA group into a card Oid. The row is dropped when either card is missing, and otherwise
    ''' the tKomponentar for that pair is created or updated and committed.
    ''' </summary>
    Public Overloads Sub ImportKomponentar(row As DataRow, uow As UnitOfWorkEcoSun, ImportHelper As ImportVfp.DbfImportHelper)
        ' Ak karta, ktorá sa zadáva ako komponent neexistuje, nezadávame    

        Dim lPredpis = DajVfpDbf(Of Dbf.Import.Predpis)(row)
        Dim VyrobokKarta As tKarta = Nothing
        Dim KomponentKarta As tKarta = Nothing
        Dim Komponentar As tKomponentar = Nothing
        ' Kľúč zloženia je Komponent + Vyrobok 
        ' Možnosť zadať ako komponent - skladovú kartu a ako vyrobok - skladovú kartu 
        ' Vo verzii 36.0.1584 sa pridava možnosť - výrobné časy. To robeno s podmienkou, že existuje FENREVEL a je daný príznak a parameter FENREVELModulyKalkulacie
        Dim VyrobokKod As String = lPredpis.z_cmat1
        Dim VyrobokSklad As String = lPredpis.sklad1
        Dim KomponsntKod As String = lPredpis.z_cmat
        Dim KomponsntSklad As String = lPredpis.sklad
        ' For Rallevik the component key uses skladx instead of sklad.
        If oAplikaciaData.SpolocneAppDataEcoSun.Rallevik Then
            'V Rallevike je nutné importovať priamo skladovú komponentnú skladovú a referenčnú
            KomponsntSklad = lPredpis.skladx
        End If

        ' Vyrobok - Skladová
        Dim KeyVyrobok As String = $"{VyrobokSklad}_{VyrobokKod}"
        Dim oidVyrobok As Guid
        ' oidVyrobok starts as Guid.Empty, and the Oid lookup on the next line returns the product
        ' card only if a mapping was found.
        lOrginalOID.GetOidOrginal(uow, OriginalOID.HladaneSkupiny.SKKA, KeyVyrobok, oidVyrobok, False)
        VyrobokKarta = DajObjekt(Of tKarta)(uow, p.Parse("Oid = ? ", oidVyrobok))
        ' Komponent - Skladová
        Dim KeyKomponent As String = $"{KomponsntSklad}_{KomponsntKod}"
        Dim oidKomponent As Guid
        lOrginalOID.GetOidOrginal(uow, OriginalOID.HladaneSkupiny.SKKA, KeyKomponent, oidKomponent, False)
        KomponentKarta = DajObjekt(Of tKarta)(uow, p.Parse("Oid = ? ", oidKomponent))

        ' Komponenti - Vyrobok 
        If KomponentKarta Is Nothing OrElse VyrobokKarta Is Nothing Then
            ' Ak  komponent alebo vyrobok neexistuje, aktuálny riadok nezadávame
            Exit Sub
        End If

        ' This filter runs only after both cards were found. StartsWith is case-sensitive here, so
        ' "PrX" and "PS1" are skipped, but "pr1" is imported.
        If oAplikaciaData.SpolocneAppDataEcoSun.Rallevik Then
            If lPredpis.cmat.StartsWith("Pr") OrElse lPredpis.cmat.StartsWith("PS") Then
                '*** Cmat začínajúce na Pr a PS neimportujeme
                Exit Sub
            End If
        End If

        Dim Riadok As String
        Riadok = $"{String.Empty}Sklad: {lPredpis.cmat1} Č.karty: {lPredpis.sklad1} -kompon: {lPredpis.cmat} Názov: {lPredpis.nazov} - sklad: {lPredpis.sklad}"
        ImportPriebeh(Riadok, String.Empty, String.Empty, InfNeg.eImportPriebehTiket, False)
        ImportPriebeh(Riadok, String.Empty, String.Empty, InfNeg.eImportPriebehTiket, False)
        ' The pair of product Oid and component Oid is the key, so importing the same pair again
        ' updates the existing row instead of adding a duplicate.
        Komponentar = uow.FindObject(Of tKomponentar)(p.Parse($"{NameOf(tKomponentar.Vyrobok)}.Oid = ? and {NameOf(tKomponentar.Komponent)}.Oid = ?", VyrobokKarta.Oid, KomponentKarta.Oid))
        If Komponentar Is Nothing Then
            Komponentar = New tKomponentar(uow)
            Komponentar.Vyrobok = VyrobokKarta
            Komponentar.Komponent = KomponentKarta
        End If

        If Not Komponentar Is Nothing Then
            ' Any card that gets a component is switched to the product type.
            VyrobokKarta.Typ = eTypKarty.Vyrobok

            Komponentar.CenaPevna = lPredpis.cenas             '*** Ak v FENREVEL-e bola pevná prirážka, tak sa prenáša aj pevná cena.
            Komponentar.Prirazka = lPredpis.per_rez
            Komponentar.CenaNavrhova = lPredpis.cenan ' návrhová cena
            Dim AkaCena As eCenaKomponentu = eCenaKomponentu.Pevná
            ' Codes 2 to 6 map to Cena_1 to Cena_5; for example, cenaz "3" gives Cena_2. Any code
            ' not listed keeps the default Pevná.
            Select Case lPredpis.cenaz

                Case "K"
                    AkaCena = eCenaKomponentu.Kalkulačná
                Case "S"
                    AkaCena = eCenaKomponentu.Skladová
                Case "N"
                    AkaCena = eCenaKomponentu.Nákupná_cena
                Case "1"
                    AkaCena = eCenaKomponentu.Posledna
                Case "2"
                    AkaCena = eCenaKomponentu.Cena_1
                Case "3"
                    AkaCena = eCenaKomponentu.Cena_2
                Case "4"
                    AkaCena = eCenaKomponentu.Cena_3
                Case "5"
                    AkaCena = eCenaKomponentu.Cena_4
                Case "6"
                    AkaCena = eCenaKomponentu.Cena_5
                Case "0"
                    AkaCena = eCenaKomponentu.Pevná
            End Select
            Komponentar.AkaCena = AkaCena
            '*** V Oase je pre Recepty absolútne množstvo.
            Komponentar.Mnozstvo = lPredpis.kusy
            ' Weights are filled only with this setting. Gross weight is derived from the quantity
            ' by DajHrubuHmotnost, and net weight comes straight from cistahm.
            If uow.AplikaciaDataEcoSun.Nastavenia.Global.FenrevelModulyKalkulaciaJedal Then
                '*** Kvôli výrobným časom
                '**** Hrubá hmotnosť sa vypočíta z množstva
                Komponentar.HmotnostHruba = Komponentar.DajHrubuHmotnost(Komponentar.Mnozstvo)
                Komponentar.HmotnostCista = lPredpis.cistahm
                '*** Ochrana pred delením nulou
                If Komponentar.HmotnostHruba <> 0 Then
                    '*** Vypočíta percento straty podľa čistej hmotnosti
                    Komponentar.NastavStratuPodlaCistejHmotnosti()
                End If
            End If
            Komponentar.KategoriaE = lPredpis.kategoria
            ' Both warehouses are looked up by number: the production warehouse by sklad and the
            ' raw-material warehouse by skladx.
            Komponentar.VyrobnySklad = DajObjekt(Of tSklad)(uow, p.Parse("Cislo = ? ", lPredpis.sklad))
            Komponentar.SurovinovySklad = DajObjekt(Of tSklad)(uow, p.Parse("Cislo = ? ", lPredpis.skladx))
            ' Any non-empty minus value allows issuing into negative stock.
            Komponentar.VydajDoMinusu = If(lPredpis.minus.IsEmpty, False, True)
        End If

        ' Each row is committed separately, so an exception on a later row does not roll back this
        ' one.
        uow.CommitChanges()
    End Sub


    ''' <summary>
    ''' Copies opening stock, average price and the thirteen monthly cp values of a Pceny row onto
    ''' its catalog. The catalog comes from ImportHelper.Karta when one is supplied. Otherwise it is
    ''' found by mapping z_cmat through the KATA group.
    ''' </summary>
    Public Sub ImportPcena(row As DataRow, uow As UnitOfWorkEcoSun, ImportHelper As ImportVfp.DbfImportHelper)

        Dim lPcena = DajVfpDbf(Of Dbf.Import.Pceny)(row)
        '*** Importujeme len vtedy, keď nejde o prvotný import faktúr
        If oAplikaciaData.SpolocneAppData.AZ_prvotny_import_fakt Then Exit Sub
        ' Only rows with an empty sklad are processed, so warehouse-specific price rows are
        ' ignored.
        If Not lPcena.sklad.IsEmpty Then Exit Sub


        Dim lKatalog As tKatalog = Nothing
        If Not ImportHelper Is Nothing AndAlso Not ImportHelper.Karta Is Nothing Then
            lKatalog = ImportHelper.Karta.Katalog
        Else
            ' Z_cmat - FENREVEL
            Dim lKartaFenrevel_z_cmat As String = lPcena.z_cmat
            '' CMAT - Skladová
            Dim lKartaFenrevel_cmat As String = lPcena.cmat
            Dim oid As Guid
            lOrginalOID.GetOidOrginal(uow, OriginalOID.HladaneSkupiny.KATA, lKartaFenrevel_z_cmat, oid, False)
            ' If no mapping exists, the Oid lookup returns Nothing, and the commit below then runs
            ' with no catalog changes.
            Dim Katalog As tKatalog = DajObjekt(Of tKatalog)(uow, p.Parse("Oid = ? ", oid))

            lKatalog = Katalog
            Dim Riadok As String
            Riadok = $"{String.Empty}Č.karty: {lKartaFenrevel_cmat} Názov: {lPcena.nazov}"
            ImportPriebeh(Riadok, String.Empty, String.Empty, InfNeg.eImportPriebehTiket, False)
        End If

        If Not lKatalog Is Nothing Then
            lKatalog.Stav00 = lPcena.pocstav

            ' A worked example: cenaskl 120 with PocetMJ 12 gives 10 per unit. A PocetMJ of 0, a
            ' negative value or 1 keeps 120 unchanged, which also avoids dividing by zero.
            If lKatalog.PocetMJ <= 0 Or lKatalog.PocetMJ = 1 Then
                lKatalog.CenaPriem00 = lPcena.cenaskl
            Else
                lKatalog.CenaPriem00 = lPcena.cenaskl / lKatalog.PocetMJ
            End If

            lKatalog.VfpCp_00 = lPcena.cp_00
            lKatalog.VfpCp_01 = lPcena.cp_01
            lKatalog.VfpCp_02 = lPcena.cp_02
            lKatalog.VfpCp_03 = lPcena.cp_03
            lKatalog.VfpCp_04 = lPcena.cp_04
            lKatalog.VfpCp_05 = lPcena.cp_05
            lKatalog.VfpCp_06 = lPcena.cp_06
            lKatalog.VfpCp_07 = lPcena.cp_07
            lKatalog.VfpCp_08 = lPcena.cp_08
            lKatalog.VfpCp_09 = lPcena.cp_09
            lKatalog.VfpCp_10 = lPcena.cp_10
            lKatalog.VfpCp_11 = lPcena.cp_11
            lKatalog.VfpCp_12 = lPcena.cp_12

            lKatalog.Z_cmat = lPcena.z_cmat
        End If
        uow.CommitChanges()
    End Sub


    ''' <summary>
    ''' Vytvorí číselník postfixov obrázkov
    ''' </summary>
    ''' <param name="uow"></param>
    Private Shared Sub ImportKartyObrazkyVytvorCiselnik(uow As UnitOfWorkEcoSun)

        '*** Malý, veľký, návod, parametre, popis, akcia, novinka

        Dim Ciselnik = DataSpolFun.GetObject(Of tPostfixObrazky)("Text", "InMaly", uow, True)
        ' Each call looks up one postfix text, and the returned object is stored in the same
        ' variable every time.
        Ciselnik = DataSpolFun.GetObject(Of tPostfixObrazky)("Text", "InVelky", uow, True)
        Ciselnik = DataSpolFun.GetObject(Of tPostfixObrazky)("Text", "InNavod", uow, True)
        Ciselnik = DataSpolFun.GetObject(Of tPostfixObrazky)("Text", "InParam", uow, True)
        Ciselnik = DataSpolFun.GetObject(Of tPostfixObrazky)("Text", "InPopis", uow, True)
        Ciselnik = DataSpolFun.GetObject(Of tPostfixObrazky)("Text", "InAkcia", uow, True)
        Ciselnik = DataSpolFun.GetObject(Of tPostfixObrazky)("Text", "InNovinka", uow, True)

        ' Committing here also commits any other pending changes the caller already made in this
        ' uow.
        uow.CommitChanges()
    End Sub

    ''' <summary>
    ''' Copies every file in the top level of the FENREVEL image folder into a Karty subfolder of
    ''' the configured image path, overwriting files of the same name. It stops with a message when
    ''' the source folder is missing or the target folder cannot be created. Cancellation through
    ''' the shared progress flag ends the loop early, and the end-of-import progress call is still
    ''' sent.
    ''' </summary>
    Public Sub ImportKartyObrazky(uow As UnitOfWorkEcoSun)
        Dim imagesSourceDir As IO.DirectoryInfo
        Dim imageTargetDir As IO.DirectoryInfo
        Dim imageTargetFileInfo As IO.FileInfo

        ' A new unit of work is created when the caller passes none.
        If uow Is Nothing Then uow = New UnitOfWorkEcoSun(oAplikaciaData)

        '*** Vytvoria sa Ciselníky pre obrázky
        ImportKartyObrazkyVytvorCiselnik(uow)

        ' FenrevelCestaObrazky must be set before this call; a Nothing path makes the DirectoryInfo
        ' constructor throw.
        imagesSourceDir = New IO.DirectoryInfo(FenrevelCestaObrazky)
        imageTargetDir = New IO.DirectoryInfo($"{oAplikaciaData.NastaveniaFw.Global.CestaPreObrazky.AddBs()}Karty\")

        If Not imagesSourceDir.Exists Then
            Info.Zakaz("Neexistuje zdrojová cesta obrázkov.")
            zapisLogovyRiadok($"&CNeexistuje zdrojová cesta obrázkov: {imagesSourceDir.FullName}")
        Else
            If Not imageTargetDir.Exists Then
                If Not Subory.AdresarKontrolaVytvor(imageTargetDir.FullName, True) Then
                    Info.Zakaz("Skontrolujte : Systém - Nastavenie aplikácie - EcoSun - Cesta pre obrázky.")
                    zapisLogovyRiadok($"&CNeexistuje cieľová cesta pre obrázky: {imageTargetDir.FullName}")
                    Exit Sub
                End If
            End If

            Dim images As IO.FileInfo() = imagesSourceDir.GetFiles()
            Dim imageSourceFileInfo As IO.FileInfo
            Dim CountO As Integer = 0

            '*** Začiatok Importu - 
            ImportPriebeh("Priebeh importu", "Obrázky", images.Count.ToString, InfNeg.eImportPariod, True, False)

            For Each imageSourceFileInfo In images

                ' The cancel flag is reset before leaving the loop so the next import does not
                ' stop at once.
                If PomocneFunkcie.ProgressCancelled Then
                    PomocneFunkcie.ProgressCancelled = False
                    Exit For
                End If

                CountO += 1

                '*** Zrušíme koncovku, vymeníme bodky pomlčkou a koncovku opäť pridáme
                Dim newNameObr As String = $"{imageSourceFileInfo.Name.Replace(imageSourceFileInfo.Extension, "").Replace(".", "-")}{imageSourceFileInfo.Extension}"
                imageTargetFileInfo = New IO.FileInfo(IO.Path.Combine(imageTargetDir.FullName, newNameObr))
                zapisLogovyRiadok($"Kopíruje sa obrázok ({CountO}/{images.Count}): {imageSourceFileInfo.FullName}")
                Try
                    ' A failed copy is only logged with the &C prefix, and the loop goes on with
                    ' the next file.
                    imageSourceFileInfo.CopyTo(imageTargetFileInfo.FullName, True)
                Catch ex As Exception
                    zapisLogovyRiadok($"&C{imageSourceFileInfo.Name}")
                End Try
                ImportPriebeh("Obrázok skladovej karty", imageSourceFileInfo.Name, String.Empty, CountO, True, False)
            Next
            ImportPriebeh(String.Empty, String.Empty, String.Empty, InfNeg.eImportKoniec, False, False)
        End If
    End Sub

    ''' <summary>
    ''' Prenesie obrázky tovarových skupin(= Materiálových skupin)
    ''' </summary>
    ''' <param name="uow"></param>
    Public Sub ImportMatskupObrazky(uow As UnitOfWorkEcoSun)
        ' Works like ImportKartyObrazky, but copies from the matskup subfolder of the FENREVEL
        ' image path into Tovarove_Skupiny. When renaming, it removes every "ms_" from the base
        ' name; for example, "ms_12.png" becomes "12.png".
        Dim imagesSourceDir As IO.DirectoryInfo
        Dim imageTargetDir As IO.DirectoryInfo
        Dim imageTargetFileInfo As IO.FileInfo

        If uow Is Nothing Then uow = New UnitOfWorkEcoSun(oAplikaciaData)

        '*** Vytvorí číselník postfixov obrázkov
        ImportKartyObrazkyVytvorCiselnik(uow)

        ' AddBs is called on FenrevelCestaObrazky here, so a Nothing path fails at this point
        ' rather than in the DirectoryInfo constructor.
        imagesSourceDir = New IO.DirectoryInfo($"{FenrevelCestaObrazky.AddBs}matskup\")
        imageTargetDir = New IO.DirectoryInfo($"{oAplikaciaData.NastaveniaFw.Global.CestaPreObrazky.AddBs}Tovarove_Skupiny\")

        If Not imagesSourceDir.Exists Then
            Info.Zakaz("Neexistuje zdrojová cesta obrázkov.")
            zapisLogovyRiadok($"&CNeexistuje zdrojová cesta obrázkov: {imagesSourceDir.FullName}")
        Else
            If Not imageTargetDir.Exists Then
                If Not Subory.AdresarKontrolaVytvor(imageTargetDir.FullName, True) Then
                    Info.Zakaz("Skontrolujte : Systém - Nastavenie aplikácie - EcoSun - Cesta pre obrázky.")
                    zapisLogovyRiadok($"&CNeexistuje cieľová cesta pre obrázky: {imageTargetDir.FullName}")
                    Exit Sub
                End If
            End If

            Dim images As IO.FileInfo() = imagesSourceDir.GetFiles()
            Dim imageSourceFileInfo As IO.FileInfo
            Dim CountO As Integer = 0

            '*** Začiatok Importu - 
            ImportPriebeh("Priebeh importu", "Obrázky ", images.Count.ToString, InfNeg.eImportPariod, True, False)

            For Each imageSourceFileInfo In images

                ' The reset of the cancel flag and the early exit match the card image import.
                If PomocneFunkcie.ProgressCancelled Then
                    PomocneFunkcie.ProgressCancelled = False
                    Exit For
                End If

                CountO += 1

                '*** Zrušíme koncovku, vymažeme v názve ms_ a koncovku opäť pridáme
                Dim newNameObr As String = $"{imageSourceFileInfo.Name.Replace(imageSourceFileInfo.Extension, "").Replace("ms_", "")}{imageSourceFileInfo.Extension}"
                imageTargetFileInfo = New IO.FileInfo(IO.Path.Combine(imageTargetDir.FullName, newNameObr))
                zapisLogovyRiadok($"Kopíruje sa obrázok ({CountO}/{images.Count}): {imageSourceFileInfo.FullName}")
                Try
                    imageSourceFileInfo.CopyTo(imageTargetFileInfo.FullName, True)
                Catch ex As Exception
                    zapisLogovyRiadok($"&C{imageSourceFileInfo.Name}")
                End Try
                ImportPriebeh("Obrázok Tovarovej skupiny", imageSourceFileInfo.Name, String.Empty, CountO, True, False)
            Next
            ImportPriebeh(String.Empty, String.Empty, String.Empty, InfNeg.eImportKoniec, False, False)
        End If
    End Sub

    ''' <summary>
    ''' The base import runs first, then the FENREVEL-specific handling of the same row.
    ''' </summary>
    Public Overrides Sub ImportRiadok(row As DataRow, xpoTabulka As Type, uow As UnitOfWorkEcoSun, ImportHelper As ImportVfp.DbfImportHelper)
        MyBase.ImportRiadok(row, xpoTabulka, uow, ImportHelper)
        ImportRiadokFENREVEL(row, xpoTabulka, uow, ImportHelper)
    End Sub


    ''' <summary>
    ''' Fills the run parameters from a Dotnetwoasis row, but only when the helper carries an
    ''' ImpNetPar. The empty branches make a missing helper or missing parameters a no-op.
    ''' </summary>
    Public Sub ImportFenrevelDotNetParam(row As DataRow, ByVal uow As UnitOfWorkEcoSun, ImportHelper As ImportVfp.DbfImportHelper)
        If ImportHelper Is Nothing Then
        ElseIf ImportHelper.Parametre Is Nothing Then
        ElseIf TypeOf (ImportHelper.Parametre) Is ImpNetPar Then
            Dim NETParam As Dbf.Import.Dotnetwoasis = DajVfpDbf(Of Dbf.Import.Dotnetwoasis)(row)
            ' The TypeOf check above makes sure this conversion to ImpNetPar succeeds.
            Dim oNetPar As ImpNetPar = ImportHelper.Parametre
            oNetPar.Mesiac = NETParam.mesiac
            oNetPar.Rok = NETParam.rok
            oNetPar.Firma = NETParam.ico
            oNetPar.Ico = NETParam.firma
            oNetPar.DiskFirma = NETParam.diskfirma
        End If
    End Sub

    ''' <summary>
    ''' Imports the parameter table named KohDbf &amp; ".dbf" from FenrevelCestaCisel through the
    ''' base ImportDbf. For example, KohDbf "abc" reads abc.dbf. A fresh helper carries the movement
    ''' type as Tpoh together with TypImp = 1.
    ''' </summary>
    Private Sub ImportFenrevelParDokladov(KohDbf As String, ltyppoha As MovementType)
        Dim ImportHelper = New DbfImportHelper With {.Tpoh = ltyppoha, .TypImp = 1}
        MyBase.ImportDbf(FenrevelCestaCisel, KohDbf & ".dbf", GetType(ImpNetPar), String.Empty, ImportHelper, Nothing, False, False)
        ImportHelper = Nothing
    End Sub

End Class 'ImportVfpFENREVEL
