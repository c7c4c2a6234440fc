' Prepares the production printouts for one node of the print tree, where the node's ParentIndex
' picks the document type, the stored layout name and, for the current-record choice, the class
' whose records feed the report. Tlac fills a ReportParObjEcoSun, lets the base class run, then
' passes a fixed layout name to PripravReport, and ChcemPridatVlastne registers the same names as
' custom layouts. UpravDataSource swaps the report's collection for one built from the radio
' selection's criteria. A feeder lookup filled in PoShowGroup from the print tool's printer is
' read back when the report raises NastavZdrojPapieru.
Option Compare Text

Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports System.Linq
Imports System.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraReports
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports System.Drawing.Printing
Imports DevExpress.XtraPrinting
Imports ObneDor.EcoSun.Win.Pu


Namespace EcoSun.Win.Fenrevel
Partial Public Class TlacakVyroba
    Inherits TlacakEcoSun

    Public Sub New()
        MyBase.New()

        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Keeps the launch panel from the parameters and builds the radio-selection object over it
    ''' before the designer controls are created.
    ''' </summary>
    Public Sub New(ByVal lParamParEcoSun As TlacakParametreEcoSun,
                   ByVal lstruTlacakTree As TlacakForm.TlacakTreeItem,
                   ByVal lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)
        uPanelSpustenia = lParamParEcoSun.Panel
        lObjektRadiaVybery = New ObjektRadioVybery(uPanelSpustenia)
        InitializeComponent()
    End Sub
    Dim lrpt As ReportPrehladBase = Nothing

    ''' <summary>
    ''' Returns True whatever happens; a report is prepared only when the base Tlac accepts the
    ''' print, and the origin argument reaches it as Nothing. An index missing from the last Select
    ''' gets parameters built but no report.
    ''' </summary>
    Public Overrides Function Tlac(ByVal odkial As eGroupNastavenieTlace, ByVal cotlacim As eTypTlace) As Boolean
        Dim lButtonHelper = New ReportHelperEcoSun(CType(Me, TlacakBase), eIDTlacitka.VyberTlacZGridu)
        Dim lReportParam = New ReportParObjEcoSun With {
                .RozlozenieReportu = oTlacakTree.NazovRepxVlastne,
                .ParamTagRep = Nothing
                }
        ' Only index 312 gets the label document type; every other index, including 291 and 820,
        ' gets the general production-order type.
        Select Case oTlacakTree.ParentIndex
            Case 312
                lReportParam.TypDokladu = eUdalostZaznamuTyp.VyrPrikazStitokFENREVEL
            Case Else
                lReportParam.TypDokladu = eUdalostZaznamuTyp.VyrPrikazFENREVEL
        End Select
        ' For 305 and 310 to 313 the report is forced to the rptInternyDoklad class with no helper
        ' criteria; 291, 301 and 820 keep what the parameter object already holds.
        Select Case oTlacakTree.ParentIndex
            Case 305, 310, 311, 312, 313
                lReportParam.Pomcriteria = Nothing
                lReportParam.typReportu = GetType(rptInternyDoklad)
        End Select
        If MyBase.Tlac(Nothing, cotlacim) Then
            Select Case Me.oTlacakTree.ParentIndex
                ' Each index maps to one stored layout name, and the same pairs appear in
                ' ChcemPridatVlastne, so a new report needs an entry in both places.
                Case 291 : PripravReport("RPT_FENREVEL_MzdovyListok", Me.oTlacakTree.NodeNazov, Nothing, Nothing, lReportParam, lButtonHelper, False)
                Case 301 : PripravReport("RPT_FENREVEL_VyrobPrikaz", Me.oTlacakTree.NodeNazov, Nothing, Nothing, lReportParam, lButtonHelper, False)
                Case 305 : PripravReport("RPT_FENREVEL_VyrPrikaz", Me.oTlacakTree.NodeNazov, Nothing, Nothing, lReportParam, lButtonHelper, False)
                Case 310 : PripravReport("RPT_FENREVEL_VyrPrikazSprievodka", Me.oTlacakTree.NodeNazov, Nothing, Nothing, lReportParam, lButtonHelper, False)
                Case 311 : PripravReport("RPT_FENREVEL_VyrPrikazOperacie", Me.oTlacakTree.NodeNazov, Nothing, Nothing, lReportParam, lButtonHelper, False)
                Case 312 : PripravReport("RPT_FENREVEL_VyrPrikazStitok", Me.oTlacakTree.NodeNazov, Nothing, Nothing, lReportParam, lButtonHelper, False)
                Case 313 : PripravReport("RPT_FENREVEL_VyrPrikazPrehlad", Me.oTlacakTree.NodeNazov, Nothing, Nothing, lReportParam, lButtonHelper, False)
                Case 820 : PripravReport("rptStitokDeleniePol", Me.oTlacakTree.NodeNazov, Nothing, Nothing, lReportParam, lButtonHelper, False)
            End Select
        End If
        Return True
    End Function

    Public Overrides Sub ChcemPridatVlastne()
        ' Runs only for nodes whose state is Vlastne.
        If oTlacakTree.TypStav = eTypStav.Vlastne Then
            Select Case Me.oTlacakTree.ParentIndex
                Case 291 : PridajVlastne(oTlacakTree, "RPT_FENREVEL_MzdovyListok")
                Case 301 : PridajVlastne(oTlacakTree, "RPT_FENREVEL_VyrobPrikaz")
                Case 305 : PridajVlastne(oTlacakTree, "RPT_FENREVEL_VyrPrikaz")
                Case 310 : PridajVlastne(oTlacakTree, "RPT_FENREVEL_VyrPrikazSprievodka")
                Case 311 : PridajVlastne(oTlacakTree, "RPT_FENREVEL_VyrPrikazOperacie")
                Case 312 : PridajVlastne(oTlacakTree, "RPT_FENREVEL_VyrPrikazStitok")
                Case 313 : PridajVlastne(oTlacakTree, "RPT_FENREVEL_VyrPrikazPrehlad")
                Case 820 : PridajVlastne(oTlacakTree, "rptStitokDeleniePol")
            End Select
        End If
    End Sub
    Private Sub ReportPrehladBase_NastavZdrojPapieru(sender As ReportPrehladBase) _
                                                     Handles rpt.NastavZdrojPapieru
        ' nastav zdroj papiera, z ktorého ma byt tlačené
        If BLookUpVyberPodavaca.EditValue IsNot Nothing Then
            ' Matches the chosen feeder by name among the print tool's paper sources; Option
            ' Compare Text makes the match ignore case, and if several sources share a name the
            ' last one wins. With no match the report's paper source is left as it was.
            For Each zdroj As PaperSource In nastrojTlace.PrinterSettings.PaperSources
                If zdroj.SourceName = CStr(BLookUpVyberPodavaca.EditValue) Then
                    sender.oMemoryParametreRpt.ZdrojPapiera = zdroj
                End If
            Next
        Else
            ' With no feeder chosen only a notice is shown and the report's paper source is not
            ' touched.
            Info.Oznam("Nebol vybratý podávač papiera. Použije sa prednastavený.")
        End If
    End Sub


    ''' <summary>
    ''' Printing from the grid is always enabled; whether the current or the marked rows are used
    ''' comes from the radio selection at the time of the call.
    ''' </summary>
    Public Overrides Function JeTlacZGridu() As (JeTlac As Boolean, Typ As eAkeZaznamyGridu)
        Dim lTypZGridu As eAkeZaznamyGridu = lObjektRadiaVybery.VyberZGridu
        Return (JeTlac:=True, Typ:=lTypZGridu)
    End Function

    Public Overrides Sub UpravDataSource()
        ' Only the current-record choice rebuilds the data, and only when the report's collection
        ' is not empty; otherwise the existing collection stays.
        If lObjektRadiaVybery.VyberZGridu = eAkeZaznamyGridu.Aktualny Then
            With rpt.rpt.XpCollectionSun1
                If .Count > 0 Then
                    Dim xpcollPom As XPCollectionSunDisplay = Nothing
                    Dim count As Integer
                    ' nastav tu Typ that you need
                    Select Case Me.oTlacakTree.ParentIndex
                        Case 291 'ukl 
                            xpcollPom = New XPCollectionSunDisplay(rpt.rpt.XpCollectionSun1.Session, GetType(tUkolovyListok),
                                                                   lObjektRadiaVybery.DajCriteriaAktAleboOznacene And
                                                                   CriteriaOperator.FromLambda(Of tUkolovyListok)(Function(x) x.Typ = eUkolovyListokTyp.TvarovaciUkolovyListok),
                                                                   New SortProperty() {})
                        Case 301 'VyrobnyPrikazPresnyProgram
                            xpcollPom =
                                New XPCollectionSunDisplay(rpt.rpt.XpCollectionSun1.Session, GetType(tVyrobnyPrikaz),
                                                           lObjektRadiaVybery.DajCriteriaAktAleboOznacene,
                                                           New SortProperty() {})
                        Case 305, 310, 311, 312, 313 'VyrobnyPrikaz
                            xpcollPom =
                                New XPCollectionSunDisplay(rpt.rpt.XpCollectionSun1.Session, GetType(tVyrobnyPrikaz),
                                                           lObjektRadiaVybery.DajCriteriaAktAleboOznacene,
                                                           New SortProperty() {})
                        Case 820
                            xpcollPom = New XPCollectionSunDisplay(rpt.rpt.XpCollectionSun1.Session, GetType(tDeleniePol),
                                                       lObjektRadiaVybery.DajCriteriaAktAleboOznacene, New SortProperty() {})
                    End Select
                    ' Components are linked to items only when the collection holds production
                    ' orders and the node's own Index, not its ParentIndex, is 291 or 301.
                    If xpcollPom.ObjectClassInfo.ClassType Is GetType(tVyrobnyPrikaz) And ((Me.oTlacakTree.Index = 291) Or
                                                                                           (Me.oTlacakTree.Index = 301)) _
                    Then
                        xpcollPom = NaplnPolozkuDoKomponenaru(xpcollPom)
                    End If


                    count = xpcollPom.Count

                    ' The new collection is set on the wrapper, on the inner report and on its
                    ' collection property so that all three read the same rows.
                    rpt.DataSource = xpcollPom

                    rpt.rpt.DataSource = xpcollPom
                    rpt.rpt.XpCollectionSun1 = xpcollPom
                End If
            End With
        End If
    End Sub

    ''' <summary>
    ''' For each production order with at least one item, points every component on the first item's
    ''' stock card back to that item for printing. Orders without items are skipped, the same
    ''' collection is returned, and the changed components are not saved here.
    ''' </summary>
    Private Function NaplnPolozkuDoKomponenaru(ByVal xpc As XPCollectionSunDisplay) As XPCollectionSunDisplay
        Dim vp As tVyrobnyPrikaz
        Dim pol As tVyrobnyPrikazPol
        For Each vp In xpc
            If vp.PolozkyVP.Count = 0 Then
                Continue For
            End If
            pol = CType(vp.PolozkyVP(0), tVyrobnyPrikazPol)
            For Each kom As tKomponentar In pol.SkladKarta.Komponenty
                kom.PolozkaVPpreTlac = pol
            Next

        Next
        Return xpc
    End Function

    ''' <summary>
    ''' pri Zobrazen4 zalozky
    ''' </summary>
    Public Overrides Sub PoShowGroup()

        MyBase.PoShowGroup()

        ' Controls are initialised after the base class has shown the group and before the feeder
        ' list is filled.
        InitControls()

        ' vzdy, ked su volané možnosti výberu tlače napníme zoznam dostupných podávačov
        If nastrojTlace.PrinterSettings.IsDefaultPrinter Then _
            NastavPodavace(_dataTablePodavace, BLookUpVyberPodavaca, nastrojTlace.PrinterSettings.PaperSources)

        NacitajHodnotuPrvku(BLookUpVyberPodavaca)
    End Sub
    Private _dataTablePodavace As DataTable

    ''' <summary>
    ''' Fills a one-column table with the paper source names and binds it to the lookup, using that
    ''' column as both value and display. A Nothing table is replaced by a new one, while an
    ''' existing table gets the names appended. The first source becomes the selected value when its
    ''' name is not empty; with no sources the value is left alone.
    ''' </summary>
    Private Shared Sub NastavPodavace(ByVal tableZdrojPapiera As DataTable,
                                      ByVal lookUpEdit As bLookUpEdit, ByVal podavacePapiera As PrinterSettings.PaperSourceCollection)
        Dim pPodavacPapiera As PaperSource = Nothing                   ' podavac papiera
        If podavacePapiera.Count > 0 Then pPodavacPapiera = podavacePapiera(0)

        If tableZdrojPapiera Is Nothing Then
            tableZdrojPapiera = New DataTable
            tableZdrojPapiera.Columns.Add(New DataColumn("Zdroj papiera", GetType(String)))
        End If

        For Each pPodavacPomocny As PaperSource In podavacePapiera
            tableZdrojPapiera.Rows.Add(pPodavacPomocny.SourceName)
        Next

        If pPodavacPapiera IsNot Nothing AndAlso pPodavacPapiera.SourceName.IsNotEmpty() Then
            lookUpEdit.EditValue = pPodavacPapiera.SourceName
        End If

        lookUpEdit.VypniTriBodkyTlacitka = True

        lookUpEdit.Properties.DataSource = tableZdrojPapiera
        lookUpEdit.Properties.ValueMember = "Zdroj papiera"
        lookUpEdit.Properties.DisplayMember = "Zdroj papiera"

    End Sub
    ''' <summary>
    ''' Naplnime data pre zobrazenie na obrazovku
    ''' </summary>
    ''' <param name="xpc"></param>
    Private Sub NaplnPolozkuPreTlac(ByRef xpc As XPCollectionSunDisplay)
        ' zatiaľ nie je využitá
    End Sub

    Private Sub TlacakVyroba_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Hides the feeder choice for 305 and 310 to 313, the same indexes for which Tlac uses
        ' rptInternyDoklad.
        Dim lpole = {305, 310, 311, 312, 313}

        If lpole.Contains(oTlacakTree.ParentIndex) Then
            VyberPodavaca.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

    End Sub

    ''' <summary>
    ''' The link and print tool over a fresh printing system are used here only to read the printer
    ''' settings and their paper sources.
    ''' </summary>
    Dim componentLink As New PrintableComponentLink(New PrintingSystem)
    Dim nastrojTlace As New PrintTool(componentLink.PrintingSystemBase)
    ''' <summary>
    ''' Created only by the constructor with parameters; JeTlacZGridu and UpravDataSource both read
    ''' it.
    ''' </summary>
    Dim lObjektRadiaVybery As ObjektRadioVybery
    Dim uPanelSpustenia As uPanelGrid

End Class
End Namespace
