Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel

    Partial Public Class EditShopPredaj
        Inherits bXtraFormSelneRix

        ''' <summary>
        ''' The first member has the value 0, so a field of this type that was never assigned reads
        ''' as Nedefinovane.
        ''' </summary>
        Private Enum eOknoMod
            Nedefinovane
            Novy
            Oprava
            Prezeranie
            Zaneprazdnene
            Uzatvorene
            Externe
            ' s17g002w: the modes EditShopPredaj.2's OknoMod setter cases (receipt, sale, storno)
            Prijem
            Prodej
            Storno
        End Enum

        ''' <summary>
        ''' Spracovanie dokladu
        ''' </summary>
        Public Enum eSpracovanieDoklad
            ''' <summary>
            ''' This enum is public, so code outside this form can pass these values. Ziadne is 0
            ''' and is the default when nothing is set.
            ''' </summary>
            Ziadne
            Desiatka
            Uhrada
            Paragon
        End Enum

        ''' <summary>
        ''' Nedefinovane is 0 and holds until a focus target is chosen. New members added at the end
        ''' keep the existing numbers.
        ''' </summary>
        Private Enum eKdeFocus
            Nedefinovane
            Nazov
            Mnozstvo
            Cena
            Tlacitko
            CenaCelkom
        End Enum
        ''' <summary>
        ''' Nedefinovane (0) is also the default of an unassigned field here.
        ''' </summary>
        Private Enum eCancelTlacitko
            Nedefinovane
            BlocekZrusit
            PolozkaZrusit
        End Enum

        ''' <summary>
        ''' Delegate pre aktualizáciu ceny v doklade
        ''' </summary>
        Public Delegate Sub DelAktualizujCenu()
        ''' <summary>
        ''' Delegate pre aktualizáciu kusov v doklade
        ''' </summary>
        ''' <param name="pKusy">Koľko sa má kusov pridať (ak pDelta je false (Prírastok) ), resp. koľko sa má kusov odobrať (ak pDelta je true (Úbytok))</param>
        ''' <param name="pDelta">Ak je true (Úbytok), tak pKusy sa má odobrať. Inak pKusy treba pripočítať.</param>
        Public Delegate Sub DelAktualizujKusy(ByVal pKusy As Decimal, ByVal pDelta As Boolean)
        ''' <summary>
        ''' Delegate pre aktualizáciu mernej jednotky v doklade
        ''' </summary>
        Public Delegate Sub DelAktualizujMJ()
        ''' <summary>
        ''' Delegate pre zmenu skladu v doklade
        ''' </summary>
        Public Delegate Sub DelZmenaSkladu(pSklad As tSklad)

        ''' <summary>
        ''' Režimy editácie predajného dokladu
        ''' </summary>
        Public Enum eEditModShop
            ''' <summary>
            ''' Nedefinovaný
            ''' </summary>
            Nedefinovany

            ''' <summary>
            ''' Nový záznam
            ''' </summary>
            Novy

            ''' <summary>
            ''' Oprava záznamu
            ''' </summary>
            Oprava

            ''' <summary>
            ''' Zobrazenie záznamu
            ''' </summary>
            Prezeranie

            ''' <summary>
            ''' Existujúci doklad pre vratku za tovar
            ''' </summary>
            Kopia

            ''' <summary>
            ''' Ak je dialóg spustený z iného okna (vstupný parameter je agenda)
            ''' </summary>
            Externy

        End Enum

    End Class

End Namespace
