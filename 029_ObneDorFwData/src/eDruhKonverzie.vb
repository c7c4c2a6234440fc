''' <summary>
''' Only 0 is defined, so any other value is undefined for this type.
''' </summary>
Public Enum eDruhKonverzie
    <DescriptionEN("None")>
    Žiadne = 0

End Enum
