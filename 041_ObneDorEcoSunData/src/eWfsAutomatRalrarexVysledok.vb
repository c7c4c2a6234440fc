''' <summary>
''' Automatic step outcome, 0–4; 0, not applicable, is the default.
''' </summary>
Public Enum eWfsAutomatRalrarexVysledok
    NeuplatnujeSa = 0
    CakaNaLehotu
    Pripravene
    Preskocene
    Schvalene
End Enum
