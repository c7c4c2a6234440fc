Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base


Partial Public Class tKatalog
    Inherits XpoEcoSunStav
    Implements IOasisCeny
    Implements IStromKategorii

#Region "Deklaracie"
#Region "Premenne"
#End Region
#End Region
#Region "Metody"
    Public Sub VariantZmenPodlaRodica(RodicKatalog As tKatalog)
        ' zoznam vsetkych udajov, ktore sa zmenia
        Charakter = RodicKatalog.Charakter
        ' Number and name come from the variant's own code and name, not from the parent.
        Cislo = CisloVariantKod
        Nazov = VariantNazov

        ' An existing record refreshes only Charakter, Cislo and Nazov when LorreRex is set. A
        ' new record always gets the full copy from the parent.
        If Not NovyZaznam AndAlso oAplikaciaData.SpolocneAppData.LorreRex Then
            Return
        Else
            Nazov2 = RodicKatalog.Nazov2
            Nazov3 = RodicKatalog.Nazov3
            MJ = RodicKatalog.MJ
            DphSadzba = RodicKatalog.DphSadzba
            ColnySadzobnik = RodicKatalog.ColnySadzobnik
            KartaSkupina = RodicKatalog.KartaSkupina
            Hmotnost = RodicKatalog.Hmotnost
            Objem = RodicKatalog.Objem
            Kategoria1 = RodicKatalog.Kategoria1
            Kategoria2 = RodicKatalog.Kategoria2
            Kategoria3 = RodicKatalog.Kategoria3
            Kategoria4 = RodicKatalog.Kategoria4
            Kategoria5 = RodicKatalog.Kategoria5
            HlavnyDodavatel = RodicKatalog.HlavnyDodavatel
            NieZlavy = RodicKatalog.NieZlavy
            NieZlavyAkMnozstevna = RodicKatalog.NieZlavyAkMnozstevna
            MaVyrobneCisla = RodicKatalog.MaVyrobneCisla
            MnozstevnaZlavaId = RodicKatalog.MnozstevnaZlavaId
            VyziadaneMnozstvo = RodicKatalog.VyziadaneMnozstvo
            ZakazRefVratenia = RodicKatalog.ZakazRefVratenia
            VyziadanaCena = RodicKatalog.VyziadanaCena
            Tolerancia = RodicKatalog.Tolerancia

            WebObchod = RodicKatalog.WebObchod
            WebObchody = RodicKatalog.WebObchody

            ' Prices are copied with AplikacnaLogikaVypnuta on, and it is set back to False only
            ' after the last price level.
            AplikacnaLogikaVypnuta = True

            'Nákupné ceny
            CenaNakupSDph = RodicKatalog.CenaNakupSDph
            CenaNakupBezDph = RodicKatalog.CenaNakupBezDph
            CenaNakupSDphS = RodicKatalog.CenaNakupSDphS
            CenaNakupBezDphS = RodicKatalog.CenaNakupBezDphS
            PlatnostCenaNakup = RodicKatalog.PlatnostCenaNakup

            'Predajné ceny1
            CenaDph1 = RodicKatalog.CenaDph1
            CenaBezDph1 = RodicKatalog.CenaBezDph1
            CenaBezDph1S = RodicKatalog.CenaBezDph1S
            CenaDph1S = RodicKatalog.CenaDph1S
            PlatnostCeny1 = RodicKatalog.PlatnostCeny1
            Prirazka1 = RodicKatalog.Prirazka1
            Blokovana1 = RodicKatalog.Blokovana1


            'Predajné ceny2
            CenaDph2 = RodicKatalog.CenaDph2
            CenaBezDph2 = RodicKatalog.CenaBezDph2
            CenaBezDph2S = RodicKatalog.CenaBezDph2S
            CenaDph2S = RodicKatalog.CenaDph2S
            PlatnostCeny2 = RodicKatalog.PlatnostCeny2
            Prirazka2 = RodicKatalog.Prirazka2
            Blokovana2 = RodicKatalog.Blokovana2

            'Predajné ceny3
            CenaDph3 = RodicKatalog.CenaDph3
            CenaBezDph3 = RodicKatalog.CenaBezDph3
            CenaBezDph3S = RodicKatalog.CenaBezDph3S
            CenaDph3S = RodicKatalog.CenaDph3S
            PlatnostCeny3 = RodicKatalog.PlatnostCeny3
            Prirazka3 = RodicKatalog.Prirazka3
            Blokovana3 = RodicKatalog.Blokovana3

            'Predajné ceny4
            CenaDph4 = RodicKatalog.CenaDph4
            CenaBezDph4 = RodicKatalog.CenaBezDph4
            CenaBezDph4S = RodicKatalog.CenaBezDph4S
            CenaDph4S = RodicKatalog.CenaDph4S
            PlatnostCeny4 = RodicKatalog.PlatnostCeny4
            Prirazka4 = RodicKatalog.Prirazka4
            Blokovana4 = RodicKatalog.Blokovana4

            'Predajné ceny5
            CenaDph5 = RodicKatalog.CenaDph5
            CenaBezDph5 = RodicKatalog.CenaBezDph5
            CenaBezDph5S = RodicKatalog.CenaBezDph5S
            CenaDph5S = RodicKatalog.CenaDph5S
            PlatnostCeny5 = RodicKatalog.PlatnostCeny5
            Prirazka5 = RodicKatalog.Prirazka5
            Blokovana5 = RodicKatalog.Blokovana5

            'Predajné ceny6
            CenaDph6 = RodicKatalog.CenaDph6
            CenaBezDph6 = RodicKatalog.CenaBezDph6
            CenaBezDph6S = RodicKatalog.CenaBezDph6S
            CenaDph6S = RodicKatalog.CenaDph6S
            PlatnostCeny6 = RodicKatalog.PlatnostCeny6
            Prirazka6 = RodicKatalog.Prirazka6
            Blokovana6 = RodicKatalog.Blokovana6

            'Predajné ceny7
            CenaDph7 = RodicKatalog.CenaDph7
            CenaBezDph7 = RodicKatalog.CenaBezDph7
            CenaBezDph7S = RodicKatalog.CenaBezDph7S
            CenaDph7S = RodicKatalog.CenaDph7S
            PlatnostCeny7 = RodicKatalog.PlatnostCeny7
            Prirazka7 = RodicKatalog.Prirazka7
            Blokovana7 = RodicKatalog.Blokovana7

            'Predajné ceny8
            CenaDph8 = RodicKatalog.CenaDph8
            CenaBezDph8 = RodicKatalog.CenaBezDph8
            CenaBezDph8S = RodicKatalog.CenaBezDph8S
            CenaDph8S = RodicKatalog.CenaDph8S
            PlatnostCeny8 = RodicKatalog.PlatnostCeny8
            Prirazka8 = RodicKatalog.Prirazka8
            Blokovana8 = RodicKatalog.Blokovana8
            AplikacnaLogikaVypnuta = False
        End If
    End Sub

    Public Sub VariantKopirujPodlaRodica(RodicKatalog As tKatalog)
        ' The import runs first, so the assignments after it override the parent's type and link.
        ' EAN is cleared so the variant does not carry the parent's EAN.
        ImportPropertyFrom(RodicKatalog, False)
        VariantTyp = eVariantTyp.Variant
        VariantRodic = RodicKatalog
        EAN = Nothing
    End Sub

    ''' <summary>
    ''' Records the price pair that was in effect before a manual edit into the ByRef fields, and
    ''' sets the validity date. When novy is True it returns at once, so nothing is stored and
    ''' PlatnostCeny keeps its value.
    ''' </summary>
    Public Sub OdlozCeny(CenaBezDph As Decimal, CenaDph As Decimal, oldValue As Object, MenimCenuBez As Boolean, ByRef CenaBezDphs As Decimal, ByRef CenaDphs As Decimal, lZHromadnejFunkcie As Boolean, ByRef PlatnostCeny As Date, novy As Boolean)
        If novy = True Then Return
        ' With oldValue Nothing the stored pair is left as it was, but the validity date below is
        ' still set.
        If oldValue IsNot Nothing Then
            ' Only the edited side takes oldValue; the other side is taken as passed in. For
            ' example, editing the net price from 100 to 110 while CenaDph is 120 stores
            ' CenaBezDphs = 100 and CenaDphs = 120.
            If MenimCenuBez Then
                'sem sa dostanem vtedy, ak sa meni na formulari cena bez
                'tak este zistim ako TU je na tom cena s dph, a sem uz vratim de facto povodnu cenu bez dph, a doplnim ju co do ceny s dph
                'ToDecimal by mohol vratit chybu pri zaokruhlovani, preto oprava na CDec
                CenaBezDphs = CDec(oldValue) ' tuto cenu nastavujem
                CenaDphs = CenaDph  ' tuto cenu sa pokusim vypocitat
            Else
                'sem sa dostanem vtedy, ak sa meni na formulari cena s dph
                'tak este zistim ako je na tom cena bez dph, a sem uz vratim de facto povodnu cenu s dph, a doplnim ju co do ceny s dph
                CenaBezDphs = CenaBezDph ' tuto cenu sa pokusim vypocitat
                'ToDecimal by mohol vratit chybu pri zaokruhlovani, preto oprava na CDec
                CenaDphs = CDec(oldValue) ' tuto cenu nastavujem
            End If
        End If
        ' Bulk functions leave PlatnostCeny unchanged.
        If lZHromadnejFunkcie = False Then
            ' An unset DateTime equals Nothing, so an unset date falls back to Now, including the
            ' time of day.
            If DatumPlatnostiCeny = Nothing Then
                PlatnostCeny = Now()
            Else
                PlatnostCeny = DatumPlatnostiCeny
            End If
        End If
    End Sub
#End Region
End Class
