Namespace EcoSun.Win.Pam
''' <summary>
''' Values start at 1, so an unset 0 matches no member.
''' </summary>
Public Enum eDruhHlasenia
    hlasenie = 1
    opravné = 2
    dodatočné = 3
    <System.ComponentModel.Browsable(False)> vykazPoistnychDavok = 4 ' 003 TlacakELDP: another version's member, no counterpart here (s15 g003g)
End Enum

End Namespace
