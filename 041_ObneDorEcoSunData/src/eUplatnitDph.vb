''' <summary>
''' Whether VAT is claimed in the return (1) or not (2).
''' </summary>
Public Enum eUplatnitDph
    Uplatniť_v_daňovom_priznaní_DPH = 1
    Neuplatniť_v_daňovom_priznaní = 2
End Enum
