' Routines that each take one row of a legacy DBF table, read it through DajVfpDbf into a typed
' record, find the matching persistent object by a natural key and create it when none exists.
' Rows are matched on keys such as item code, operation code, class id, personal number or record
' number, so running an import again updates records instead of duplicating them. Some routines
' commit per row, while ImportKartaDoplnUdaje, ImportCisRad, ImportCisSkladovaPozicia and
' ImportNormyOperacie leave the commit to the caller and pass results back through
' DbfImportHelper. Cross-references are resolved only against rows imported earlier, so work
' classes must come before operations, operations and catalogue items before performance norms,
' and norms, production orders and persons before task tickets. PridajNormyOperacie runs a nested
' import of cis_oper.dbf with a helper holding a target norm, which ImportNormyOperacie reads back
' from XpObjekt.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Chyby
Imports ObneDor.EcoSun.Data.lData
Imports ObneDor.EcoSun.Dbf.Import
Imports ObneDor.EcoSun.Internal
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Base.lDataConfig
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win.Utils


''' <summary>
''' ImportVfpFENREVEL – import dát z VFoxPro (.dbf) do Fenrevel.
''' </summary>
Partial Public Class ImportVfpFENREVEL
    Inherits ImportVfpEcosun

#Region "Temp import"

#Region "11.6.2025"

#Region "Budovy a miesta použitia obalu"
    ''' <summary>
    ''' Links a plain item (z_cmat1) with its detachable packaging item (z_cmat) as a
    ''' unit-of-measure record; rows with a missing key or an item absent from the catalogue are
    ''' skipped without a log entry.
    ''' </summary>
    Protected Sub ImportOddelObaly(row As DataRow, uow As UnitOfWorkEcoSun, ImportHelper As DbfImportHelper)

        Dim Dbf = DajVfpDbf(Of Obal_K)(row)
        If Dbf.z_cmat.IsEmpty Or Dbf.z_cmat1.IsEmpty Then
            Exit Sub
        End If

        ' Katalog1 is the packed item and Katalog is the packaging; PriradObalMjpv takes them in
        ' that order, item first.
        Dim Katalog1 As tKatalog = uow.FindObject(Of tKatalog)(CriteriaOperator.Parse("Z_cmat=?", Dbf.z_cmat1)) 'obyčajne balenie
        Dim Katalog As tKatalog = uow.FindObject(Of tKatalog)(CriteriaOperator.Parse("Z_cmat=?", Dbf.z_cmat)) 'Existujúce balenie (sekundárny obal)

        If Katalog1 Is Nothing Or Katalog Is Nothing Then
            Exit Sub
        End If

        ' The DBF pocmj_mat value becomes the multiplier constant, e.g. 12 gives Konstanta 12 with
        ' Funkcia Krát.
        Dim mj As tMjPV = PriradObalMjpv(uow, Katalog1, Katalog, eTypMJ.ObalOddeliteľný, Dbf.pocmj_mat)

        ' The "*" line separates this entry from the previous one in the log.
        zapisLogovyRiadok("*")
        InfoText = "Nové priradenie obalu: " & mj.Katalog.CisloNazov & " - " & mj.Obal.Nazov
        zapisLogovyRiadok(InfoText)

        uow.CommitChanges()
    End Sub
    ''' <summary>
    ''' Finds the item's unit record that points to this packaging, comparing by object reference,
    ''' or creates one; if several match, the last one in VsetkyMJ wins. All fields are then
    ''' overwritten, so a re-import refreshes the constant and type of an existing link.
    ''' </summary>
    Private Function PriradObalMjpv(uow As UnitOfWorkEcoSun, Katalog As tKatalog, Obal As tKatalog, TypObalu As eTypMJ, Konstanta As Decimal) As tMjPV
        Dim MJP As tMjPV = Nothing
        For Each MJ As tMjPV In Katalog.VsetkyMJ
            If MJ.Obal Is Obal Then
                MJP = MJ
            End If
        Next
        If MJP Is Nothing Then
            MJP = New tMjPV(uow)
            MJP.Katalog = Katalog
            MJP.Obal = Obal
        End If

        ' Set before the property writes below so they are made with WriteLog off.
        MJP.WriteLog = False

        MJP.ReferencnaMJ = Katalog.MJ
        ' The unit is looked up by the reference unit's code, so Katalog.MJ must not be Nothing or
        ' reading Kod throws.
        MJP.MJ = DajObjekt(Of tMJ)("Kod", Katalog.MJ.Kod, uow, True)
        MJP.Funkcia = eFunkciaMJ.Krát
        MJP.Konstanta = Konstanta
        MJP.Typ = TypObalu

        Return MJP
    End Function
    ''' <summary>
    ''' Sets the opening packaging balance for one stock card (item plus warehouse) and one
    ''' organisation, reusing the existing balance record when there is one.
    ''' </summary>
    Protected Sub ImportSaldoObalov(row As DataRow, uow As UnitOfWorkEcoSun)

        Dim Dbf = DajVfpDbf(Of Obal_O)(row)
        If Dbf.z_r1.IsEmpty Or Dbf.z_cmat.IsEmpty Then
            Exit Sub
        End If
        ' The card must match both the item key and the warehouse number; an item stocked in
        ' another warehouse does not count.
        Dim Karta As tKarta = uow.FindObject(Of tKarta)(CriteriaOperator.Parse("Katalog.Z_cmat=? and Sklad.Cislo=?", Dbf.z_cmat, Dbf.sklad)) 'Existujúce balenie (sekundárny obal)

        Dim Organizacia As tOrganizacia = DajObjekt(Of tOrganizacia)(uow, CriteriaOperator.Parse("z_r1=?", Dbf.z_r1), False, "", Nothing)

        If Karta Is Nothing Or Organizacia Is Nothing Then
            Exit Sub
        End If

        Dim KSO As tKartaStavOrganizacia = tKartaStavOrganizacia.NajdiKartaStavOrganizacia(uow, Karta, Organizacia, Nothing, False)

        If KSO Is Nothing Then
            KSO = New tKartaStavOrganizacia(uow)
            KSO.Karta = Karta
            KSO.Organizacia = Organizacia
        End If

        KSO.WriteLog = False

        ' The sign is reversed, so a DBF pocstav of 5 is stored as Stav00 of -5.
        KSO.Stav00 = Dbf.pocstav * -1

        zapisLogovyRiadok("*")
        InfoText = "Nové saldo obalu: " & KSO.Karta.Katalog.CisloNazov & " - " & KSO.Organizacia?.Nazov
        zapisLogovyRiadok(InfoText)

        uow.CommitChanges()
    End Sub

#End Region

#End Region

#Region "OIL"

#Region "SUAZL"

#Region "Toplivo, preparaty, oleje"
#Region "Import karty - rozšírenie"
    ''' <summary>
    ''' Adds extra catalogue data to the card an earlier step put in importHelper.Karta, and does
    ''' nothing when that is empty. New objects are created in the card's own Uow, not the uow
    ''' parameter, so they belong to the same session as the card. It does not commit.
    ''' </summary>
    Private Sub ImportKartaDoplnUdaje(row As DataRow, uow As UnitOfWorkEcoSun, importHelper As DbfImportHelper)
        If importHelper.Karta Is Nothing Then
            Exit Sub
        End If
        Dim Dbf = DajVfpDbf(Of Karty_Dop1)(row)

        ' The manufacturer is matched by name and created if missing, but it is only assigned when
        ' the catalogue has no manufacturer yet; the lookup or creation runs before that check.
        If Not Dbf.vyrobca_k.IsEmpty Then
            Dim Vyrobca As tOrganizacia = CType(importHelper.Karta, EcoSunPersistentBase).Uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse($"{NameOf(tOrganizacia.Nazov)} = ?", Dbf.vyrobca_k))
            If Vyrobca Is Nothing Then
                Vyrobca = New tOrganizacia(CType(importHelper.Karta, EcoSunPersistentBase).Uow)
                Vyrobca.Nazov = Dbf.vyrobca_k
            End If
            If importHelper.Karta.Katalog.Vyrobca Is Nothing Then
                importHelper.Karta.Katalog.Vyrobca = Vyrobca
            End If
        End If

        ' With the Oil flag, the last one or two characters of the catalogue name choose which
        ' waste type gets the item's volume times 1000 instead of the DBF weight.
        If oAplikaciaData.SpolocneAppData.Oil Then

            Dim abc = "OL"
            Dim abc1 = "OL"
            ' Names shorter than two characters keep "OL", which matches no suffix, so all DBF
            ' weights are used; a Nothing name would throw here.
            If Not importHelper.Karta.Katalog.Nazov.Length < 2 Then
                abc = importHelper.Karta.Katalog.Nazov.Substring(importHelper.Karta.Katalog.Nazov.Length - 2, 2)
                abc1 = importHelper.Karta.Katalog.Nazov.Substring(importHelper.Karta.Katalog.Nazov.Length - 1, 1)
            End If

            ' Example: name "BOTTLE S" with Objem 0.75 gives SklenenyOdpad 750, while the other
            ' waste fields take their DBF values.
            importHelper.Karta.Katalog.SklenenyOdpad = If(abc = " S", importHelper.Karta.Katalog.Objem * 1000, Dbf.ob_sklo)

            importHelper.Karta.Katalog.ElektroOdpad = If(abc = " E", importHelper.Karta.Katalog.Objem * 1000, Dbf.ob_elektro)

            ' Metal and plastic also accept the bare last letter, so "TIN K" and "PACK" both count
            ' as metal, and "TOP" counts as plastic.
            importHelper.Karta.Katalog.KovovyOdpad = If(abc = " K" Or abc1 = "K", importHelper.Karta.Katalog.Objem * 1000, Dbf.ob_kov)

            importHelper.Karta.Katalog.DrevenyOdpad = If(abc = " D", importHelper.Karta.Katalog.Objem * 1000, Dbf.ob_drevo)

            importHelper.Karta.Katalog.PlastovyOdpad = If(abc = " P" Or abc1 = "P", importHelper.Karta.Katalog.Objem * 1000, Dbf.ob_plast)

            importHelper.Karta.Katalog.PapierovyOdpad = If(abc = " R", importHelper.Karta.Katalog.Objem * 1000, Dbf.ob_papier)

        Else
            importHelper.Karta.Katalog.SklenenyOdpad = Dbf.ob_sklo
            importHelper.Karta.Katalog.ElektroOdpad = Dbf.ob_elektro
            importHelper.Karta.Katalog.KovovyOdpad = Dbf.ob_kov
            importHelper.Karta.Katalog.DrevenyOdpad = Dbf.ob_drevo
            importHelper.Karta.Katalog.PlastovyOdpad = Dbf.ob_plast
            importHelper.Karta.Katalog.PapierovyOdpad = Dbf.ob_papier

        End If

        ' Language names and the extra fields below are written only when the DBF value is
        ' non-empty, so blank columns never erase existing data.
        If Not String.IsNullOrEmpty(Dbf.j_nazov1) Then
            importHelper.Karta.Katalog.JazykNazov1 = Dbf.j_nazov1
        End If
        If Not String.IsNullOrEmpty(Dbf.j_nazov2) Then
            importHelper.Karta.Katalog.JazykNazov2 = Dbf.j_nazov2
        End If
        If Not String.IsNullOrEmpty(Dbf.j_nazov3) Then
            importHelper.Karta.Katalog.JazykNazov3 = Dbf.j_nazov3
        End If
        If Not String.IsNullOrEmpty(Dbf.j_nazov4) Then
            importHelper.Karta.Katalog.JazykNazov4 = Dbf.j_nazov4
        End If
        If Not String.IsNullOrEmpty(Dbf.dopln_no1) Then '****************** DOPLNKOVE UDAJE
            importHelper.Karta.Katalog.Dopln_No1 = Dbf.dopln_no1
        End If
        ' The group card is only looked up by number and never created, and it is assigned only
        ' when the catalogue has none.
        If importHelper.Karta.Katalog.SkupinovaKarta Is Nothing AndAlso Not String.IsNullOrEmpty(Dbf.nbz_01) Then '**** NBZ_01
            Dim SK As tSkupinovaKarta = CType(importHelper.Karta, EcoSunPersistentBase).Uow.FindObject(Of tSkupinovaKarta)(CriteriaOperator.Parse($"{NameOf(tSkupinovaKarta.Cislo)}=?", Dbf.nbz_01))
            If SK IsNot Nothing Then
                importHelper.Karta.Katalog.SkupinovaKarta = SK
            End If

        End If
        If Not String.IsNullOrEmpty(Dbf.nbz_02) Then '**** NBZ_02
            importHelper.Karta.Katalog.NBZ_pole02 = Dbf.nbz_02
        End If
        If Not String.IsNullOrEmpty(Dbf.nbz_03) Then '**** NBZ_03
            importHelper.Karta.Katalog.NBZ_Pole03 = Dbf.nbz_03
        End If
        If Not String.IsNullOrEmpty(Dbf.nbz_04) Then '**** NBZ_04
            importHelper.Karta.Katalog.NBZ_Pole04 = Dbf.nbz_04
        End If
        If Not String.IsNullOrEmpty(Dbf.nbz_05) Then '**** NBZ_05
            importHelper.Karta.Katalog.NBZ_Pole05 = Dbf.nbz_05
        End If
        If Not String.IsNullOrEmpty(Dbf.nbz_06) Then '**** NBZ_06
            importHelper.Karta.Katalog.NBZ_Pole06 = Dbf.nbz_06
        End If
        If Not String.IsNullOrEmpty(Dbf.nbz_07) Then '**** NBZ_07
            importHelper.Karta.Katalog.NBZ_Pole07 = Dbf.nbz_07
        End If
        If Not String.IsNullOrEmpty(Dbf.nbz_08) Then '**** NBZ_08
            importHelper.Karta.Katalog.NBZ_Pole08 = Dbf.nbz_08
        End If
        If Not String.IsNullOrEmpty(Dbf.nbz_09) Then '**** NBZ_09
            importHelper.Karta.Katalog.NBZ_Pole09 = Dbf.nbz_09
        End If
        If Not String.IsNullOrEmpty(Dbf.nbz_10) Then '**** NBZ_10
            importHelper.Karta.Katalog.NBZ_Pole10 = Dbf.nbz_10
        End If
        If Not String.IsNullOrEmpty(Dbf.nbz_viacms) Then '**** NBZ_viacms
            importHelper.Karta.Katalog.NBZviacMS = Dbf.nbz_viacms
        End If
        ' The origin country is matched by its two-letter code and, if missing, created with only
        ' that code set.
        If Not Dbf.ob_krajina.IsEmpty Then '****ob_krajina
            Dim Krajina As tStat = CType(importHelper.Karta, EcoSunPersistentBase).Uow.FindObject(Of tStat)(CriteriaOperator.Parse($"{NameOf(tStat.Skratka2)} = ?", Dbf.ob_krajina))
            If Krajina Is Nothing Then
                Krajina = New tStat(CType(importHelper.Karta, EcoSunPersistentBase).Uow)
                Krajina.Skratka2 = Dbf.ob_krajina
            End If
            If importHelper.Karta.Katalog.KrajinaPovodu Is Nothing Then
                importHelper.Karta.Katalog.KrajinaPovodu = Krajina
            End If
        End If
        ' A missing recycling-fee group is created with the fixed values "Tovar" and "1" for Tovar
        ' and Kategoria.
        If Not Dbf.ob_recyp.IsEmpty Then '**** OB_RECYP
            Dim zRecykl As tRecyklacnyPoplatok = CType(importHelper.Karta, EcoSunPersistentBase).Uow.FindObject(Of tRecyklacnyPoplatok)(CriteriaOperator.Parse($"{NameOf(tRecyklacnyPoplatok.Skupina)} = ?", Dbf.ob_recyp))
            If zRecykl Is Nothing Then
                zRecykl = New tRecyklacnyPoplatok(CType(importHelper.Karta, EcoSunPersistentBase).Uow)
                zRecykl.Skupina = Dbf.ob_recyp
                zRecykl.Tovar = "Tovar"
                zRecykl.Kategoria = "1"
            End If
            If importHelper.Karta.Katalog.RecyklacnyPoplatok Is Nothing Then '** RecyklacnyPoplatok
                importHelper.Karta.Katalog.RecyklacnyPoplatok = zRecykl
            End If
        End If
    End Sub
#End Region

#End Region

#Region "import ciselny rad"
    ''' <summary>
    ''' Matches a number range by its exact min and max pair; an existing range is left unchanged.
    ''' The result is passed on through ImportHelper.CisRad, and nothing is committed here.
    ''' </summary>
    Private Sub ImportCisRad(row As DataRow, uow As UnitOfWorkEcoSun, ImportHelper As DbfImportHelper)
        Dim Dbf = DajVfpDbf(Of Cisrad)(row)
        Dim CRad As tCiselnyRad = Nothing

        CRad = DajObjekt(Of tCiselnyRad)(uow, CriteriaOperator.Parse($"{NameOf(tCiselnyRad.MinCislo)} = ? and {NameOf(tCiselnyRad.MaxCislo)} = ? ", Dbf.mincis, Dbf.maxcis), False, "", Nothing)

        If CRad Is Nothing Then
            CRad = New tCiselnyRad(uow)
            lOrginalOID.PridelVlastnikaZaznamu(CRad)
            CRad.MinCislo = Dbf.mincis
            CRad.MaxCislo = Dbf.maxcis
            CRad.Nazov = Dbf.popis & " (VFP)"

        End If
        ImportHelper.CisRad = CRad

    End Sub
#End Region

#Region "Pos.10  Import EAN pozicií"
    ''' <summary>
    ''' Storage positions are keyed by the EAN code stored in Nazov; description, building, rack and
    ''' shelf are set only on creation, so later rows never update an existing position.
    ''' </summary>
    Private Sub ImportCisSkladovaPozicia(row As DataRow, uow As UnitOfWorkEcoSun, ImportHelper As DbfImportHelper)
        Dim Dbf = DajVfpDbf(Of C_sklepo)(row)
        Dim SkPoz As tSkladovaPozicia = Nothing
        SkPoz = DajObjekt(Of tSkladovaPozicia)(uow, CriteriaOperator.Parse($"{NameOf(tSkladovaPozicia.Nazov)} = ?", Dbf.ean_sklep), False, "", Nothing)
        If SkPoz Is Nothing Then
            SkPoz = New tSkladovaPozicia(uow)
            lOrginalOID.PridelVlastnikaZaznamu(SkPoz)
            SkPoz.Nazov = Dbf.ean_sklep
            SkPoz.Popis = Dbf.naz_sklep
            SkPoz.Budova = Dbf.buda_skl
            SkPoz.Regal = Dbf.rega_skl
            SkPoz.Polica = Dbf.polic_skl
        End If

        ' Passed on through the helper for later steps; nothing is committed here.
        ImportHelper.SkladovaPozicia = SkPoz

    End Sub
#End Region

#End Region

#End Region

#Region "Pos.11b  Import hod_sadz"
    ''' <summary>
    ''' Work classes are keyed by IDTriedy; description and hourly rate are overwritten on every
    ''' import, both for new and existing classes.
    ''' </summary>
    Private Sub ImportPracTriedy(row As DataRow, uow As UnitOfWorkEcoSun, ImportHelper As DbfImportHelper)
        Dim Dbf = DajVfpDbf(Of Cis_Tried)(row)

        Dim cptie As tPracaTrieda = Nothing
        cptie = DajObjekt(Of tPracaTrieda)(uow, CriteriaOperator.Parse($"{NameOf(tPracaTrieda.IDTriedy)} = ?", Dbf.tr), False, "", Nothing)
        If cptie Is Nothing Then
            'Pridať trieda
            cptie = New tPracaTrieda(uow)
            lOrginalOID.PridelVlastnikaZaznamu(cptie)
            cptie.IDTriedy = Dbf.tr
        End If
        cptie.Popis = Dbf.popis
        cptie.Sadzba = Dbf.hod_sadz
        uow.CommitChanges()
    End Sub

#End Region

#Region "Pos.15c  Import_Cis_Oper"
    ''' <summary>
    ''' Operations are keyed by Kod and fully refreshed each time. The class is found by tr and
    ''' stays Nothing if that class was not imported first. The raw nm and nk values are kept as
    ''' VfpNm and VfpNk for ImportVykonoveNormy.
    ''' </summary>
    Private Sub ImportVyrobneOperacie(row As DataRow, uow As UnitOfWorkEcoSun, ImportHelper As DbfImportHelper)
        Dim Dbf = DajVfpDbf(Of Cis_Oper)(row)

        Dim cope As tVyrobnaOperacia = Nothing
        Dim Popisoper As String = ""

        cope = DajObjekt(Of tVyrobnaOperacia)(uow, CriteriaOperator.Parse($"{NameOf(tVyrobnaOperacia.Kod)} = ?", Dbf.cope), False, "", Nothing)
        If cope Is Nothing Then
            'Pridať operáciu
            cope = New tVyrobnaOperacia(uow)
            lOrginalOID.PridelVlastnikaZaznamu(cope)
            cope.Kod = Dbf.cope
        End If
        cope.Nazov = Dbf.nazov
        ' Assigning a lookup result that is Nothing clears any class set before.
        cope.Trieda = DajObjekt(Of tPracaTrieda)(uow, CriteriaOperator.Parse($"{NameOf(tPracaTrieda.IDTriedy)} = ?", Dbf.tr), False, "", Nothing)

        cope.Nazov = Dbf.nazov
        ' Trim throws if the DBF description is Nothing.
        Popisoper = Dbf.popis.Trim
        cope.Popis = Popisoper

        cope.VfpNm = Dbf.nm

        cope.VfpNk = Dbf.nk

        Dim Karta As tKatalog
        ' The item is matched by Cislo here, not by Z_cmat as in the other routines, and a missing
        ' item or warehouse clears SkupinaNP or SkladNP.
        Karta = DajObjekt(Of tKatalog)(uow, CriteriaOperator.Parse($"{NameOf(tKatalog.Cislo)}=?", Dbf.nk_cmat), False, "", Nothing)

        Dim Sklad As tSklad
        Sklad = DajObjekt(Of tSklad)(uow, CriteriaOperator.Parse($"{NameOf(tSklad.Cislo)}=?", Dbf.nk_sklad), False, "", Nothing)

        cope.SkupinaNP = Karta
        cope.SkladNP = Sklad

        uow.CommitChanges()
    End Sub

#End Region

#Region "Pos.23   Import normy výroby z Predpisn  nN"
    ''' <summary>
    ''' A norm is keyed by product, row order and operation together. If the product or operation is
    ''' missing, the key still holds Nothing and a norm is created with an empty reference.
    ''' </summary>
    Private Sub ImportVykonoveNormy(row As DataRow, uow As UnitOfWorkEcoSun, ImportHelper As DbfImportHelper)
        Dim Dbf = DajVfpDbf(Of Predpisn)(row)

        Dim VyrobokK As tKatalog = uow.FindObject(Of tKatalog)(CriteriaOperator.Parse("Z_cmat=?", Dbf.z_cmat))
        Dim Operacia As tVyrobnaOperacia = DajObjekt(Of tVyrobnaOperacia)(uow, CriteriaOperator.Parse($"{NameOf(tVyrobnaOperacia.Kod)} = ?", Dbf.cope), False, "", Nothing)

        Dim VN As tVykonovaNorma
        VN = DajObjekt(Of tVykonovaNorma)(uow, CriteriaOperator.Parse($"{NameOf(tVykonovaNorma.Vyrobok)}=? and {NameOf(tVykonovaNorma.iPoradieRiadku)}=? and {NameOf(tVykonovaNorma.Operacia)}=?", VyrobokK, Dbf.porcis, Operacia), False, "", Nothing)

        If VN Is Nothing Then
            VN = New tVykonovaNorma(uow)
            lOrginalOID.PridelVlastnikaZaznamu(VN)
            VN.Vyrobok = VyrobokK
            VN.Operacia = Operacia
            VN.iPoradieRiadku = Dbf.porcis
        End If

        VN.Nazov = Dbf.poznamkax

        VN.VfpMnozstvo = Dbf.mnozstvo

        If Operacia IsNot Nothing Then
            ' Example: operation VfpNm 12 and mnozstvo 2 give NormoMinuty 24 and KusyZaHod 60 / 24
            ' = 2.5; the zero check avoids division by zero when nm or mnozstvo is 0.
            VN.NormoMinuty = Operacia.VfpNm * Dbf.mnozstvo
            VN.NormoSadzba = Operacia.VfpNk * Dbf.mnozstvo
            If VN.NormoMinuty <> 0 Then
                VN.KusyZaHod = 60 / VN.NormoMinuty
            End If

        End If
        ' An existing class on the norm is kept, and the operation's class is only a fallback.
        If VN.Trieda Is Nothing AndAlso Operacia?.Trieda IsNot Nothing Then
            VN.Trieda = Operacia.Trieda
        End If

        uow.CommitChanges()
    End Sub

#End Region

#Region "Pos.26   Operacie nN"
    ''' <summary>
    ''' Task tickets are keyed by record number zaznam. Product and linked norm are set only on
    ''' creation, while operation, date, order, worker and amounts are overwritten on every import.
    ''' </summary>
    Private Sub ImportUkoloveListky(row As DataRow, uow As UnitOfWorkEcoSun, ImportHelper As DbfImportHelper)
        Dim Dbf = DajVfpDbf(Of Ukollist)(row)

        Dim Vyrobok As tKatalog = uow.FindObject(Of tKatalog)(CriteriaOperator.Parse("Z_cmat=?", Dbf.z_cmat))
        Dim VyrPrikaz As ProductionOrder = uow.FindObject(Of ProductionOrder)(CriteriaOperator.Parse($"{NameOf(ProductionOrder.Cislo)} = ?", Dbf.vyrprikaz))

        'OperaciaVN = (operation performed according to VykNorm 
        Dim OperaciaVN As tVykonovaNorma = DajObjekt(Of tVykonovaNorma)(uow, CriteriaOperator.Parse($"{NameOf(tVykonovaNorma.Vyrobok)} = ? and {NameOf(tVykonovaNorma.Operacia)}.Kod = ? and {NameOf(tVykonovaNorma.iPoradieRiadku)} = ?", Vyrobok, Dbf.cope, Dbf.porcislo), False, "", Nothing)
        ' Falls back to any norm of the same product and operation when none has the given row
        ' order.
        If OperaciaVN Is Nothing Then
            OperaciaVN = DajObjekt(Of tVykonovaNorma)(uow, CriteriaOperator.Parse($"{NameOf(tVykonovaNorma.Vyrobok)} = ? and {NameOf(tVykonovaNorma.Operacia)}.Kod = ?", Vyrobok, Dbf.cope), False, "", Nothing)
        End If

        Dim Operacia As tVyrobnaOperacia = uow.FindObject(Of tVyrobnaOperacia)(CriteriaOperator.Parse("Kod=?", Dbf.cope))

        Dim UkolLst As tUkolovyListok = DajObjekt(Of tUkolovyListok)(uow, CriteriaOperator.Parse($"{NameOf(tUkolovyListok.Zaznam)} = ?", Dbf.zaznam), False, "", Nothing)
        Dim Pracovnik As tOsoba = DajObjekt(Of tOsoba)(uow, CriteriaOperator.Parse($"{NameOf(tOsoba.OSC)} = ?", Dbf.osc), False, "", Nothing)

        If UkolLst Is Nothing Then
            UkolLst = New tUkolovyListok(uow)
            lOrginalOID.PridelVlastnikaZaznamu(UkolLst)
            UkolLst.Zaznam = Dbf.zaznam
            UkolLst.Vyrobok = Vyrobok
            UkolLst.OperaciaVN = OperaciaVN

        End If
        UkolLst.VyrobnaOperacia = Operacia
        UkolLst.Datum = Dbf.datum
        UkolLst.VyrobnyPrikaz = VyrPrikaz
        UkolLst.Pracovnik = Pracovnik
        UkolLst.KusyDobre = Dbf.mnozstvo

        UkolLst.Sadzba = Dbf.sadzba
        ' Example: nm 10 and koefcope 1.5 give NormoMinuty 15, and hodin 1.25 gives CasZaOperaciu
        ' 75 minutes.
        UkolLst.NormoMinuty = Dbf.nm * Dbf.koefcope
        UkolLst.CasZaOperaciu = Dbf.hodin * 60

        uow.CommitChanges()
    End Sub
#End Region

#Region "Pos.34   Import PamKmen"
    ''' <summary>
    ''' Creates persons by personal number only; an existing person is skipped entirely, so a
    ''' re-import never updates names, dates, address or cost centre.
    ''' </summary>
    Private Sub ImportKmenOSC(row As DataRow, uow As UnitOfWorkEcoSun, ImportHelper As DbfImportHelper)
        Dim Dbf = DajVfpDbf(Of PamKmen)(row)
        Dim OSC As tOsoba = DajObjekt(Of tOsoba)(uow, CriteriaOperator.Parse($"{NameOf(tOsoba.OSC)} = ?", Dbf.osc), False, "", Nothing)

        If OSC Is Nothing Then
            OSC = New tOsoba(uow)
            lOrginalOID.PridelVlastnikaZaznamu(OSC)
            OSC.OSC = Dbf.osc
        Else
            Exit Sub
        End If
        OSC.Priezvisko = Dbf.priez
        OSC.RodnePriezvisko = Dbf.rodpriez
        OSC.Meno = Dbf.meno
        OSC.DatumNarodenia = Dbf.datnar
        OSC.RodneCislo = Dbf.rodcislo
        OSC.COP = Dbf.cop

        OSC.DatumNastupu = Dbf.nastup
        OSC.DatumVystupu = Dbf.vypoved
        Dim Adresa As tAdresa = Nothing
        ' A new address object is created for each new person and is not looked up or shared.
        Adresa = New tAdresa(uow)
        Adresa.Ulica = Dbf.ulica

        Adresa.Mesto = Dbf.mesto
        Adresa.PSC = Dbf.psc
        OSC.DomacaAdresa = Adresa
        OSC.Organizacia = uow.VlastnaOrganizacia

        ' The cost centre is found by number from stred; if none matches, HS is left empty.
        OSC.HS = DajObjekt(Of CostCenter)("Cislo", Dbf.stred, uow, False)


        uow.CommitChanges()
    End Sub
#End Region

#Region "Pos.40  Import Vyrobnych prikazov"
    ''' <summary>
    ''' Production orders are keyed by zaz_hpr, and header fields are overwritten on each import. An
    ''' unknown document type stops the whole import.
    ''' </summary>
    Private Sub ImportVyrobnePrikazy(row As DataRow, uow As UnitOfWorkEcoSun, ImportHelper As DbfImportHelper)

        Dim Dbf = DajVfpDbf(Of Vp)(row)
        Dim vprik As ProductionOrder = uow.FindObject(Of ProductionOrder)(CriteriaOperator.Parse("Zaz_hpr=?", Dbf.zaz_hpr))
        If vprik Is Nothing Then
            vprik = New ProductionOrder(uow)
            lOrginalOID.PridelVlastnikaZaznamu(vprik)
            vprik.Zaz_hpr = Dbf.zaz_hpr
        End If
        vprik.Tpoh = MovementType.VP

        Dim nTyp As tDokladTyp = DajObjekt(Of tDokladTyp)(uow, CriteriaOperator.Parse("VfpKod=?", Dbf.typ), False, "", Nothing)

        ' Logs the error, sets PrerusenyImport and leaves before the commit, so nothing from this
        ' row is committed here.
        If nTyp Is Nothing Then
            Dim ChybaText = $" Neexistuje typ pre Vfp typ {Dbf.typ}"
            zapisLogovyRiadok("&C" & ChybaText & InfoText)
            PrerusenyImport = True
            Exit Sub
        End If
        vprik.Typ = nTyp

        vprik.Cislo = Dbf.cisdok
        vprik.Popis = Dbf.popis
        vprik.Datum = Dbf.datum
        vprik.DatumV = Dbf.datum_pr

        ' In a calendar year the DBF obdobie text is used first, then the month of datum (e.g. 15
        ' March gives 3), and 0 when datum is Date.MinValue.
        If uow.AplikaciaData.ROT.AppRok.JeKalendarny Then
            Dim mesPrik As String = Dbf.obdobie
            If Not String.IsNullOrEmpty(mesPrik) Then
                vprik.ObdobieMesiac = mesPrik
            Else
                If Not Date.MinValue.Equals(Dbf.datum) Then
                    vprik.ObdobieMesiac = Dbf.datum.Month
                Else
                    vprik.ObdobieMesiac = 0
                End If
            End If
        Else
            ' In a non-calendar year the app year maps the date to its period; a date it cannot
            ' place gives 0.
            Dim mesInt As Integer = Nothing
            If uow.AplikaciaData.ROT.AppRok.TryObdobieZDatumu(Dbf.datum, mesInt) Then
                vprik.ObdobieMesiac = mesInt
            Else
                vprik.ObdobieMesiac = 0
            End If
        End If

        vprik.HS = DajObjekt(Of CostCenter)("Cislo", Dbf.hs, uow, False)
        vprik.Sklad = DajObjekt(Of tSklad)("Cislo", Dbf.sklad, uow, False)
        vprik.Zakazka = DajObjekt(Of tPripad)("Cislo", Dbf.czak, uow, False)

        vprik.Stav = Dbf.stav_vp
        vprik.Zaradeny = Dbf.zarad_vyr1
        vprik.Vrateny = Dbf.vrat_vyr1
        vprik.VfpSumaBez0 = Dbf.suma_bez0
        vprik.VfpSuma_num1 = Dbf.suma_num1
        vprik.VfpSuma_num2 = Dbf.suma_num2    'polozky do poctu vyrabanych vyrobkov
        vprik.VfpSumaZah = Dbf.suma_zah

        ' Items are added before the commit, so header and items are committed together.
        PridajPolozkyVP(vprik, uow)    'vlozim polozky

        uow.CommitChanges()
    End Sub

#End Region
#Region "  Import Z_Normy operácie"
    ''' <summary>
    ''' Runs inside the nested import started by PridajNormyOperacie and writes the raw nm and nk
    ''' onto the norm held in XpObjekt, unlike ImportVykonoveNormy, which multiplies them by
    ''' quantity; the commit is left to the caller's unit of work.
    ''' </summary>
    Private Sub ImportNormyOperacie(row As DataRow, uow As UnitOfWorkEcoSun, ImportHelper As DbfImportHelper)
        Dim Dbf = DajVfpDbf(Of Cis_Oper)(row)
        Dim VyrNorma As tVykonovaNorma
        VyrNorma = ImportHelper.XpObjekt
        VyrNorma.NormoMinuty = Dbf.nm
        VyrNorma.NormoSadzba = Dbf.nk
    End Sub
#End Region

#Region "    Priradenie norm operácie"
    ''' <summary>
    ''' Runs the generic DBF import over cis_oper.dbf from FenrevelCestaCisel, filtered to one
    ''' operation and using the caller's unit of work. The helper carries the target norm, the
    ''' operation number and TypImp 1, and it is disposed afterwards.
    ''' </summary>
    Private Sub PridajNormyOperacie(VykNorma As tVykonovaNorma, CisloOperacie As String, luow As UnitOfWorkEcoSun)
        Dim PomImportHelper = New DbfImportHelper
        ' The operation number is inserted into the filter text without quotes.
        Dim Podmienka = $" cope={CisloOperacie}"
        PomImportHelper.XpObjekt = VykNorma
        PomImportHelper.HladanaCzak = CisloOperacie
        PomImportHelper.TypImp = 1

        ImportDbf(FenrevelCestaCisel, "cis_oper.dbf", GetType(tVyrobnaOperacia), Podmienka, PomImportHelper, luow, False, False)
        PomImportHelper.Dispose()
        PomImportHelper = Nothing
    End Sub

#End Region

#End Region


End Class
