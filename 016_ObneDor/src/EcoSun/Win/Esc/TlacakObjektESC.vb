' Supplies the ESC module's list of printable reports and identifies itself as the Esc application
' type. When asked to fill its list, it adds a root row plus report rows chosen by the exact type
' of the grid panel, then hands over to the base TlacakObjekt.
Namespace EcoSun.Win.Esc
'-----------------------------

Public Class TlacakObjektESC
    Inherits TlacakObjekt

    Public Overrides Function Aplikacia() As Fw.Base.eAplikaciaTyp
        Return Fw.Base.eAplikaciaTyp.Esc
    End Function

    Public Overrides ReadOnly Property NazovObjektu As String
        Get
            Return "TlacakObjektCrm"
        End Get
    End Property

    Public Sub New(ByVal lpTlacakParametreEcoSun As TlacakParametreEcoSun, ByVal kohoRozbalit As Integer, ByVal lAkuVlastnuZostavu As String, ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
        MyBase.New(lpTlacakParametreEcoSun, kohoRozbalit, lAkuVlastnuZostavu, lAplikaciaWin)

    End Sub


    ''' <summary>
    ''' Rows form a tree through their third and fourth arguments, the id and parent id. The root
    ''' "Reporty " is id 1 under 0, groups 710 and 711 sit under 1 at level 1, and reports 7001,
    ''' 7002, 7005 and 7003 sit under their group at level 2.
    ''' </summary>
    Public Overrides Sub NaplnZoznam()
        Dim lnieVsetkyVydaveky As AkoZapnutGridove = Nothing
        Dim lNieVsetkyVydavkyFilter As AkoZapnutGridove = New AkoZapnutGridove(Fw.Win.eAkeZaznamyGridu.KlucPrihlasenyToSubBez_, True, True)

        pridajRiadok("Reporty ", "", 1, 0, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 1, Nothing, Nothing, "")

        'musi byt aspon jeden riadok
        If (Panel?.GetType().Equals(GetType(UPanelGridSluzobnaCesta))) Then
            pridajRiadok("Služobné cesty", "", 710, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(UPanelGridSluzobnaCesta), False, 1, Nothing, Nothing, "")
            pridajRiadok("Príkaz na SC", "", 7001, 710, GetType(TlacakESC1), GetType(TlacakEcoSunZGridu), Nothing, GetType(UPanelGridSluzobnaCesta), False, 2, Nothing, Nothing, "")
            ' lnieVsetkyVydaveky is still Nothing here, so this row gets no filter, like its
            ' siblings.
            pridajRiadok("Vyúčtovanie SC", "", 7002, 710, GetType(TlacakESC1), GetType(TlacakEcoSunZGridu), lnieVsetkyVydaveky, GetType(UPanelGridSluzobnaCesta), False, 2, Nothing, Nothing, "")
            pridajRiadok("Vyúčtovanie zahraničnej SC", "", 7005, 710, GetType(TlacakESC1), GetType(TlacakEcoSunZGridu), Nothing, GetType(UPanelGridSluzobnaCesta), False, 2, Nothing, Nothing, "")
        End If

        ' The panel type must match exactly, because GetType().Equals does not accept subclasses.
        ' With no panel, the null-conditional yields Nothing, which If treats as False, so only
        ' the root row is added.
        If (Panel?.GetType().Equals(GetType(uPanelGridKnihaJazdy))) Then
            pridajRiadok("Kniha jázd", "", 711, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridKnihaJazdy), False, 1, Nothing, Nothing, "")
            pridajRiadok("Kniha jázd", "", 7003, 711, GetType(TlacakESC1), GetType(TlacakBaseEmpty), lnieVsetkyVydaveky, GetType(uPanelGridKnihaJazdy), False, 2, Nothing, Nothing, "")
        End If

        ' The base runs only after the ESC rows are in the list.
        MyBase.NaplnZoznam()

    End Sub

End Class

'----------------------------------
End Namespace
