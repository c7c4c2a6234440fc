' s18c: written from its caller, TlacakShopPrehladPredaja (the non-fiscal QR payment confirmation), which builds its
' print text through a lambda of this type: a procedure that takes one value of T.
Namespace EcoSun.Win.Fenrevel
    Public Delegate Sub tvoj_delegat(Of T)(ByVal hodnota As T)
End Namespace
