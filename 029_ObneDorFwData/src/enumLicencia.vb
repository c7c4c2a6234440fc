''' <summary>
''' License level with implicit values: Demo 0, Standard 1, Premium 2.
''' </summary>
Public Enum enumLicencia
    <DescriptionEN("Demo")>
    Demo
    <DescriptionEN("Standard")>
    Standard
    <DescriptionEN("Premium")>
    Premium
End Enum
