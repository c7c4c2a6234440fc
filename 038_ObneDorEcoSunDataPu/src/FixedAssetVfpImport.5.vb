' Imports fixed-asset reference data, motor-vehicle tax records, and other receivables and
' payables from rows of the legacy VFP tables. Each Import method turns the DataRow into a typed
' record with DajVfpDbf. It then looks up the target object by the row's natural key, creates it
' if missing and stamps the record owner, overwrites the mapped fields, and commits the unit of
' work before returning. Running the same rows again updates the existing objects instead of
' duplicating them. Other receivables and payables are split into header rows and line rows, which
' are joined through the shared document number.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw
Imports ObneDor.Fw.Base

Partial Public Class FixedAssetVfpImport
    Inherits ImportVfpEcosun


    ''' <summary>
    ''' Upserts a movement kind by its code Kod. Name, flags and movement type are refreshed on
    ''' every run, not only on creation.
    ''' </summary>
    Private Sub ImportDruhPohybuMajetok(ByVal row As DataRow, ByVal uow As UnitOfWorkEcoSun)
        Dim VfpDbf = DajVfpDbf(Of Dbf.Import.Priubyt)(row)
        Dim item = uow.FindObject(Of tDruhPohybuMajetok)(CriteriaOperator.Parse($"{NameOf(tDruhPohybuMajetok.Kod)} =? ", VfpDbf.sposob))
        If IsNothing(item) Then
            item = New tDruhPohybuMajetok(uow)
            lOrginalOID.PridelVlastnikaZaznamu(item)
            item.Kod = VfpDbf.sposob
        End If

        item.Nazov = VfpDbf.nazov
        item.VfpZnaku = VfpDbf.znaku
        item.VfpZnakv = VfpDbf.znakv
        ' An empty source account leaves any account already stored on the item unchanged rather
        ' than clearing it.
        If Not String.IsNullOrEmpty(VfpDbf.pucet) Then
            item.Ucet = GetAnalytika(uow, VfpDbf.pucet)
        End If

        ' Codes outside this list leave Typ as it was, which for a newly created item is the
        ' type's default. Several source codes collapse to one type, for example ZVY1, ZVYS and
        ' ZVYP all become ZvysenieCeny.
        Select Case VfpDbf.poh_hod
            Case "ZAR"
                item.Typ = eTypPohybuMajetok.Zaradenie
            Case "ZVY1"
                item.Typ = eTypPohybuMajetok.ZvysenieCeny
            Case "ZVYS"
                item.Typ = eTypPohybuMajetok.ZvysenieCeny
            Case "VYR"
                item.Typ = eTypPohybuMajetok.Vyradenie
            Case "VYRC"
                item.Typ = eTypPohybuMajetok.CiastocneVyradenie
            Case "SKOD"
                item.Typ = eTypPohybuMajetok.ZnizenieCeny
            Case "ZVYP"
                item.Typ = eTypPohybuMajetok.ZvysenieCeny
            Case "ZARS"
                item.Typ = eTypPohybuMajetok.ZmenaOdpisovejSkupiny
            Case "ZNIZ"
                item.Typ = eTypPohybuMajetok.ZnizenieCeny
            Case "ZNIP"
                item.Typ = eTypPohybuMajetok.ZnizenieCeny
            Case "ZMRO"
                item.Typ = eTypPohybuMajetok.ZmrazenieRocnehoOdpisu
        End Select
        ' From here item points at the movement kind with code 50, not at the row's record. The
        ' row's record stays in the unit of work and is still saved by the commit below. The type
        ' and name are only filled in when NovyZaznam reports that the code 50 record is new, so
        ' this runs for each row but sets them once.
        item = DajObjekt(Of tDruhPohybuMajetok)(NameOf(tDruhPohybuMajetok.Kod), "50", uow, True)
        If item.NovyZaznam Then
            item.Typ = eTypPohybuMajetok.ZmrazenieRocnehoOdpisu
            item.Nazov = "Zmrazenie ročného odpisu"
        End If

        uow.CommitChanges()
    End Sub

    ''' <summary>
    ''' Upserts an asset kind keyed by item Polozka and production code, and by validity date when
    ''' the source supplies one.
    ''' </summary>
    Private Sub ImportDruhMajetok(ByVal row As DataRow, ByVal uow As UnitOfWorkEcoSun)
        Dim VfpDbf = DajVfpDbf(Of Dbf.Import.Druhim)(row)
        Dim item As tDruhMajetok
        ' #1/1/0001# is the default Date value, meaning the row carries no validity date. Such
        ' rows match on item and production code alone, whatever date the stored record has.
        If VfpDbf.dat_plat = #1/1/0001# Then
            item = uow.FindObject(Of tDruhMajetok)(CriteriaOperator.Parse($"{NameOf(tDruhMajetok.Polozka)} =? and {NameOf(tDruhMajetok.KodProdukcie)} =?", VfpDbf.pol, VfpDbf.cdruh))
        Else
            item = uow.FindObject(Of tDruhMajetok)(CriteriaOperator.Parse($"{NameOf(tDruhMajetok.Polozka)} =? and {NameOf(tDruhMajetok.KodProdukcie)} =? and {NameOf(tDruhMajetok.DatumPlatnosti)} =?", VfpDbf.pol, VfpDbf.cdruh, VfpDbf.dat_plat))
        End If

        If IsNothing(item) Then
            item = New tDruhMajetok(uow)
            lOrginalOID.PridelVlastnikaZaznamu(item)
            item.Polozka = VfpDbf.pol
            item.KodProdukcie = VfpDbf.cdruh
            item.DatumPlatnosti = VfpDbf.dat_plat
        End If

        ' The two name fields are concatenated without a separator, so any spacing must already be
        ' in the source text.
        item.Nazov = VfpDbf.nazov_d + VfpDbf.nazov_p
        ' Only the exact value HIM counts as tangible. Every other value, including empty, is
        ' stored as intangible.
        If VfpDbf.typ_im = "HIM" Then
            item.Typ = eMajetokTyp.Hmotný
        Else
            item.Typ = eMajetokTyp.Nehmotný
        End If

        ' The numeric depreciation group is matched as text through ToString. If no tax group
        ' matches, the item falls back to the group with value 1, which DajObjekt is called with
        ' True to obtain.
        Dim danovaSkupina = uow.FindObject(Of tDanovaOdpisSkupinaMajetok)(CriteriaOperator.Parse($"{NameOf(tDanovaOdpisSkupinaMajetok.OdpisovaSkupina)} =? ", VfpDbf.odpskup.ToString()))
        If Not IsNothing(danovaSkupina) Then
            item.DanovaSkupina = danovaSkupina
        Else
            item.DanovaSkupina = DajObjekt(Of tDanovaOdpisSkupinaMajetok)(NameOf(tDanovaOdpisSkupinaMajetok.OdpisovaSkupina), 1, uow, True)
        End If

        Dim uctovnaSkupina = uow.FindObject(Of tUctovnaOdpisSkupinaMajetok)(CriteriaOperator.Parse($"{NameOf(tUctovnaOdpisSkupinaMajetok.OdpisovaSkupina)} =? ", VfpDbf.odpskupuct.ToString()))
        If Not IsNothing(uctovnaSkupina) Then
            item.UctovnaSkupina = uctovnaSkupina
        Else
            ' NameOf yields only the member name OdpisovaSkupina, which is the same property name
            ' on the accounting group type. The fallback therefore looks up accounting group 1,
            ' mirroring the tax group fallback above.
            item.UctovnaSkupina = DajObjekt(Of tUctovnaOdpisSkupinaMajetok)(NameOf(tDanovaOdpisSkupinaMajetok.OdpisovaSkupina), 1, uow, True)
        End If

        ' Asset and accumulated-depreciation accounts are only overwritten when the source has a
        ' value. Empty source fields keep the stored accounts.
        If Not String.IsNullOrEmpty(VfpDbf.ucet_im) Then
            item.UcetMajetku = GetAnalytika(uow, VfpDbf.ucet_im)
        End If

        If Not String.IsNullOrEmpty(VfpDbf.ucet_opr) Then
            item.UcetOpravok = GetAnalytika(uow, VfpDbf.ucet_opr)
        End If

        uow.CommitChanges()
    End Sub

    ''' <summary>
    ''' Locations are keyed by code within the user's own organization, so the same code in another
    ''' organization is a separate record.
    ''' </summary>
    Private Sub ImportUmiestnenieMajetok(ByVal row As DataRow, ByVal uow As UnitOfWorkEcoSun)
        Dim VfpDbf = DajVfpDbf(Of Dbf.Import.Umiest)(row)
        Dim item = uow.FindObject(Of tUmiestnenie)(CriteriaOperator.Parse($"Organizacia.Oid =? and {NameOf(tUmiestnenie.Miesto)} =?", uow.VlastnaOrganizacia.Oid, VfpDbf.znak_u))
        If IsNothing(item) Then
            item = New tUmiestnenie(uow)
            lOrginalOID.PridelVlastnikaZaznamu(item)
            item.Organizacia = uow.VlastnaOrganizacia
            item.Miesto = VfpDbf.znak_u
        End If

        item.Popis = VfpDbf.umiest
        uow.CommitChanges()
    End Sub

    ''' <summary>
    ''' Upserts a vehicle by its registration plate and refreshes every tax-related attribute from
    ''' the row.
    ''' </summary>
    Private Sub ImportMotoroveVozidlo(ByVal row As DataRow, ByVal uow As UnitOfWorkEcoSun)
        Dim VfpDbf = DajVfpDbf(Of Dbf.Import.Dmv_zim)(row)
        Dim item = uow.FindObject(Of tMotoroveVozidlo)(CriteriaOperator.Parse($"{NameOf(tMotoroveVozidlo.VozidloSpz)}=?", VfpDbf.evidcislo))
        If IsNothing(item) Then
            item = New tMotoroveVozidlo(uow)
            lOrginalOID.PridelVlastnikaZaznamu(item)
            item.VozidloSpz = VfpDbf.evidcislo
        End If

        ' Convert.ToInt64 throws if danevci is not numeric, and the commit at the end is then
        ' never reached for this row.
        item.VfpEvidCislo = Convert.ToInt64(VfpDbf.danevci)
        item.VozidloNazov = VfpDbf.dannazov
        ' IsEmpty source values for engine volume and power are stored as 0 instead of being
        ' converted.
        item.VozidloObjemMotora = If(VfpDbf.objem.IsEmpty, 0, CType(VfpDbf.objem, Decimal))
        item.VozidloVykonMotora = If(VfpDbf.vykon.IsEmpty, 0, CType(VfpDbf.vykon, Decimal))
        item.VozidloHmotnost = VfpDbf.hmotnost
        item.VozidloPocetNaprav = Convert.ToInt32(VfpDbf.napravy)
        ' The VFP flag columns are numeric: any nonzero value becomes True, so 2 or -1 count as
        ' set just like 1.
        item.VozidloTahac = (VfpDbf.tahac <> 0)
        item.VozidloNaves = (VfpDbf.naves <> 0)
        item.VozidloHybridnyPohon = (VfpDbf.hybrid <> 0)
        item.VozidloPlynovyPohon = (VfpDbf.plyn <> 0)
        item.VozidloVodikovyPohon = (VfpDbf.vodik <> 0)

        item.VozidloDatumPrvaEvidencia = VfpDbf.datumev
        item.VozidloDatumVznikDanPov = VfpDbf.datumdp
        item.VozidloDatumZanikDanPov = VfpDbf.datumzanik
        item.DmvOslobodeneCelyRok = (VfpDbf.oslobodene <> 0)
        If VfpDbf.kombidop = 1 Then 'Lebo v VFP je integer
            item.DmvKombinovanaDoprava = True
        Else
            item.DmvKombinovanaDoprava = False
        End If

        ' Body types other than BA to BD, including empty, map to Neurčené.
        Select Case VfpDbf.karoseria
            Case "BA"
                item.DruhKaroserie = eDmvDruhKaroserie.BA
            Case "BB"
                item.DruhKaroserie = eDmvDruhKaroserie.BB
            Case "BC"
                item.DruhKaroserie = eDmvDruhKaroserie.BC
            Case "BD"
                item.DruhKaroserie = eDmvDruhKaroserie.BD
            Case Else
                item.DruhKaroserie = eDmvDruhKaroserie.Neurčené
        End Select

        Select Case VfpDbf.pruzenie
            Case "vzduch"
                item.TypHnacichNaprav = eDmvTypHnacichNaprav.VzduchovéPruženie
            Case "ine"
                item.TypHnacichNaprav = eDmvTypHnacichNaprav.InýSystémPruženia
            Case Else
                item.TypHnacichNaprav = eDmvTypHnacichNaprav.Neurčené
        End Select

        ' Unknown or empty category codes fall back to M1 rather than to an undetermined value.
        Select Case VfpDbf.kategdruh
            Case "L" : item.DmvKategoria = eDmvKategoria.L
            Case "L1e" : item.DmvKategoria = eDmvKategoria.L1e
            Case "L2e" : item.DmvKategoria = eDmvKategoria.L2e
            Case "L3e" : item.DmvKategoria = eDmvKategoria.L3e
            Case "L4e" : item.DmvKategoria = eDmvKategoria.L4e
            Case "L5e" : item.DmvKategoria = eDmvKategoria.L5e
            Case "L6e" : item.DmvKategoria = eDmvKategoria.L6e
            Case "L7e" : item.DmvKategoria = eDmvKategoria.L7e

            Case "M1" : item.DmvKategoria = eDmvKategoria.M1
            Case "M2" : item.DmvKategoria = eDmvKategoria.M2
            Case "M3" : item.DmvKategoria = eDmvKategoria.M3

            Case "N1" : item.DmvKategoria = eDmvKategoria.N1
            Case "N2" : item.DmvKategoria = eDmvKategoria.N2
            Case "N3" : item.DmvKategoria = eDmvKategoria.N3

            Case "O1" : item.DmvKategoria = eDmvKategoria.O1
            Case "O2" : item.DmvKategoria = eDmvKategoria.O2
            Case "O3" : item.DmvKategoria = eDmvKategoria.O3
            Case "O4" : item.DmvKategoria = eDmvKategoria.O4
            Case Else
                item.DmvKategoria = eDmvKategoria.M1
        End Select

        ' An unrecognized taxpayer paragraph code defaults to A.
        Select Case VfpDbf.dan3
            Case "A"
                item.DmvDanovnikPar3 = eDmvParagraf3dan.A
            Case "B"
                item.DmvDanovnikPar3 = eDmvParagraf3dan.B
            Case "C"
                item.DmvDanovnikPar3 = eDmvParagraf3dan.C
            Case "D"
                item.DmvDanovnikPar3 = eDmvParagraf3dan.D
            Case "E"
                item.DmvDanovnikPar3 = eDmvParagraf3dan.E
            Case Else
                item.DmvDanovnikPar3 = eDmvParagraf3dan.A
        End Select

        ' Empty text and any code other than B, C or D both yield Žiadny.
        Select Case VfpDbf.oslob4_1
            Case ""
                item.DmvOslobodeniePar4 = eDmvParagraf4oslob.Žiadny
            Case "B"
                item.DmvOslobodeniePar4 = eDmvParagraf4oslob.B
            Case "C"
                item.DmvOslobodeniePar4 = eDmvParagraf4oslob.C
            Case "D"
                item.DmvOslobodeniePar4 = eDmvParagraf4oslob.D
            Case Else
                item.DmvOslobodeniePar4 = eDmvParagraf4oslob.Žiadny
        End Select

        uow.CommitChanges()
    End Sub

    ''' <summary>
    ''' Imports one row of other receivables or payables. Rows with druhpz X carry the document
    ''' header; all other rows are line items of the header with the same zaz_dok.
    ''' </summary>
    Private Sub ImportInePohladavkyZavazky(ByVal row As DataRow, ByVal uow As UnitOfWorkEcoSun)
        'poznamka: hlavicka kniha, zapis do kartoteky
        Dim vfpDbf As Dbf.Import.Ju_Ine_PZ_E = DajVfpDbf(Of Dbf.Import.Ju_Ine_PZ_E)(row)

        ' Rows without a record number are skipped entirely and nothing is committed for them.
        If (vfpDbf.zaznam.IsEmpty) Then Exit Sub

        Dim ineSaldo As tSaldo = Nothing
        Dim ineSaldoPol As tSaldoPol = Nothing

        ' The header is found or created before the row kind is checked. A line row that arrives
        ' before its header therefore creates an empty header holding only Zaz_hpr. The later X
        ' row finds that header and fills it, so row order does not matter.
        ineSaldo = uow.FindObject(Of tSaldo)(CriteriaOperator.Parse($"{NameOf(tSaldo.Zaz_hpr)}=? ", vfpDbf.zaz_dok))
        If (ineSaldo Is Nothing) Then 'ak su data porazdelene do roznych suborov tak caste zapisovanie a hladanie v db uz zacina byt velmi pomale 
            ineSaldo = New tSaldo(uow) : ineSaldo.Oid = Guid.NewGuid : lOrginalOID.PridelVlastnikaZaznamu(ineSaldo) : ineSaldo.Zaz_hpr = vfpDbf.zaz_dok
        End If

        If (vfpDbf.druhpz = "X") Then
            ineSaldo = InePZhlavicka(uow, ineSaldo, vfpDbf)
        Else
            ' Line items are keyed by their own record number. An item that already exists is
            ' neither remapped nor re-added, so re-importing does not refresh its values or add it
            ' to the header twice.
            ineSaldoPol = uow.FindObject(Of tSaldoPol)(CriteriaOperator.Parse($"{NameOf(tSaldoPol.Zaznam)}=? ", vfpDbf.zaznam))
            If (ineSaldoPol Is Nothing) Then 'ak su data porazdelene do roznych suborov tak caste zapisovanie a hladanie v db uz zacina byt velmi pomale
                ineSaldoPol = New tSaldoPol(uow) : ineSaldoPol.Oid = Guid.NewGuid : lOrginalOID.PridelVlastnikaZaznamu(ineSaldoPol) : ineSaldoPol.Zaznam = vfpDbf.zaznam

                ineSaldoPol = MapOtherPayablePosition(uow, ineSaldo, vfpDbf, ineSaldoPol)
                ineSaldo.Polozky.Add(ineSaldoPol)
            End If
        End If

        uow.CommitChanges()
    End Sub

    ''' <summary>
    ''' Fills the header fields of a receivable or payable from an X row and returns the same tSaldo
    ''' instance it received.
    ''' </summary>
    Private Function InePZhlavicka(ByVal uow As UnitOfWorkEcoSun, ByVal mInePZsaldo As tSaldo, ByVal mVfpInePZ As Dbf.Import.Ju_Ine_PZ_E) As tSaldo
        ' Only pz Z marks a payable. Any other value, including empty, makes the document a
        ' receivable.
        If (mVfpInePZ.pz = "Z") Then
            mInePZsaldo.Agenda = eSaldoAgenda.InéZaväzky
            mInePZsaldo.Typ = eTypNorritec.Záväzky
        Else
            mInePZsaldo.Agenda = eSaldoAgenda.InéPohľadávky
            mInePZsaldo.Typ = eTypNorritec.Pohľadávky
        End If

        mInePZsaldo.CisloOP = mVfpInePZ.cis_pz.ToString()
        mInePZsaldo.VarSymbol = mVfpInePZ.cislo.Trim()
        mInePZsaldo.PoznamkaText = mVfpInePZ.nazov.Trim()
        ' The due date is set to the document date because the source row supplies only one date.
        mInePZsaldo.Datum = mVfpInePZ.datum
        mInePZsaldo.DatumSplatnosti = mVfpInePZ.datum

        Select Case mVfpInePZ.forma
            Case "HOT" : mInePZsaldo.FormaUhrady = eFormaUhrady.HOT
            Case "PP" : mInePZsaldo.FormaUhrady = eFormaUhrady.PP
            Case "DOB" : mInePZsaldo.FormaUhrady = eFormaUhrady.DOB
            Case "IP" : mInePZsaldo.FormaUhrady = eFormaUhrady.Inkaso
            Case "ZAP" : mInePZsaldo.FormaUhrady = eFormaUhrady.ZAP
            Case "INA" : mInePZsaldo.FormaUhrady = eFormaUhrady.Iná
            ' Unknown payment forms default to PP.
            Case Else
                mInePZsaldo.FormaUhrady = eFormaUhrady.PP
        End Select

        ' The partner is resolved by organization id only when cbu is filled. Otherwise any
        ' existing organization on the header is kept.
        If Not String.IsNullOrEmpty(mVfpInePZ.cbu) Then mInePZsaldo.Organizacia = DajObjekt(Of tOrganizacia)(NameOf(tOrganizacia.IdOrganizacie), mVfpInePZ.cbu, uow, True)

        ' The document category is keyed by the numeric value of typpz stored as the row order.
        ' For example typpz 08 becomes 8 and is matched against iPoradieRiadku 8.
        mInePZsaldo.Kategoria1 = uow.FindObject(Of tKategoriaDokladu)(CriteriaOperator.Parse($"{NameOf(tKategoriaDokladu.Kategoria)}=? and {NameOf(tKategoriaDokladu.TypPohybu)}=? and {NameOf(tKategoriaDokladu.iPoradieRiadku)}=?", eKategoriaDokladu.InePohladavkyZavazky, DocumentKind.Nenastavene, mVfpInePZ.typpz.ToDecimal))
        If (mInePZsaldo.Kategoria1 Is Nothing) Then
            ' A missing category is created on the fly, so the first header of each typpz creates
            ' it and later headers reuse it after the commit.
            Dim katDokladu = New tKategoriaDokladu(uow) With {.Kategoria = eKategoriaDokladu.InePohladavkyZavazky, .TypPohybu = DocumentKind.Nenastavene, .iPoradieRiadku = mVfpInePZ.typpz.ToDecimal()}
            ' Codes not listed here create the category without a name. Codes 14 and 19 receive
            ' the same name.
            Select Case mVfpInePZ.typpz
                Case "03"
                    katDokladu.Nazov = "Dlhodobý finančný majetok"
                Case "08"
                    katDokladu.Nazov = "Pohľadávky"
                Case "12"
                    katDokladu.Nazov = "Ostatný krátkodobý finančný majetok"
                Case "14"
                    katDokladu.Nazov = "Opravná položka k odplatne nadobudnutému majetku"
                Case "16"
                    katDokladu.Nazov = "Rezervy"
                Case "17"
                    katDokladu.Nazov = "Záväzky"
                Case "18"
                    katDokladu.Nazov = "Úvery"
                Case "19"
                    katDokladu.Nazov = "Opravná položka k odplatne nadobudnutému majetku"
            End Select

            mInePZsaldo.Kategoria1 = katDokladu
        End If

        Return mInePZsaldo
    End Function

End Class
