Namespace Global.ObneDor.SelneRix.Win

    ''' <summary>
    ''' The grid panel of work records (tPraca): the list of a case's, a device's or an invoice's work reports
    ''' (InitAsChildEdit/InitAsChildPanel over their Prace), the panel GridPraca shows, and the panel the
    ''' technician's performance report (EditVykonTechnika) is opened from. Everything it does is the grid panel's.
    ''' </summary>
    Public Class uPanelGridPraca
        Inherits ObneDor.Fw.Win.uPanelGrid
    End Class

End Namespace
