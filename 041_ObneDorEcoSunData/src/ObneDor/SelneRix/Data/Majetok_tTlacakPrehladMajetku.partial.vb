' Builds one row of an asset printout as an XPO object that is not stored in the database, filling
' it from an asset's movements and its monthly and yearly depreciation records. The caller creates
' the row in a UnitOfWorkSelneRix session. It then calls either NapocetPreTlac for a whole asset
' or NapocetPrirastkovUbytkov for a single movement; both only write this object's properties.
' NapocetPreTlac drives the private helpers: acquisition value up to an end date, remaining value
' and accumulated depreciation for the accounting and the tax view, and annual depreciation.
' Depending on the print mode it also adds the period's increases and decreases or the period's
' depreciation and correction sums. The shared DajOdpisovuSkupinu reads the depreciation group and
' can be called without an instance.
Imports ObneDor.EcoSun.Data
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Namespace Global.ObneDor.EcoSun.Data
  ''' <summary>
  ''' Pracovná tabuľka pre tlač majetku
  ''' </summary>
  <NazovTabulky("Pracovná tabuľka pre tlač majetku", "Pracovná tabuľka pre tlač majetku")>
  <Aplikacia(eAplikaciaTyp.SelneRix)>
  <TypTabulky(TypTabulkyAttribute.Ciselnik.Systemovy)>
  <DevExpress.Xpo.NonPersistent>
  Public Class tTlacakPrehladMajetku
    Inherits XPObjectObneDor

    Sub New(session As UnitOfWorkSelneRix)
      MyBase.New(session)
    End Sub
    Public Overrides Sub AfterConstruction()
      MyBase.AfterConstruction()
    End Sub
#Region "properties"
    <DXDisplayName(GetType(tTlacakPrehladMajetku), "SelneRixDataRes", NameOf(EvidencneCislo), "Evidenčné číslo")>
    Public Property EvidencneCislo As System.Int64
    <DXDisplayName(GetType(tTlacakPrehladMajetku), "SelneRixDataRes", NameOf(Nazov), "Názov")>
    Public Property Nazov As String
    <DXDisplayName(GetType(tTlacakHlavnaKniha), "SelneRixDataRes", NameOf(DatumZaradenia), "Dátum zaradenia")>
    Public Property DatumZaradenia As Date
    <DXDisplayName(GetType(tTlacakPrehladMajetku), "SelneRixDataRes", NameOf(DatumVyradenia), "Dátum vyradenia")>
    Public Property DatumVyradenia As Date
    <DXDisplayName(GetType(tTlacakPrehladMajetku), "SelneRixDataRes", NameOf(NadobudaciaHodnota), "Nadobúdacia hodnota")>
    Public Property NadobudaciaHodnota As Decimal
    <DXDisplayName(GetType(tTlacakPrehladMajetku), "SelneRixDataRes", NameOf(NadobudaciaHodnotaUctovna), "Nadobúdacia hodnota účtovná")>
    Public Property NadobudaciaHodnotaUctovna As Decimal
    <DXDisplayName(GetType(tTlacakPrehladMajetku), "SelneRixDataRes", "NadobudnutieTechnickeZhodnotenie", "Nadobudnutie technické zhodnotenie")>
    Public Property NadobudnutieTechZhodnotenie As Decimal
    <DXDisplayName(GetType(tTlacakPrehladMajetku), "SelneRixDataRes", NameOf(DatumZaradenia), "Dátum zaradenia")>
    Public Property VyradenieZnizenieHodnoty As Decimal
    <DXDisplayName(GetType(tTlacakPrehladMajetku), "SelneRixDataRes", NameOf(Opravky), "Oprávky")>
    Public Property Opravky As Decimal
    <DXDisplayName(GetType(tTlacakPrehladMajetku), "SelneRixDataRes", NameOf(OpravkyDanove), "Oprávky daňové")>
    Public Property OpravkyDanove As Decimal
    <DXDisplayName(GetType(tTlacakPrehladMajetku), "SelneRixDataRes", NameOf(ZostatkovaHodnota), "Zostatková hodnota")>
    Public Property ZostatkovaHodnota As Decimal
    <DXDisplayName(GetType(tTlacakPrehladMajetku), "SelneRixDataRes", NameOf(ZostatkovaHodnotaDanova), "Zostatková hodnota daňová")>
    Public Property ZostatkovaHodnotaDanova As Decimal
    <DXDisplayName(GetType(tTlacakPrehladMajetku), "SelneRixDataRes", NameOf(Odpis), "Odpis")>
    Public Property Odpis As Decimal
    <DXDisplayName(GetType(tTlacakPrehladMajetku), "SelneRixDataRes", NameOf(OdpisRocny), "Ročný odpis")>
    Public Property OdpisRocny As Decimal
    <DXDisplayName(GetType(tTlacakPrehladMajetku), "SelneRixDataRes", NameOf(UplatnenyOdpisUctovny), "Uplatnený odpis účtovný")>
    Public Property UplatnenyOdpisUctovny As Decimal
    <DXDisplayName(GetType(tTlacakPrehladMajetku), "SelneRixDataRes", NameOf(UplatnenyOdpisDanovy), "Uplatnený odpis daňový")>
    Public Property UplatnenyOdpisDanovy As Decimal
    <DXDisplayName(GetType(tTlacakPrehladMajetku), "SelneRixDataRes", NameOf(HodnotaVyradeniaZC), "Hodnota vyradenia zostatkovej ceny")>
    Public Property HodnotaVyradeniaZC As Decimal
    <DXDisplayName(GetType(tTlacakPrehladMajetku), "SelneRixDataRes", NameOf(UcetMajetku), "Účet majetku"), Size(200)>
    Public Property UcetMajetku As String
    <DXDisplayName(GetType(tTlacakPrehladMajetku), "SelneRixDataRes", NameOf(UcetCislo), "Číslo účtu"), Size(100)>
    Public Property UcetCislo As String
    <Size(100)>
    Public Property TypSkupina As String
    Public Property HS As tHS
    Public Property Kategoria1 As String
#End Region

    ''' <summary>
    ''' Identifies the row in logs by the evidence number alone.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
      Get
        Return EvidencneCislo.ToString()
      End Get
    End Property
#Region "funkcie"
    ''' <summary>
    ''' Sums the movements whose MozemEvidovatUctovnuHodnotu is set and whose date, with the time
    ''' part dropped, is on or before datumDo. It takes CiastkaUctovna or Ciastka according to
    ''' JeUctovna. Example: movements of 1000 on 5 Jan and 200 on 10 Mar with datumDo of 28 Feb give
    ''' 1000; with no qualifying movement the sum is 0.
    ''' </summary>
    Private Function DajNadobudaciuHodnotu(majetok As tOdpisovanyMajetok, datumDo As Date, JeUctovna As Boolean) As Decimal
      Dim nadobudacia As Decimal = 0
      nadobudacia = (From pohyb In majetok.Pohyby.Cast(Of tPohybMajetok)()
                     Where pohyb.MozemEvidovatUctovnuHodnotu AndAlso pohyb.Datum.Date <= datumDo
                     Select If(JeUctovna, pohyb.CiastkaUctovna, pohyb.Ciastka)).Sum()
      Return nadobudacia
    End Function
    ''' <summary>
    ''' Sums CiastkaUctovna of the movements between datumOd and datumDo, comparing full timestamps
    ''' rather than dates. A movement flagged as a decrease counts only as a decrease, even if it is
    ''' also flagged as an increase. The tuple is built as (increase, decrease), so the element
    ''' named Znizenie carries the increase total and Navysenie the decrease total, and
    ''' NapocetPreTlac reads them in that order.
    ''' </summary>
    Private Function DajZvysenieZnizenie(majetok As tOdpisovanyMajetok, datumOd As Date, datumDo As Date) As (Znizenie As Decimal, Navysenie As Decimal)
      Dim zvysenie As Decimal = 0, znizenie As Decimal = 0
      ' q is enumerated twice, once by each Aggregate line below.
      Dim q = From pohyb In majetok.Pohyby.Cast(Of tPohybMajetok)()
              Where pohyb.Datum >= datumOd AndAlso pohyb.Datum <= datumDo
              Select pohyb.CiastkaUctovna, pohyb.Datum, pohyb.JeZnizenieVyradenie, pohyb.JeNavysenieZaradenie
      znizenie = Aggregate val In q Where val.JeZnizenieVyradenie Into Sum(val.CiastkaUctovna)
      zvysenie = Aggregate val In q Where Not val.JeZnizenieVyradenie AndAlso val.JeNavysenieZaradenie Into Sum(val.CiastkaUctovna)
      Return (zvysenie, znizenie)
    End Function
    ''' <summary>
    ''' Returns the remaining value and the accumulated depreciation at datumDo. For an asset that
    ''' is not depreciated, the remaining value is the Zaradenie amount (0 when there is no
    ''' Zaradenie) and depreciation is 0. Otherwise the accounting view reads the monthly row for
    ''' datumDo's year and month, and the tax view reads the yearly row for datumDo's year.
    ''' </summary>
    Private Function DajZostatokAOpravky(druh As eDruhZostavy, majetok As tOdpisovanyMajetok, datumDo As Date) As (ZostatokBezOprav As Decimal, Opravky As Decimal)
      Dim zostatokOpravky As (Decimal, Decimal) = (0, 0)
      If majetok.Neodpisovany Then
        Dim nadobudacia As Decimal? = If(druh = eDruhZostavy.uctovna, majetok.Zaradenie?.CiastkaUctovna, majetok.Zaradenie?.Ciastka)
        zostatokOpravky = (nadobudacia.GetValueOrDefault(), 0)
      ElseIf druh = eDruhZostavy.uctovna Then
        Dim odpisyMesacne = (From x In majetok.OdpisyMesacne.Cast(Of tOdpisMesacnyMajetok)()
                             Select x.Rok, x.Mesiac, x.OpravkyUctovne, x.ZostatokUctovny, x.Polozka).OrderBy(Function(z) z.Polozka).ToList()
        ' When no row matches, FirstOrDefault yields (0, 0) for this value tuple.
        zostatokOpravky = (From val In odpisyMesacne Where val.Rok = datumDo.Year AndAlso val.Mesiac = datumDo.Month
                           Select (val.ZostatokUctovny, val.OpravkyUctovne)).FirstOrDefault()
        ' When the matched row shows zero depreciation, or no row matched, depreciation is taken
        ' from the last row by Polozka while the remaining value stays as found. Example: with
        ' rows only for 2023 and datumDo in March 2024, the result is 0 plus the last 2023
        ' OpravkyUctovne.
        If zostatokOpravky.Item2 = 0 AndAlso odpisyMesacne.Count > 0 Then zostatokOpravky.Item2 = odpisyMesacne.Last.OpravkyUctovne
      Else
        Dim odpisyRocne = (From x In majetok.OdpisyRocne.Cast(Of tOdpisRocnyMajetok)()
                           Select x.Rok, x.OpravkyDanove, x.ZostatokDanovy, x.Polozka).OrderBy(Function(q) q.Polozka).ToList()
        zostatokOpravky = (From val In odpisyRocne Where val.Rok = datumDo.Year
                           Select (val.ZostatokDanovy, val.OpravkyDanove)).FirstOrDefault()
        ' Same fallback as the accounting branch, applied to the yearly tax rows.
        If zostatokOpravky.Item2 = 0 AndAlso odpisyRocne.Count > 0 Then zostatokOpravky.Item2 = odpisyRocne.Last.OpravkyDanove
      End If
      Return zostatokOpravky
    End Function
    ''' <summary>
    ''' Sums OdpisUctovny and KorekciaOpravkyVyradenieUctovne over the monthly rows of datumDo's
    ''' year, for months datumOd.Month through datumDo.Month; datumOd's year is not compared.
    ''' Example: datumOd 1 Nov 2023 and datumDo 29 Feb 2024 select no month, because none is both at
    ''' least 11 and at most 2, so both sums are 0.
    ''' </summary>
    Private Function DajOdpisyKorekciu(majetok As tOdpisovanyMajetok, datumOd As Date, datumDo As Date) As (Odpis As Decimal, HodnotaVyradeniaZC As Decimal)
      Dim odpis As Decimal = 0, zostatkovaCena As Decimal = 0
      Dim q = From val In majetok.OdpisyMesacne.Cast(Of tOdpisMesacnyMajetok)()
              Where val.Rok = datumDo.Year AndAlso val.Mesiac <= datumDo.Month AndAlso val.Mesiac >= datumOd.Month
              Select val.OdpisUctovny, val.KorekciaOpravkyVyradenieUctovne
      odpis = Aggregate val In q Into Sum(val.OdpisUctovny)
      zostatkovaCena = Aggregate val In q Into Sum(val.KorekciaOpravkyVyradenieUctovne)
      Return (odpis, zostatkovaCena)
    End Function
    ''' <summary>
    ''' Takes the first yearly row for rok, either accounting or tax according to JeUctovna; when no
    ''' row exists the result is 0.
    ''' </summary>
    Private Function DajOdpisyRocne(JeUctovna As Boolean, majetok As tOdpisovanyMajetok, rok As Integer) As Decimal
      Dim vysledok = (From val In majetok.OdpisyRocne.Cast(Of tOdpisRocnyMajetok)()
                      Where val.Rok = rok
                      Select If(JeUctovna, val.OdpisUctovny, val.OdpisDanovy)).FirstOrDefault()
      Return vysledok
    End Function
    ''' <summary>
    ''' Fills the row from one movement. Opravky gets the movement's CiastkaUctovna and TypSkupina
    ''' the movement kind's name. UcetCislo gets the card's location and UcetMajetku the responsible
    ''' person's name, each an empty string when missing. Properties not set here keep their
    ''' defaults.
    ''' </summary>
    Public Sub NapocetPrirastkovUbytkov(pohyb As tPohybMajetok)
      Me.EvidencneCislo = pohyb.Karta.EvidCislo
      Me.Nazov = pohyb.Karta.Nazov
      Me.DatumZaradenia = pohyb.Datum
      Me.Opravky = pohyb.CiastkaUctovna
      Me.TypSkupina = pohyb.DruhPohybu.Nazov
      Me.UcetCislo = If(pohyb.Karta.Umiestnenie?.Miesto, "")
      Me.UcetMajetku = If(pohyb.Karta.Zodpovedny?.CeleMeno, "")
      Me.HS = pohyb.Karta.HS
      Me.Kategoria1 = pohyb.Karta.Kategoria1?.Nazov
    End Sub
    ''' <summary>
    ''' Computes the columns every mode needs first. sposobTlace then adds only the extra columns of
    ''' its mode, and modes not listed in the Select Case add nothing.
    ''' </summary>
    Public Sub NapocetPreTlac(majetok As tOdpisovanyMajetok, datumOd As Date, datumDo As Date, sposobTlace As eSposobTlaceMajetku, JeUctovna As Boolean)
      Me.EvidencneCislo = majetok.EvidCislo
      Me.Nazov = majetok.Nazov
      Me.HS = majetok.HS
      If majetok.UcetMajetku IsNot Nothing Then
        Me.UcetMajetku = majetok.UcetMajetku.Ucet & " - " & majetok.UcetMajetku.Nazov
        Me.UcetCislo = majetok.UcetMajetku.Ucet
      Else
        ' Both account properties get the same placeholder text when the asset has no account.
        Me.UcetMajetku = "Nezadaný účet"
        Me.UcetCislo = "Nezadaný účet"
      End If
      Me.DatumZaradenia = majetok.DatumZaradenia
      ' DatumVyradenia keeps the default Date value for an asset that is not retired.
      If majetok.Vyradeny Then Me.DatumVyradenia = majetok.DatumVyradenia
      Dim odpisSkupiny = DajOdpisovuSkupinu(majetok, datumDo)
      ' Both views are computed regardless of JeUctovna, because the row holds the accounting and
      ' the tax remaining value and depreciation side by side.
      Dim ZostatokOpravkyUctovne As (ZostatokBezOprav As Decimal, Opravky As Decimal) = DajZostatokAOpravky(eDruhZostavy.uctovna, majetok, datumDo)
      Dim ZostatokOpravkyDanove As (ZostatokBezOprav As Decimal, Opravky As Decimal) = DajZostatokAOpravky(eDruhZostavy.danova, majetok, datumDo)
      ' NadobudaciaHodnota follows JeUctovna, whereas NadobudaciaHodnotaUctovna is filled only in
      ' the depreciation modes below.
      Me.NadobudaciaHodnota = DajNadobudaciuHodnotu(majetok, datumDo, JeUctovna)
      Me.ZostatkovaHodnota = ZostatokOpravkyUctovne.ZostatokBezOprav
      Me.ZostatkovaHodnotaDanova = ZostatokOpravkyDanove.ZostatokBezOprav
      Me.Kategoria1 = majetok.Kategoria1?.Nazov
      Me.Opravky = ZostatokOpravkyUctovne.Opravky
      Me.OpravkyDanove = ZostatokOpravkyDanove.Opravky
      Me.OdpisRocny = DajOdpisyRocne(JeUctovna, majetok, datumDo.Year)
      ' When DajOdpisovuSkupinu found no group for the chosen view, fixed placeholder text is
      ' shown instead.
      If JeUctovna Then
        Me.TypSkupina = If(odpisSkupiny.Uctovna, "žiadna odpisová skupina")
      Else
        Me.TypSkupina = If(odpisSkupiny.Danova, "žiadna odpisová skupina")
      End If

      Select Case sposobTlace
        Case eSposobTlaceMajetku.prehladMajetku
          Dim zvysenieZnizenie = DajZvysenieZnizenie(majetok, datumOd, datumDo)
          Me.NadobudnutieTechZhodnotenie = zvysenieZnizenie.Znizenie
          Me.VyradenieZnizenieHodnoty = zvysenieZnizenie.Navysenie
        Case eSposobTlaceMajetku.uctovneOdpisy, eSposobTlaceMajetku.PorovnanieUctovneDanoveOdpisy
          Dim odpisyStaraHodnota = DajOdpisyKorekciu(majetok, datumOd, datumDo)
          Me.NadobudaciaHodnotaUctovna = DajNadobudaciuHodnotu(majetok, datumDo, True)
          Me.Odpis = odpisyStaraHodnota.Odpis
          Me.HodnotaVyradeniaZC = odpisyStaraHodnota.HodnotaVyradeniaZC
      End Select
      ' ak je majetok neodpisovany, zostatkova hodnota sa rovna nadobudacej hodnote
      If majetok.Neodpisovany Then
        ' This must run after the Select Case, the only place that sets NadobudaciaHodnotaUctovna.
        ' In prehladMajetku mode that value is still 0, so the remaining value falls back to
        ' NadobudaciaHodnota. Both remaining values computed earlier by DajZostatokAOpravky are
        ' overwritten here.
        Me.ZostatkovaHodnota = If(Me.NadobudaciaHodnotaUctovna <> 0, Me.NadobudaciaHodnotaUctovna, Me.NadobudaciaHodnota)
        Me.ZostatkovaHodnotaDanova = Me.NadobudaciaHodnota
      End If
    End Sub
    ''' <summary>
    ''' Considers movements dated up to datum that carry an accounting or tax group, or whose card
    ''' has a Zaradenie. Among them it takes the last one in collection order, with no sorting. Each
    ''' side uses the movement's group number as text, or else the card's Zaradenie group type. When
    ''' no movement matches, both parts are Nothing.
    ''' </summary>
    Public Shared Function DajOdpisovuSkupinu(majetok As tOdpisovanyMajetok, datum As Date) As (Uctovna As String, Danova As String)
      Dim result = (From Pohyb In majetok.Pohyby.Cast(Of tPohybMajetok)()
                    Where Pohyb.Datum <= datum AndAlso ((Pohyb.UctovnaSkupina IsNot Nothing OrElse Pohyb.DanovaSkupina IsNot Nothing) OrElse (Pohyb.Karta?.Zaradenie IsNot Nothing))
                    Select
                      Uctovna = If(Pohyb.UctovnaSkupina?.OdpisovaSkupina.ToString(), Pohyb.Karta?.Zaradenie?.TypSkupinaUctovna),
                      Danova = If(Pohyb.DanovaSkupina?.OdpisovaSkupina.ToString(), Pohyb.Karta?.Zaradenie?.TypSkupinaDanova)).LastOrDefault()
      Return (result?.Uctovna, result?.Danova)
    End Function
#End Region
#Region "enums"
    ''' <summary>
    ''' Of these modes, only prehladMajetku, uctovneOdpisy and PorovnanieUctovneDanoveOdpisy add
    ''' columns in NapocetPreTlac.
    ''' </summary>
    Public Enum eSposobTlaceMajetku
      prehladMajetku = 901
      uctovneOdpisyPoUctoch = 902
      uctovneOdpisy = 903
      danoveOdpisy = 904
      prirastkyMajetku = 905
      ubytkyMajetku = 906
      uctovneOdpisyPoSkupinach = 908
      danoveOdpisyPoUctoch = 907
      danoveOdpisyPoSkupinach = 909
      PorovnanieUctovneDanoveOdpisy = 912
    End Enum
    Public Enum eSposobNapoctuOdpisu
      kObdobiu = 0
      ZaJednoObdobie = 1
      ZaVybraneObdobia = 2
    End Enum
    ''' <summary>
    ''' Chooses which records DajZostatokAOpravky reads: monthly accounting rows or yearly tax rows.
    ''' </summary>
    Private Enum eDruhZostavy
      uctovna
      danova
    End Enum
#End Region
  End Class
End Namespace
