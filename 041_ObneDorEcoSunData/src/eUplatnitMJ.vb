''' <summary>
''' Values follow position (0 to 2); PríjemVýdaj is the zero default.
''' </summary>
Public Enum eUplatnitMJ

    <ComponentModel.Description("Príjem a výdaj")>
    PríjemVýdaj
    Príjem
    Výdaj

End Enum
