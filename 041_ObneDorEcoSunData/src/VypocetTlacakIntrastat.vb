''' <summary>
''' Vypocet pre Tlaciar tlacakIntrastat
''' </summary>
Public Class VypocetTlacakIntrastat
End Class
