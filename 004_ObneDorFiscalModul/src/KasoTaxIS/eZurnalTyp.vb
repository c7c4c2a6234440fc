' Declares two journal kinds, text or binary, visible only inside this assembly.
Namespace KasoTaxIS
    Friend Enum eZurnalTyp
        Text
        Binary
    End Enum
End Namespace
