Imports ObneDor.EcoSun.Data

''' <summary>
''' The grid panel of mail records (tPosta): the registry of an organisation, a case or a project and the panel
''' GridPosta shows. EditPosta takes from it the mail type and category of the view the panel shows, as defaults of
''' a new record. Everything else is the grid panel's.
''' </summary>
Public Class uPanelGridPosta
    Inherits ObneDor.Fw.Win.uPanelGrid

    ''' <summary>Mail type of the shown view (default of a new record).</summary>
    Public LayParamTypPohladu As eTypPosty
    ''' <summary>Mail category of the shown view (Nothing: none).</summary>
    Public LayParamKategoriaPohladu As tKategoriaPosty
End Class
