' Declares two WithEvents fields for this partial control, so Handles clauses in its other parts
' can bind their events.
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.Fw.Base

Namespace EcoSun.Win.Fenrevel
Partial Public Class uPanelKatalogZaklUdaje
    Inherits ObneDor.Fw.Win.bXtraUserControl

    Public WithEvents oEditKatalog As EditKatalogKarta

#Region "Udalosti"
#End Region

#Region "Privit"
    ''' <summary>
    ''' Private, unlike oEditKatalog, so only code inside this class can reassign it or handle its
    ''' events.
    ''' </summary>
    Private WithEvents Vaha As Vahy
#End Region

End Class
End Namespace
