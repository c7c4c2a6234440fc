' Recalculates catalogue and stock-card prices for the bulk price-change form's grid search.
' VypocitajCenu_Katalog derives a new value for one price column from the chosen change method,
' keeps it only if the catalogue accepts it as within range, then rounds it. NastavCenuNakupnu
' applies that calculation to the purchase price without VAT. It then derives the purchase price
' with VAT and a validity date, and writes the prices. It writes on the card itself when the
' card's store is unbound, and otherwise on the card's catalogue.
#Region "Imports"

Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

#End Region

Namespace EcoSun.Win.Fenrevel
Partial Public Class FormZmenaCien
  Inherits bXtraForm

#Region "Enums"

  ''' <summary>
  ''' Price change methods, with captions taken from the Description attributes; the numeric values
  ''' are set explicitly, starting at 1.
  ''' </summary>
  Private Enum eZmenaCeny
    <ComponentModel.Description("O percento")> O_percento = 1
    <ComponentModel.Description("Pripočítať hodnotu")> O_hodnotu = 2
    <ComponentModel.Description("Vynásobiť hodnotou")> O_hodnotu_nasobok = 3
    <ComponentModel.Description("Na hodnotu")> Na_hodnotu = 4
    <ComponentModel.Description("Podľa nastavenej prirážky")> Podla_prirazky = 5
    <ComponentModel.Description("Podľa prirážky tovarovej skupiny")> Podla_prirazky_tovarovej_skupiny = 6
  End Enum

  ''' <summary>
  ''' Tells whether the markup is also set before prices are recalculated from it.
  ''' </summary>
  Private Enum eZmenaPrirazky
    <ComponentModel.Description("Nemeniť prirážku")> NemenitPrirazku
    <ComponentModel.Description("Nastaviť prirážku")> NastavitPrirazku
  End Enum

#End Region

  Partial Private Class PrehladavaniePanelGridu_NC
    Inherits PrehladavaniePanelGridu_tKartaSkladova
    Protected Sub VypocitajCenu_Katalog(ByRef lKatalog As Data.tKatalog, aNazovStlpca As String, aValue As String, aSposob As eZmenaCeny, hladina As String, zakladCeny As Decimal)
      Dim aCena = lKatalog.GetMemberValue(aNazovStlpca)
      ' The markup method ignores aValue and zakladCeny, and PrepocitajPrirazku recalculates the
      ' level's prices from the markup instead.
      If aSposob = eZmenaCeny.Podla_prirazky Then
        If ZmenaPrirazky = eZmenaPrirazky.NastavitPrirazku Then
          NastavPrirazku(lKatalog, hladina)
        End If
        Data.tKatalog.PrepocitajPrirazku(lKatalog, hladina, False, FormZmenaCien.NastaveniaOasis, Zaokruhlenie)
        Return
      Else
        Dim novavalue As Decimal
        ' Dots become commas before parsing, so both separators are accepted where comma is the
        ' decimal separator; unparsable input leaves the price untouched.
        If Decimal.TryParse(aValue.Replace(".", ","), novavalue) = False Then
          Return
        End If
        Dim nasetcena As Decimal
        If aSposob = eZmenaCeny.Na_hodnotu Then
          nasetcena = novavalue
        ElseIf aSposob = eZmenaCeny.O_hodnotu Then
          nasetcena = zakladCeny + novavalue
        ElseIf aSposob = eZmenaCeny.O_hodnotu_nasobok Then
          nasetcena = zakladCeny * novavalue
        ElseIf aSposob = eZmenaCeny.O_percento Then
          ' Percent change on the base price, for example base 200 and value 10 gives 200 / 100 *
          ' 10 + 200 = 220.
          nasetcena = zakladCeny / 100 * novavalue + zakladCeny
        Else
          ' Any other method, including the commodity group markup, changes nothing here.
          Return
        End If
        Dim CenaVPorovolenomRozsahu = True
        ' Only the first item of the returned tuple decides; an out-of-range price is silently
        ' skipped.
        If lKatalog.JeCenaVPovolenomRozsahu(aNazovStlpca, nasetcena).Item1 = False Then
          CenaVPorovolenomRozsahu = False
        End If
        If CenaVPorovolenomRozsahu Then
          lKatalog.SetMemberValue(aNazovStlpca, nasetcena)
          ' zaokruhlenie
          If CInt(Zaokruhlenie) = 999 Then
          Else
            ' Rounding reads back the stored value rather than nasetcena, so it rounds whatever
            ' SetMemberValue actually kept; a Zaokruhlenie of 999 skips this step.
            aCena = lKatalog.GetMemberValue(aNazovStlpca)
            novavalue = Matematicke.Round2(CType(aCena, Decimal), Zaokruhlenie)
            lKatalog.SetMemberValue(aNazovStlpca, novavalue)
          End If
        End If
      End If
    End Sub
    Protected Sub NastavCenuNakupnu(checkBox As bCheckEdit, lKarta As Data.tKarta, lKatalog As Data.tKatalog, cenabezdph As Decimal)
      ' Nothing happens unless the checkbox is both checked and enabled.
      If checkBox.Checked = True And checkBox.Enabled = True Then
        Dim aCenaBezDph As Decimal = 0
        ' pripad neviazanej karty upravujem ceny priamo kvoli moznosti pouzit inu sadzbu dph pri menen cien na skladoch !!!!
        If lKarta?.Sklad?.Neviazany = True Then
          lKarta.ZHromadnejFunkcie = True
          lKarta.WriteLog = True
          lKarta.AplikacnaLogikaVypnuta = True
          ' The current purchase prices are copied into the S fields before the unbound price is
          ' recalculated.
          lKarta.CenaNakupSDphS = lKarta.CenaNakupSDph
          lKarta.CenaNakupBezDphS = lKarta.CenaNakupBezDph
          VypocitajCenu_Karta(lKarta, "CenaNakupBezDphNeviazana", _value, _typZmeny, "", cenabezdph)
          ' The price with VAT is the new base plus the VAT that DajDphZoZakladu computes at the
          ' card's own rate, rounded to two decimals.
          aCenaBezDph = CType(lKarta.GetMemberValue("CenaNakupBezDphNeviazana"), Decimal) + Data.DatoveFunkcieEcosun.DajDphZoZakladu(CType(lKarta.GetMemberValue("CenaNakupBezDphNeviazana"), Decimal), lKarta.DajDphSadzba.Percento, Fw.Data.eZaokruhlenie.Na2DesatinneMiesta)
          lKarta.CenaNakupSDph = aCenaBezDph
          lKarta.SetMemberValue("PlatnostCenaNakupNeviazana", _dateValue)
          lKarta.ZapisujCeny(False)
          lKarta.AplikacnaLogikaVypnuta = False
          lKarta.ZHromadnejFunkcie = False
        Else
          ' The card's catalogue is preferred, with the passed catalogue as fallback; if both are
          ' missing nothing is written.
          Dim lKat = lKarta?.Katalog
          If lKat Is Nothing Then
            lKat = lKatalog
          End If
          If lKat IsNot Nothing Then
            lKat.ZHromadnejFunkcie = True
            lKat.WriteLog = True
            VypocitajCenu_Katalog(lKat, CENA_BEZ_DPH_NAKUP, _value, _typZmeny, "", cenabezdph)
            aCenaBezDph = CType(lKat.GetMemberValue(CENA_BEZ_DPH_NAKUP), Decimal) + Data.DatoveFunkcieEcosun.DajDphZoZakladu(CType(lKat.GetMemberValue(CENA_BEZ_DPH_NAKUP), Decimal), lKat.DphSadzba.Percento, Fw.Data.eZaokruhlenie.Na2DesatinneMiesta)
            lKat.SetMemberValue(CENA_DPH_NAKUP, aCenaBezDph)
            lKat.SetMemberValue("PlatnostCenaNakup", DateValue)
            lKat.ZapisujCeny(False)
            lKat.ZHromadnejFunkcie = False
          End If
        End If
      End If
    End Sub
  End Class
End Class

End Namespace
