' Imports rows from Visual FoxPro DBF tables into EcoSun asset records. ImportOstatnyMajetok maps
' a Dimm record onto tOstatnyMajetok, and ImportOdpisovanyMajetok maps a Zim record onto
' tOdpisovanyMajetok. Both look up the existing record by EvidCislo, create it with an owner when
' it is missing, resolve reference fields through DajObjekt, and commit the unit of work once per
' row. The depreciating import then calls movement and depreciation helpers in a fixed order.
' PridajVyradenie reads those movements and closes the monthly and yearly depreciation when the
' asset has a disposal movement.
#Region "Imports"

Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Dbf.Import

#End Region

Partial Public Class ImportVfpPU
  Inherits ImportVfpEcosun


  ''' <summary>
  ''' Works as an upsert keyed on EvidCislo, so importing the same evci again updates the existing
  ''' record instead of adding a second one.
  ''' </summary>
  Private Sub ImportOstatnyMajetok(ByVal row As DataRow, ByVal uow As UnitOfWorkEcoSun)

    Dim dbObject As ObneDor.EcoSun.Dbf.Import.Dimm = DajVfpDbf(Of ObneDor.EcoSun.Dbf.Import.Dimm)(row)
    Dim Majetok As tOstatnyMajetok

    Majetok = uow.FindObject(Of tOstatnyMajetok)(CriteriaOperator.Parse(String.Format("{0} =?", NameOf(tOstatnyMajetok.EvidCislo)), dbObject.evci))

    If Majetok Is Nothing Then
      Majetok = New tOstatnyMajetok(uow)

      ' Only newly created records get an owner and EvidCislo here; an existing record keeps the
      ' values it already has.
      lOrginalOID.PridelVlastnikaZaznamu(Majetok)

      Majetok.EvidCislo = Convert.ToInt64(dbObject.evci)

    End If

    Majetok.Nazov = dbObject.nazov


    ' Only the exact value "DHIM" maps to Hmotný. Any other value, including an empty one, becomes
    ' OdpisovaneDHIM.
    If dbObject.typ_dim = "DHIM" Then
      Majetok.Typ = eMajetokTyp.Hmotný
    Else
      Majetok.Typ = eMajetokTyp.OdpisovaneDHIM
    End If


    Majetok.Kusy = dbObject.kusy

    Majetok.TypPopis = dbObject.typo

    Me.ZapisPoznamku(NameOf(Majetok.Poznamka), Majetok, dbObject.poznamka)

    ' Each reference is resolved only when its source column is not empty; otherwise the record
    ' keeps its previous link.
    If Not String.IsNullOrEmpty(dbObject.dodavatel) Then Majetok.Dodavatel = Me.DajObjekt(Of tOrganizacia)(NameOf(tOrganizacia.IdOrganizacie), dbObject.dodavatel, uow, True)
    If Not String.IsNullOrEmpty(dbObject.zeme) Then Majetok.Krajina = Me.DajObjekt(Of tStat)(NameOf(tStat.Stat), dbObject.zeme, uow, True)
    If Not String.IsNullOrEmpty(dbObject.hs) Then Majetok.HS = Me.DajObjekt(Of tHS)(NameOf(tHS.Cislo), dbObject.hs, uow, True)
    If Not String.IsNullOrEmpty(dbObject.zodpov) Then Majetok.Zodpovedny = Me.DajObjekt(Of tOsoba)(NameOf(tOsoba.Priezvisko), dbObject.zodpov, uow, True)
    If Not String.IsNullOrEmpty(dbObject.znak_u) Then
      ' Location is searched within the own organisation by Miesto. A newly created location is
      ' given that organisation so that the same criteria find it for later rows.
      Majetok.Umiestnenie = Me.DajObjekt(Of tUmiestnenie)(uow, CriteriaOperator.Parse("Organizacia.Oid=? and Miesto=?", uow.VlastnaOrganizacia.Oid, dbObject.znak_u), True, NameOf(tUmiestnenie.Miesto), dbObject.znak_u)
      If Majetok.Umiestnenie.NovyZaznam Then Majetok.Umiestnenie.Organizacia = uow.VlastnaOrganizacia
    End If

    Majetok.Vyrobca = dbObject.vyrobca
    Majetok.RokVyroby = Convert.ToInt32(dbObject.rokvyr)
    Majetok.VyrobneCislo = dbObject.vyrcis

    Majetok.DatumZaradenia = dbObject.datzar
    Majetok.DatumVyradenia = dbObject.datvyr


    ' Values placed in service before 2009 are divided by 30.126 and rounded to two decimals,
    ' halves away from zero. For example, 1000 becomes 33.19, while later dates copy nad_hodn
    ' unchanged.
    If dbObject.datzar.Year < 2009 Then
      Majetok.NadobudaciaHodnota = Math.Round(Convert.ToDouble(dbObject.nad_hodn) / 30.126, 2, MidpointRounding.AwayFromZero)

    Else
      Majetok.NadobudaciaHodnota = dbObject.nad_hodn

    End If

    If Not String.IsNullOrEmpty(dbObject.sposzar) Then Majetok.KodZaradenia = Me.DajObjekt(Of tDruhPohybuMajetok)(NameOf(tDruhPohybuMajetok.Kod), dbObject.sposzar, uow, True)
    If Not String.IsNullOrEmpty(dbObject.sposvyr) Then Majetok.KodVyradenia = Me.DajObjekt(Of tDruhPohybuMajetok)(NameOf(tDruhPohybuMajetok.Kod), dbObject.sposvyr, uow, True)

    ' Commits per row, so a failure on a later row does not undo rows already imported.
    uow.CommitChanges()

  End Sub

  Private Sub ImportParhla(ByVal row As DataRow, ByVal uow As UnitOfWorkEcoSun)



  End Sub


  ''' <summary>
  ''' Maps one Zim row onto tOdpisovanyMajetok, then builds movements and depreciation through the
  ''' Pridaj helpers before committing.
  ''' </summary>
  Private Sub ImportOdpisovanyMajetok(ByVal row As DataRow, ByVal uow As UnitOfWorkEcoSun)

    Dim dbObject As ObneDor.EcoSun.Dbf.Import.Zim = DajVfpDbf(Of ObneDor.EcoSun.Dbf.Import.Zim)(row)
    Dim Majetok As tOdpisovanyMajetok

    ' When CisloPreImportMajetok has a non-zero value, every row with a different evci returns
    ' before any lookup or write. A value of zero, or no value at all, imports all rows.
    If DataSpolFun.MaHodnotu(PUParametre.CisloPreImportMajetok) Then 'je zadane cislo, importuj len
      If PUParametre.CisloPreImportMajetok <> 0 Then
        If dbObject.evci <> PUParametre.CisloPreImportMajetok Then Return
      End If

    End If

    Majetok = uow.FindObject(Of tOdpisovanyMajetok)(CriteriaOperator.Parse(String.Format("{0} =?", NameOf(tOdpisovanyMajetok.EvidCislo)), dbObject.evci))

    If Majetok Is Nothing Then
      Majetok = New tOdpisovanyMajetok(uow)

      lOrginalOID.PridelVlastnikaZaznamu(Majetok)

      Majetok.EvidCislo = Convert.ToInt64(dbObject.evci)

    End If

    Majetok.Nazov = dbObject.nazov


    If dbObject.typ_im = "HIM" Then
      Majetok.Typ = eMajetokTyp.Hmotný
    Else
      Majetok.Typ = eMajetokTyp.OdpisovaneDHIM
    End If



    ' Only the codes R, Z and M are mapped. Any other code leaves VfpDanovyOdpis unchanged, which
    ' is the default on a new record or the previous value on an existing one.
    Select Case dbObject.odptyp
      Case "R" : Majetok.VfpDanovyOdpis = eMajetokOdpis.Rovnomerný
      Case "Z" : Majetok.VfpDanovyOdpis = eMajetokOdpis.Zrýchlený
      Case "M" : Majetok.VfpDanovyOdpis = eMajetokOdpis.Mimoriadny
    End Select

    Select Case dbObject.odptypuct
      Case "R" : Majetok.VfpUctovnyOdpis = eMajetokOdpis.Rovnomerný
      Case "Z" : Majetok.VfpUctovnyOdpis = eMajetokOdpis.Zrýchlený
      Case "M" : Majetok.VfpUctovnyOdpis = eMajetokOdpis.Mimoriadny
    End Select

    ' Only "P" means a full first-year amount; any other value, including an empty one, is treated
    ' as aliquot.
    If dbObject.to1dan = "P" Then
      Majetok.VfpDanovyOdpis1rok = eMajetokOdpis1rok.Plnou_čiastkou
    Else
      Majetok.VfpDanovyOdpis1rok = eMajetokOdpis1rok.Alikvotne
    End If

    If dbObject.to1uct = "P" Then
      Majetok.VfpUctovnyOdpis1rok = eMajetokOdpis1rok.Plnou_čiastkou
    Else
      Majetok.VfpUctovnyOdpis1rok = eMajetokOdpis1rok.Alikvotne
    End If

    Dim skupina As tDanovaOdpisSkupinaMajetok

    ' A non-empty, non-zero group that already exists is used as is. An unknown group, an empty
    ' one or a zero falls back to group 1. For example, odpskup 7 with no such group stored gives
    ' group 1.
    If Not String.IsNullOrEmpty(dbObject.odpskup) And dbObject.odpskup <> 0 Then
      skupina = uow.FindObject(Of tDanovaOdpisSkupinaMajetok)(CriteriaOperator.Parse(String.Format("{0} =?", NameOf(tDanovaOdpisSkupinaMajetok.OdpisovaSkupina)), dbObject.odpskup))

      If skupina Is Nothing Then
        Majetok.VfpDanovaSkupina = Me.DajObjekt(Of tDanovaOdpisSkupinaMajetok)(NameOf(tDanovaOdpisSkupinaMajetok.OdpisovaSkupina), 1, uow, True)
      Else
        Majetok.VfpDanovaSkupina = Me.DajObjekt(Of tDanovaOdpisSkupinaMajetok)(NameOf(tDanovaOdpisSkupinaMajetok.OdpisovaSkupina), dbObject.odpskup, uow, True)
      End If

    Else
      Majetok.VfpDanovaSkupina = Me.DajObjekt(Of tDanovaOdpisSkupinaMajetok)(NameOf(tDanovaOdpisSkupinaMajetok.OdpisovaSkupina), 1, uow, True)
    End If

    Dim skupinaUct As tUctovnaOdpisSkupinaMajetok

    ' The accounting group follows the same rule, falling back to group 1.
    If Not String.IsNullOrEmpty(dbObject.odpskupuct) And dbObject.odpskupuct <> 0 Then

      skupinaUct = uow.FindObject(Of tUctovnaOdpisSkupinaMajetok)(CriteriaOperator.Parse(String.Format("{0} =?", NameOf(tUctovnaOdpisSkupinaMajetok.OdpisovaSkupina)), dbObject.odpskupuct))

      If skupinaUct Is Nothing Then
        Majetok.VfpUctovnaSkupina = Me.DajObjekt(Of tUctovnaOdpisSkupinaMajetok)(NameOf(tUctovnaOdpisSkupinaMajetok.OdpisovaSkupina), 1, uow, True)
      Else
        Majetok.VfpUctovnaSkupina = Me.DajObjekt(Of tUctovnaOdpisSkupinaMajetok)(NameOf(tUctovnaOdpisSkupinaMajetok.OdpisovaSkupina), dbObject.odpskupuct, uow, True)

      End If
    Else
      Majetok.VfpUctovnaSkupina = Me.DajObjekt(Of tUctovnaOdpisSkupinaMajetok)(NameOf(tUctovnaOdpisSkupinaMajetok.OdpisovaSkupina), 1, uow, True)
    End If

    Dim druh As tDruhMajetok

    druh = Nothing
    ' The value stored in Druh in the end comes from druh below, matched on both pol and cdruh. It
    ' is Nothing when cdruh is empty or when no record matches.
    If Not String.IsNullOrEmpty(dbObject.cdruh) Then
      Majetok.Druh = Me.DajObjekt(Of tDruhMajetok)(NameOf(tDruhMajetok.Polozka), dbObject.pol, uow, True)
      druh = Me.DajObjekt(Of tDruhMajetok)(uow, CriteriaOperator.Parse("Polozka=? and KodProdukcie=?", dbObject.pol, dbObject.cdruh), False, "", Nothing)

    End If

    Majetok.Druh = druh

    ' Applies the same pre-2009 division by 30.126 as the other asset type.
    If dbObject.datzar.Year < 2009 Then
      Majetok.VfpNadobudaciaHodnota = Math.Round(Convert.ToDouble(dbObject.nad_hodn) / 30.126, 2, MidpointRounding.AwayFromZero)

    Else
      Majetok.VfpNadobudaciaHodnota = dbObject.nad_hodn

    End If

    Majetok.TypPopis = dbObject.typo

    Me.ZapisPoznamku(NameOf(Majetok.Poznamka), Majetok, dbObject.poznamka)

    If Not String.IsNullOrEmpty(dbObject.dodavatel) Then Majetok.Dodavatel = Me.DajObjekt(Of tOrganizacia)(NameOf(tOrganizacia.IdOrganizacie), dbObject.dodavatel, uow, True)
    If Not String.IsNullOrEmpty(dbObject.zeme) Then Majetok.Krajina = Me.DajObjekt(Of tStat)(NameOf(tStat.Stat), dbObject.zeme, uow, True)

    Majetok.Vyrobca = dbObject.vyrobca
    Majetok.RokVyroby = Convert.ToInt32(dbObject.rokvyr)
    Majetok.VyrobneCislo = dbObject.vyrcis
    Majetok.Jkpov = dbObject.jkpov

    Majetok.PoistnaZmluva = dbObject.poist_zm

    ' The asset account and the acquisition account both come from ucet_im.
    If Not String.IsNullOrEmpty(dbObject.ucet_im) Then Majetok.UcetMajetku = Me.GetAnalytika(uow, dbObject.ucet_im)
    If Not String.IsNullOrEmpty(dbObject.ucet_im) Then Majetok.UcetObstarania = Me.GetAnalytika(uow, dbObject.ucet_im)

    If Not String.IsNullOrEmpty(dbObject.ucet_opr) Then Majetok.UcetOpravok = Me.GetAnalytika(uow, dbObject.ucet_opr)

    If Not String.IsNullOrEmpty(dbObject.ucet_od) Then Majetok.UcetOdpisov = Me.GetAnalytika(uow, dbObject.ucet_od)

    If Not String.IsNullOrEmpty(dbObject.hs) Then Majetok.HS = Me.DajObjekt(Of tHS)(NameOf(tHS.Cislo), dbObject.hs, uow, True)
    If Not String.IsNullOrEmpty(dbObject.zodpov) Then Majetok.Zodpovedny = Me.DajObjekt(Of tOsoba)(NameOf(tOsoba.Priezvisko), dbObject.zodpov, uow, True)
    If Not String.IsNullOrEmpty(dbObject.znak_u) Then
      Majetok.Umiestnenie = Me.DajObjekt(Of tUmiestnenie)(uow, CriteriaOperator.Parse("Organizacia.Oid=? and Miesto=?", uow.VlastnaOrganizacia.Oid, dbObject.znak_u), True, NameOf(tUmiestnenie.Miesto), dbObject.znak_u)
      If Majetok.Umiestnenie.NovyZaznam Then Majetok.Umiestnenie.Organizacia = uow.VlastnaOrganizacia
    End If

    ' Date.MinValue marks an empty acquisition date, which then falls back to the date placed in
    ' service.
    If dbObject.datnad = Date.MinValue Then
      Majetok.DatumNadobudnutia = dbObject.datzar
    Else
      Majetok.DatumNadobudnutia = dbObject.datnad
    End If

    Majetok.VfpDatumZaradenia = dbObject.datzar
    Majetok.VfpDatumZvysenia = dbObject.datzvys
    Majetok.VfpDatumVyradenia = dbObject.datvyr

    ' Must run before the query on Majetok.Pohyby below and before the later helpers, all of which
    ' read the card's movements.
    PridajPohybyMajetok(Majetok, uow)

    ' SingleOrDefault gives Nothing when there is no relocation movement and throws when there is
    ' more than one.
    Dim pohyb_premiestnenie = (From o In Majetok.Pohyby Where o.DruhPohybu.Typ = eTypPohybuMajetok.Premiestnenie Select o).SingleOrDefault

    If Not pohyb_premiestnenie Is Nothing Then

      '--jedna  sa len o  nastavenie zostatkových cien z importu
      pohyb_premiestnenie.ZostatkovaCena = dbObject.z_zos_dan
      ' When z_rokyod is before 2009, both residual values set here are replaced with the divided
      ' values. For example, 60252 becomes 2000.00.
      pohyb_premiestnenie.ZostatkovaCenaUctovna = dbObject.z_zos_uct
      If dbObject.z_rokyod < 2009 Then
        pohyb_premiestnenie.ZostatkovaCena = Math.Round(Convert.ToDouble(dbObject.z_zos_dan) / 30.126, 2, MidpointRounding.AwayFromZero)
        pohyb_premiestnenie.ZostatkovaCenaUctovna = Math.Round(Convert.ToDouble(dbObject.z_zos_uct) / 30.126, 2, MidpointRounding.AwayFromZero)
      End If
    End If

    'Ak sa jedna o neodpisovany majetok tak sa importuju len pohyby majetku
    If dbObject.odpskup = 99 And dbObject.odpskupuct = 99 Then
      ' Only when both groups are 99 is the asset flagged as non-depreciated and monthly
      ' depreciation skipped. A 99 on just one side still gets depreciation.
      Majetok.Neodpisovany = True
    Else
      PridajOdpisyMajetok(Majetok, uow)
    End If

    ' Runs after depreciation has been added, because PridajVyradenie closes the last monthly
    ' record produced by the earlier steps.
    PridajVyradeniaDoOdpisov(Majetok, uow)
    PridajPoOdpisani(Majetok, uow)
    PridajNeodpisovany(Majetok, uow)
    PridajVyradenie(Majetok, uow)

    Dim vozidlo As tMotoroveVozidlo

    ' Links a vehicle whose VfpEvidCislo equals the asset's EvidCislo. When none is found, any
    ' existing link is kept.
    vozidlo = uow.FindObject(Of tMotoroveVozidlo)(CriteriaOperator.Parse(String.Format("{0} =?", NameOf(tMotoroveVozidlo.VfpEvidCislo)), Majetok.EvidCislo))

    If Not vozidlo Is Nothing Then Majetok.Vozidlo = vozidlo


    uow.CommitChanges()

  End Sub


  ''' <summary>
  ''' Does nothing unless the card has exactly one disposal movement; more than one makes
  ''' SingleOrDefault throw. Otherwise it appends a closing monthly record after the latest one and
  ''' recomputes the yearly record for that record's year.
  ''' </summary>
  Private Sub PridajVyradenie(ByVal lOdpisovanyMajetok As tOdpisovanyMajetok, ByVal uow As UnitOfWorkEcoSun)


    Dim pohyb_vyradenie = (From o In lOdpisovanyMajetok.Pohyby Where o.DruhPohybu.Typ = eTypPohybuMajetok.Vyradenie Select o).SingleOrDefault


    If pohyb_vyradenie Is Nothing Then Exit Sub
    'ak bol majetok vyradený - prida posledný mesačný odpis a celý ročný
    'pricitam ciastku odpisu v mesiaci vyradenia
    Dim posledny_od_mesac = (From x In lOdpisovanyMajetok.OdpisyMesacne Select x Order By x.Rok, x.Mesiac).LastOrDefault

    ' A card with no monthly depreciation gets no closing entries.
    If Not posledny_od_mesac Is Nothing Then
      Dim MonthlyDepreciation As tOdpisMesacnyMajetok = Nothing

      ' Applies when the last month still had a remainder, a depreciation and an accumulated
      ' amount on the tax side or the accounting side. The remainder is booked as a disposal
      ' correction. For example, accumulated 800, remainder 200 and Ciastka -1000 give 800 - 1000
      ' + 200 = 0.
      If (posledny_od_mesac.ZostatokDanovy <> 0 And posledny_od_mesac.OdpisDanovy <> 0 And posledny_od_mesac.OpravkyDanove <> 0) Or _
         (posledny_od_mesac.ZostatokUctovny <> 0 And posledny_od_mesac.OdpisUctovny <> 0 And posledny_od_mesac.OpravkyUctovne <> 0) Then

        MonthlyDepreciation = New tOdpisMesacnyMajetok(uow)
        MonthlyDepreciation.Karta = posledny_od_mesac.Karta
        MonthlyDepreciation.Polozka = posledny_od_mesac.Polozka + 1
        ' December rolls over to January of the next year; any other month advances by one.
        If posledny_od_mesac.Mesiac = 12 Then
          MonthlyDepreciation.Mesiac = 1
          MonthlyDepreciation.Rok = posledny_od_mesac.Rok + 1
        Else
          MonthlyDepreciation.Rok = posledny_od_mesac.Rok
          MonthlyDepreciation.Mesiac = posledny_od_mesac.Mesiac + 1
        End If

        MonthlyDepreciation.ZamknutyUctovny = posledny_od_mesac.ZamknutyUctovny
        MonthlyDepreciation.KorekciaOpravkyVyradenieUctovne = posledny_od_mesac.ZostatokUctovny
        MonthlyDepreciation.KorekciaOpravkyVyradenieDanove = posledny_od_mesac.ZostatokDanovy
        MonthlyDepreciation.OpravkyDanove = posledny_od_mesac.OpravkyDanove + pohyb_vyradenie.Ciastka + MonthlyDepreciation.KorekciaOpravkyVyradenieDanove
        MonthlyDepreciation.OpravkyUctovne = posledny_od_mesac.OpravkyUctovne + pohyb_vyradenie.CiastkaUctovna + MonthlyDepreciation.KorekciaOpravkyVyradenieUctovne


      End If

      ' Applies when the last month has a zero remainder and its accumulated amount equals the
      ' negated disposal amount. The record is dated by the disposal movement and carries no
      ' amounts. When both conditions hold, this record is the one used below.
      If (posledny_od_mesac.ZostatokDanovy = 0 And posledny_od_mesac.OpravkyDanove = -pohyb_vyradenie.Ciastka) Or _
         (posledny_od_mesac.ZostatokUctovny = 0 And posledny_od_mesac.OpravkyUctovne = -pohyb_vyradenie.CiastkaUctovna) Then
        '--odpis  nevysiel a vytvori sa len  mesacny odpis
        MonthlyDepreciation = New tOdpisMesacnyMajetok(uow)
        MonthlyDepreciation.Karta = posledny_od_mesac.Karta
        MonthlyDepreciation.Polozka = posledny_od_mesac.Polozka + 1
        MonthlyDepreciation.Mesiac = pohyb_vyradenie.Datum.Month
        MonthlyDepreciation.Rok = pohyb_vyradenie.Datum.Year
        MonthlyDepreciation.ZamknutyUctovny = posledny_od_mesac.ZamknutyUctovny

      End If

      If Not MonthlyDepreciation Is Nothing Then

        ' Takes the last yearly record for the same year, creating one when it is missing. A new
        ' yearly record is numbered 1, or one more than its predecessor's number.
        Dim rocny_od = (From x In lOdpisovanyMajetok.OdpisyRocne Where x.Rok = MonthlyDepreciation.Rok Select x).LastOrDefault

        If rocny_od Is Nothing Then
          rocny_od = New tOdpisRocnyMajetok(uow)
          rocny_od.Karta = MonthlyDepreciation.Karta
          rocny_od.Rok = MonthlyDepreciation.Rok
          If rocny_od.PredchadzajuciOdpisUctovny Is Nothing Then
            rocny_od.Polozka = 1
          Else
            rocny_od.Polozka = rocny_od.PredchadzajuciOdpisUctovny.Polozka + 1
          End If
        End If

        ' The yearly accounting depreciation and correction are sums over the card's monthly
        ' records for that year. The accumulated amount and remainder are copied from the closing
        ' month.
        rocny_od.OdpisUctovny = (From x As tOdpisMesacnyMajetok In MonthlyDepreciation.Karta.OdpisyMesacne Where x.Rok = MonthlyDepreciation.Rok Select x.OdpisUctovny).Sum
        rocny_od.KorekciaOpravkyVyradenieUctovne = (From x As tOdpisMesacnyMajetok In MonthlyDepreciation.Karta.OdpisyMesacne Where x.Rok = MonthlyDepreciation.Rok Select x.KorekciaOpravkyVyradenieUctovne).Sum
        rocny_od.OpravkyUctovne = MonthlyDepreciation.OpravkyUctovne
        rocny_od.ZostatokUctovny = MonthlyDepreciation.ZostatokUctovny

        ' Without a previous yearly tax record, the correction is the opening remainder and the
        ' accumulated amount starts at 0. Otherwise the correction is the previous remainder,
        ' added to the previous accumulated amount together with the disposal amount.
        If rocny_od.PredchadzajuciOdpisDanovy Is Nothing Then
          rocny_od.KorekciaOpravkyVyradenieDanove = rocny_od.PociatocnyZostatokDanovy

          rocny_od.OpravkyDanove = 0

        Else
          rocny_od.KorekciaOpravkyVyradenieDanove = rocny_od.PredchadzajuciOdpisDanovy.ZostatokDanovy
          rocny_od.OpravkyDanove = rocny_od.PredchadzajuciOdpisDanovy.OpravkyDanove + pohyb_vyradenie.Ciastka + rocny_od.KorekciaOpravkyVyradenieDanove


        End If

        ' A negative accumulated tax amount is clamped to 0 before the remainder is reduced by the
        ' correction.
        If rocny_od.OpravkyDanove < 0 Then rocny_od.OpravkyDanove = 0
        'za vyradenie
        rocny_od.ZostatokDanovy = rocny_od.ZostatokDanovy + rocny_od.OdpisDanovy - rocny_od.KorekciaOpravkyVyradenieDanove

      End If


    End If

  End Sub


End Class
