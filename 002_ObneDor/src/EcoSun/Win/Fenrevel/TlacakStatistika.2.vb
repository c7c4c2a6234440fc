' Drives the print dialog for a family of Fenrevel reports. The dialog picks which report is in
' play by comparing the tree node's ParentIndex with fixed index fields. PoShowGroup hides every
' optional layout item and then shows only the filters the chosen report uses. Tlac sets the
' collection properties, calls the base print, and then prepares the report whose name matches the
' index. ChcemPridatVlastne uses the same index-to-report mapping to register a custom variant.
' The grid panel and unit of work come in through the parameterized constructor.
Imports DevExpress.XtraLayout
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win

Namespace EcoSun.Win.Fenrevel

Partial Public Class TlacakStatistika
    Inherits TlacakEcoSun

    ''' <summary>
    ''' Used by the designer; it sets neither uPanelGrid nor lUow, so DajFocusedOrSelectedRows and
    ''' ADE depend on the other constructor.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub New(lParamParEcoSun As TlacakParametreEcoSun, lstruTlacakTree As TlacakForm.TlacakTreeItem,
                   lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        ' The base constructor runs before InitializeComponent, so the controls are built on an
        ' already initialized base.
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)
        ' This call is required by the designer.
        InitializeComponent()

        ' DajFocusedOrSelectedRows reads its rows from this panel.
        uPanelGrid = lParamParEcoSun.Panel
        ' ADE reads through this unit of work, and PoShowGroup uses ADE for a global setting.
        lUow = New UnitOfWorkEcoSun(lAplikaciaWinEcoSun.AplikaciaData)
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' These are the ParentIndex values that identify each report. Tlac, ChcemPridatVlastne and
    ''' PoShowGroup all branch on them, so each value must stay distinct.
    ''' </summary>
    Private indexTlacZoznamPohybovFADL As Integer = 154
    Private indexTlacObjednavokDokladu As Integer = 155
    Private indexTlacZoznamFADL As Integer = 450
    Private indexTlacZadanieDoVyroby As Integer = 451
    Private indexTlacRozvozPoLinkach As Integer = 452
    Private indexTlacRozvozPoLinkachSumarne As Integer = 453
    Private indexWelbenexStatistika As Integer = 1311

    Private ReadOnly Property ADE As AplikaciaDataEcosun
        Get
            Return lUow.AplikaciaDataEcoSun
        End Get
    End Property

    Private ReadOnly Property JeTlacZoznamuPohybovFADL As Boolean
        Get
            Return oTlacakTree.ParentIndex = indexTlacZoznamPohybovFADL
        End Get
    End Property

    Private ReadOnly Property JeTlacObjednavokDokladu As Boolean
        Get
            Return oTlacakTree.ParentIndex = indexTlacObjednavokDokladu
        End Get
    End Property

    Private ReadOnly Property JeTlacZoznamuFADL As Boolean
        Get
            Return oTlacakTree.ParentIndex = indexTlacZoznamFADL
        End Get
    End Property

    Private ReadOnly Property JeTlacZadaniaDoVyroby As Boolean
        Get
            Return oTlacakTree.ParentIndex = indexTlacZadanieDoVyroby
        End Get
    End Property

    Private ReadOnly Property JeTlacRozvozuPoLinkach As Boolean
        Get
            Return oTlacakTree.ParentIndex = indexTlacRozvozPoLinkach
        End Get
    End Property

    Private ReadOnly Property JeTlacRozvozuPoLinkachSumarne As Boolean
        Get
            Return oTlacakTree.ParentIndex = indexTlacRozvozPoLinkachSumarne
        End Get
    End Property

    Private ReadOnly Property JeWelbenexStatistika As Boolean
        Get
            Return oTlacakTree.ParentIndex = indexWelbenexStatistika
        End Get
    End Property

    ''' <summary>
    ''' Turns the row handles returned by GetSelectedOrFocusedRows into row objects through
    ''' GridView.GetRow. If no row is selected or focused, the list is empty.
    ''' </summary>
    Private ReadOnly Property DajFocusedOrSelectedRows As List(Of Object)
        Get
            Dim selectedColl = uPanelGrid.GetSelectedOrFocusedRows()
            Return selectedColl.Select(Function(row As Integer) uPanelGrid.GridView.GetRow(row)).ToList()
        End Get
    End Property

    Public Overrides Function Tlac(odkial As eGroupNastavenieTlace, cotlacim As eTypTlace) As Boolean
        ' Both values are assigned before MyBase.Tlac runs, so the base call sees the current
        ' collection and its type.
        TypCollection = DajTypKolekcie()
        MainCollection = DajKolekciu()
        If MyBase.Tlac(odkial, cotlacim) Then
            ' Picks the report by node index. For example, ParentIndex 452 prepares
            ' RPT_FENREVEL_RozvozPoLinkach with the node's name. An index outside this list
            ' prepares nothing.
            Select Case oTlacakTree.ParentIndex
                Case indexTlacZoznamPohybovFADL
                    PripravReport("RPT_FENREVEL_ZoznamPohybovFADL", oTlacakTree.NodeNazov)
                Case indexTlacZoznamFADL
                    PripravReport("RPT_FENREVEL_ZoznamFADL", oTlacakTree.NodeNazov)
                Case indexTlacZadanieDoVyroby
                    PripravReport("RPT_FENREVEL_ZadanieDoVyroby", oTlacakTree.NodeNazov)
                Case indexTlacRozvozPoLinkachSumarne
                    PripravReport("RPT_FENREVEL_RozvozPoLinkachSumarne", oTlacakTree.NodeNazov)
                Case indexTlacRozvozPoLinkach
                    PripravReport("RPT_FENREVEL_RozvozPoLinkach", oTlacakTree.NodeNazov)
                Case indexTlacObjednavokDokladu
                    PripravReport("RPT_FENREVEL_ZoznamObjednavokDokladu", oTlacakTree.NodeNazov)
                Case indexWelbenexStatistika
                    PripravReport("RPT_FENREVEL_WelbenexStatistika", oTlacakTree.NodeNazov)
            End Select
        End If

        ' Returns True whatever the base call returned.
        Return True
    End Function

    Public Overrides Sub ChcemPridatVlastne()
        ' Only nodes in the standard state get a custom variant. The report names must match the
        ' ones in Tlac for the same index.
        If Me.oTlacakTree.TypStav = eTypStav.eStandardny Then
            Select Case oTlacakTree.ParentIndex
                Case indexTlacZoznamPohybovFADL
                    PridajVlastne(Me.oTlacakTree, "RPT_FENREVEL_ZoznamPohybovFADL")
                Case indexTlacZoznamFADL
                    PridajVlastne(Me.oTlacakTree, "RPT_FENREVEL_ZoznamFADL")
                Case indexTlacZadanieDoVyroby
                    PridajVlastne(Me.oTlacakTree, "RPT_FENREVEL_ZadanieDoVyroby")
                Case indexTlacRozvozPoLinkachSumarne
                    PridajVlastne(Me.oTlacakTree, "RPT_FENREVEL_RozvozPoLinkachSumarne")
                Case indexTlacRozvozPoLinkach
                    PridajVlastne(Me.oTlacakTree, "RPT_FENREVEL_RozvozPoLinkach")
                Case indexTlacObjednavokDokladu
                    PridajVlastne(Me.oTlacakTree, "RPT_FENREVEL_ZoznamObjednavokDokladu")
                Case indexWelbenexStatistika
                    PridajVlastne(Me.oTlacakTree, "RPT_FENREVEL_WelbenexStatistika")
            End Select
        End If
    End Sub

    Public Overrides Sub PoShowGroup()
        ' The base runs first. After it, every optional item is hidden, then the current report's
        ' items are shown. An item that is shown by any branch therefore ends visible, even if it
        ' also belongs to a hidden group.
        MyBase.PoShowGroup()

        'Schovame vsetko
        Dim dolezitostiAll As BaseLayoutItem() _
            = {layDatum, emptySpace3}
        Dim PreAllDoklady As BaseLayoutItem() _
            = {layRozvoz, layLinka, emptySpace4}
        Dim PreAll As LayoutControlItem() _
            = {layVyberFADL, layNezovrazovatDokladyZEKasy, layZoraditPodlaDatumu, layIbaNeuhradene, layDatumOd,
               layDatumDo, layOrganizacie, emptySpace1, emptySpace2}
        Dim dolezitostiSklady As BaseLayoutItem() = {laySklady, emptySpace5}
        'Schovame nepotebne
        Dim DatumOdDo As BaseLayoutItem() _
            = {layDatumOd, layDatumDo, emptySpace2}
        Dim dolezitostiSkladyTebou As BaseLayoutItem() = {laySklady, emptySpace5}

        ' Hides everything first. PreAll already contains layDatumOd and layDatumDo, so the
        ' DatumOdDo items start hidden too.
        SetVisibility({dolezitostiAll, PreAllDoklady, PreAll, dolezitostiSklady}, False, False)
        SetVisibility(layVyberZGridu, False, False)

        If (JeTlacZoznamuPohybovFADL) Then
            SetVisibility(PreAll, True, True)
            ' The settings object is created before the bindings because the radio group and
            ' checkbox bind to its VyberFADL and NezobrazovatDokladyZeKasy properties.
            VlastnyEditObject = New NastavenieTlaceZoznamPohybovFADL()
            SpolFun.BindRadioGroupWithEnum(BRadioGroupVyberFADL, GetType(eVyberFADL), NameOf(NastavenieTlaceZoznamPohybovFADL.VyberFADL), VlastnyEditObject)
            SpolFun.BindXpoCheckEdit(BCheckEditNezobrazovatDokladyZeKasy, NameOf(NastavenieTlaceZoznamPohybovFADL.NezobrazovatDokladyZeKasy), VlastnyEditObject)
            NastavZoznamOrganizacii()
        End If

        If (JeTlacObjednavokDokladu) Then
            ZapniViditelnostMoznostiVyberuZGriduVlastne()
        End If

        ' Shows the date; delivery run and line appear only when the global FenrevelModulyRozvozy
        ' setting is on.
        If JeTlacZoznamuFADL Then
            SetVisibility(dolezitostiAll, True, True)
            ' Delivery run and line are offered for this report only when the global
            ' FenrevelModulyRozvozy setting is on.
            If ADE.Nastavenia.Global.FenrevelModulyRozvozy Then
                SetVisibility(PreAllDoklady, True, True)
            End If
        End If

        If JeTlacZadaniaDoVyroby OrElse JeTlacRozvozuPoLinkachSumarne Then
            SetVisibility({dolezitostiAll, PreAllDoklady}, True, True)
            ZapniViditelnostANabindujVyberSkladov()
        End If

        If JeTlacRozvozuPoLinkach Then
            SetVisibility({dolezitostiAll, PreAllDoklady}, True, True)
        End If

        ' Shows only the date range and warehouse choice, not the single date.
        If JeWelbenexStatistika Then
            SetVisibility(DatumOdDo, True, True)
            ZapniViditelnostANabindujVyberSkladov()
        End If
        ' Loads values once visibility and bindings are set for the chosen report.
        HodnotyNacitajVsetky()
    End Sub

End Class
End Namespace
