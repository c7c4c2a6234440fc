Imports ObneDor.Fw.Win

Public Interface IEcoSunServices
    ''' <summary>
    ''' Resolves the PDF service for a document type within an AplikaciaWin.
    ''' </summary>
    Function DajEcoSunPdfService(ByVal oAplikaciaWin As AplikaciaWin, ByVal dokladTyp As Type) As IEcoSunPdfService
End Interface
