' Written from its callers (PrepoctyOasis.4/.5, tKatalog.PrepocetKompletKatalogKarty, tKarta.PrepocetStavovObj/Sklad): the
' sums the stock recalculation rebuilds cards and catalogue items from, read once for a block of catalogue items. They
' follow what the documents post when they are saved (tDokladFS.APS/APT, tDokladOPF.NapocetPolozkyOD/OV,
' tParagon.AktualizaciaStavuKarta).
Imports DevExpress.Xpo

Partial Public Class PrepoctyOasis

    ''' <summary> Stock document lines of the catalogue items' cards (uowPrepocet). </summary>
    Private Function DajPohybyKariet(katalogy As List(Of Guid)) As List(Of PolSum)
        Return SumyPohybovKariet(uowPrepocet, katalogy)
    End Function

    Private Function DajPohybyKarietPreAktualizaciuKariet(katalogy As List(Of Guid)) As List(Of PolSum)
        Return SumyPohybovKariet(uowPrepocet, katalogy)
    End Function

    Private Function DajPohybyObj(katalogy As List(Of Guid)) As List(Of PolSumObj)
        Return SumyObjednavok(uowPrepocet, katalogy)
    End Function

    Private Function DajPohybyObjPreAktualizaciuKariet(katalogy As List(Of Guid)) As List(Of PolSumObj)
        Return SumyObjednavok(uowPrepocet, katalogy)
    End Function

    Private Function DajDennyPredaj(katalogy As List(Of Guid)) As List(Of PolSumDenny)
        Return SumyDennehoPredaja(uowPrepocet, katalogy)
    End Function

    Private Function DajDennyPredajPreAktualizaciuKariet(katalogy As List(Of Guid)) As List(Of PolSumDenny)
        Return SumyDennehoPredaja(uowPrepocet, katalogy)
    End Function

    ''' <summary>
    ''' Document lines (tPolFS) of the cards of the given catalogue items, summed per card, movement type, month and the
    ''' DL/FA/PIOP flags, values without VAT = quantity x unit price. Rows of pure transfers (type codes 153/253,
    ''' tDokladTyp.JeCistyPrevod) count on the card but not in the catalogue item, so their KatalogOid is left empty.
    ''' </summary>
    Public Shared Function SumyPohybovKariet(uow As UnitOfWorkEcoSun, katalogy As List(Of Guid)) As List(Of PolSum)
        Dim riadky = From pol In New XPQuery(Of tPolFS)(uow).AsQueryable()
                     Where pol.SkladKarta IsNot Nothing AndAlso katalogy.Contains(pol.SkladKarta.Katalog.Oid)
                     Group By KartaOid = pol.SkladKarta.Oid, KatalogOid = pol.SkladKarta.Katalog.Oid,
                              CistyPrevod = (pol.DokladFS.Typ.TypPohybu.Kod = 153 Or pol.DokladFS.Typ.TypPohybu.Kod = 253),
                              Tpoh = pol.DokladFS.Tpoh, Obdobie = pol.DokladFS.ObdobieMesiac, DL = pol.DokladFS.DL, FA = pol.DokladFS.FA,
                              PIOP = pol.DokladFS.Typ.TypPohybu.PIOP, Nezavisla = pol.SkladKarta.Sklad.NezavislePriemerneCeny
                     Into SumPrijem = Sum(pol.Prijem_mj), SumVydaj = Sum(pol.Vydaj_mj),
                          SumPrijemBezDPH = Sum(pol.Prijem_mj * pol.Cena_mj), SumVydajBezDPH = Sum(pol.Vydaj_mj * pol.Cena_mj),
                          SumON = Sum(pol.ON1 + pol.ON2)
        Return riadky.ToList().Select(Function(r) New PolSum With {
                   .KartaOid = r.KartaOid, .KatalogOid = If(r.CistyPrevod, Guid.Empty, r.KatalogOid),
                   .Tpoh = r.Tpoh, .ObdobieMesiac = r.Obdobie, .DL = r.DL, .FA = r.FA, .PIOP = r.PIOP, .NezavislaPriemCena = r.Nezavisla,
                   .SumPrijem = r.SumPrijem, .SumVydaj = r.SumVydaj, .SumPrijemBezDPH = r.SumPrijemBezDPH,
                   .SumVydajBezDPH = r.SumVydajBezDPH, .SumON = r.SumON}).ToList()
    End Function

    ''' <summary>
    ''' Order lines (tPolOPF) that reserve or contract stock, summed per card and order type: only orders with OBJ whose
    ''' type and line do not opt out (NerobitRezervaciuKontrahovane). SumPotrebneDodat is the ordered quantity (issue for
    ''' received orders OD_PFV, receipt for issued orders OV_PFD) less delivered, delivery corrections and deliveries
    ''' from the opening state, as tDokladOPF.NapocetPolozkyOD/OV post it; under Pelmevex received orders of movement
    ''' code 425 reserve nothing (NapocetPolozkyODPelmevex).
    ''' </summary>
    Public Shared Function SumyObjednavok(uow As UnitOfWorkEcoSun, katalogy As List(Of Guid)) As List(Of PolSumObj)
        Dim pelmevex As Boolean = uow.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Pelmevex
        Dim riadky = From pol In New XPQuery(Of tPolOPF)(uow).AsQueryable()
                     Where pol.SkladKarta IsNot Nothing AndAlso katalogy.Contains(pol.SkladKarta.Katalog.Oid) AndAlso
                           pol.DokladOPF.OBJ AndAlso Not pol.DokladOPF.Typ.NerobitRezervaciuKontrahovane AndAlso
                           Not (pol.NerobitRezervaciuKontrahovane.HasValue AndAlso pol.NerobitRezervaciuKontrahovane.Value) AndAlso
                           (pol.DokladOPF.Tpoh = eTpoh.OD_PFV Or pol.DokladOPF.Tpoh = eTpoh.OV_PFD) AndAlso
                           Not (pelmevex AndAlso pol.DokladOPF.Tpoh = eTpoh.OD_PFV AndAlso pol.DokladOPF.Typ.TypPohybu.Kod = 425)
                     Group By KartaOid = pol.SkladKarta.Oid, Tpoh = pol.DokladOPF.Tpoh
                     Into SumPrijem = Sum(pol.Prijem_mj), SumVydaj = Sum(pol.Vydaj_mj), SumDodane = Sum(pol.Dodane_mj),
                          SumDodaneKorekcia = Sum(pol.DodaneKorekcia_mj), SumDodanePociatocnyStav = Sum(pol.DodanePocStav_mj),
                          SumVolne = Sum(pol.Volne_mj)
        Return riadky.ToList().Select(Function(r) New PolSumObj With {
                   .KartaOid = r.KartaOid, .Tpoh = r.Tpoh, .SumPrijem = r.SumPrijem, .SumVydaj = r.SumVydaj, .SumDodane = r.SumDodane,
                   .SumDodaneKorekcia = r.SumDodaneKorekcia, .SumDodanePociatocnyStav = r.SumDodanePociatocnyStav, .SumVolne = r.SumVolne,
                   .SumPotrebneDodat = If(r.Tpoh = eTpoh.OV_PFD, r.SumPrijem, r.SumVydaj) - r.SumDodane - r.SumDodaneKorekcia - r.SumDodanePociatocnyStav}).ToList()
    End Function

    ''' <summary>
    ''' The day's sale not yet in the monthly fields (VydajDenny): lines of SHOP receipts that move stock
    ''' (tParagon.MeniSkladovyStav: not from Oasis, not returned) and have no closing document yet, per card.
    ''' </summary>
    Public Shared Function SumyDennehoPredaja(uow As UnitOfWorkEcoSun, katalogy As List(Of Guid)) As List(Of PolSumDenny)
        Dim riadky = From pol In New XPQuery(Of tParagonPol)(uow).AsQueryable()
                     Where pol.SkladKarta IsNot Nothing AndAlso katalogy.Contains(pol.SkladKarta.Katalog.Oid) AndAlso
                           pol.Paragon.DokladUzavierky Is Nothing AndAlso pol.Paragon.ParagonVratenie Is Nothing AndAlso
                           pol.Paragon.Povod <> tParagon.ePovod.Oasis
                     Group By KartaOid = pol.SkladKarta.Oid
                     Into SumVydaj = Sum(pol.Vydaj_mj)
        Return riadky.ToList().Select(Function(r) New PolSumDenny With {.KartaOid = r.KartaOid, .SumVydaj = r.SumVydaj}).ToList()
    End Function

End Class
