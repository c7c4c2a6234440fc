' s16 g003k: asked by 003's TlacakStatistiky (ZistiPoctyZamestnancov: which employments the head count takes).
Partial Public Class tPamPracovnyPomer
    ''' <summary>The restriction of employments a statistics head count takes.</summary>
    Public Enum enumRestrikciaZamPP
        ''' <summary>Regular (monthly-paid) employments: the kinds 000, 001, 002, 006, 014, 017, 020, 025.</summary>
        PravidelnyMesacny = 0
    End Enum
End Class
