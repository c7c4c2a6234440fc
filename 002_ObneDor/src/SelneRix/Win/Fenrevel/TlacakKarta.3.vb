Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel

Partial Public Class TlacakKarta
    Inherits TlacakSelneRix

    ''' <summary>
    ''' Vypocita gramovu hmotnost karty pre polozku moze byt volany pri pocitanie vykazu DaO aj GH
    ''' </summary>
    ''' <param name="typSD">Preddefinovany typ vypoctu</param>
    ''' <param name="karta">karta</param>
    ''' <returns>Gramova hmotnost</returns>
    ''' <remarks></remarks>
    Private Function DajGramKus(typSD As eTypPreVykazSD, karta As tKarta) As Decimal
        Select Case typSD
            Case eTypPreVykazSD.tpVsdSlovenskeSynove_hmotnostNaKs
                ' Only the weight-per-piece type takes its gram weight from Objem.
                Return karta.Katalog.Objem
        End Select
        ' Every other type has no gram weight and returns 0.
        Return 0
    End Function

    ''' <summary>
    ''' Pre potreby prepoctov na krabice - pri krabic. vypocito pocet kusov v krabici ak nema definovane je to jedna. Inak moze byt 1000
    ''' </summary>
    ''' <param name="typSD">Typ vypoctu</param>
    ''' <param name="karta">Karta</param>
    ''' <returns></returns>
    Private Function DajMnozstvo(typSD As eTypPreVykazSD, karta As tKarta) As Decimal

        Select Case typSD
            Case eTypPreVykazSD.tpVsdSlovenskeSynove_cigarillos, eTypPreVykazSD.tpVsdSlovenskeSynove_cigarillosVChildproofBaleni,
                 eTypPreVykazSD.tpVkdSlovenskeSynove
                Return karta.Katalog.Objem
            Case eTypPreVykazSD.tpVsdSlovenskeSynove_vytazTabakCigarety
                Dim jednotky = karta.Katalog.VsetkyMJ
                ' A null unit list makes the comparison Nothing, which If treats as false. So both
                ' a missing list and more than one unit return 0.
                If jednotky?.Count = 1 Then
                    Return jednotky.First.Konstanta
                Else
                    Return 0
                End If
            Case eTypPreVykazSD.tpVsdSlovenskeSynove_hmotnostNaKs
                ' For weight per piece, each piece counts as one, so cartons equal pieces.
                Return 1
        End Select

        Return 0
    End Function

    ''' <summary>
    ''' Vypocita pocet kartonov v mesiaci pre SD-Slovenske syny. Pocet kartonov v mesiaci sa vydeli hodnotou v gramoch, ktora
    ''' je v kataloge v Objem.
    ''' </summary>
    ''' <param name="typSD">typ SD</param>
    ''' <param name="k">kariet</param>
    ''' <param name="pocetKsObdobie">Pocet kartonov za obdobie</param>
    ''' <returns></returns>
    Private Function VypocitajPocetKartonov(typSD As eTypPreVykazSD, k As tMesacnyVykazKSpotrebnejDani.tMesacnyVykazKSpotrebnejDaniSkupinaKarta,
                                            pocetKsObdobie As Decimal) As Decimal

        ' This guards the division below; a zero Mnozstvo yields 0 cartons.
        If k.Mnozstvo = 0 Then Return 0

        Select Case typSD
            Case eTypPreVykazSD.tpVsdSlovenskeSynove_vytazTabakCigarety, eTypPreVykazSD.tpVsdSlovenskeSynove_hmotnostNaKs
                ' For example, 600 pieces with Mnozstvo 200 gives 3 cartons.
                Return pocetKsObdobie / k.Mnozstvo
        End Select
        Return 0
    End Function

    ''' <summary>
    ''' Ak su zadane ako kusy prerata ich na kartony
    ''' </summary>
    ''' <param name="typSD">Aky typ</param>
    ''' <param name="k">Kde </param>
    ''' <remarks></remarks>
    Private Sub UpravKartonyVsKusy(typSD As eTypPreVykazSD, k As tMesacnyVykazKSpotrebnejDani.tMesacnyVykazKSpotrebnejDaniSkupinaKarta)
        ' Order matters here: each PocetKartonov must be copied from PocetKs before PocetKs is
        ' overwritten. When this flag is set, the stored PocetKs values hold cartons. For example,
        ' PocetKs 3 with Mnozstvo 200 gives 3 cartons and 600 pieces.
        If mesacnyVykazKSpotrebnejDani_param_cigaretyATabakoveVyrobky_zakladnaMjSuKartonyANieKusy Then
            Select Case typSD
                Case eTypPreVykazSD.tpVsdSlovenskeSynove_vytazTabakCigarety, eTypPreVykazSD.tpVsdSlovenskeSynove_hmotnostNaKs
                    k.ZaciatocnyStav.PocetKartonov = k.ZaciatocnyStav.PocetKs
                    k.ZaciatocnyStav.PocetKs = k.ZaciatocnyStav.PocetKartonov * k.Mnozstvo
                    k.Prijem.PocetKartonov = k.Prijem.PocetKs
                    k.Prijem.PocetKs = k.Prijem.PocetKartonov * k.Mnozstvo
                    k.VydajMimoEU.PocetKartonov = k.VydajMimoEU.PocetKs
                    k.VydajMimoEU.PocetKs = k.VydajMimoEU.PocetKartonov * k.Mnozstvo
                    k.VydajDoEU.PocetKartonov = k.VydajDoEU.PocetKs
                    k.VydajDoEU.PocetKs = k.VydajDoEU.PocetKartonov * k.Mnozstvo
                    k.KonecnyStav.PocetKartonov = k.KonecnyStav.PocetKs
                    k.KonecnyStav.PocetKs = k.KonecnyStav.PocetKartonov * k.Mnozstvo
            End Select
        End If
    End Sub

    ''' <summary>
    ''' vypocita gramovy ekvivalent
    ''' </summary>
    ''' <param name="typSD">Aky typ</param>
    ''' <param name="k">Kde</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function VypocitajGramVydaj(typSD As eTypPreVykazSD, k As tMesacnyVykazKSpotrebnejDani.tMesacnyVykazKSpotrebnejDaniSkupinaKarta,
                                        pocetKsObdobie As Decimal) As Decimal
        If typSD = eTypPreVykazSD.tpVsdSlovenskeSynove_hmotnostNaKs Then
            ' For example, GramKus 1.5 × 600 pieces = 900 grams; other types give 0.
            Return k.GramKus * pocetKsObdobie
        End If
        Return 0
    End Function

    ''' <summary>
    ''' Vypocità 100 percentny ekvivalent bublin pre konkrétny riadok slovenských synov mení sa len pre cigarillos teda 1005
    ''' </summary>
    ''' <param name="typSD">Ako pocitame</param>
    ''' <param name="pocetKusov">Pocet kusov</param>
    ''' <param name="objemKusu">Objem kusa</param>
    ''' <param name="percentoLiehu">Percenta alkoholu</param>
    ''' <returns>Ekvivalent bublin</returns>
    ''' <remarks></remarks>
    Private Function Vypocitaj100PercentnuHladinuAlkoholu(typSD As eTypPreVykazSD, pocetKusov As Decimal, objemKusu As Decimal, percentoLiehu As Decimal) As Decimal
        Select Case typSD
            Case eTypPreVykazSD.tpVsdSlovenskeSynove_cigarillos
                ' Only this type scales by the percentage. For example, 100 pieces × Objem 2 ×
                ' (40/100) × 0.01 = 0.8.
                Return pocetKusov * objemKusu * (percentoLiehu / 100) * 0.01D
            Case eTypPreVykazSD.tpVsdSlovenskeSynove_cigarillosVChildproofBaleni, eTypPreVykazSD.tpVkdSlovenskeSynove
                ' These types ignore percentoLiehu and use the full volume, so 100 × 2 × 0.01 = 2.
                Return pocetKusov * objemKusu * 0.01D
        End Select

        Return 0
    End Function

    ''' <summary>
    ''' Prijem v mj za obdobie
    ''' </summary>
    ''' <param name="karta"></param>
    ''' <param name="obdobie"></param>
    ''' <returns></returns>
    Private Function DajPrijemZaObdobie(karta As tKarta, obdobie As Integer) As Decimal
        ' Receipts are summed across all VAT rates and always exclude the EU filter.
        Return DajPolozkyFs(karta, obdobie, False).Sum(Function(f) f.Prijem_mj)
    End Function

    ''' <summary>
    ''' Vydaj nutne cast ktorá je vyvedená z majetku tretia cast ked je vo vydaji a nie je definovana hodnota vydaj_mj
    ''' okrem priradu
    ''' </summary>
    ''' <param name="karta"></param>
    ''' <param name="obdobie"></param>
    ''' <param name="dphPercento">percento dane v percentach 0 - precudzie taktiez</param>
    ''' <returns></returns>
    Private Function DajVydajZaObdobie(karta As tKarta, obdobie As Integer, dphPercento As Integer, Optional jeVydajDoEu As Boolean = False) As Decimal
        Dim emm As Integer = dphPercento
        Dim polozky = DajPolozkyFs(karta, obdobie, jeVydajDoEu)
        If jeVydajDoEu Then
            ' Issues to the EU also count documents with Tpoh 250 whose type has VyraditZMajetku
            ' set, whatever their VAT rate.
            Return polozky.
                Where(Function(f) f.DphSadzba.Percento = emm OrElse (f.DokladFS.Tpoh = 250 AndAlso f.DokladFS.Typ.VyraditZMajetku)).
                Sum(Function(f) f.Vydaj_mj)
        Else
            ' Other issues are counted only at the exact VAT rate given.
            Return polozky.
                Where(Function(f) f.DphSadzba.Percento = emm).
                Sum(Function(f) f.Vydaj_mj)
        End If
    End Function


End Class

End Namespace
