' s17 g002z: the print-side enum 002's TlacakKarta (BRILETOR warehouse overview, EcoSun TlacakKarta.2) names as Tlacak.eVkladka:
' the kind of insert a stock card's row carries; only rows of the alcohol kind add to the printed volume. It lives here (041)
' because the row class tTlacakKartaPohybyObdobie, which 041 holds, reports it.

''' <summary>
''' Print-side kinds shared by the print classes and their 041 row classes.
''' </summary>
Public NotInheritable Class Tlacak

    Private Sub New()
    End Sub

    ''' <summary>
    ''' The insert a card carries: none, or alcohol (the card's catalogue item has a spirit share, tKatalog.PercentoLiehu).
    ''' </summary>
    Public Enum eVkladka
        Ziadna = 0
        alkohol = 1
    End Enum

End Class
