' Prepares data and filter text for a pivot print, then passes them to the pivot builder. Tlac
' runs the base print step, then PripravMainKolekciu fills PivotCollection, Filtering and
' PivotFiltering, then PripravPivot gets a layout chosen by the tree node's parent index. Data
' comes either from the panel grid currently shown, with its active filter, or from a new unit of
' work.
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Cen
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data.Pu
Imports ObneDor.EcoSun.Win.Pu
Imports TaxisDrvAPI
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo


Namespace EcoSun.Win.Fenrevel
Public Class TlacakFenrevelZGriduPivotPrehlady
    Inherits TlacakEcoSunZGridu

#Region " zona konstruktorov"

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        Me.InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
    End Sub

    Public Sub New(lParamParEcoSun As TlacakParametreEcoSun, lstruTlacakTree As TlacakForm.TlacakTreeItem, lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)

        'This call is required by the Windows Form Designer.
        Me.InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
    End Sub

#End Region 'zona konstruktorov


    Public Overrides Function Tlac(odkial As eGroupNastavenieTlace, cotlacim As eTypTlace) As Boolean
        ' The incoming group is ignored, so every call runs as group 0, and that value also goes
        ' to PripravMainKolekciu.
        odkial = 0
        ' Exit Function returns False here, so nothing is prepared when the base step fails.
        If MyBase.Tlac(odkial, cotlacim) = False Then Exit Function

        PripravMainKolekciu(CInt(odkial))


        ' Any other parent index builds no pivot but still returns True.
        Select Case Me.oTlacakTree.ParentIndex

            Case ePivotFENREVEL.FakturyVE '133
                Me.PripravPivot(Me.PivotCollection, Me.Filtering, Me.PivotFiltering, "PIVOT01", "FakturyVE", "Prehľad faktur", "VE")

            Case ePivotFENREVEL.ProduktivitaFENREVEL '151
                Me.PripravPivot(Me.PivotCollection, Me.Filtering, Me.PivotFiltering, "PIVOT01", "Produktivita", "Analýza produktivity", "VE")

        End Select

        Return True
    End Function


    ''' <summary>data vytiahne z kolekcie odkial v parametri potom ich dalej spracuva</summary>
    Public Overrides Function PripravMainKolekciu(odkial As Integer) As Boolean
        Dim lVrat As Boolean = False

        ' The pivot reuses the panel's data source and the user's filter, both as criteria and as
        ' filter panel text.
        If Me.JeToMojPanel Then
            Me.PivotFiltering = oTlacakParametreEcoSun.Panel.GridView.FilterPanelText
            Me.Filtering = oTlacakParametreEcoSun.Panel.GridView.ActiveFilterCriteria
            Me.PivotCollection = oTlacakParametreEcoSun.Panel.DataSource
            lVrat = True
        Else
            ' Indexes other than the two below leave the result False.
            Select Case Me.oTlacakTree.ParentIndex

                Case ePivotFENREVEL.FakturyVE '133
                    lVrat = True
                    ' Uow is replaced on each call, and the collection is bound to this new unit
                    ' of work.
                    Me.Uow = New UnitOfWorkEcoSun(Me.oAplikaciaWin.AplikaciaData)
                    Dim lFilterCrit As CriteriaOperator = CriteriaOperator.Parse("FA = ?", True)
                    Me.PivotCollection = New XPCollectionSun(Me.Uow, GetType(tDokladVE), lFilterCrit)
                    ' Filtering is not set on this path, so it keeps its earlier value.
                    Me.PivotFiltering = lFilterCrit.ToString()


                Case ePivotFENREVEL.ProduktivitaFENREVEL '151
                    lVrat = True
                    Me.Uow = New UnitOfWorkEcoSun(Me.oAplikaciaWin.AplikaciaData)
                    Me.PivotCollection = New XPCollectionSun(Me.Uow, GetType(tUkolovyListok), False) With {.TopReturnedObjects = 0}
                    ' Rows come from a LINQ query over the same unit of work and keep only task
                    ' sheets of type VeIn.
                    Me.PivotCollection.AddRange((From x In New XPQuery(Of tUkolovyListok)(Me.Uow) Where x.Typ = eTypUkol.VeIn).ToList())


            End Select
        End If

        Return lVrat
    End Function

End Class
End Namespace
