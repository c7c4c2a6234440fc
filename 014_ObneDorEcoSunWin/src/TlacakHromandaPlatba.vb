' Prints the breakdown report for one bulk payment order, optionally limited to chosen recipient
' organizations. The constructor takes the order's Oid from the grid panel. PoShowGroup loads that
' order's items and fills the checked combo with their distinct organizations. Tlac later runs
' PripravMainKolekciu, which filters those same items by the ticked organizations and hands them
' over as the main collection. PoShowGroup must therefore run before printing, or pomCollection is
' still Nothing.
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering


Public Class TlacakHromandaPlatba
    Inherits TlacakEcoSun
    Private uPanelGrid As uPanelGrid

    Private lUow As ObneDor.EcoSun.Data.UnitOfWorkEcoSun

    Private OIdZaznamu As Guid



    Sub New(ByVal lParamParEcoSun As TlacakParametreEcoSun, ByVal lstruTlacakTree As TlacakForm.TlacakTreeItem, lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)

        ' Toto volanie je vyžadované Windows Form Designerom.
        InitializeComponent()

        ' Pridajte akýkoľvek inicializačný kód po InitializeComponent().
        uPanelGrid = lParamParEcoSun.Panel
        ' One unit of work is shared by the item and organization collections, so both read
        ' through the same session.
        lUow = New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(lAplikaciaWinEcoSun.AplikaciaData)

        ' CType throws if the panel is not a uPanelGridPrikazPol, so this printer only works from
        ' that grid.
        OIdZaznamu = CType(uPanelGrid, uPanelGridPrikazPol).OidPrikazu
    End Sub

    Public Overrides Function Tlac(ByVal odkial As eGroupNastavenieTlace, ByVal cotlacim As eTypTlace) As Boolean
        Dim lReportParObjEcoSun As New ReportParObjEcoSun
        lReportParObjEcoSun.idTlace = oTlacakTree.ParentIndex
        If Me.PredTlac(odkial, cotlacim) Then
            If Me.PripravMainKolekciu(odkial) Then
                ' Only report index 10 is handled. Other indexes pass both checks but prepare no
                ' report, and Tlac still returns True.
                Select Case oTlacakTree.ParentIndex
                    Case 10
                        PripravReport("RPT_FENREVEL_ROZPIS_HROMADNEJ_PLATBY", oTlacakTree.NodeNazov, Nothing, Nothing, lReportParObjEcoSun, Nothing)
                End Select
            End If
        End If
        Return True
    End Function

    Public Overrides Sub ChcemPridatVlastne()
        If oTlacakTree.TypStav = eTypStav.MaVlastne Then
            Select Case oTlacakTree.ParentIndex
                Case 10
                    MyBase.PridajVlastne(oTlacakTree, "RPT_FENREVEL_ROZPIS_HROMADNEJ_PLATBY")
            End Select
        End If

    End Sub

    Public Overrides Function PripravMainKolekciu(ByVal odkial As Integer) As Boolean
        If MyBase.PripravMainKolekciu(odkial) Then
            Select Case oTlacakTree.ParentIndex
                Case 10
                    Me.TypCollection = GetType(tPrikazPolozka)
                    nastavPomColleciu()
                    Me.MainCollection = pomCollection
            End Select
        End If
        Return True
    End Function

    ''' <summary>
    ''' Holds every item of the order, unfiltered, from PoShowGroup until the filter is applied at
    ''' print time.
    ''' </summary>
    Dim pomCollection As XPCollectionSunDisplay
    Public Overrides Sub PoShowGroup()
        MyBase.PoShowGroup()
        pomCollection = DajZoznamPrikazov()
        NastavZoznamOrganizacii()

    End Sub

    Private Sub nastavPomColleciu()

        Dim selectedValue = BCheckedComboBoxEdit1.EditValue

        ' With nothing ticked, the filter is cleared and all items of the order are printed.
        If selectedValue Is Nothing OrElse String.IsNullOrWhiteSpace(selectedValue.ToString()) Then
            pomCollection.Filter = Nothing
        Else
            ' The checked combo's value is read as comma-separated Oids. For example, "a, b"
            ' splits into "a" and " b", and trimming makes them "a" and "b".
            Dim values() As String = selectedValue.ToString().Split(New Char() {","c}, StringSplitOptions.RemoveEmptyEntries)
            Dim trimmedValues() = values.Select(Function(s) s.Trim()).ToArray()
            Dim crit As CriteriaOperator
            ' The path ends at the organization's Oid, which matches the combo's ValueMember set
            ' below.
            crit = New InOperator("BankovyUcetKam.Organizacia.Oid", trimmedValues)
            pomCollection.Filter() = crit
        End If


    End Sub
    Private Function DajZoznamPrikazov() As XPCollectionSunDisplay

        Dim objCriteriaHlavny As CriteriaOperator
        objCriteriaHlavny = CriteriaOperator.Parse("PrikazHlavicka.Oid = ?", OIdZaznamu)
        Dim xxxxPomCollection As New XPCollectionSunDisplay(lUow, GetType(tPrikazPolozka), objCriteriaHlavny)
        Return xxxxPomCollection
    End Function


    Private Sub NastavZoznamOrganizacii()
        ' Items without a recipient organization are skipped, and Distinct lists each organization
        ' once.
        Dim zoznamOid As List(Of Guid) = pomCollection.
            Cast(Of tPrikazPolozka)().
                        Where(Function(p) p.BankovyUcetKam.Organizacia IsNot Nothing).
                        Select(Function(p) p.BankovyUcetKam.Organizacia.Oid).
                        Distinct().
                        ToList()

        Dim crit As CriteriaOperator = New InOperator("Oid", zoznamOid)
        Dim PomorganizacieCollection As New XPCollectionSun(Of tOrganizacia)(lUow, crit)

        ' Sorting by Nazov gives the combo an alphabetical list.
        Dim lorganizacie As List(Of tOrganizacia) = PomorganizacieCollection.Cast(Of tOrganizacia)().OrderBy(Function(org) org.Nazov).ToList()

        BCheckedComboBoxEdit1.Properties.DataSource = lorganizacie
        BCheckedComboBoxEdit1.Properties.ValueMember = "Oid"
        BCheckedComboBoxEdit1.Properties.DisplayMember = "Nazov"
        BCheckedComboBoxEdit1.Properties.SelectAllItemCaption = "Označiť všetky"


    End Sub

End Class
