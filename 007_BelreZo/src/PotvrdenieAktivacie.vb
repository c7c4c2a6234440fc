Namespace BelreZo
''' <summary>
''' Lists the activation confirmation states, with implicit values starting at 0 for Overiť.
''' </summary>
Public Enum PotvrdenieAktivacie
    Overiť
    OK
    Prebieha
    Neopravnene
End Enum
End Namespace
