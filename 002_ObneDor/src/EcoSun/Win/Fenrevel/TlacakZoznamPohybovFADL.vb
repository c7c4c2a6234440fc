' Prints several report variants from one print form, and the ParentIndex of the print tree node
' picks which one. PoShowGroup first hides every option group and then shows only the controls and
' bindings that the chosen variant needs. Tlac sets the collection type and the collection, calls
' the base Tlac, and then prepares the report whose name matches the variant. ChcemPridatVlastne
' registers a custom report under that same name. The constructor sets the grid panel and the unit
' of work that the store query, ADE and the selected-row reader share.
Imports ObneDor.Fw.Base
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports System.Drawing.Printing
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Win.Pu
Imports System.Collections.Generic
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Win.Aplikacia
Imports DevExpress.XtraEditors

Namespace EcoSun.Win.Fenrevel
Partial Public Class TlacakZoznamPohybovFADL
    Inherits TlacakEcoSun

#Region "Konstruktor"
    Sub New()
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' These are fixed ParentIndex values of the print tree nodes, and each one picks a report
    ''' variant everywhere in this class. For example, a node with ParentIndex 452 prints
    ''' RPT_FENREVEL_RozvozPoLinkach.
    ''' </summary>
    Private indexTlacZoznamPohybovFADL As Integer = 154
    Private indexTlacObjednavokDokladu As Integer = 155
    Private indexTlacZoznamFADL As Integer = 450
    Private indexTlacZadanieDoVyroby As Integer = 451
    Private indexTlacRozvozPoLinkach As Integer = 452
    Private indexTlacRozvozPoLinkachSumarne As Integer = 453


    ''' <summary>
    ''' The base is built first. The grid panel is then taken from the parameters so that selected
    ''' rows can be read, and a new unit of work is opened on the application data for store queries
    ''' and settings.
    ''' </summary>
    Public Sub New(ByVal lParamParEcoSun As TlacakParametreEcoSun, ByVal lstruTlacakTree As TlacakForm.TlacakTreeItem, ByVal lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)
        InitializeComponent()
        uPanelGrid = lParamParEcoSun.Panel
        lUow = New UnitOfWorkEcoSun(DirectCast(lAplikaciaWinEcoSun, AplikaciaWin).AplikaciaData)
    End Sub

    ''' <summary>
    ''' Each Je... property compares ParentIndex with one index field. Because the index values are
    ''' distinct, at most one of them is true at a time.
    ''' </summary>
    Private ReadOnly Property JeTlacZoznamuPohybovFADL As Boolean
        Get
            Return (oTlacakTree.ParentIndex = indexTlacZoznamPohybovFADL)
        End Get
    End Property
    Private ReadOnly Property JeTlacObjednavokDokladu As Boolean
        Get
            Return (oTlacakTree.ParentIndex = indexTlacObjednavokDokladu)
        End Get
    End Property
    Private ReadOnly Property JeTlacZoznamuFADL As Boolean
        Get
            Return (oTlacakTree.ParentIndex = indexTlacZoznamFADL)
        End Get
    End Property

    Private ReadOnly Property JeTlacZadaniaDoVyroby As Boolean
        Get
            Return (oTlacakTree.ParentIndex = indexTlacZadanieDoVyroby)
        End Get
    End Property
    Private ReadOnly Property JeTlacRozvozuPoLinkach As Boolean
        Get
            Return (oTlacakTree.ParentIndex = indexTlacRozvozPoLinkach)
        End Get
    End Property
    Private ReadOnly Property JeTlacRozvozuPoLinkachSumarne As Boolean
        Get
            Return (oTlacakTree.ParentIndex = indexTlacRozvozPoLinkachSumarne)
        End Get
    End Property
#End Region

    ''' <summary>
    ''' The collection type and the collection are assigned before the base call, so both are
    ''' already set when it runs. A report is prepared only when the base returns True, but this
    ''' function returns True in every case.
    ''' </summary>
    Public Overrides Function Tlac(ByVal odkial As ObneDor.EcoSun.Win.eGroupNastavenieTlace, ByVal cotlacim As ObneDor.EcoSun.Win.eTypTlace) As Boolean
        TypCollection = DajTypKolekcie()
        MainCollection = DajKolekciu()
        If MyBase.Tlac(odkial, cotlacim) Then
            ' A ParentIndex that matches no case prepares no report. ParentIndex 453, for
            ' instance, prepares RPT_FENREVEL_RozvozPoLinkachSumarne.
            Select Case oTlacakTree.ParentIndex
                Case indexTlacZoznamPohybovFADL
                    Me.PripravReport("RPT_FENREVEL_ZoznamPohybovFADL", oTlacakTree.NodeNazov)
                Case indexTlacZoznamFADL
                    Me.PripravReport("RPT_FENREVEL_ZoznamFADL", oTlacakTree.NodeNazov)
                Case indexTlacZadanieDoVyroby
                    Me.PripravReport("RPT_FENREVEL_ZadanieDoVyroby", oTlacakTree.NodeNazov)
                Case indexTlacRozvozPoLinkachSumarne
                    Me.PripravReport("RPT_FENREVEL_RozvozPoLinkachSumarne", oTlacakTree.NodeNazov)
                Case indexTlacRozvozPoLinkach
                    Me.PripravReport("RPT_FENREVEL_RozvozPoLinkach", oTlacakTree.NodeNazov)
                Case indexTlacObjednavokDokladu
                    Me.PripravReport("RPT_FENREVEL_ZoznamObjednavokDokladu", oTlacakTree.NodeNazov)
            End Select

        End If
        Return True
    End Function

    ''' <summary>
    ''' A custom report is registered only while the node state is SpustenaFunkcia. It uses the same
    ''' report names as Tlac, so the custom report and the printed one line up.
    ''' </summary>
    Public Overrides Sub ChcemPridatVlastne()
        If oTlacakTree.TypStav = eTypStav.SpustenaFunkcia Then
            Select Case oTlacakTree.ParentIndex
                Case indexTlacZoznamPohybovFADL
                    MyBase.PridajVlastne(Me.oTlacakTree, "RPT_FENREVEL_ZoznamPohybovFADL")
                Case indexTlacZoznamFADL
                    MyBase.PridajVlastne(Me.oTlacakTree, "RPT_FENREVEL_ZoznamFADL")
                Case indexTlacZadanieDoVyroby
                    MyBase.PridajVlastne(Me.oTlacakTree, "RPT_FENREVEL_ZadanieDoVyroby")
                Case indexTlacRozvozPoLinkachSumarne
                    MyBase.PridajVlastne(Me.oTlacakTree, "RPT_FENREVEL_RozvozPoLinkachSumarne")
                Case indexTlacRozvozPoLinkach
                    MyBase.PridajVlastne(Me.oTlacakTree, "RPT_FENREVEL_RozvozPoLinkach")
                Case indexTlacObjednavokDokladu
                    MyBase.PridajVlastne(Me.oTlacakTree, "RPT_FENREVEL_ZoznamObjednavokDokladu")
            End Select
        End If

    End Sub

#Region "Vzhlad a zobrazovane lable a text edity v group tlaci"

    Public Overrides Sub PoShowGroup()
        ' The base runs first, so the visibility settings below override whatever it set.
        MyBase.PoShowGroup()
        Dim layDatumArray() As DevExpress.XtraLayout.BaseLayoutItem = {layDatum, emptySpace3}
        Dim layRozvozArray() As DevExpress.XtraLayout.BaseLayoutItem = {layRozvoz, layLinka, emptySpace4}
        Dim layFa As DevExpress.XtraLayout.LayoutControlItem() = {layVyberFADL, layNezovrazovatDokladyZEKasy, layZoraditPodlaDatumu, layIbaNeuhradene, layDatumOd, layDatumDo, layOrganizacie, layPrevadzky, layOznaceneX, emptySpace1, emptySpace2}
        Dim laySkladyArray() As DevExpress.XtraLayout.BaseLayoutItem = {laySklady, emptySpace5}

        ExtensionsControl.SetVisibility({layDatumArray, layRozvozArray, layFa, laySkladyArray}, False, False) 'Najprv zneviditelnime vsetko
        ExtensionsControl.SetVisibility(layVyberZGridu, False, False)

        If Me.JeTlacZoznamuPohybovFADL Then
            ExtensionsControl.SetVisibility(layFa, True)
            ' A new settings object is created each time the group is shown. The radio group and
            ' the check edit write the user's choices into its VyberFADL and
            ' NezobrazovatDokladyZeKasy properties.
            VlastnyEditObject = New NastavenieTlaceZoznamPohybovFADL
            SpolFun.BindRadioGroupWithEnum(BRadioGroupVyberFADL, GetType(eVyberFADL), NameOf(NastavenieTlaceZoznamPohybovFADL.VyberFADL), VlastnyEditObject)
            SpolFun.BindXpoCheckEdit(BCheckEditNezobrazovatDokladyZeKasy, NameOf(NastavenieTlaceZoznamPohybovFADL.NezobrazovatDokladyZeKasy), VlastnyEditObject)
            NastavZoznamOrganizacii()
            ' BLayoutControlItem1 is visible only for this variant and is hidden for every other
            ' one.
            BLayoutControlItem1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            BLayoutControlItem1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

        If JeTlacObjednavokDokladu Then ZapniViditelnostMoznostiVyberuZGriduVlastne()

        If Me.JeTlacZoznamuFADL Then
            ExtensionsControl.SetVisibility(layDatumArray, True)
            ' For the FADL list, the delivery controls appear only when the global
            ' FenrevelModulyRozvozy setting is on. The other delivery-related variants show them
            ' without this check.
            If ADE.Nastavenia.Global.FenrevelModulyRozvozy Then ExtensionsControl.SetVisibility(layRozvozArray, True)
        End If

        ' Production entry and the summary delivery both need dates, delivery and stores. The
        ' per-line delivery variant below shows dates and delivery but not stores.
        If Me.JeTlacZadaniaDoVyroby OrElse Me.JeTlacRozvozuPoLinkachSumarne Then
            ExtensionsControl.SetVisibility({layDatumArray, layRozvozArray}, True)
            ZapniViditelnostANabindujVyberSkladov()
        End If

        If JeTlacRozvozuPoLinkach Then ExtensionsControl.SetVisibility({layDatumArray, layRozvozArray}, True)

    End Sub

    Private Sub ZapniViditelnostANabindujVyberSkladov()
        ExtensionsControl.SetVisibility(New DevExpress.XtraLayout.LayoutControlItem() {laySklady, emptySpace5}, True)
        ' Only stores with a non-empty Cislo are listed, ordered by Cislo. The list shows
        ' CisloNazov and keeps Oid as the value. Because Cislo is a string, the order is textual,
        ' so "10" sorts before "2".
        Dim qSkl = From s In New XPQuery(Of tSklad)(lUow) Where Not String.IsNullOrEmpty(s.Cislo) Order By s.Cislo
        SpolFun.BindCheckedComboBox(BCheckedComboBoxSklady, qSkl, "CisloNazov", "Oid")
    End Sub

    ''' <summary>
    ''' Global settings are reached through the unit of work's application data.
    ''' </summary>
    Private ReadOnly Property ADE As AplikaciaDataEcosun
        Get
            Return lUow.AplikaciaDataEcoSun
        End Get
    End Property

#End Region



    Private ReadOnly Property DajFocusedOrSelectedRows As List(Of Object)
        Get
            ' Grid row handles, either the selected ones or the focused one, are turned into row
            ' objects in the order that GetSelectedOrFocusedRows returns them.
            Return uPanelGrid.GetSelectedOrFocusedRows.Select(Function(row) uPanelGrid.GridView.GetRow(row)).ToList
        End Get
    End Property

    'tu urci kolekciu ktora sa zasiela, tu sa urci z ktoreho sa do tlacaku posielaju hodnoty z gridu
    Private Function DajTypKolekcie() As Type
        ' Production entry and summary delivery send tPolFS, and the per-line delivery sends
        ' tTlacakRozvozPoLinkach. Every other ParentIndex, including the movement list, the order
        ' list and the FADL list, falls through to tDokladVE.
        If Me.JeTlacZadaniaDoVyroby OrElse JeTlacRozvozuPoLinkachSumarne Then
            Return GetType(tPolFS)
        ElseIf JeTlacRozvozuPoLinkach Then
            Return GetType(tTlacakRozvozPoLinkach)
        Else
            Return GetType(tDokladVE)
        End If
    End Function


End Class
End Namespace
