''' <summary>
''' Plain values, not flags: AjRocneAjNadrocne is 2, not NadRocne Or LenRocne.
''' </summary>
Public Enum eRocneKonverzie
    NadRocne = 0
    LenRocne = 1
    AjRocneAjNadrocne = 2
End Enum
