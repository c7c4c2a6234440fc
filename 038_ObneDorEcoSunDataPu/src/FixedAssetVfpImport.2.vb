' Imports depreciated fixed-asset cards from VFP DBF rows into XPO objects, working through the
' unit of work passed in. ImportOdpisovanyMajetok handles one row. It applies the import-number
' filter, then finds or creates the card by evidence number. Next it maps attributes and lookups
' and converts pre-2009 amounts. It then builds movements, depreciation records and disposal
' records in a fixed order and commits. PridajVyradenie and PridajNeodpisovany run near the end of
' that sequence and read what the earlier steps put into the card's Pohyby, OdpisyMesacne and
' OdpisyRocne collections, so their order matters.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Ucto
Imports ObneDor.EcoSun.Dbf.Import
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Public Class FixedAssetVfpImport
    Inherits ImportVfpEcosun

#Region "Odpisovany majetok"
    ''' <summary>
    ''' Builds or updates one asset card from a single row and commits at the end, so each row is
    ''' saved in its own commit. A row rejected by the filter below returns before anything is
    ''' looked up or created.
    ''' </summary>
    Private Sub ImportOdpisovanyMajetok(row As System.Data.DataRow, uow As UnitOfWorkEcoSun)
        Dim lDbf As Zim = DajVfpDbf(Of Zim)(row)
        ' When the import-number parameter has a value other than 0, only the row whose evci
        ' equals it is imported and every other row returns here. With 0 or no value, all rows are
        ' imported.
        If DataSpolFun.MaHodnotu(JUParametre.CisloPreImportMajetok) Then
            If JUParametre.CisloPreImportMajetok <> 0 Then
                If lDbf.evci <> JUParametre.CisloPreImportMajetok Then Return
            End If
        End If

        ' Cards are matched by evidence number, so importing the same row again updates that card
        ' instead of adding a duplicate. Only a new card gets an owner and its EvidCislo.
        Dim lMajetok As tOdpisovanyMajetok = uow.FindObject(Of tOdpisovanyMajetok)(CriteriaOperator.Parse(String.Format("{0} =?", NameOf(tOdpisovanyMajetok.EvidCislo)), lDbf.evci))
        If lMajetok Is Nothing Then
            lMajetok = New tOdpisovanyMajetok(uow)
            lOrginalOID.PridelVlastnikaZaznamu(lMajetok)
            lMajetok.EvidCislo = Convert.ToInt64(lDbf.evci)
        End If

        lMajetok.Nazov = lDbf.nazov
        ' Any typ_im other than "HIM", including an empty one, becomes OM.
        If lDbf.typ_im = "HIM" Then
            lMajetok.Typ = eMajetokTyp.Hmotný
        Else
            lMajetok.Typ = eMajetokTyp.OM
        End If
        ' A code other than R, Z or M leaves the property as it was, so an updated card keeps the
        ' value set by an earlier import.
        Select Case lDbf.odptyp
            Case "R" : lMajetok.VfpDanovyOdpis = eMajetokOdpis.Rovnomerný
            Case "Z" : lMajetok.VfpDanovyOdpis = eMajetokOdpis.Zrýchlený
            Case "M" : lMajetok.VfpDanovyOdpis = eMajetokOdpis.Mimoriadny
        End Select
        Select Case lDbf.odptypuct
            Case "R" : lMajetok.VfpUctovnyOdpis = eMajetokOdpis.Rovnomerný
            Case "Z" : lMajetok.VfpUctovnyOdpis = eMajetokOdpis.Zrýchlený
            Case "M" : lMajetok.VfpUctovnyOdpis = eMajetokOdpis.Mimoriadny
        End Select

        ' Only "P" selects full-amount first-year depreciation; anything else, including an empty
        ' value, is treated as pro rata.
        If lDbf.to1dan = "P" Then
            lMajetok.VfpDanovyOdpis1rok = eMajetokOdpis1rok.Plnou_čiastkou
        Else
            lMajetok.VfpDanovyOdpis1rok = eMajetokOdpis1rok.Alikvotne
        End If

        If lDbf.to1uct = "P" Then
            lMajetok.VfpUctovnyOdpis1rok = eMajetokOdpis1rok.Plnou_čiastkou
        Else
            lMajetok.VfpUctovnyOdpis1rok = eMajetokOdpis1rok.Alikvotne
        End If

        ' The tax group is resolved by odpskup only when such a group already exists. An empty or
        ' 0 odpskup, or one with no matching group, falls back to group 1.
        If Not String.IsNullOrEmpty(lDbf.odpskup) And lDbf.odpskup <> 0 Then
            Dim lOdpisovaSkupina As tDanovaOdpisSkupinaMajetok = uow.FindObject(Of tDanovaOdpisSkupinaMajetok)(CriteriaOperator.Parse(String.Format("{0} =?", NameOf(tDanovaOdpisSkupinaMajetok.OdpisovaSkupina)), lDbf.odpskup))
            If lOdpisovaSkupina Is Nothing Then
                lMajetok.VfpDanovaSkupina = DajObjekt(Of tDanovaOdpisSkupinaMajetok)(NameOf(tDanovaOdpisSkupinaMajetok.OdpisovaSkupina), 1, uow, True)
            Else
                lMajetok.VfpDanovaSkupina = DajObjekt(Of tDanovaOdpisSkupinaMajetok)(NameOf(tDanovaOdpisSkupinaMajetok.OdpisovaSkupina), lDbf.odpskup, uow, True)
            End If
        Else
            lMajetok.VfpDanovaSkupina = DajObjekt(Of tDanovaOdpisSkupinaMajetok)(NameOf(tDanovaOdpisSkupinaMajetok.OdpisovaSkupina), 1, uow, True)
        End If

        ' The accounting group follows the same fallback-to-group-1 rule, using odpskupuct.
        If Not String.IsNullOrEmpty(lDbf.odpskupuct) And lDbf.odpskupuct <> 0 Then
            Dim lOdpisovaSkupina As tUctovnaOdpisSkupinaMajetok = uow.FindObject(Of tUctovnaOdpisSkupinaMajetok)(CriteriaOperator.Parse(String.Format("{0} =?", NameOf(tUctovnaOdpisSkupinaMajetok.OdpisovaSkupina)), lDbf.odpskupuct))
            If lOdpisovaSkupina Is Nothing Then
                lMajetok.VfpUctovnaSkupina = DajObjekt(Of tUctovnaOdpisSkupinaMajetok)(NameOf(tUctovnaOdpisSkupinaMajetok.OdpisovaSkupina), 1, uow, True)
            Else
                lMajetok.VfpUctovnaSkupina = DajObjekt(Of tUctovnaOdpisSkupinaMajetok)(NameOf(tUctovnaOdpisSkupinaMajetok.OdpisovaSkupina), lDbf.odpskupuct, uow, True)
            End If
        Else
            lMajetok.VfpUctovnaSkupina = DajObjekt(Of tUctovnaOdpisSkupinaMajetok)(NameOf(tUctovnaOdpisSkupinaMajetok.OdpisovaSkupina), 1, uow, True)
        End If

        Dim lDruhMajetok As tDruhMajetok = Nothing
        If Not String.IsNullOrEmpty(lDbf.cdruh) Then
            lMajetok.Druh = DajObjekt(Of tDruhMajetok)(NameOf(tDruhMajetok.Polozka), lDbf.pol, uow, True)
            lDruhMajetok = DajObjekt(Of tDruhMajetok)(uow, CriteriaOperator.Parse($"{NameOf(tDruhMajetok.Polozka)}=? and {NameOf(tDruhMajetok.KodProdukcie)}=?", lDbf.pol, lDbf.cdruh), False, "", Nothing)
        End If
        ' Druh ends up as the record matched on both pol and cdruh, or Nothing when cdruh is
        ' empty, because this assignment replaces the one made inside the block.
        lMajetok.Druh = lDruhMajetok

        ' Cards put into use before 2009 have their acquisition value divided by 30.126 and
        ' rounded to two places away from zero; for example, 30126 becomes 1000.00.
        If lDbf.datzar.Year < 2009 Then
            lMajetok.VfpNadobudaciaHodnota = Math.Round(Convert.ToDouble(lDbf.nad_hodn) / 30.126, 2, MidpointRounding.AwayFromZero)
        Else
            lMajetok.VfpNadobudaciaHodnota = lDbf.nad_hodn
        End If

        lMajetok.TypPopis = lDbf.typo

        ZapisPoznamku(NameOf(lMajetok.Poznamka), lMajetok, lDbf.poznamka)

        If Not String.IsNullOrEmpty(lDbf.dodavatel) Then _
            lMajetok.Dodavatel = DajObjekt(Of tOrganizacia)(NameOf(tOrganizacia.IdOrganizacie), lDbf.dodavatel, uow, True)

        If Not String.IsNullOrEmpty(lDbf.zeme) Then
            lMajetok.Krajina = DajObjekt(Of tStat)(NameOf(tStat.Stat), lDbf.zeme, uow, True)
        End If

        lMajetok.Vyrobca = lDbf.vyrobca
        lMajetok.RokVyroby = Convert.ToInt32(lDbf.rokvyr)
        lMajetok.VyrobneCislo = lDbf.vyrcis
        lMajetok.Jkpov = lDbf.jkpov
        lMajetok.PoistnaZmluva = lDbf.poist_zm


        ' The asset account and the acquisition account are both taken from the same ucet_im
        ' column.
        If Not String.IsNullOrEmpty(lDbf.ucet_im) Then
            lMajetok.UcetMajetku = GetAnalytika(uow, lDbf.ucet_im)
        End If
        If Not String.IsNullOrEmpty(lDbf.ucet_im) Then
            lMajetok.UcetObstarania = GetAnalytika(uow, lDbf.ucet_im)
        End If
        If Not String.IsNullOrEmpty(lDbf.ucet_opr) Then
            lMajetok.UcetOpravok = GetAnalytika(uow, lDbf.ucet_opr)
        End If
        If Not String.IsNullOrEmpty(lDbf.ucet_od) Then
            lMajetok.UcetOdpisov = GetAnalytika(uow, lDbf.ucet_od)
        End If

        If Not String.IsNullOrEmpty(lDbf.hs) Then
            lMajetok.HS = DajObjekt(Of tHS)(NameOf(tHS.Cislo), lDbf.hs, uow, True)
        End If

        If Not String.IsNullOrEmpty(lDbf.zodpov) Then
            lMajetok.Zodpovedny = DajObjekt(Of tOsoba)(NameOf(tOsoba.Priezvisko), lDbf.zodpov, uow, True)
        End If

        If Not String.IsNullOrEmpty(lDbf.znak_u) Then
            ' The place is searched only among places of the own organization. When the lookup
            ' yields a new record, it is tied to the own organization so the same criteria find it
            ' for the next row with this znak_u.
            lMajetok.Umiestnenie = DajObjekt(Of tUmiestnenie)(uow, CriteriaOperator.Parse($"{NameOf(tUmiestnenie.Organizacia)}.{NameOf(tOrganizacia.Oid)}=? and {NameOf(tUmiestnenie.Miesto)}=?", uow.VlastnaOrganizacia.Oid, lDbf.znak_u), True, NameOf(tUmiestnenie.Miesto), lDbf.znak_u)
            If lMajetok.Umiestnenie.NovyZaznam Then
                lMajetok.Umiestnenie.Organizacia = uow.VlastnaOrganizacia
            End If
        End If

        ' An empty acquisition date falls back to the date the asset was put into use.
        If lDbf.datnad = Nothing Then
            lMajetok.DatumNadobudnutia = lDbf.datzar
        Else
            lMajetok.DatumNadobudnutia = lDbf.datnad
        End If
        lMajetok.VfpDatumZaradenia = lDbf.datzar
        lMajetok.VfpDatumZvysenia = lDbf.datzvys
        lMajetok.VfpDatumVyradenia = lDbf.datvyr

        ' Movements must exist before the next step, which reads the acquisition movement from
        ' Pohyby.
        PridajPohybyMajetok(lMajetok, uow)

        ' SingleOrDefault throws if the card has more than one Zaradenie movement. It yields
        ' Nothing when there is none, and then the residual values are not set.
        Dim lPohybNadobudnutie As tPohybMajetok = lMajetok.Pohyby.Cast(Of tPohybMajetok).Where(Function(o) o.DruhPohybu.Typ = eTypPohybuMajetok.Zaradenie).Select(Function(o) o).SingleOrDefault
        If lPohybNadobudnutie IsNot Nothing Then
            lPohybNadobudnutie.ZostatkovaCena = lDbf.z_zos_dan
            lPohybNadobudnutie.ZostatkovaCenaUctovna = lDbf.z_zos_uct
            ' Residual values use the same pre-2009 conversion as the acquisition value, but the
            ' year is taken from z_rokyod instead of the date put into use.
            If lDbf.z_rokyod < 2009 Then
                lPohybNadobudnutie.ZostatkovaCena = Math.Round(Convert.ToDouble(lDbf.z_zos_dan) / 30.126, 2, MidpointRounding.AwayFromZero)
                lPohybNadobudnutie.ZostatkovaCenaUctovna = Math.Round(Convert.ToDouble(lDbf.z_zos_uct) / 30.126, 2, MidpointRounding.AwayFromZero)
            End If
        End If

        ' Code 99 in both groups marks the card as not depreciated and no depreciation records are
        ' generated for it. A 99 in only one group still generates them.
        If lDbf.odpskup = 99 And lDbf.odpskupuct = 99 Then
            lMajetok.Neodpisovany = True
        Else
            PridajOdpisyMajetok(lMajetok, uow)
        End If

        ' These steps run after depreciation because they inspect its records. PridajNeodpisovany
        ' acts only when no yearly record exists, and PridajVyradenie extends the last monthly
        ' record.
        PridajVyradeniaDoOdpisov(lMajetok, uow)
        PridajPoOdpisani(lMajetok, uow)
        PridajNeodpisovany(lMajetok, uow)
        PridajVyradenie(lMajetok, uow)

        ' A vehicle imported with the same evidence number is linked to the card; without a match,
        ' the card's vehicle is left as it was.
        Dim lVozidlo As tMotoroveVozidlo = uow.FindObject(Of tMotoroveVozidlo)(CriteriaOperator.Parse(String.Format("{0} =?", NameOf(tMotoroveVozidlo.VfpEvidCislo)), lMajetok.EvidCislo))
        If lVozidlo IsNot Nothing Then
            lMajetok.Vozidlo = lVozidlo
        End If

        uow.CommitChanges()
    End Sub

    ''' <summary>
    ''' Closes out a card that has a VyradenieBezVynofenia movement by adding a final monthly record
    ''' and updating or adding the yearly record for that year. Cards with no such movement, or with
    ''' no monthly records, are left unchanged.
    ''' </summary>
    Private Sub PridajVyradenie(lOdpisovanyMajetok As tOdpisovanyMajetok, uow As UnitOfWorkEcoSun)
        ' SingleOrDefault throws if the card has more than one such movement.
        Dim lPohyb As tPohybMajetok = lOdpisovanyMajetok.Pohyby.Cast(Of tPohybMajetok).Where(Function(o) o.DruhPohybu.Typ = eTypPohybuMajetok.VyradenieBezVynofenia).Select(Function(o) o).SingleOrDefault
        If lPohyb Is Nothing Then Return

        Dim lMesacneOdpisy As tOdpisMesacnyMajetok = lOdpisovanyMajetok.OdpisyMesacne.Cast(Of tOdpisMesacnyMajetok).Select(Function(o) o).OrderBy(Function(x) x.Rok).ThenBy(Function(x) x.Mesiac).LastOrDefault()
        If lMesacneOdpisy IsNot Nothing Then
            'vyraduje sa v tom mesiaci, kedy bol odpis a bude zodpisany na nulu
            Dim lPrenos As New With {.NovyOdpis = DirectCast(Nothing, tOdpisMesacnyMajetok)}

            ' In VB, And binds tighter than Or, so this holds when either the tax side or the
            ' accounting side has a nonzero balance, depreciation and accumulated value. The new
            ' record goes into the following month, and December wraps to January of the next
            ' year.
            If lMesacneOdpisy.ZostatokDanovy <> 0 And lMesacneOdpisy.OdpisDanovy <> 0 And lMesacneOdpisy.OpravkyDanove <> 0 Or
                lMesacneOdpisy.ZostatokUctovny <> 0 And lMesacneOdpisy.OdpisUctovny <> 0 And lMesacneOdpisy.OpravkyUctovne <> 0 Then
                lPrenos.NovyOdpis = New tOdpisMesacnyMajetok(uow)
                lPrenos.NovyOdpis.Karta = lMesacneOdpisy.Karta
                lPrenos.NovyOdpis.Polozka = lMesacneOdpisy.Polozka + 1
                If lMesacneOdpisy.Mesiac = 12 Then
                    lPrenos.NovyOdpis.Mesiac = 1
                    lPrenos.NovyOdpis.Rok = lMesacneOdpisy.Rok + 1
                Else
                    lPrenos.NovyOdpis.Rok = lMesacneOdpisy.Rok
                    lPrenos.NovyOdpis.Mesiac = lMesacneOdpisy.Mesiac + 1
                End If
                lPrenos.NovyOdpis.ZamknutyUctovny = lMesacneOdpisy.ZamknutyUctovny
                ' The remaining balance becomes the disposal correction and is added to
                ' accumulated depreciation together with the movement amount. For example,
                ' accumulated 800, Ciastka -1000 and balance 200 give 800 - 1000 + 200 = 0.
                lPrenos.NovyOdpis.KorekciaOpravkyVyradenieUctovne = lMesacneOdpisy.ZostatokUctovny
                lPrenos.NovyOdpis.KorekciaOpravkyVyradenieDanove = lMesacneOdpisy.ZostatokDanovy
                lPrenos.NovyOdpis.OpravkyDanove = lMesacneOdpisy.OpravkyDanove + lPohyb.Ciastka + lPrenos.NovyOdpis.KorekciaOpravkyVyradenieDanove
                lPrenos.NovyOdpis.OpravkyUctovne = lMesacneOdpisy.OpravkyUctovne + lPohyb.CiastkaUctovna + lPrenos.NovyOdpis.KorekciaOpravkyVyradenieUctovne
            End If

            ' When the last month already has a zero balance and an accumulated value equal to the
            ' negated movement amount, the record is placed in the month and year of the movement
            ' instead. If both conditions hold, this record replaces the one referenced above.
            If lMesacneOdpisy.ZostatokDanovy = 0 And lMesacneOdpisy.OpravkyDanove = -lPohyb.Ciastka Or
                lMesacneOdpisy.ZostatokUctovny = 0 And lMesacneOdpisy.OpravkyUctovne = -lPohyb.CiastkaUctovna Then
                lPrenos.NovyOdpis = New tOdpisMesacnyMajetok(uow)
                lPrenos.NovyOdpis.Karta = lMesacneOdpisy.Karta
                lPrenos.NovyOdpis.Polozka = lMesacneOdpisy.Polozka + 1
                lPrenos.NovyOdpis.Mesiac = lPohyb.Datum.Month
                lPrenos.NovyOdpis.Rok = lPohyb.Datum.Year
                lPrenos.NovyOdpis.ZamknutyUctovny = lMesacneOdpisy.ZamknutyUctovny
            End If

            ' Nothing more is done when neither condition matched.
            If lPrenos.NovyOdpis IsNot Nothing Then
                ' The yearly record for the new record's year is reused if one exists. Otherwise
                ' it is created with item 1, or one more than the item of the previous accounting
                ' year.
                Dim lNovyOdpisRocny As tOdpisRocnyMajetok = lOdpisovanyMajetok.OdpisyRocne.Cast(Of tOdpisRocnyMajetok).Where(Function(o) o.Rok = lPrenos.NovyOdpis.Rok).LastOrDefault
                If lNovyOdpisRocny Is Nothing Then
                    lNovyOdpisRocny = New tOdpisRocnyMajetok(uow)
                    lNovyOdpisRocny.Karta = lPrenos.NovyOdpis.Karta
                    lNovyOdpisRocny.Rok = lPrenos.NovyOdpis.Rok
                    If lNovyOdpisRocny.PredchadzajuciOdpisUctovny Is Nothing Then
                        lNovyOdpisRocny.Polozka = 1
                    Else
                        lNovyOdpisRocny.Polozka = lNovyOdpisRocny.PredchadzajuciOdpisUctovny.Polozka + 1
                    End If

                End If

                ' Accounting yearly figures are rebuilt as sums over all of the card's monthly
                ' records for that year, while accumulated value and balance are copied from the
                ' new monthly record.
                lNovyOdpisRocny.OdpisUctovny = lPrenos.NovyOdpis.Karta.OdpisyMesacne.Cast(Of tOdpisMesacnyMajetok).Where(Function(o) o.Rok = lPrenos.NovyOdpis.Rok).Sum(Function(x) x.OdpisUctovny)
                lNovyOdpisRocny.KorekciaOpravkyVyradenieUctovne = lPrenos.NovyOdpis.Karta.OdpisyMesacne.Cast(Of tOdpisMesacnyMajetok).Where(Function(o) o.Rok = lPrenos.NovyOdpis.Rok).Sum(Function(x) x.KorekciaOpravkyVyradenieUctovne)
                lNovyOdpisRocny.OpravkyUctovne = lPrenos.NovyOdpis.OpravkyUctovne
                lNovyOdpisRocny.ZostatokUctovny = lPrenos.NovyOdpis.ZostatokUctovny

                ' For the first tax year, the whole initial balance becomes the correction and
                ' accumulated is 0. Otherwise the previous year's balance is the correction, added
                ' to that year's accumulated value and the movement amount, and a negative result
                ' is clamped to 0.
                If lNovyOdpisRocny.PredchadzajuciOdpisDanovy Is Nothing Then
                    lNovyOdpisRocny.KorekciaOpravkyVyradenieDanove = lNovyOdpisRocny.PociatocnyZostatokDanovy
                    lNovyOdpisRocny.OpravkyDanove = 0
                Else
                    lNovyOdpisRocny.KorekciaOpravkyVyradenieDanove = lNovyOdpisRocny.PredchadzajuciOdpisDanovy.ZostatokDanovy
                    lNovyOdpisRocny.OpravkyDanove = lNovyOdpisRocny.PredchadzajuciOdpisDanovy.OpravkyDanove + lPohyb.Ciastka + lNovyOdpisRocny.KorekciaOpravkyVyradenieDanove
                End If
                If lNovyOdpisRocny.OpravkyDanove < 0 Then lNovyOdpisRocny.OpravkyDanove = 0
                ' The tax balance then moves by this year's tax depreciation minus the correction.
                lNovyOdpisRocny.ZostatokDanovy = lNovyOdpisRocny.ZostatokDanovy + lNovyOdpisRocny.OdpisDanovy - lNovyOdpisRocny.KorekciaOpravkyVyradenieDanove
            End If
        End If
    End Sub

    ''' <summary>
    ''' Gives a card that has no yearly record a starting one, so it has depreciation records even
    ''' when none were generated. A card with any yearly record is left as it is.
    ''' </summary>
    Private Sub PridajNeodpisovany(lOdpisovanyMajetok As tOdpisovanyMajetok, uow As UnitOfWorkEcoSun)
        Dim lOdpis As tOdpisRocnyMajetok = lOdpisovanyMajetok.OdpisyRocne.Cast(Of tOdpisRocnyMajetok).Select(Function(o) o).OrderBy(Function(x) x.Rok).LastOrDefault
        If lOdpis IsNot Nothing Then Return

        ' The starting yearly record is placed in the acquisition year, with initial and current
        ' tax and accounting balances all equal to the acquisition value and the tax side locked.
        lOdpis = New tOdpisRocnyMajetok(uow)
        lOdpis.Rok = lOdpisovanyMajetok.DatumNadobudnutia.Year
        lOdpis.Karta = lOdpisovanyMajetok
        lOdpis.Polozka = 1
        lOdpis.PociatocnyZostatokDanovy = lOdpisovanyMajetok.VfpNadobudaciaHodnota
        lOdpis.PociatocnyZostatokUctovny = lOdpisovanyMajetok.VfpNadobudaciaHodnota
        lOdpis.ZostatokDanovy = lOdpisovanyMajetok.VfpNadobudaciaHodnota
        lOdpis.ZostatokUctovny = lOdpisovanyMajetok.VfpNadobudaciaHodnota
        lOdpis.ZamknutyDanovy = True

        ' A monthly record is added in the acquisition month only when none exists; an existing
        ' last monthly record is not modified.
        Dim lMesacneOdpisy As tOdpisMesacnyMajetok = lOdpisovanyMajetok.OdpisyMesacne.Cast(Of tOdpisMesacnyMajetok).Select(Function(o) o).OrderBy(Function(x) x.Rok).ThenBy(Function(x) x.Mesiac).LastOrDefault()
        If lMesacneOdpisy Is Nothing Then
            lMesacneOdpisy = New tOdpisMesacnyMajetok(uow)
            lMesacneOdpisy.Rok = lOdpisovanyMajetok.DatumNadobudnutia.Year
            lMesacneOdpisy.Mesiac = lOdpisovanyMajetok.DatumNadobudnutia.Month
            lMesacneOdpisy.Karta = lOdpisovanyMajetok
            lMesacneOdpisy.Polozka = 1
            lMesacneOdpisy.ZostatokDanovy = lOdpisovanyMajetok.VfpNadobudaciaHodnota
            lMesacneOdpisy.ZostatokUctovny = lOdpisovanyMajetok.VfpNadobudaciaHodnota
            ' aby sa nevyskytli chyby v spojitosti s priradenim "NeodpisovanehoMajetku" -> ten mesiac sa modifikuje tu takto...
            ' pre prípad automatického priradenia odpisovania
            ' nastaví sa ten mesiac ako zamknutý... inak by sa neuplatnil, ak bol zamknutý v JU
            lMesacneOdpisy.ZamknutyUctovny = True
        End If
    End Sub
#End Region

End Class
