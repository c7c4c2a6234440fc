' Handles customer loyalty cards on the receipt being edited in the shop sale form: reversing the
' card movements of an earlier receipt when this one returns its goods, and applying the card
' discount for the configured card mode. The return path first finds the original receipt by the
' reference on the returned items, searching the current data and then that year's data. It then
' works out what share of the original was returned and writes proportional negative card
' movements. Evaluation dispatches on the global card type, and only some types have their own
' handler.
Option Compare Text

Imports DevExpress.Xpo
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel

Partial Public Class EditShopPredaj
  Inherits bXtraFormEcoSun


#Region "Zakaznicka karta"

  ''' <summary>
  ''' Returns True only when the card movements were reversed. Every credit-relevant item must be a
  ''' return with a negative quantity, and all must point to the same original receipt.
  ''' </summary>
  Private Function ZakaznickaKartaVratitPohybyPodlaUid() As Boolean
    Dim polozky = (From p In Paragon.Polozky.OfType(Of tParagonPol)() Where JePolozkaPreVratenieKreditu(p)).ToList
    If polozky.Count = 0 OrElse polozky.Any(Function(p) p.Vydaj_mj >= 0) Then Return False
    Dim vratUid = polozky.First.RefVratUid
    If vratUid.IsEmpty OrElse polozky.Any(Function(p) p.RefVratUid <> vratUid) Then Return False
    ' vrati sa pohyby z daneho povodneho blocku
    Dim pind = (From p In New XPQuery(Of tParagon)(Uow) Where p.Uid = vratUid).FirstOrDefault
    ' When the original is not in the current unit of work, the item's reference date picks the
    ' year whose data holds it.
    If Not pind Is Nothing Then Return ZakaznickaKartaVratitPohybyPovodnehoBlocku(pind, polozky)
    Dim dat = polozky.First.RefVratDatum
    If dat.IsEmpty Then Return False
    Dim rok = AplikaciaDataEcoSun.ROTDict.RokPreDatum(dat)
    ' A non-calendar year is addressed by its own Rok value, and a calendar year by the date's
    ' year. If that matches the open year, the earlier search already covered it.
    Dim rokx = If(Not rok Is Nothing AndAlso Not rok.JeKalendarny, rok.Rok, dat.Year.ToString)
    If rokx = AplikaciaDataEcoSun.Rok() Then Return False
    ' The query and the reversal both run inside the Using block, so the original receipt's
    ' objects are used while its year unit of work is still open.
    Using uowRok = UnitOfWorkEcoSun.DajUowRok(rokx, AplikaciaDataEcoSun, False, "1")
      pind = (From p In New XPQuery(Of tParagon)(uowRok) Where p.Uid = vratUid).FirstOrDefault
      Return ZakaznickaKartaVratitPohybyPovodnehoBlocku(pind, polozky)
    End Using
  End Function

  ''' <summary>
  ''' Excludes reko, discount, returned Egal material and offer-number lines, so only goods lines
  ''' affect credit reversal.
  ''' </summary>
  Private Shared Function JePolozkaPreVratenieKreditu(p As tParagonPol) As Boolean
    Select Case p.TypPolozky
      Case tParagonPol.eTypPolozky.Reko,
           tParagonPol.eTypPolozky.ZlavaIndividualna,
           tParagonPol.eTypPolozky.ZlavaNaProdukty,
           tParagonPol.eTypPolozky.VratenyEgalMaterial,
           tParagonPol.eTypPolozky.CisloPonuky
        Return False
      Case Else
        Return True
    End Select
  End Function

  Private Function ZakaznickaKartaVratitPohybyPovodnehoBlocku(povodny As tParagon, vratene As List(Of tParagonPol)) As Boolean
    ' The original must be a different receipt in state "U" whose card is the same card as on this
    ' receipt.
    If povodny Is Nothing OrElse povodny.Oid = Paragon.Oid OrElse povodny.Stav <> "U"c OrElse povodny.ZakaznickaKarta Is Nothing OrElse povodny.ZakaznickaKarta.Oid <> Paragon.ZakaznickaKarta.Oid Then Return False
    Dim povodnePolozky = (From p In povodny.Polozky.OfType(Of tParagonPol)() Where JePolozkaPreVratenieKreditu(p)).ToList
    If povodnePolozky.Count = 0 OrElse
       povodnePolozky.Any(Function(p) p.TypPolozky <> tParagonPol.eTypPolozky.Normalna AndAlso p.TypPolozky <> tParagonPol.eTypPolozky.Mimoriadny) OrElse
       vratene.Any(Function(p) p.TypPolozky <> tParagonPol.eTypPolozky.Normalna AndAlso p.TypPolozky <> tParagonPol.eTypPolozky.Mimoriadny) Then Return False
    ' Both sides are grouped by stock card and summed as pre-discount price times quantity. Each
    ' returned card must cancel its original sum exactly, so a card is either fully returned or
    ' not returned at all.
    Dim col = povodnePolozky.GroupBy(Function(p) p.SkladKarta.Oid).ToDictionary(Function(p) p.Key, Function(p) p.Sum(Function(ps) ps.CenaDphPredZlD * ps.Vydaj))
    Dim vra = vratene.GroupBy(Function(p) p.SkladKarta.Oid).ToDictionary(Function(p) p.Key, Function(p) p.Sum(Function(ps) ps.CenaDphPredZlD * ps.Vydaj))
    If vra.Any(Function(p) Not col.ContainsKey(p.Key) OrElse col(p.Key) <> -p.Value) Then Return False
    Dim vsetkyVratene = (col.Count = vra.Count AndAlso col.All(Function(p) vra.ContainsKey(p.Key) AndAlso vra(p.Key) = -p.Value))
    Dim suma = 0D
    Dim sumab = 0D
    Dim marza = 0D
    Dim marzaa = 0D
    For Each ps In povodnePolozky
      ' mnozstya v skladoch moze byt rozdielne: vratene mnozstvo nemusi zodpovedat zauctovanemu mnozstvu v skladoch 
      ' preto si najprv najdem mnozstvo vo vratenej polozke
      Dim mnozn = 0D
      ' Because of the exact-match check, mnozn is 1 for a returned card and 0 otherwise. For
      ' example, original cards A=60 and B=40 with A returned give suma=100, sumab=60 and
      ' rozd=0.6.
      If vra.ContainsKey(ps.SkladKarta.Oid) Then mnozn = -vra(ps.SkladKarta.Oid) / col(ps.SkladKarta.Oid)
      Dim s = Math.Abs(ps.CenaDphPredZlD * ps.Vydaj)
      If s = 0 Then s = Math.Abs(ps.CenaDph * ps.Vydaj) ' pri vratenych ma vratena polozka indiv. zlavu, preto cenadph sa rovna predzlava
      suma += s
      sumab += s * mnozn
      marza += ps.Marza
      marzaa += ps.Marza * mnozn
    Next
    ' Prevents dividing by zero when only part was returned.
    If Not vsetkyVratene AndAlso suma = 0 Then Return False
    ' dtto ako vyssie, pomer kumulacnych kreditov
    Dim rozd = If(vsetkyVratene, 1D, sumab / suma)
    Dim rozda = rozd
    ' In Pelmevex mode, credit amounts are scaled by the returned share of margin instead of the
    ' share of value.
    If Not vsetkyVratene AndAlso AplikaciaDataEcoSun.Nastavenia.GlobalShop.ZlavaZakaznickeKartyTyp = tNastaveniaShopGlobal.eZakaznickeKartyTyp.Pelmevex Then
      If marza <> 0 Then rozda = marzaa / marza
    End If
    Dim povodnyOid = povodny.Oid
    Dim pohyby = New XPQuery(Of tZakaznickaKartaPohyb)(povodny.Uow).Where(Function(p) p.ParagonOid = povodnyOid).ToList
    If pohyby.Count = 0 Then Return False
    For Each p In pohyby
      ' Movements with turnover scale their amount by rozda, and those without use rozd. Turnover
      ' is always scaled by rozd. With rozd=0.6, a movement of 5 with turnover 100 writes -3 and
      ' -60.
      Dim rozdx = If(p.Obrat = 0, rozd, rozda)
      Paragon.ZakaznickaKartaPohybZapis(-p.Suma * rozdx, -p.Obrat * rozd)
    Next
    Return True
  End Function

  ''' <summary>
  ''' Does nothing without a card or card type. The first three modes listed have no evaluation
  ''' here.
  ''' </summary>
  Private Sub ZakaznickaKartaVyhodnotit()
    If Paragon.ZakaznickaKarta?.Typ Is Nothing Then Return
    ZakaznickaKartaPrirad(Paragon.ZakaznickaKarta)
    Select Case AplikaciaDataEcoSun.Nastavenia.GlobalShop.ZlavaZakaznickeKartyTyp
      Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.Vypnute
      Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.OkamzitaNaUplatnenie
      Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.OkamzitaNaOund
      Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.KumulovanaObratova
        ZakaznickaKartaVyhodnotitKumulovanaObratova()
      Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.OkamzitaObratovaPlusKumulovanaObratova
        ZakaznickaKartaVyhodnotitOkamzitaObratovaPlusKumulovanaObratova()
      Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.KumulovanaBodyDarceky
        ZakaznickaKartaVyhodnotitKumulovanaBodyDarceky()
      Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.OkamzitaNaSkupinuLimit
        ZakaznickaKartaVyhodnotitOkamzitaNaSkupinuLimit()
      Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.KumulovanaKvantum
        ZakaznickaKartaVyhodnotitKumulovanaKvantum()
      Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.Pelmevex
        ZakaznickaKartaVyhodnotitPelmevex()
    End Select
  End Sub

  Private Sub ZakaznickaKartaVyhodnotitKumulovanaObratova()
    ' The cumulative discount is offered at most once per receipt.
    If Paragon.ZakaznickaKartaUplatnene <> 0 Then Return ' zlava sa uz uplatnila
    Dim zbCel = Paragon.Celkom - Paragon.ZlavaIndividualnaNarok
    If zbCel <= 0D Then Return
    ' With a maximum payment percentage set, the discount is capped at that share of the remaining
    ' total, rounded to cents away from zero. It is then capped by the card's entitlement. For
    ' example, 80 at 50% gives 40, and an entitlement of 25 lowers it to 25.
    Dim ZlavaKumulativna = If(AplikaciaDataEcoSun.Nastavenia.GlobalShop.ZlavaZakaznickeKartyMaxPercUhrady > 0, Math.Round(zbCel * (AplikaciaDataEcoSun.Nastavenia.GlobalShop.ZlavaZakaznickeKartyMaxPercUhrady / 100), 2, MidpointRounding.AwayFromZero), zbCel)
    If ZlavaKumulativna > Paragon.ZakaznickaKartaNarok Then ZlavaKumulativna = Paragon.ZakaznickaKartaNarok
    If ZlavaKumulativna = 0 Then Return
    ' The discount is not offered while the card's entitlement is below the configured minimum
    ' credit.
    If AplikaciaDataEcoSun.Nastavenia.GlobalShop.ZlavaZakaznickeKartyMinimalnyKredit > 0 AndAlso
       Paragon.ZakaznickaKartaNarok < AplikaciaDataEcoSun.Nastavenia.GlobalShop.ZlavaZakaznickeKartyMinimalnyKredit Then Return
    If Not Info.Yn($"Zákazník {Paragon.ZakaznickaKarta.OsobaOrganizacia} má nárok na kumulovanú zľavu {ZlavaKumulativna:C2}, uplatniť ju teraz?") Then Return
    Paragon.ZakaznickaKartaUplatnene = ZlavaKumulativna
    ' The discount is split into discount lines by VAT rate, after which the displayed total is
    ' refreshed.
    VytvorPolozkyZlavaPodlaSadzbyDPH("Kumulovaná zľava", Paragon.ZakaznickaKartaUplatnene, VratNeskladovuKartuIndividualnaZlava())
    ZobrazSumaCelkom()
  End Sub


#End Region


End Class

End Namespace
