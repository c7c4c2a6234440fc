' Imports rows from legacy VFP tables into XPO objects: asset movement kinds, asset kinds, asset
' locations, motor vehicles and accounting journal lines. Each method turns the DataRow into a
' typed record with DajVfpDbf and looks for an existing object by a natural key with FindObject on
' the given unit of work. If none is found, it creates one, assigns the record owner with
' PridelVlastnikaZaznamu and sets the key fields; the remaining fields are then overwritten.
' Re-importing the same row therefore updates the record instead of duplicating it, and each call
' commits its own row.
Imports System
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Dbf.Import
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Partial Public Class ImportVfpPU
    Inherits ImportVfpEcosun

#Region "Tabulky z VFP - j1"

    ''' <summary>
    ''' Matches on Kod = sposob and maps the VFP poh_hod code onto eTypPohybuMajetok. Several codes
    ''' collapse to one type: ZVY1, ZVYS and ZVYP all give ZvysenieCeny, and SKOD, ZNIZ and ZNIP all
    ''' give ZnizenieCeny. An unlisted code leaves Typ unchanged, which for a new item is its
    ''' default.
    ''' </summary>
    Private Sub ImportDruhPohybuMajetok(row As DataRow, uow As UnitOfWorkEcoSun)
        Dim recvfp As Priubyt = DajVfpDbf(Of Priubyt)(row)
        Dim item As tDruhPohybuMajetok = uow.FindObject(Of tDruhPohybuMajetok)(CriteriaOperator.Parse(String.Format("{0} =? ", NameOf(tDruhPohybuMajetok.Kod)), recvfp.sposob))

        If item Is Nothing Then
            item = New tDruhPohybuMajetok(uow)
            PridelVlastnikaZaznamu(item)
            item.Kod = recvfp.sposob
        End If
        item.Nazov = recvfp.nazov
        item.VfpZnaku = recvfp.znaku
        item.VfpZnakv = recvfp.znakv
        ' An empty pucet keeps whatever account the item already had rather than clearing it.
        If Not String.IsNullOrEmpty(recvfp.pucet) Then
            item.Ucet = GetAnalytika(uow, recvfp.pucet)
        End If
        Select Case recvfp.poh_hod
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


        ' The item variable is now reused for the movement kind with Kod "50", fetched on every
        ' imported row. Its type and name are set only while NovyZaznam is true, so later rows do
        ' not overwrite it. The row's own item is still saved, because it stays in the same unit
        ' of work.
        item = DajObjekt(Of tDruhPohybuMajetok)(NameOf(tDruhPohybuMajetok.Kod), "50", uow, True)
        ' nastavenia
        If item.NovyZaznam Then
            item.Typ = eTypPohybuMajetok.ZmrazenieRocnehoOdpisu
            item.Nazov = "Zmrazenie ročného odpisu"
        End If

        ' One commit saves both the imported movement kind and the "50" record.
        uow.CommitChanges()
    End Sub

    Private Sub ImportDruhMajetok(row As DataRow, uow As UnitOfWorkEcoSun)
        Dim recvfp As Druhim = DajVfpDbf(Of Druhim)(row)
        Dim item As tDruhMajetok
        ' An empty VFP date arrives as DateTime.MinValue. In that case the key is only Polozka
        ' plus KodProdukcie, so an undated row matches an existing record with the same item and
        ' code whatever its DatumPlatnosti. A dated row must also match the date.
        If recvfp.dat_plat = #1/1/0001 12:00:00 AM# Then
            item = uow.FindObject(Of tDruhMajetok)(CriteriaOperator.Parse(String.Format("{0} =? and {1} =?", NameOf(tDruhMajetok.Polozka), NameOf(tDruhMajetok.KodProdukcie)), recvfp.pol, recvfp.cdruh))
        Else
            item = uow.FindObject(Of tDruhMajetok)(CriteriaOperator.Parse(String.Format("{0} =? and {1} =? and {2} =?", NameOf(tDruhMajetok.Polozka), NameOf(tDruhMajetok.KodProdukcie), NameOf(tDruhMajetok.DatumPlatnosti)), recvfp.pol, recvfp.cdruh, recvfp.dat_plat))
        End If

        If item Is Nothing Then
            item = New tDruhMajetok(uow)
            PridelVlastnikaZaznamu(item)
            item.Polozka = recvfp.pol
            item.KodProdukcie = recvfp.cdruh
            item.DatumPlatnosti = recvfp.dat_plat
        End If
        ' The two name parts are joined with no separator.
        item.Nazov = recvfp.nazov_d + recvfp.nazov_p
        ' Only the exact code "HIM" gives Hmotný; any other value, including empty, gives
        ' Nehmotný.
        If recvfp.typ_im = "HIM" Then
            item.Typ = eMajetokTyp.Hmotný
        Else
            item.Typ = eMajetokTyp.Nehmotný
        End If
        ' odpskup is compared as text against OdpisovaSkupina. If no tax depreciation group
        ' matches, the group looked up by key 1 through DajObjekt is used instead.
        Dim dsklad As tDanovaOdpisSkupinaMajetok = uow.FindObject(Of tDanovaOdpisSkupinaMajetok)(CriteriaOperator.Parse(String.Format("{0} =? ", NameOf(tDanovaOdpisSkupinaMajetok.OdpisovaSkupina)), recvfp.odpskup.ToString()))
        If dsklad IsNot Nothing Then
            item.DanovaSkupina = dsklad
        Else
            item.DanovaSkupina = DajObjekt(Of tDanovaOdpisSkupinaMajetok)(NameOf(tDanovaOdpisSkupinaMajetok.OdpisovaSkupina), 1, uow, True)
        End If
        ' Same fallback as the tax group, applied to the accounting depreciation group.
        Dim usklad As tUctovnaOdpisSkupinaMajetok = uow.FindObject(Of tUctovnaOdpisSkupinaMajetok)(CriteriaOperator.Parse(String.Format("{0} =? ", NameOf(tUctovnaOdpisSkupinaMajetok.OdpisovaSkupina)), recvfp.odpskupuct.ToString()))
        If usklad IsNot Nothing Then
            item.UctovnaSkupina = usklad
        Else
            item.UctovnaSkupina = DajObjekt(Of tUctovnaOdpisSkupinaMajetok)(NameOf(tUctovnaOdpisSkupinaMajetok.OdpisovaSkupina), 1, uow, True)
        End If

        ' Empty account codes leave the existing asset and provision accounts untouched.
        If Not String.IsNullOrEmpty(recvfp.ucet_im) Then
            item.UcetMajetku = GetAnalytika(uow, recvfp.ucet_im)
        End If
        If Not String.IsNullOrEmpty(recvfp.ucet_opr) Then
            item.UcetOpravok = GetAnalytika(uow, recvfp.ucet_opr)
        End If

        uow.CommitChanges()
    End Sub

    Private Sub ImportUmiestnenieMajetok(row As DataRow, uow As UnitOfWorkEcoSun)
        Dim recvfp As Umiest = DajVfpDbf(Of Umiest)(row)
        ' Locations are keyed by the owning organization's Oid together with Miesto. The same code
        ' under another organization is a separate record and is never matched here.
        Dim item As tUmiestnenie = uow.FindObject(Of tUmiestnenie)(CriteriaOperator.Parse(String.Format("Organizacia.Oid =? and {0} =?", NameOf(tUmiestnenie.Miesto)), uow.VlastnaOrganizacia.Oid, recvfp.znak_u))

        If item Is Nothing Then
            item = New tUmiestnenie(uow)
            PridelVlastnikaZaznamu(item)
            item.Organizacia = uow.VlastnaOrganizacia
            item.Miesto = recvfp.znak_u
        End If
        item.Popis = recvfp.umiest
        uow.CommitChanges()
    End Sub

    Private Sub ImportMotoroveVozidlo(row As DataRow, uow As UnitOfWorkEcoSun)
        Dim recvfp As Dmv_zim = DajVfpDbf(Of Dmv_zim)(row)
        ' Vehicles are keyed by their registration plate, evidcislo.
        Dim item As tMotoroveVozidlo = uow.FindObject(Of tMotoroveVozidlo)(CriteriaOperator.Parse(String.Format("{0} =?", NameOf(tMotoroveVozidlo.VozidloSpz)), recvfp.evidcislo))

        If item Is Nothing Then
            item = New tMotoroveVozidlo(uow)
            PridelVlastnikaZaznamu(item)
            item.VozidloSpz = recvfp.evidcislo
        End If
        item.VfpEvidCislo = Convert.ToInt64(recvfp.danevci)
        item.VozidloNazov = recvfp.dannazov
        ' Empty volume and power become 0 instead of being passed to CDec.
        item.VozidloObjemMotora = If(recvfp.objem.IsEmpty, 0D, CDec(recvfp.objem))
        item.VozidloVykonMotora = If(recvfp.vykon.IsEmpty, 0D, CDec(recvfp.vykon))
        item.VozidloHmotnost = recvfp.hmotnost
        item.VozidloPocetNaprav = Convert.ToInt32(recvfp.napravy)
        ' VFP stores these flags as numbers; only the value 1 gives True, and any other value
        ' gives False.
        item.VozidloTahac = recvfp.tahac = 1
        item.VozidloNaves = recvfp.naves = 1

        item.VozidloHybridnyPohon = recvfp.hybrid = 1
        item.VozidloPlynovyPohon = recvfp.plyn = 1
        item.VozidloVodikovyPohon = recvfp.vodik = 1

        item.VozidloDatumPrvaEvidencia = recvfp.datumev
        item.VozidloDatumVznikDanPov = recvfp.datumdp
        item.VozidloDatumZanikDanPov = recvfp.datumzanik
        item.DmvOslobodeneCelyRok = recvfp.oslobodene = 1
        If recvfp.kombidop = 1 Then
            item.DmvKombinovanaDoprava = True
        Else
            item.DmvKombinovanaDoprava = False
        End If
        ' Body codes BA to BD map directly; any other text, including empty, gives Neurčené.
        item.DruhKaroserie = If(recvfp.karoseria = "BA", eDmvDruhKaroserie.BA, If(recvfp.karoseria = "BB", eDmvDruhKaroserie.BB, If(recvfp.karoseria = "BC", eDmvDruhKaroserie.BC, If(recvfp.karoseria = "BD", eDmvDruhKaroserie.BD, eDmvDruhKaroserie.Neurčené))))
        ' The comparison is exact and case-sensitive, so "Vzduch" falls through to Neurčené.
        item.TypHnacichNaprav = If(recvfp.pruzenie = "vzduch", eDmvTypHnacichNaprav.VzduchovéPruženie, If(recvfp.pruzenie = "ine", eDmvTypHnacichNaprav.InýSystémPruženia, eDmvTypHnacichNaprav.Neurčené))
        ' An unknown or empty vehicle category defaults to M1 rather than being left unset.
        Select Case recvfp.kategdruh
            Case "L"
                item.DmvKategoria = eDmvKategoria.L
            Case "L1e"
                item.DmvKategoria = eDmvKategoria.L1e
            Case "L2e"
                item.DmvKategoria = eDmvKategoria.L2e
            Case "L3e"
                item.DmvKategoria = eDmvKategoria.L3e
            Case "L4e"
                item.DmvKategoria = eDmvKategoria.L4e
            Case "L5e"
                item.DmvKategoria = eDmvKategoria.L5e
            Case "L6e"
                item.DmvKategoria = eDmvKategoria.L6e
            Case "L7e"
                item.DmvKategoria = eDmvKategoria.L7e
            Case "M1"
                item.DmvKategoria = eDmvKategoria.M1
            Case "M2"
                item.DmvKategoria = eDmvKategoria.M2
            Case "M3"
                item.DmvKategoria = eDmvKategoria.M3
            Case "N1"
                item.DmvKategoria = eDmvKategoria.N1
            Case "N2"
                item.DmvKategoria = eDmvKategoria.N2
            Case "N3"
                item.DmvKategoria = eDmvKategoria.N3
            Case "O1"
                item.DmvKategoria = eDmvKategoria.O1
            Case "O2"
                item.DmvKategoria = eDmvKategoria.O2
            Case "O3"
                item.DmvKategoria = eDmvKategoria.O3
            Case "O4"
                item.DmvKategoria = eDmvKategoria.O4
            Case Else
                item.DmvKategoria = eDmvKategoria.M1
        End Select
        ' An unrecognised taxpayer letter defaults to A.
        Select Case recvfp.dan3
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
        ' An empty code and an unknown code both give Žiadny.
        Select Case recvfp.oslob4_1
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

#End Region

#Region "Doyebávane udaje"

    ''' <summary>
    ''' Imports one journal line, keyed by Zaznam, together with its document. The document is keyed
    ''' by document kind, document number and accounting month.
    ''' </summary>
    Private Sub ImportDennik(row As DataRow, uow As UnitOfWorkEcoSun)
        Dim recvfp As Dennik = DajVfpDbf(Of Dennik)(row)

        Dim zaznam As String = recvfp.zaznam
        ' Rows without zaznam are skipped, because it is the only key for finding the journal line
        ' again.
        If zaznam.IsEmpty Then Exit Sub
        Dim mena As String = recvfp.mena
        Dim typ As String = recvfp.typ
        Dim pocMeny As Integer = Convert.ToInt32(recvfp.poc_meny)

        Dim hs As String = recvfp.hs
        Dim zakazkaKod As String = recvfp.zak
        Dim organizacia As String = recvfp.cbu
        Dim cfakt As String = recvfp.cfa
        Dim kategoria As String = recvfp.agenda

        Dim denn As tDennik = uow.FindObject(Of tDennik)(CriteriaOperator.Parse($"{NameOf(tDennik.Zaznam)}=?", zaznam))
        If denn Is Nothing Then
            denn = New tDennik(uow)
            PridelVlastnikaZaznamu(denn)
        End If
        ' The document kind is resolved before the document lookup so it can be assigned to the
        ' document below.
        Dim druhD As tDruhUctDokladu = DajObjekt(Of tDruhUctDokladu)(NameOf(tDruhUctDokladu.Druh), recvfp.druh, uow, True)

        Dim ucm As Integer = CInt(recvfp.u_obd)

        ' The accounting month from u_obd is part of the document key, so the same kind and number
        ' in another month is a different document.
        Dim dokd As tDennikDoklad = uow.FindObject(Of tDennikDoklad)(CriteriaOperator.Parse("DruhDokladu.Druh=? and CisloDokladu=? and ObdobieMesiac=?", recvfp.druh, recvfp.cisdok, ucm))
        ' For a new document, the line is attached to Polozky with logging off and both amounts
        ' zeroed; the real amounts are set further down. For an existing document, the line is
        ' linked only through DennikDoklad on the next assignments.
        If dokd Is Nothing Then
            dokd = New tDennikDoklad(uow)
            denn.WriteLog = False
            denn.MaDat = 0
            denn.Dal = 0
            dokd.Polozky.Add(denn)
        End If

        dokd.Datum = recvfp.datum
        dokd.CisloDokladu = Convert.ToInt64(recvfp.cisdok)
        dokd.DruhDokladu = druhD
        dokd.Zauctovane = recvfp.zau
        dokd.ObdobieMesiac = ucm

        denn.DennikDoklad = dokd
        denn.WriteLog = False

        denn.PC = Convert.ToInt32(recvfp.porc)
        denn.Datum = recvfp.datum
        ' The variable symbol is cut to its first 25 characters.
        denn.VS = If(recvfp.cfa.Length > 25, recvfp.cfa.Substring(0, 25), recvfp.cfa)
        denn.Polozka = Convert.ToInt32(recvfp.poloz)
        denn.Ucet = GetAnalytika(uow, recvfp.ucet)
        If Not String.IsNullOrEmpty(hs) Then denn.HS = DajObjekt(Of tHS)(NameOf(tHS.Cislo), hs, uow, True)
        If Not String.IsNullOrEmpty(zakazkaKod) Then PridelZakazku(denn.Zakazka, recvfp.zak, uow)
        If Not String.IsNullOrEmpty(organizacia) Then denn.Organizacia = DajObjekt(Of tOrganizacia)(NameOf(tOrganizacia.IdOrganizacie), organizacia, uow, True)

        denn.MaDat = recvfp.kcs_md
        denn.Dal = recvfp.kcs_dl
        denn.MaDatCM = recvfp.kcs_mdz
        denn.DalCM = recvfp.kcs_dlz
        ' EUR leaves Mena unset, through the empty Case branch; any other code is resolved to a
        ' tMena.
        If Not String.IsNullOrEmpty(mena) Then
            Select Case mena
                Case "EUR"
                Case Else
                    denn.Mena = DajObjekt(Of tMena)(NameOf(tMena.KodMeny), mena, uow, True)
            End Select
        End If
        denn.PocetMeny = pocMeny
        ' The rate is the foreign amount divided by the domestic amount, times the currency units.
        ' For example, MaDatCM 2700 with MaDat 100 and PocetMeny 1 gives Kurz 27. A PocetMeny of 0
        ' is treated as 1. When both sides are nonzero, the Dal-side result overwrites the MaDat
        ' one.
        If (denn.MaDatCM <> 0) Or (denn.DalCM <> 0) Then
            If denn.PocetMeny = 0 Then denn.PocetMeny = 1
            If denn.MaDat <> 0 Then
                denn.Kurz = (denn.MaDatCM / denn.MaDat) * denn.PocetMeny
            End If
            If denn.Dal <> 0 Then
                denn.Kurz = (denn.DalCM / denn.Dal) * denn.PocetMeny
            End If
        End If

        denn.Poznamka = recvfp.poznamka
        denn.ObdobieMesiac = CInt(recvfp.u_obd)

        denn.ObdobieMesiac = ucm

        denn.Zaznam = zaznam
        denn.Zaz_dph = recvfp.zaz_dph
        denn.Davka = Convert.ToInt32(recvfp.cisdav)
        ' agenda is text compared with numeric cases. Values 1 and 2 both give UctovnaDavka. Any
        ' code not listed leaves Agenda as it was.
        Select Case kategoria
            Case 1
                denn.Agenda = eDennikAgenda.UctovnaDavka
            Case 2
                denn.Agenda = eDennikAgenda.UctovnaDavka
            Case 3
                denn.Agenda = eDennikAgenda.Majetok
            Case 4
                denn.Agenda = eDennikAgenda.PAM
            Case 10
                denn.Agenda = eDennikAgenda.Sklady
            Case 11
                denn.Agenda = eDennikAgenda.Banka
            Case 12
                denn.Agenda = eDennikAgenda.Pokladna
        End Select
        ' The owner is assigned again here, so an existing line also gets the current owner.
        PridelVlastnikaZaznamu(denn)
        ' The line is forced to save even if no property changed. The document is marked modified
        ' only when its Rozdiel is nonzero.
        denn.SetModified()
        If dokd.Rozdiel <> 0 Then dokd.SetModified()
        uow.CommitChanges()
    End Sub

#End Region

End Class
