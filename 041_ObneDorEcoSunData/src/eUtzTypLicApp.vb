''' <summary>
''' Licence kinds: local is 0, then network licences for 1, 5, 30 or unlimited organisations are
''' 1–4.
''' </summary>
Public Enum eUtzTypLicApp
    Lokálna_verzia = 0
    Sieťová_verzia_pre_1_organizáciu
    Sieťová_verzia_pre_max_5_organizácií
    Sieťová_verzia_pre_max_30_organizácií
    Sieťová_verzia_pre_neobmedzený_počet_organizácií
End Enum
