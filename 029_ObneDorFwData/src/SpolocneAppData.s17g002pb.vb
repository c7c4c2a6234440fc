' s17g002pb: the customer switch 002's card print (TlacakKarta.2, the BRILETOR reports) reads; set like the other customers'
' switches from its marker file stepanow.dat (SpolocneAppDataEcoSun.NastavDaty).
Partial Public Class SpolocneAppData
    ''' <summary>
    ''' True ak sa pripojujem na databázu Stepanow
    ''' </summary>
    Public Stepanow As Boolean
End Class
