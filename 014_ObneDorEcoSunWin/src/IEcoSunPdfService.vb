' Contract that turns one tDoklad into a PDF and returns that file.
Imports ObneDor.EcoSun.Data

Public Interface IEcoSunPdfService
    Function GenerujPdfSubor(ByVal doklad As tDoklad) As IO.FileInfo
End Interface
