' Prints the material-availability breakdown shown in a grid panel, picking one of three report
' templates by the tree node's parent index (390, 391 or 392). For 391 and 392 a "sum" checkbox is
' shown, and when it is ticked the grid rows are collapsed per card before printing. The
' constructor must set AWE before creating Uow, because ADE reads through AWE. Init runs after
' InitializeComponent, since it touches the designer-created layout item.
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class TlacakRozpadZaistenosti
    Inherits TlacakEcoSun
    Private uPanelGrid As Fw.Win.uPanelGrid
    Private AWE As AplikaciaWinEcoSun

    ''' <summary>
    ''' Yields Nothing while AWE is unset, so a unit of work built before AWE is assigned would get
    ''' no data context.
    ''' </summary>
    Private ReadOnly Property ADE As Data.AplikaciaDataEcosun
        Get
            Return AWE?.AplikaciaDataEcoSun
        End Get
    End Property

    ''' <summary>
    ''' Parent indexes whose reports support summing; 390 is not listed, so its checkbox stays
    ''' hidden and its data is never grouped.
    ''' </summary>
    Private ReadOnly Property SumovatelneZostavy As Integer()
        Get
            Return {391, 392}
        End Get
    End Property

    Sub New()

        ' Volanie metody InitializeComponent je potrebné pre dizajnér Windows Forms.
        InitializeComponent()

        Init()

    End Sub

    Sub New(lParamParEcoSun As TlacakParametreEcoSun, lstruTlacakTree As TlacakForm.TlacakTreeItem, lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)

        AWE = lAplikaciaWinEcoSun
        Uow = New Data.UnitOfWorkEcoSun(ADE)
        uPanelGrid = lParamParEcoSun.Panel

        ' Volanie metody InitializeComponent je potrebné pre dizajnér Windows Forms.
        InitializeComponent()

        Init()
    End Sub

    Private Sub Init()
        ' Hides the sum option first and shows it only for a summable report; for example, index
        ' 391 shows it and 390 keeps it hidden.
        Call {BLayoutControlItemSumovat}.SetVisibility(False, False)

        If SumovatelneZostavy.Contains(oTlacakTree.ParentIndex) Then
            Call {BLayoutControlItemSumovat}.SetVisibility(True, True)
        End If
    End Sub

    ''' <summary>
    ''' The collection type and main collection are set before the base print logic runs. A
    ''' recognized parent index then selects the report template.
    ''' </summary>
    Public Overrides Function Tlac(odkial As eGroupNastavenieTlace, lcotlacim As eTypTlace) As Boolean

        TypCollection = GetType(Data.tRallevikPlanVyrobyRozpad)
        MainCollection = PripravKolekciuNaTlac()

        If MyBase.Tlac(odkial, lcotlacim) Then

            If PripravMainKolekciu(odkial) Then

                Select Case oTlacakTree.ParentIndex

                    Case 390
                        PripravReport("RPT_FENREVEL_RozpisZaistenostiMaterialu", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)

                    Case 391
                        PripravReport("RPT_FENREVEL_SpocitanaPotrebaMaterialu", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)

                    Case 392
                        PripravReport("RPT_FENREVEL_SpocitanaPotrebaMaterialuRozpis", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)

                    Case Else
                        ' An unknown parent index reaches this point only after both preparation
                        ' steps succeed, and only this path returns False.
                        Return False

                End Select

            End If

        End If

        Return True

    End Function

    Public Overrides Sub ChcemPridatVlastne()
        ' A custom report copy is registered only in report-form state, under the same template
        ' name that Tlac uses for that index.
        If oTlacakTree.TypStav = eTypStav.FormaReport Then
            Select Case oTlacakTree.ParentIndex
                Case 390
                    PridajVlastne(oTlacakTree, "RPT_FENREVEL_RozpisZaistenostiMaterialu")
                Case 391
                    PridajVlastne(oTlacakTree, "RPT_FENREVEL_SpocitanaPotrebaMaterialu")
                Case 392
                    PridajVlastne(oTlacakTree, "RPT_FENREVEL_SpocitanaPotrebaMaterialuRozpis")
            End Select
        End If
    End Sub

    Private Function PripravKolekciuNaTlac() As Fw.Data.XPCollectionSunDisplay

        ' The decision comes from SumovatZostavu, so an unticked or empty checkbox prints the
        ' grid's collection unchanged.
        If SumovatZostavu() Then

            Dim lSklady As List(Of String)
            Dim lFiltrovaneData As IEnumerable(Of Data.tRallevikPlanVyrobyRozpad)

            Cursor.Current = Cursors.WaitCursor

            ' Rows are grouped by card, and KusChyba is summed while every other field is copied
            ' from the group's first row. For example, two rows for one card with 3 and 5 give a
            ' single row with 8. The card is re-fetched by Oid so that the new object references
            ' it within Uow.
            lFiltrovaneData = From d In CType(uPanelGrid.DataSource, Fw.Data.XPCollectionSun(Of Data.tRallevikPlanVyrobyRozpad))
                              Group By d.Karta
                              Into zoskupene = Group
                              Select spocitane = New Data.tRallevikPlanVyrobyRozpad(Uow) With {
                                      .SkladCislo = zoskupene.First.SkladCislo,
                                      .KartaCislo = zoskupene.First.KartaCislo,
                                      .Karta = Uow.FindObjectByOid(Of Data.tKarta)(zoskupene.First.Karta.Oid, False),
                                      .KartaNazov = zoskupene.First.KartaNazov,
                                      .AktualnyStav = zoskupene.First.AktualnyStav,
                                      .KusChyba = zoskupene.Sum(Function(f) f.KusChyba),
                                      .AktualneKontrahovane = zoskupene.First.AktualneKontrahovane,
                                      .AktObdobie = zoskupene.First.AktObdobie
                              }

            ' Collects the numbers of warehouses flagged as finished-goods or semi-finished
            ' stores.
            lSklady = (From s As Data.tSklad In New DevExpress.Xpo.XPQuery(Of Data.tSklad)(Uow)
                       Where s.SkladHotovychVyrobkov OrElse s.SkladPolotovarov
                       Select s.Cislo).ToList()

            ' Filtering happens after grouping, so each summed row is kept or dropped by its first
            ' row's warehouse number.
            lFiltrovaneData = lFiltrovaneData.Where(Function(f) Not lSklady.Contains(f.SkladCislo))

            Dim lcollection As New Fw.Data.XPCollectionSun(Of Data.tRallevikPlanVyrobyRozpad)(Uow, False)

            lcollection.AddRange(lFiltrovaneData)

            Cursor.Current = Cursors.Default

            Return New Fw.Data.XPCollectionSunDisplay(lcollection)

        Else

            ' Without summing, the grid's own collection is wrapped directly.
            Return New Fw.Data.XPCollectionSunDisplay(CType(uPanelGrid.DataSource, Fw.Data.XPCollectionSun(Of Data.tRallevikPlanVyrobyRozpad)))

        End If

    End Function

    Private Function SumovatZostavu() As Boolean
        ' A Nothing EditValue counts as unticked, so the cast is reached only when a value exists.
        Return SumovatelneZostavy.Contains(oTlacakTree.ParentIndex) AndAlso BCheckEditSumovat.EditValue IsNot Nothing AndAlso CType(BCheckEditSumovat.EditValue, Boolean)
    End Function

End Class
End Namespace
