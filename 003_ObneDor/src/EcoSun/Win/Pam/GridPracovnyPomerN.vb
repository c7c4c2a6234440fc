' A form that lists tPamPracovnyPomer records in a server-side grid and fills its tab pages with
' detail panels when the tab control raises PageInit for each page. On Load it opens a unit of
' work, wraps it in a collection source, hands that source to the main grid panel, and then
' narrows the source's fixed filter. PageInit builds one panel type per page and ties it to the
' main panel through a member name and an edit form type. Most pages stay empty unless the current
' user has full access to "MzdoveVypocitane". Permission checks always test "PristupAgendaPAM",
' whatever right is asked for.
Imports ObneDor.Fw.Data
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraLayout
Imports DevExpress.XtraBars
Imports DevExpress.Xpo
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base

Namespace EcoSun.Win.Pam
Public Class GridPracovnyPomerN
    Inherits bXtraForm

    ''' <summary>
    ''' Created in Load and left as Nothing in design mode; its fixed filter is changed only after
    ''' the main panel has been given it.
    ''' </summary>
    Private MainCollection As XPServerCollectionSourceSun

    ''' <summary>
    ''' The base form receives the application object before the designer components exist.
    ''' </summary>
    Public Sub New(lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Chains to the first constructor so the designer components exist first; lGridFormParametre
    ''' must not be Nothing, because its RezimFormu is read right away.
    ''' </summary>
    Public Sub New(lAplikaciaWin As AplikaciaWin, lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)
        Me.GridFormParam = lGridFormParametre
        Me.RezimFormu = Me.GridFormParam.RezimFormu
    End Sub

    Private Sub GridProjekt_Load(sender As Object, e As System.EventArgs) Handles Me.Load

        ' In the designer no unit of work or data source is created, so the form can open there
        ' without data access.
        If Not Systemove.IsDesignMode Then
            Dim lUow As New UnitOfWorkEcosunPam(AplikaciaData)
            Me.MainCollection = New XPServerCollectionSourceSun(lUow, GetType(tPamPracovnyPomer))
            Me.UPanelGridPracovnyPomer1.InitAsParent(Me.MainCollection, Nothing, AplikaciaWin, false, false)

            ' The current FixedFilterCriteria and the same unit of work are passed in, and the
            ' returned criteria replace the old ones.
            MainCollection.FixedFilterCriteria = PamHsUzivatelFilter.SpojSCriteriaPracovnehoPomeru(lUow, MainCollection.FixedFilterCriteria)

        End If

    End Sub

    ''' <summary>
    ''' Each branch creates one panel, binds it to the main panel by a member name and an edit form
    ''' type, and adds it to the page with LayNew; a page matching no branch gets no panel.
    ''' </summary>
    Private Sub XtraTabControl1_PageInit(page As bXtraTabPage) Handles TabControlPracovnyPomer.PageInit

        ' Mzdove polozky, Odmenovanie and Prilohy are built without the access check that guards
        ' every other page.
        If page Is tabMzdovePolozky Then

            Dim newPanel As New uPanelGridMzdovePlozky
            newPanel.InitAsChildPanel(Me.UPanelGridPracovnyPomer1, "ZakladneMzdovePolozky", GetType(EditMzdovePolozky), AplikaciaWin, false, false)
            newPanel.BarSubItemTlac.Visibility = BarItemVisibility.Never
            page.AddPanel(newPanel, MyBase.LayNew)

        ElseIf page Is TabOdmenovanie Then

            Dim newPanel As New uPanelGridOdmenovanie
            newPanel.InitAsChildPanel(Me.UPanelGridPracovnyPomer1, "Odmenovanie", GetType(EditOdmenovanie), AplikaciaWin, false, false)
            newPanel.BarSubItemTlac.Visibility = BarItemVisibility.Never
            page.AddPanel(newPanel, MyBase.LayNew)

        ElseIf page Is tabNepritomnost Then

            ' When the user lacks full access, the page is left empty instead of showing the
            ' panel.
            If (CType(AplikaciaData, AplikaciaDataEcosun)).AktualnyUzivatel.Pristup("MzdoveVypocitane") = ePristup.pristup_plny Then

                Dim newPanel As New uPanelGridNepritomnost
                newPanel.InitAsChildPanel(Me.UPanelGridPracovnyPomer1, "Nepritomnost", GetType(EditNepritomnost), AplikaciaWin, false, false)
                newPanel.BarSubItemTlac.Visibility = BarItemVisibility.Never
                page.AddPanel(newPanel, MyBase.LayNew)

            End If

        ElseIf page Is tabOdchylky Then

            If (CType(AplikaciaData, AplikaciaDataEcosun)).AktualnyUzivatel.Pristup("MzdoveVypocitane") = ePristup.pristup_plny Then

                Dim newPanel As New uPanelGridOdchylkyPodlaCisla
                ' dc_Postfix is set before InitAsChildPanel runs. This page and the ELDP page keep
                ' their print submenu visible.
                newPanel.dc_Postfix = "Cislo_PP"
                newPanel.InitAsChildPanel(Me.UPanelGridPracovnyPomer1, "Odchylky", GetType(EditOdchylkyPodlaCisla), AplikaciaWin, false, false)
                page.AddPanel(newPanel, MyBase.LayNew)

            End If

        ElseIf page Is tabDDS Then

            If (CType(AplikaciaData, AplikaciaDataEcosun)).AktualnyUzivatel.Pristup("MzdoveVypocitane") = ePristup.pristup_plny Then

                Dim newPanel As New uPanelGridDDS
                newPanel.InitAsChildPanel(Me.UPanelGridPracovnyPomer1, "PamDDS", GetType(EditPamDDS), AplikaciaWin, false, false)
                newPanel.BarSubItemTlac.Visibility = BarItemVisibility.Never
                page.AddPanel(newPanel, MyBase.LayNew)

            End If

        ElseIf page Is tabELDP Then

            If (CType(AplikaciaData, AplikaciaDataEcosun)).AktualnyUzivatel.Pristup("MzdoveVypocitane") = ePristup.pristup_plny Then

                Dim newPanel As New uPanelGridPamELDochodkovehoPoistenia
                newPanel.InitAsChildPanel(Me.UPanelGridPracovnyPomer1, "PamELDP", GetType(EditELDP), AplikaciaWin, false, false)
                page.AddPanel(newPanel, MyBase.LayNew)

            End If

        ElseIf page Is tabRLFO Then

            If (CType(AplikaciaData, AplikaciaDataEcosun)).AktualnyUzivatel.Pristup("MzdoveVypocitane") = ePristup.pristup_plny Then

                Dim newPanel As New uPanelGridZariadenie
                newPanel.InitAsChildPanel(Me.UPanelGridPracovnyPomer1, "RegistracneListyFO", GetType(EditRegistracnyListFO), AplikaciaWin, false, false)
                newPanel.BarSubItemTlac.Visibility = BarItemVisibility.Never
                page.AddPanel(newPanel, MyBase.LayNew)

            End If

        ElseIf page Is tabInfoKartaObcanaEU Then

            If (CType(AplikaciaData, AplikaciaDataEcosun)).AktualnyUzivatel.Pristup("MzdoveVypocitane") = ePristup.pristup_plny Then

                ' The EU and third-country pages share this panel type and the member
                ' "InfoKartaObcanEU". They differ only in the Boolean argument (False here, True
                ' for third countries) and in the edit form type.
                Dim newPanel As New uPanelGridInfoKartaObcanEU(False)
                newPanel.InitAsChildPanel(Me.UPanelGridPracovnyPomer1, "InfoKartaObcanEU", GetType(EditInfoKartaObcanEU), AplikaciaWin, false, false)
                newPanel.BarSubItemTlac.Visibility = BarItemVisibility.Never
                page.AddPanel(newPanel, MyBase.LayNew)

            End If

        ElseIf page Is tabInfoKartaObcana3Krajin Then

            If (CType(AplikaciaData, AplikaciaDataEcosun)).AktualnyUzivatel.Pristup("MzdoveVypocitane") = ePristup.pristup_plny Then

                Dim newPanel As New uPanelGridInfoKartaObcanEU(True)
                newPanel.InitAsChildPanel(Me.UPanelGridPracovnyPomer1, "InfoKartaObcanEU", GetType(EditInfoKartaObcan3Krajin), AplikaciaWin, false, false)
                newPanel.BarSubItemTlac.Visibility = BarItemVisibility.Never
                page.AddPanel(newPanel, MyBase.LayNew)

            End If

        ElseIf page Is TabUvazokNaHS Then

            If (CType(AplikaciaData, AplikaciaDataEcosun)).AktualnyUzivatel.Pristup("MzdoveVypocitane") = ePristup.pristup_plny Then

                Dim newPanel As New uPanelGridPracPomerNaHS
                newPanel.InitAsChildPanel(Me.UPanelGridPracovnyPomer1, "UvazokRozdeleniaNaHS", GetType(EditRozdelenyUvazokNaHs), AplikaciaWin, false, false)
                newPanel.BarSubItemTlac.Visibility = BarItemVisibility.Never
                page.AddPanel(newPanel, MyBase.LayNew)

            End If


        ElseIf page Is tabNemoc Then

            If (CType(AplikaciaData, AplikaciaDataEcosun)).AktualnyUzivatel.Pristup("MzdoveVypocitane") = ePristup.pristup_plny Then

                Dim newPanel As New uPanelGridNemoc
                ' No edit form type is given, and the three flags below make the panel
                ' browse-only: no editing and no new record on double-click.
                newPanel.InitAsChildPanel(Me.UPanelGridPracovnyPomer1, "Nemoc", Nothing, AplikaciaWin, false, false)
                newPanel.jePrezeraciMod = True
                newPanel.OpravaDisabled = True
                newPanel.NechcemNovyDvojklik = True

                newPanel.BarSubItemTlac.Visibility = BarItemVisibility.Never
                page.AddPanel(newPanel, MyBase.LayNew)

            End If

        ElseIf page Is tabPrilohy Then

            Dim newPanel As New uPanelGridFileEcoSun
            newPanel.InitAsChildPanel(Me.UPanelGridPracovnyPomer1, "Prilohy", Nothing, AplikaciaWin, false, false)
            newPanel.BarSubItemTlac.Visibility = BarItemVisibility.Never
            page.AddPanel(newPanel, MyBase.LayNew)

            ' Grid sorting is cleared so that only the collection's own order applies: newest
            ' DatumPridania first. MoveFirst then focuses that newest attachment. The cast expects
            ' DataSource to be an XPCollectionSun; any other type throws InvalidCastException.
            newPanel.GridView.SortInfo.ClearSorting()
            Dim sortings As New DevExpress.Xpo.SortingCollection
            ' String.Format with "{0}" returns the property name unchanged.
            sortings.Add(New SortProperty(String.Format("{0}", "DatumPridania"), DevExpress.Xpo.DB.SortingDirection.Descending))
            CType(newPanel.DataSource, XPCollectionSun).Sorting = sortings

            newPanel.GridView.MoveFirst()

        End If

    End Sub

    ''' <summary>
    ''' Layout upgrades are handed to the base form's reset handling.
    ''' </summary>
    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        MyBase.LayoutUpgradeReset(sender, e)
    End Sub

    ''' <summary>
    ''' lAkeOpravnenie is ignored, so every right requested for this form is checked as
    ''' "PristupAgendaPAM".
    ''' </summary>
    Public Overrides Function KontrolujOpravnenie(lAkeOpravnenie As String) As Boolean
        Return MyBase.KontrolujOpravnenie("PristupAgendaPAM")
    End Function

End Class
End Namespace
