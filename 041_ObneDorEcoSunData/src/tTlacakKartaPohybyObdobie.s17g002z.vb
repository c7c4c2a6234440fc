Option Strict On
Option Explicit On
Option Infer Off

' s17 g002z: the members 002's TlacakKarta (EcoSun TlacakKarta.2, the BRILETOR spirits-stock and warehouse-overview reports)
' reads on its rows: the row's receipts and issues of the period (kept when either is not zero), the kind of insert the card
' carries, and the row's quantity converted to alcohol (summed as the printed volume for the alcohol rows).

Partial Public Class tTlacakKartaPohybyObdobie

    ''' <summary>
    ''' Receipts (PE + PI) of the card in the row's month, as PrijmyObdobie; 0 without a card or month.
    ''' </summary>
    Public ReadOnly Property VkladPrichod As Decimal
        Get
            Return PrijmyObdobie
        End Get
    End Property

    ''' <summary>
    ''' Issues (VE + VI) of the card in the row's month, as VydajeObdobie; 0 without a card or month.
    ''' </summary>
    Public ReadOnly Property VkladVydaj As Decimal
        Get
            Return VydajeObdobie
        End Get
    End Property

    ''' <summary>
    ''' Alcohol when the card's catalogue item has a spirit share (PercentoLiehu above 0), else none.
    ''' </summary>
    Public ReadOnly Property Vkladka As Tlacak.eVkladka
        Get
            If Karta?.Katalog IsNot Nothing AndAlso Karta.Katalog.PercentoLiehu > 0 Then Return Tlacak.eVkladka.alkohol
            Return Tlacak.eVkladka.Ziadna
        End Get
    End Property

    ''' <summary>
    ''' The row's quantity converted to alcohol: Mnozstvo times the card's spirit share. 10 at 40 % gives 4.
    ''' </summary>
    Public ReadOnly Property MnozstvoPrepoctoveAlkohol As Decimal
        Get
            If Karta?.Katalog Is Nothing Then Return 0
            Return Mnozstvo * Karta.Katalog.PercentoLiehu / 100D
        End Get
    End Property

End Class
