Imports ObneDor.Fw.Win

Public Interface IEcoSunServices
    ''' <summary>
    ''' Resolves the PDF service for a document type within an AplikaciaWin.
    ''' </summary>
    Function DajEcoSunPdfService(ByVal oAplikaciaWin As AplikaciaWin, ByVal dokladTyp As Type) As IEcoSunPdfService
    ''' <summary>
    ''' Opens part 002's dialog for importing documents from EcoSunOnline (SpolFunES.ImportEcoSunOnline).
    ''' </summary>
    Function DajImportDokladovEcoSunOnline(ByVal oAplikaciaWin As AplikaciaWin) As System.Windows.Forms.Form
    ''' <summary>
    ''' Type of part 002's loyalty card edit form (EditShopZakaznickaKarta) for child grids in 014.
    ''' </summary>
    Function DajTypEditShopZakaznickaKarta() As Type
End Interface
