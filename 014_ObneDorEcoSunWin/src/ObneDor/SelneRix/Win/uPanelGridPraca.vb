Namespace Global.ObneDor.SelneRix.Win

    ''' <summary>
    ''' The grid panel of work records (tPraca): the list of a case's, a device's or an invoice's work reports
    ''' (InitAsChildEdit/InitAsChildPanel over their Prace), the panel GridPraca shows, and the panel the
    ''' technician's performance report (EditVykonTechnika) is opened from. Everything it does is the grid panel's.
    ''' </summary>
    Partial Public Class uPanelGridPraca
        Inherits ObneDor.Fw.Win.uPanelGrid

        ' r7d: the members GridPraca (ObneDor/SelneRix/Win/GridPraca.vb) sets and reads.
        ''' <summary>When False, the quick filters keep their values but the caller's criteria stay in force.</summary>
        Public UplatnitCriteria As Boolean = True
        ''' <summary>True when GridPraca was opened for a chosen date.</summary>
        Public CriteriaVybranyDatum As Boolean
        ''' <summary>The session of the employee chooser: an employee put into BarEditItemZamestnanec must belong to it.</summary>
        Public UowKategoria As ObneDor.EcoSun.Data.UnitOfWorkEcoSun
        ''' <summary>The quick date filter (its text names the period).</summary>
        Friend WithEvents BarEditItemRychlyFilterDatum As New DevExpress.XtraBars.BarEditItem
        ''' <summary>The employee whose work is listed.</summary>
        Friend WithEvents BarEditItemZamestnanec As New DevExpress.XtraBars.BarEditItem

        Public Overrides Sub PoInit()
            MyBase.PoInit()
            If UowKategoria Is Nothing Then UowKategoria = New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(oAplikaciaData)
        End Sub
    End Class

End Namespace
