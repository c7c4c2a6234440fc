' Imports one row of a legacy product table, read as a DBF record, into the catalog item
' (tKatalog) and its per-warehouse stock card (tKarta) inside a unit of work. Only one method,
' ImportKarta, is shown; it runs in one of three modes chosen by FenrevelParametre: opening stock
' only, packaging only, or the full import. The full import first resolves or creates the catalog
' item, then the warehouse card, and links both to related lookups such as units, VAT rates,
' departments, customs codes and packaging. Both objects are keyed by Guids that lOrginalOID keeps
' per legacy code, so importing the same row again updates the same records. Everything is
' committed at the end, and a duplicate-key failure triggers one retry with a renamed catalog
' number.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data.Fenrevel.ImportVfp
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Public Class ImportVfpFENREVEL
    Inherits ImportVfpEcosun

    ''' <summary>
    ''' Maps one source row to the catalog item and the stock card of ImportHelper.Sklad. Rows
    ''' without z_cmat or cmat are skipped, and so are rows whose ido is not "X" during the initial
    ''' invoice import. Catalog fields are set before card fields: the card points at the catalog,
    ''' and several catalog values (VAT rate, unit) are needed by later steps.
    ''' </summary>
    Private Sub ImportKarta(row As System.Data.DataRow, uow As UnitOfWorkEcoSun, ImportHelper As DbfImportHelper)

        ' Factors of the vzorec_x formula for the receiving unit. They start at 0 as Decimal, so a
        ' factor that is never parsed gives a constant of 0.
        Dim ets, ett, etu As Decimal
        Dim oidKatalog As Guid = New Guid
        Dim katalog As tKatalog = Nothing
        Dim vfp As ObneDor.EcoSun.Dbf.Import.Karty = DajVfpDbf(Of ObneDor.EcoSun.Dbf.Import.Karty)(row)
        Dim karta As tKarta = Nothing
        Dim oidKarta As Guid = New Guid
        ' z_cmat holds the visible item number (cmat), and z_Katalog holds the legacy key (z_cmat)
        ' that the catalog Guid lookup uses.
        Dim z_cmat = vfp.cmat
        Dim z_Katalog = vfp.z_cmat
        Dim z_nazov = vfp.nazov
        ' Starts as Nothing on every call, so the reuse check further down only helps within this
        ' one call.
        Dim colnysadzobnik As tColnySadzobnik = Nothing
        If String.IsNullOrEmpty(z_Katalog) Then
            Exit Sub
        End If
        If String.IsNullOrEmpty(z_cmat) Then
            Exit Sub
        End If
        ' During the initial invoice import, only rows marked ido = "X" are processed. All other
        ' rows leave the database untouched.
        If oAplikaciaData.SpolocneAppData.AZ_prvotny_import_fakt Then
            If vfp.ido <> "X" Then
                Exit Sub
            End If
        End If

        ' A bare "." item number becomes ".sklad", so it never reaches the database as a single
        ' dot.
        If z_cmat.Trim = "." Then
            z_cmat = z_cmat.Trim & "sklad"
        End If

        Dim Sklad As tSklad = ImportHelper.Sklad
        ' Per-warehouse key for the card's original OID. For example, warehouse number 3 and
        ' legacy key "ABC" give "3_ABC". The catalog itself is keyed by z_Katalog alone, so one
        ' catalog item can own cards in several warehouses.
        Dim Z_CmatSklad As String = String.Format("{0}_{1}", Sklad.Cislo, z_Katalog)

        ' Opening-stock mode updates only Stav00 on a card that already exists. No catalog item or
        ' card is created here.
        If FenrevelParametre.ImportPocStavov Then
            Dim _oid As Guid = New Guid
            Dim OidJe As Boolean = lOrginalOID.GetOidOrginal(uow, OriginalOID.HladaneSkupiny.SKKA, Z_CmatSklad, _oid, False)
            karta = DajKartu(uow, vfp, _oid)
            If karta IsNot Nothing Then
                ' Application logic and change logging are switched off on every imported object
                ' before any value is set, so the mass assignments below do not trigger business
                ' rules or write log entries.
                karta.AplikacnaLogikaVypnuta = True
                karta.WriteLog = False
                karta.Stav00 = vfp.pocstav
                uow.CommitChanges()
            End If
        Else
            ' Packaging mode only attaches packagings to an existing catalog item. It needs a
            ' package count of at least 2.
            If FenrevelParametre.ImportBaleni Then
                If vfp.pocmj_mat < 2 Then Exit Sub ' ak nie sú balenia, nemá to zmysel ani hľadať
                Dim _oidKatalog As Guid = New Guid
                Dim OidJe1 As Boolean = lOrginalOID.GetOidOrginal(uow, OriginalOID.HladaneSkupiny.KATA, z_Katalog, _oidKatalog, False)
                katalog = lOrginalOID.GetObjectByKey(Of tKatalog)(uow, _oidKatalog)
                If katalog IsNot Nothing Then
                    katalog.AplikacnaLogikaVypnuta = True
                    katalog.WriteLog = False
                    PriradBalenie(uow, katalog, vfp.pocmj_mat)
                    uow.CommitChanges()
                End If
            Else
                ' Full import path.
                Dim matCislo As String = z_cmat
                ' The Guid passed in oidKatalog is used below as the key of a newly created
                ' catalog item, so each later run with the same legacy key finds that same item.
                Dim JeOid As Boolean = lOrginalOID.GetOidOrginal(uow, OriginalOID.HladaneSkupiny.KATA, z_Katalog, oidKatalog, False)
                Dim aktPriebeh As String = $"{ImportHelper.Priebeh}Sklad: {Sklad.Cislo} karta: {matCislo}"
                ImportPriebeh(aktPriebeh, String.Empty, String.Empty, ConsoleColor.Green, False, False)
                katalog = lOrginalOID.GetObjectByKey(Of tKatalog)(uow, oidKatalog)

                If katalog Is Nothing Then
                    katalog = New tKatalog(uow)
                    lOrginalOID.PridelVlastnikaZaznamu(katalog)
                    katalog.Oid = oidKatalog
                    JeOid = True
                    InfoText = String.Format("Nová katalógová karta číslo: {0}  názov: {1}", matCislo, z_nazov)
                    zapisLogovyRiadok(InfoText)
                End If
                If katalog Is Nothing Then Exit Sub
                katalog.WriteLog = False
                katalog.AplikacnaLogikaVypnuta = True
                katalog.ImportovanaVFP = True
                ' If the item already carries this legacy key under a different number, only a
                ' note is prepended to ImportLog, cut to 100 characters. None of the descriptive
                ' fields below are overwritten in that case.
                If katalog.Z_cmat = z_Katalog And katalog.Cislo <> matCislo Then
                    'aj jedno z_cmat môže mať dve karty 111-01 a 211-01 
                    katalog.ImportLog = Left(String.Format("Rovnaké z_cmat '{0}' s kartou '{1}';" & katalog.ImportLog, z_Katalog, matCislo), 100)
                Else
                    katalog.EAN = vfp.ean
                    katalog.Objem = vfp.objem_mj
                    katalog.Hmotnost = vfp.hmot_mj
                    ' Cislo is only written when the Guid lookup succeeded or the item was just
                    ' created.
                    If JeOid Then katalog.Cislo = matCislo
                    katalog.Z_cmat = z_Katalog
                    katalog.Nazov = z_nazov
                    ' With the Ellarel option, the name is passed through Retazce.ChrTran with the
                    ' two character sets below, which replaces the plain name set just above.
                    If oAplikaciaData.SpolocneAppData.Ellarel Then
                        Dim en As String = "áäíéýščťžľúňôŕďĎČĽŽŤŠÚŇóÁÉÍÓŔĹěĚřŘŮůĺ°ĘŚŁłęśÝüöÖÜß"
                        Dim sk As String = "aaieysctzlunordDCLZTSUNoAEIORLeErRUulsESLlesYuoOUs"
                        katalog.Nazov = Retazce.ChrTran(z_nazov, en, sk)
                    End If
                    katalog.PocetMJ = vfp.pocet_mj
                    katalog.MaVyrobneCisla = vfp.isvc
                    katalog.NieZlavy = vfp.zlav_nie
                    If Not String.IsNullOrEmpty(vfp.nazov2) Then katalog.Nazov2 = vfp.nazov2
                    If Not String.IsNullOrEmpty(vfp.nazov3) Then katalog.Nazov3 = vfp.nazov3
                    If Not String.IsNullOrEmpty(vfp.jkpov) Then katalog.JKPOV = vfp.jkpov
                    katalog.KatalogoveCislo = vfp.katcis
                    If Not String.IsNullOrEmpty(vfp.dopln_no1) Then katalog.Dopln_No1 = vfp.dopln_no1
                    If vfp.el_obchod > 0 Then katalog.WebObchod = True
                    ' With the Dates option, batch tracking is always switched off. Without it,
                    ' e_podskl can switch batch tracking on but never off.
                    If Not oAplikaciaData.SpolocneAppData.Dates Then
                        If vfp.e_podskl Then katalog.MaSarze = True
                    Else
                        katalog.MaSarze = False
                    End If
                End If

                ' A non-blank z_r1 is handed to PridajHlavnehoDodavatela as the main supplier
                ' code. The value is trimmed, so blanks-only does not count.
                Dim vZ_R1 As String = vfp.z_r1
                If Not String.IsNullOrEmpty(vZ_R1.Trim) Then
                    PridajHlavnehoDodavatela(uow, katalog, vZ_R1)
                End If
                If FenrevelParametre.KartyObrazky Then
                    If Not vfp.obrazok_ex.IsEmpty Then
                        katalog.SpolocnyObrazok = vfp.obrazok_ex
                    End If
                End If

                ' The long note is imported only when the txt_pozx1 flag equals 1.
                If vfp.txt_pozx1 = 1 Then
                    ImportujPoznamkuKObjektu(katalog, "Poznamka", vfp.z_cmat, "KA", uow)
                End If

                If Sklad.Neviazany Then
                    If vfp.dph = 0 Or vfp.dph = 10 Or vfp.dph = 20 Or vfp.dph = 23 Or vfp.dph = 19 Or vfp.dph = 5 Then
                        If katalog.DphSadzba Is Nothing Then
                            katalog.DphSadzba = DajObjekt(Of VatRate)("Percento", vfp.dph, uow, True)
                        End If
                    End If
                Else
                    katalog.DphSadzba = DajObjekt(Of VatRate)("Percento", vfp.dph, uow, True)
                End If

                ' Whatever happened above, the rate matching vfp.dph is assigned. When none is
                ' found, the 0 percent VatRate is used. The purchase price conversions below need
                ' a rate to be set.
                katalog.DphSadzba = DajObjekt(Of VatRate)("Percento", vfp.dph, uow, True)
                If katalog.DphSadzba Is Nothing Then
                    katalog.DphSadzba = DajObjekt(Of VatRate)("Percento", 0, uow, True)
                End If


                ' For warehouses bound to the catalog, the six price levels are stored on the
                ' catalog item. For unbound warehouses, they are stored on the card further down.
                ' Each level copies the net and gross price, the validity date, the S-suffixed
                ' pair and the markup, then calls NastavBlokovana with the level number 1 to 6.
                If Not Sklad.Neviazany Then
                    katalog.CenaBezDph1 = vfp.cena_p1
                    katalog.CenaDph1 = vfp.cena_p1d
                    katalog.PlatnostCeny1 = vfp.dat_zmc1
                    katalog.CenaBezDph1S = vfp.cens_p1
                    katalog.CenaDph1S = vfp.cens_p1d
                    katalog.Prirazka1 = vfp.prir1
                    NastavBlokovana(katalog, vfp, "", 1)
                    katalog.CenaBezDph2 = vfp.cena_p2
                    katalog.CenaDph2 = vfp.cena_p2d
                    katalog.PlatnostCeny2 = vfp.dat_zmc2
                    katalog.CenaBezDph2S = vfp.cens_p2
                    katalog.CenaDph2S = vfp.cens_p2d
                    katalog.Prirazka2 = vfp.prir2
                    NastavBlokovana(katalog, vfp, "", 2)
                    katalog.CenaBezDph3 = vfp.cena_p3
                    katalog.CenaDph3 = vfp.cena_p3d
                    katalog.PlatnostCeny3 = vfp.dat_zmc3
                    katalog.CenaBezDph3S = vfp.cens_p3
                    katalog.CenaDph3S = vfp.cens_p3d
                    katalog.Prirazka3 = vfp.prir3
                    NastavBlokovana(katalog, vfp, "", 3)
                    katalog.CenaBezDph4 = vfp.cena_p4
                    katalog.CenaDph4 = vfp.cena_p4d
                    katalog.PlatnostCeny4 = vfp.dat_zmc4
                    katalog.CenaBezDph4S = vfp.cens_p4
                    katalog.CenaDph4S = vfp.cens_p4d
                    katalog.Prirazka4 = vfp.prir4
                    NastavBlokovana(katalog, vfp, "", 4)
                    katalog.CenaBezDph5 = vfp.cena_p5
                    katalog.CenaDph5 = vfp.cena_p5d
                    katalog.PlatnostCeny5 = vfp.dat_zmc5
                    katalog.CenaBezDph5S = vfp.cens_p5
                    katalog.CenaDph5S = vfp.cens_p5d
                    katalog.Prirazka5 = vfp.prir5
                    NastavBlokovana(katalog, vfp, "", 5)
                    katalog.CenaBezDph6 = vfp.cena_p6
                    katalog.CenaDph6 = vfp.cena_p6d
                    katalog.PlatnostCeny6 = vfp.dat_zmc6
                    katalog.CenaBezDph6S = vfp.cens_p6
                    katalog.CenaDph6S = vfp.cens_p6d
                    katalog.Prirazka6 = vfp.prir6
                    NastavBlokovana(katalog, vfp, "", 6)
                    ' The purchase net price is copied as given, and the gross purchase price is
                    ' computed from it with VypocitajCenyZdola, using the VAT rate set just above.
                    ' The same is done for the S-suffixed purchase pair.
                    katalog.CenaNakupBezDph = vfp.cena_n
                    PrepoctyOasis.VypocitajCenyZdola(katalog.CenaNakupBezDph, katalog.CenaNakupSDph, katalog.DphSadzba, eCharakterCeny.Veľkoobchodná, RoundingMode.Podľa_nastavenia, False)
                    katalog.CenaNakupBezDphS = vfp.cens_n
                    PrepoctyOasis.VypocitajCenyZdola(katalog.CenaNakupBezDphS, katalog.CenaNakupSDphS, katalog.DphSadzba, eCharakterCeny.Veľkoobchodná, RoundingMode.Podľa_nastavenia, False)
                End If

                ' typ "X" gives a service item, "O" and "N" give eco fees, and "K" gives deposits.
                ' "T", "M", "V" and any other value give a stock item.
                Select Case vfp.typ
                    Case "T"
                        katalog.Charakter = eCharakterKarty.Skladová
                    Case "M"
                        katalog.Charakter = eCharakterKarty.Skladová
                    Case "V"
                        katalog.Charakter = eCharakterKarty.Skladová
                    Case "X"
                        katalog.Charakter = eCharakterKarty.Sluzba
                    Case "O"
                        katalog.Charakter = eCharakterKarty.EkoPoplatky
                    Case "N"
                        katalog.Charakter = eCharakterKarty.EkoPoplatky
                    Case "K"
                        katalog.Charakter = eCharakterKarty.Kaucie
                    Case Else
                        katalog.Charakter = eCharakterKarty.Skladová
                End Select

                If Not String.IsNullOrEmpty(vfp.matskup) Then katalog.KartaSkupina = DajObjekt(Of tKartaSkupina)("Skupina", vfp.matskup, uow, True)
                If vfp.zn_odd IsNot Nothing Then
                    If Not String.IsNullOrEmpty(vfp.zn_odd) Then
                        katalog.Oddelenie = DajObjekt(Of tOddelenie)("Nazov", vfp.zn_odd, uow, True)
                    End If
                End If
                ' With Ellarel, sklad_col replaces the department taken from zn_odd. It is looked
                ' up by Kod and created with the same text as Kod and name when missing.
                If oAplikaciaData.SpolocneAppData.Ellarel Then
                    If vfp.sklad_col IsNot Nothing Then
                        If Not String.IsNullOrEmpty(vfp.sklad_col) Then
                            ' The department is looked up by Kod with a parameterised criterion. A
                            ' new one is saved in the same unit of work, so the next row with the
                            ' same code finds it there.
                            Dim vzb As tOddelenie = uow.FindObject(Of tOddelenie)(CriteriaOperator.Parse($"{NameOf(tOddelenie.Kod)} = ?", vfp.sklad_col))
                            If vzb Is Nothing Then
                                vzb = New tOddelenie(uow)
                                vzb.Kod = vfp.sklad_col
                                vzb.Nazov = vfp.sklad_col
                                vzb.Save()
                            End If
                            katalog.Oddelenie = vzb
                        End If
                    End If
                End If

                katalog.SpotrebnaDan = vfp.spotdan
                katalog.PercentoLiehu = vfp.per_lieh
                If vfp.zivotnost <> 0 Then katalog.Trvanlivost = vfp.zivotnost

                ' Only the first 8 characters of p_cols identify the customs tariff entry. A
                ' missing entry is created with just that Kod.
                If Not String.IsNullOrEmpty(vfp.p_cols) Then
                    If colnysadzobnik IsNot Nothing AndAlso colnysadzobnik.Kod = Left(vfp.p_cols, 8) Then
                        ' používa sa rovnaký
                    Else
                        colnysadzobnik = Nothing
                        colnysadzobnik = DajObjekt(Of tColnySadzobnik)("Kod", Left(vfp.p_cols, 8), uow, False)
                    End If
                    If colnysadzobnik Is Nothing Then
                        colnysadzobnik = New tColnySadzobnik(uow)
                        colnysadzobnik.Kod = Left(vfp.p_cols, 8)
                        colnysadzobnik.Save()
                    End If
                    katalog.ColnySadzobnik = colnysadzobnik
                End If
                If Not vfp.mj.IsEmpty Then
                    katalog.MJ = DajObjekt(Of tMJ)("Kod", vfp.mj, uow, True)
                Else
                    ' With no unit in the row, the unit with Kod "ks" is used. If that unit does
                    ' not exist, MJ stays Nothing.
                    Dim vsMJ As tMJ = Nothing
                    vsMJ = uow.FindObject(Of tMJ)(CriteriaOperator.Parse($"{NameOf(tMJ.Kod)} = ?", "ks"))
                    katalog.MJ = vsMJ
                End If

                ' A receiving unit is created only once per catalog item. Its reference unit is
                ' katalog.MJ, so the unit must be set before this block runs.
                If Not String.IsNullOrEmpty(vfp.vzorec_x) Then

                    If katalog.PrijmovaMJ Is Nothing Then
                        Dim mjPV As New tMjPV(uow)
                        mjPV.Katalog = katalog
                        mjPV.WriteLog = False
                        mjPV.ReferencnaMJ = katalog.MJ
                        If Not String.IsNullOrEmpty(vfp.mj2x) Then mjPV.MJ = DajObjekt(Of tMJ)("Kod", If(Not String.IsNullOrEmpty(vfp.mj2x), vfp.mj2x, "ks"), uow, True)
                        katalog.PrijmovaMJ = mjPV
                    End If

                    Dim zha As Decimal = 1
                    Try
                        Dim vzorec_x As String
                        If vfp.vzorec_x IsNot Nothing Then
                            ' "X", "*" and "/" all act as separators. For example, "2*3" becomes
                            ' "2x3", which gives ets = 2, ett = 3 and etu = 1. An empty vzorec_y
                            ' gives zha = 1, so the constant is 6.
                            vzorec_x = vfp.vzorec_x.Replace("X", "x").Replace("*", "x").Replace("/", "x")
                            ets = If(vzorec_x.Split("x"c).Length > 0, CDec(vzorec_x.Split("x"c)(0)), 1)
                            ett = If(vzorec_x.Split("x"c).Length > 1, CDec(vzorec_x.Split("x"c)(1)), 1)
                            etu = If(vzorec_x.Split("x"c).Length > 2, CDec(vzorec_x.Split("x"c)(2)), 1)
                        End If
                        ' The dot is turned into a comma before CDec, which reads the text under
                        ' the current culture. If any conversion throws, the factors keep what
                        ' they held at that moment: for "abc", ets stays 0, the constant becomes 0
                        ' and ZadavatObeMJ is not set.
                        zha = If(String.IsNullOrEmpty(vfp.vzorec_y), 1, CDec(vfp.vzorec_y.Replace(".", ",")))
                    Catch ex As Exception
                    End Try
                    katalog.PrijmovaMJ.Konstanta = ets * ett * etu / zha
                    If katalog.PrijmovaMJ.Konstanta <> 0 Then katalog.PrijmovaMJ.ZadavatObeMJ = True
                    katalog.PrijmovaMJ.Funkcia = eFunkciaMJ.Nedefinovana
                End If
                ' Label-printing unit and quantity from koef_mj and koef_poc. Entries in
                ' OdlozeneMj01 below take priority over them.
                If Not vfp.koef_mj.IsEmpty Then
                    katalog.MJPreTlacStitkov = DajObjekt(Of tMJ)("Kod", vfp.koef_mj, uow, True)
                    NastavMjPreLaKG(katalog)
                    katalog.PocetJednPreTlacStitkov = vfp.koef_poc
                End If
                If vfp.mj01.IsNotEmpty Then
                    ' OdlozeneMj01 is keyed by the unit code and mj01 joined with no separator.
                    ' For example, "ks" and "bal" give the key "ksbal".
                    If OdlozeneMj01.ContainsKey(vfp.mj & vfp.mj01) Then
                        katalog.MJPreTlacStitkov = DajObjekt(Of tMJ)("Kod", OdlozeneMj01(vfp.mj & vfp.mj01).PrepoctovaMJ, uow, True)
                        If OdlozeneMj01.ContainsKey(vfp.mj & vfp.mj01) Then katalog.PocetJednPreTlacStitkov = OdlozeneMj01(vfp.mj & vfp.mj01).PocetJednPreTlacStitkov
                    End If
                End If
                If Not vfp.kod_zlavy.IsEmpty Then
                    katalog.MnozstevnaZlavaId = DajObjekt(Of tZlavaMnozstevna)("Nazov", vfp.kod_zlavy, uow, True)
                End If
                Dim katalogPodSklad As tKatalog = Nothing
                ' For sub-warehouse items, the first PocetZnakovPodsklad characters of cmat give
                ' the parent number. The rest, trimmed and with leading dashes removed, becomes
                ' VariantKod. For example, with 5 characters, "12345-01" gives parent "12345" and
                ' variant "01".
                If JePodskladovaKarta(uow, vfp) Then
                    'na rozdiel od konverzie s FENREVEL_KATALOG.oid sa normálny Katalóg získa cez Cislo=FENREVEL_KARTY.LEFT(FENREVEL_KARTY.CMAT,PocetZnakovPodsklad)
                    Dim noveCislo As String = Left(vfp.cmat, PocetZnakovPodsklad)
                    ' An existing parent is reused only if its variant type is
                    ' catalog-sub-warehouse or none. A new parent copies this item's properties
                    ' before its number is set.
                    katalogPodSklad = uow.FindObject(Of tKatalog)(CriteriaOperator.Parse("Cislo=? and (VariantTyp=? or VariantTyp=?)", noveCislo, tKatalog.eVariantTyp.KatalogovaPodskladova, tKatalog.eVariantTyp.Ziadny))
                    If katalogPodSklad Is Nothing Then
                        katalogPodSklad = New tKatalog(uow)
                        katalogPodSklad.ImportPropertyFrom(katalog, False)
                        katalogPodSklad.Cislo = noveCislo
                    End If
                    katalogPodSklad.VariantTyp = tKatalog.eVariantTyp.KatalogovaPodskladova
                    katalog.VariantTyp = tKatalog.eVariantTyp.Podskladova
                    katalog.VariantRodic = katalogPodSklad
                    katalog.VariantKod = vfp.cmat.Substring(PocetZnakovPodsklad).Trim().TrimStart("-"c)
                    katalog.Cislo = vfp.cmat
                    katalog.VariantNazov = vfp.nazov
                    katalog.Nazov = vfp.nazov
                End If
                Dim OidOK As Boolean = lOrginalOID.GetOidOrginal(uow, OriginalOID.HladaneSkupiny.SKKA, Z_CmatSklad, oidKarta, False)
                karta = DajKartu(uow, vfp, oidKarta)


                If karta Is Nothing Then
                    ' The card class depends on ido: "X" gives a non-stock card, "O" and "N" give
                    ' a packaging card, "K" gives a consignment card, and any other value gives a
                    ' stock card.
                    Select Case vfp.ido
                        Case "X"
                            karta = New tKartaNeskladova(uow)
                        Case "O"
                            karta = New tKartaObal(uow)
                        Case "N"
                            karta = New tKartaObal(uow)
                        Case "K"
                            karta = New tKartaKomis(uow)
                        Case Else
                            karta = New tKartaSkladova(uow)
                    End Select

                    lOrginalOID.PridelVlastnikaZaznamu(karta)
                    karta.Oid = oidKarta
                    InfoText = String.Format("Nová skl.karta: {0} Č.karty: {1}", Sklad.Cislo, katalog.Cislo)
                    zapisLogovyRiadok(InfoText)
                    ' Typ is set only when the card is created. A re-import leaves the type of an
                    ' existing card unchanged.
                    Select Case vfp.typ
                        Case "T"
                            karta.Typ = eTypKarty.Tovar
                        Case "M"
                            karta.Typ = eTypKarty.Motorova
                        Case "V"
                            karta.Typ = eTypKarty.Vozidlo
                        Case "X"
                            karta.Typ = eTypKarty.Sluzba
                            If vfp.zivotnost > 0 Then
                                CType(karta, tKartaNeskladova).JeON = True
                            End If
                        Case "O"
                            karta.Typ = eTypKarty.EkoPoplatky
                        Case "N"
                            karta.Typ = eTypKarty.EkoPoplatky
                        Case "K"
                            karta.Typ = eTypKarty.Kaucie
                        Case Else
                            karta.Typ = eTypKarty.Undefined
                    End Select

                End If

                If karta Is Nothing Then Exit Sub
                ' The values from here on are rewritten on every run, for both new and existing
                ' cards.
                karta.AplikacnaLogikaVypnuta = True
                karta.ImportovanaVFP = True
                karta.WriteLog = False
                karta.Stav00 = vfp.pocstav
                karta.SpodnyLimit = vfp.minstav
                karta.DoporucZasoba = vfp.maxstav
                karta.Katalog = katalog
                karta.Sklad = Sklad
                ' A PLU at or above Integer.MaxValue leaves CisloPLU unchanged, so the Int64 value
                ' never overflows the Integer field.
                Dim vlPLU As Int64 = Convert.ToInt64(vfp.plu)
                If vlPLU < Integer.MaxValue Then karta.CisloPLU = CInt(vlPLU)
                karta.PlatnostKarty = CInt(vfp.stplu2)
                karta.HS = DajObjekt(Of CostCenter)("Cislo", vfp.hs, uow, False)
                ' The storage position is looked up by name. Only during the initial warehouse
                ' import is a missing position created, with the same text as name and
                ' description.
                If Not String.IsNullOrEmpty(vfp.za_skladne) Then
                    karta.SkladovaPozicia = DajObjekt(Of tSkladovaPozicia)("Nazov", vfp.za_skladne, uow, False)
                    If oAplikaciaData.SpolocneAppData.AZ_prvotny_import_sklad Then
                        If karta.SkladovaPozicia Is Nothing Then
                            Dim vSkladovaPozicia = New tSkladovaPozicia(uow)
                            vSkladovaPozicia.Oid = Guid.NewGuid()
                            vSkladovaPozicia.Nazov = vfp.za_skladne
                            vSkladovaPozicia.Popis = vfp.za_skladne
                            karta.SkladovaPozicia = vSkladovaPozicia
                        End If
                    End If
                End If
                If Not String.IsNullOrEmpty(vfp.za_skladn2) Then karta.SkladovaPozicia2 = DajObjekt(Of tSkladovaPozicia)("Nazov", vfp.za_skladn2, uow, False)

                ' Non-stock cards use the account from matucet both as their own account and as
                ' their revenue account.
                If TypeOf karta Is tKartaNeskladova Then
                    karta.UcetNeskladovy = DajObjekt(Of tUcetAnalytika)("Ucet", vfp.matucet, uow, False)
                    karta.UcetVynosovy = karta.UcetNeskladovy
                End If

                If FenrevelParametre.KartyDoplnUdaje Then
                    DbfImportDoplnUdaje(karta, uow)
                End If

                If Not oAplikaciaData.SpolocneAppData.Dates Then
                    If vfp.e_podskl = True Then
                        DbfImportStavSarza(karta, uow)
                    End If
                End If

                ' Unbound warehouses keep VAT, prices, product group and introduction date on the
                ' card instead of the catalog. The rate is set first, because VypocitajCenyZdola
                ' reads it through DajDphSadzba.
                If Sklad.Neviazany Then
                    karta.DphSadzba = DajObjekt(Of VatRate)("Percento", vfp.dph, uow, True)
                    If karta.DphSadzba Is Nothing Then karta.DphSadzba = DajObjekt(Of VatRate)("Percento", 0, uow, True)
                    karta.CenaBezDph1 = vfp.cena_p1
                    karta.CenaDph1 = vfp.cena_p1d
                    karta.PlatnostCeny1 = vfp.dat_zmc1
                    karta.CenaBezDph1S = vfp.cens_p1
                    karta.CenaDph1S = vfp.cens_p1d
                    karta.Prirazka1 = vfp.prir1
                    NastavBlokovana(karta, vfp, "Neviazana", 1)
                    karta.CenaBezDph2 = vfp.cena_p2
                    karta.CenaDph2 = vfp.cena_p2d
                    karta.PlatnostCeny2 = vfp.dat_zmc2
                    karta.CenaBezDph2S = vfp.cens_p2
                    karta.CenaDph2S = vfp.cens_p2d
                    karta.Prirazka2 = vfp.prir2
                    NastavBlokovana(karta, vfp, "Neviazana", 2)
                    karta.CenaBezDph3 = vfp.cena_p3
                    karta.CenaDph3 = vfp.cena_p3d
                    karta.PlatnostCeny3 = vfp.dat_zmc3
                    karta.CenaBezDph3S = vfp.cens_p3
                    karta.CenaDph3S = vfp.cens_p3d
                    karta.Prirazka3 = vfp.prir3
                    NastavBlokovana(karta, vfp, "Neviazana", 3)
                    karta.CenaBezDph4 = vfp.cena_p4
                    karta.CenaDph4 = vfp.cena_p4d
                    karta.PlatnostCeny4 = vfp.dat_zmc4
                    karta.CenaBezDph4S = vfp.cens_p4
                    karta.CenaDph4S = vfp.cens_p4d
                    karta.Prirazka4 = vfp.prir4
                    NastavBlokovana(karta, vfp, "Neviazana", 4)
                    karta.CenaBezDph5 = vfp.cena_p5
                    karta.CenaDph5 = vfp.cena_p5d
                    karta.PlatnostCeny5 = vfp.dat_zmc5
                    karta.CenaBezDph5S = vfp.cens_p5
                    karta.CenaDph5S = vfp.cens_p5d
                    karta.Prirazka5 = vfp.prir5
                    NastavBlokovana(karta, vfp, "Neviazana", 5)
                    karta.CenaBezDph6 = vfp.cena_p6
                    karta.CenaDph6 = vfp.cena_p6d
                    karta.PlatnostCeny6 = vfp.dat_zmc6
                    karta.CenaBezDph6S = vfp.cens_p6
                    karta.CenaDph6S = vfp.cens_p6d
                    karta.Prirazka6 = vfp.prir6
                    NastavBlokovana(karta, vfp, "Neviazana", 6)

                    karta.CenaNakupBezDph = vfp.cena_n
                    PrepoctyOasis.VypocitajCenyZdola(karta.CenaNakupBezDph, karta.CenaNakupSDph, karta.DajDphSadzba(), eCharakterCeny.Veľkoobchodná, RoundingMode.Podľa_nastavenia, False)
                    karta.CenaNakupBezDphS = vfp.cens_n
                    PrepoctyOasis.VypocitajCenyZdola(karta.CenaNakupBezDphS, karta.CenaNakupSDphS, karta.DajDphSadzba(), eCharakterCeny.Veľkoobchodná, RoundingMode.Podľa_nastavenia, False)
                    karta.KartaSkupina = DajObjekt(Of tKartaSkupina)("Skupina", vfp.matskup, uow, True)
                    karta.DatumZavedenia = vfp.datum
                End If

                ' An inseparable packaging is resolved by its own legacy key z_cmato and created
                ' if missing. It is then linked to the catalog item as a unit with factor 1.
                If Not vfp.z_cmato.IsEmpty Then
                    Dim vsOidObal As Guid = New Guid
                    Dim _OidObalOK As Boolean = lOrginalOID.GetOidOrginal(uow, OriginalOID.HladaneSkupiny.KATA, vfp.z_cmato, vsOidObal, False)
                    Dim vsKatalogObal As tKatalog = Nothing
                    vsKatalogObal = lOrginalOID.GetObjectByKey(Of tKatalog)(uow, vsOidObal)
                    If vsKatalogObal Is Nothing Then
                        vsKatalogObal = New tKatalog(uow)
                        lOrginalOID.PridelVlastnikaZaznamu(vsKatalogObal)
                        vsKatalogObal.Oid = vsOidObal
                        vsKatalogObal.Z_cmat = vfp.z_cmato
                        vsKatalogObal.Cislo = vfp.cmato
                        InfoText = String.Format("Nový neoddeliteľný obal číslo: {0}  názov: {1}", z_cmat, z_nazov)
                        zapisLogovyRiadok(InfoText)
                    End If
                    PriradObalMjpv(uow, katalog, vsKatalogObal, eTypMJ.ObalNeoddeliteľný, 1)
                End If

                ' A package count above 1 attaches packagings in the full import as well.
                If vfp.pocmj_mat > 1 Then
                    PriradBalenie(uow, katalog, vfp.pocmj_mat)
                End If

                If JePodskladovaKarta(uow, vfp) Then
                    If katalogPodSklad IsNot Nothing Then
                        Dim kartaPG As tKarta = Nothing
                        ' The parent's card in the same warehouse is searched only when the
                        ' parent's Oid is not empty. When none is found, a new card is created
                        ' with the same ido rules as above.
                        If katalogPodSklad.Oid.IsNotEmpty() Then kartaPG = uow.FindObject(Of tKarta)(CriteriaOperator.Parse("Katalog.Oid=? and Sklad.Oid=?", katalogPodSklad.Oid, Sklad.Oid))
                        If kartaPG Is Nothing Then
                            Select Case vfp.ido
                                Case "X"
                                    kartaPG = New tKartaNeskladova(uow)
                                Case "O"
                                    kartaPG = New tKartaObal(uow)
                                Case "N"
                                    kartaPG = New tKartaObal(uow)
                                Case "K"
                                    kartaPG = New tKartaKomis(uow)
                                Case Else
                                    kartaPG = New tKartaSkladova(uow)
                            End Select
                            kartaPG.Katalog = katalogPodSklad
                            kartaPG.Sklad = Sklad
                        End If
                        karta.VariantRodic = kartaPG
                    End If
                End If

                Dim jeDuplicita As Boolean = False
                ' Only a commit failure that GlobalDataError.JeDuplicita recognises from the
                ' exception message leads to renumbering.
                Try
                    uow.CommitChanges()
                Catch ex As Exception
                    Dim chyba As String = ex.Message
                    jeDuplicita = ObneDor.Fw.Data.GlobalDataError.JeDuplicita(chyba)
                End Try
                If jeDuplicita Then
                    Dim noveCislo As String = $"{katalog.Cislo}_Dupl"
                    Dim mat As tKatalog = Nothing
                    ' The suffix keeps growing instead of being replaced. For example, "A1" tries
                    ' "A1_Dupl1", then "A1_Dupl12", then "A1_Dupl123", and so on. The first free
                    ' number is used; if all 10 are taken, the last one tried is used.
                    For idx As Integer = 1 To 10
                        noveCislo &= idx.ToString
                        mat = uow.FindObject(Of tKatalog)(CriteriaOperator.Parse($"{NameOf(tKatalog.Cislo)} = ?", noveCislo))
                        If mat Is Nothing Then
                            Exit For
                        End If
                    Next
                    Dim info1 As String = $" Pozor duplicitná karta číslo: {katalog.Cislo} názov: {katalog.Nazov} - pridelené nové číslo: {noveCislo}"
                    ' The notice is written both to the import log and to the catalog item's
                    ' service message, so the renamed number can be traced later.
                    zapisLogovyRiadok("&V" & info1)
                    zapisServisnuSpravu(katalog.ServisnaSprava, info1)
                    katalog.Cislo = noveCislo
                    ' This second commit sits outside the Try, so any failure here propagates to
                    ' the caller.
                    uow.CommitChanges()
                End If
            End If
        End If
    End Sub

End Class
