' Builds the report tree for the Shop application. NaplnZoznam registers each row with an id and a
' parent id, then calls the base implementation. Each row names a printer type, a grid printer
' type, a grid record selection and the panel type it belongs to. Group rows use TlacakBaseEmpty
' as both printer types.
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Win.Shop
Imports ObneDor.Fw.Base
Imports DevExpress.XtraEditors

Namespace EcoSun.Win.Fenrevel
Public Class TlacakObjektShop
    Inherits TlacakObjekt
    Public Overrides Function Aplikacia() As eAplikaciaTyp
        Return eAplikaciaTyp.Shop
    End Function
    Public Overrides ReadOnly Property NazovObjektu() As String
        Get
            Return "TlacakObjektShop"
        End Get
    End Property
    Public Sub New(ByVal lpTlacakParametreEcoSun As TlacakParametreEcoSun, ByVal kohoRozbalit As Integer, ByVal lAkuVlastnuZostavu As String, ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin)
        MyBase.New(lpTlacakParametreEcoSun, kohoRozbalit, lAkuVlastnuZostavu, lAplikaciaWin)
    End Sub
    Public Overrides Sub NaplnZoznam()
        ' Stays Nothing, so rows given this selection pass no grid record selection.
        Dim lAkeZaznamyRiadkuECS As AkoZapnutGridove = Nothing
        Dim lAkeZaznamyGridu1 As New AkoZapnutGridove(ObneDor.Fw.Win.eAkeZaznamyGridu.focusRow, True, True)
        Dim lAkeZaznamyGridu_ZakaznickaKarta As New AkoZapnutGridove(ObneDor.Fw.Win.eAkeZaznamyGridu.UkazZakaznikaKartu, False, False)

        ' Root row with id 1 and parent 0; the groups 10, 11 and 12 below hang under it.
        pridajRiadok("Reporty ", "", 1, 0, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 1)

        pridajRiadok("Predaj", "", 10, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridShopPredaj), False, 1)
        ' Leaf ids carry their group's id as a prefix, e.g. 101 to 103 under 10 and 120 under 12.
        ' The exception is 201, which sits under 11.
        pridajRiadok("Prehľad predaja", "", 101, 10, GetType(TlacakShopPrehladPredaja), GetType(TlacakEcoSunZGridu), lAkeZaznamyGridu1, GetType(uPanelGridShopPredaj), False, 2)
        ' This is the only row that passes eTypStav.preview, given after one skipped optional
        ' argument.
        pridajRiadok("Sumárny prehľad predaja", "", 102, 10, GetType(TlacakShopSumPrehladPredaja), GetType(TlacakBaseEmpty), lAkeZaznamyRiadkuECS, GetType(uPanelGridShopPredaj), False, 2, , eTypStav.preview)
        pridajRiadok("Prehľad zliav z ceny", "", 103, 10, GetType(TlacakShopPrehladZliavCien), GetType(TlacakBaseEmpty), lAkeZaznamyRiadkuECS, GetType(uPanelGridShopPredaj), False, 2)

        pridajRiadok("Platba QR kódom", "", 12, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridShopPredaj), False, 1)
        ' Shares TlacakShopPrehladPredaja with row 101 but, unlike it, has no grid printer and no
        ' grid selection.
        pridajRiadok("Potvrdenie o nerealizovanej platbe", "", 120, 12, GetType(TlacakShopPrehladPredaja), GetType(TlacakBaseEmpty), lAkeZaznamyRiadkuECS, GetType(uPanelGridShopPredaj), False, 2)

        pridajRiadok("Zákaznícke karty", "", 11, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridShopZakaznickaKarta), False, 1)
        pridajRiadok("Zákaznícka karta", "", 201, 11, GetType(TlacakShopZakaznickaKarta), GetType(TlacakEcoSunZGridu), lAkeZaznamyGridu_ZakaznickaKarta, GetType(uPanelGridShopZakaznickaKarta), False, 2)

        ' Called only after every Shop row is registered, so the base sees the full list.
        MyBase.NaplnZoznam()
    End Sub
End Class
End Namespace
