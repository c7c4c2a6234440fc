''' <summary>
''' Values follow position (0 to 2); PríjemVýdaj is the zero default.
''' </summary>
Public Enum eUplatnitMJ

    <ComponentModel.Description("Príjem a výdaj")>
    PríjemVýdaj
    Príjem
    Výdaj
    ' s16g002s: the other version's "applied as a group" (002 EditMJPV sets it on an inseparable-packaging unit)
    <ComponentModel.Browsable(False)> AkoSkupina = 3

End Enum
