Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
    ''' <summary>
    ''' Grid of internal issues (tDokladVI), in no part of the first commit; written with the members its callers use
    ''' (GridVI, FormGenerovanieDL, TlacakVIparametre, GridEtikety, the print list of TlacakObjektFenrevel), after its
    ''' sister uPanelGridPI (internal receipts): the visibility filter GridVI sets is the panel's fixed filter.
    ''' </summary>
    Public Class uPanelGridVI
        Inherits ObneDor.Fw.Win.uPanelGrid

        Public CriteriaViditelnost As CriteriaOperator = Nothing
        ''' <summary>The warehouse choice the designer hands over (as uPanelGridPI's PomObjPreGridPrijemInterny).</summary>
        Public WithEvents PomObjPreGridVydajInterny As New VyberSkladuHelper

        Public ReadOnly Property EditDoklad As tDokladFS
            Get
                If FocusedObject Is Nothing Then Return Nothing
                Return DirectCast(FocusedObject, tDokladFS)
            End Get
        End Property

        Public Overrides Sub PoInit()
            MyBase.PoInit()
            NastavCriteriaPanelu()
        End Sub

        Public Sub NastavCriteriaPanelu()
            If Me.Rezim = ePanelRezim.SearchForm Or Me.Rezim = ePanelRezim.Vyber Then Exit Sub
            If TypeOf DataSource Is XPServerCollectionSourceSun Then
                DirectCast(DataSource, XPServerCollectionSourceSun).FixedFilterCriteria = CriteriaViditelnost
            End If
        End Sub
    End Class
End Namespace
