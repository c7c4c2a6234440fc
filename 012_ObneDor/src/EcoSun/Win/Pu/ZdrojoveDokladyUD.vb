' Shows a journal's source documents in a tab control with one tab per journal module, each
' holding a read-only grid. The constructor stores the journal and its document object, and the
' tab-control handlers read both. When the tab control raises InitVisibility, only the tabs for
' modules in the document object's module list stay visible. When it raises PageInit for a page,
' the page gets a new panel bound to the source documents of that tab's module.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pu
Public Class ZdrojoveDokladyUD
    Inherits bXtraForm
    ''' <summary>
    ''' Document side of the journal: supplies the module list, the per-module source-document sets
    ''' and the reference member for the panels.
    ''' </summary>
    Private DennikDoklad As tDennikDoklad
    ''' <summary>
    ''' Journal passed to the constructor; its group id and module set up every panel.
    ''' </summary>
    Private Dennik As tDennik

#Region " Windows Form Designer generated code "
    Public Sub New(lDennik As tDennik, lAplikaciaWin As AplikaciaWin)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Both fields must be set before the tab control raises PageInit or InitVisibility,
        ' because those handlers read them without null checks.
        DennikDoklad = lDennik.DennikDoklad
        Dennik = lDennik
        AplikaciaWin = lAplikaciaWin
    End Sub
#End Region

    ''' <summary>
    ''' A null page gets no panel. A page that matches none of the tabs still has a panel added by
    ''' DajPanel, but that panel is left uninitialised.
    ''' </summary>
    Private Sub XtraTabControl1_PageInit(page As bXtraTabPage) Handles BXtraTabControl1.PageInit
        Dim Panel As uPanelGrid = Nothing

        If page IsNot Nothing Then
            Panel = DajPanel(page)
        End If

        If page Is tabPokladna Then
            ' Each branch binds the panel to the source-document set for the tab's module, so the
            ' tab-to-module pairing here must match the one in NastavTabyModulov.
            Panel.InitAsParent(DennikDoklad.ZdrojoveDoklady(eDennikModul.Pokladna), Nothing, AplikaciaWin, False, False, Nothing)

        ElseIf page Is tabBanka Then
            Panel.InitAsParent(DennikDoklad.ZdrojoveDoklady(eDennikModul.Banka), Nothing, AplikaciaWin, False, False, Nothing)

        ElseIf page Is tabFV Then
            Panel.InitAsParent(DennikDoklad.ZdrojoveDoklady(eDennikModul.FV), Nothing, AplikaciaWin, False, False, Nothing)

        ElseIf page Is tabFD Then
            Panel.InitAsParent(DennikDoklad.ZdrojoveDoklady(eDennikModul.FD), Nothing, AplikaciaWin, False, False, Nothing)

        ElseIf page Is tabPDFV Then
            Panel.InitAsParent(DennikDoklad.ZdrojoveDoklady(eDennikModul.PDFV), Nothing, AplikaciaWin, False, False, Nothing)
        ElseIf page Is tabPDFD Then
            Panel.InitAsParent(DennikDoklad.ZdrojoveDoklady(eDennikModul.PDFD), Nothing, AplikaciaWin, False, False, Nothing)
        ElseIf page Is tabVE Then
            Panel.InitAsParent(DennikDoklad.ZdrojoveDoklady(eDennikModul.VE), Nothing, AplikaciaWin, False, False, Nothing)
        ElseIf page Is tabPE Then
            Panel.InitAsParent(DennikDoklad.ZdrojoveDoklady(eDennikModul.PE), Nothing, AplikaciaWin, False, False, Nothing)
        ElseIf page Is tabVI Then
            Panel.InitAsParent(DennikDoklad.ZdrojoveDoklady(eDennikModul.VI), Nothing, AplikaciaWin, False, False, Nothing)
        ElseIf page Is tabPI Then
            Panel.InitAsParent(DennikDoklad.ZdrojoveDoklady(eDennikModul.PI), Nothing, AplikaciaWin, False, False, Nothing)
        ElseIf page Is tabUhrFV Then
            Panel.InitAsParent(DennikDoklad.ZdrojoveDoklady(eDennikModul.FVUhrady), Nothing, AplikaciaWin, False, False, Nothing)
        ElseIf page Is tabUhrFD Then
            Panel.InitAsParent(DennikDoklad.ZdrojoveDoklady(eDennikModul.FDUhrady), Nothing, AplikaciaWin, False, False, Nothing)
        ElseIf page Is tabUhrPFV Then
            Panel.InitAsParent(DennikDoklad.ZdrojoveDoklady(eDennikModul.PFVUhrady), Nothing, AplikaciaWin, False, False, Nothing)
        ElseIf page Is tabUhrPFD Then
            Panel.InitAsParent(DennikDoklad.ZdrojoveDoklady(eDennikModul.PFDUhrady), Nothing, AplikaciaWin, False, False, Nothing)
        End If

    End Sub
    Private Sub ZdrojoveDokladyUD_Shown(sender As Object, e As EventArgs) Handles Me.Shown

    End Sub

    ''' <summary>
    ''' Tab visibility is recomputed from the module list each time the tab control raises this
    ''' event.
    ''' </summary>
    Private Sub BXtraTabControl1_InitVisibility(tabControl As bXtraTabControl) Handles BXtraTabControl1.InitVisibility
        NastavTabyModulov()
    End Sub
    ''' <summary>
    ''' Hides every page first, so any tab whose module is missing from the list stays hidden. An
    ''' empty list leaves all tabs hidden, and a module listed twice just sets the same tab visible
    ''' again.
    ''' </summary>
    Private Sub NastavTabyModulov()
        For Each page As bXtraTabPage In BXtraTabControl1.TabPages
            page.Visibility = False
        Next
        For Each Modul As eDennikModul In DennikDoklad.Moduly
            ' There is no Case Else, so a module without a matching tab is skipped.
            Select Case Modul
                Case eDennikModul.Pokladna
                    tabPokladna.Visibility = True
                Case eDennikModul.Banka
                    tabBanka.Visibility = True
                Case eDennikModul.FV
                    tabFV.Visibility = True
                Case eDennikModul.FD
                    tabFD.Visibility = True
                Case eDennikModul.VE
                    tabVE.Visibility = True
                Case eDennikModul.PE
                    tabPE.Visibility = True
                Case eDennikModul.VI
                    tabVI.Visibility = True
                Case eDennikModul.PI
                    tabPI.Visibility = True
                Case eDennikModul.FVUhrady
                    tabUhrFV.Visibility = True
                Case eDennikModul.FDUhrady
                    tabUhrFD.Visibility = True
                Case eDennikModul.PFVUhrady
                    tabUhrPFV.Visibility = True
                Case eDennikModul.PFDUhrady
                    tabUhrPFD.Visibility = True
                Case eDennikModul.PDFV
                    tabPDFV.Visibility = True
                Case eDennikModul.PDFD
                    tabPDFD.Visibility = True

            End Select
        Next

    End Sub

    ''' <summary>
    ''' Creates a fresh panel and attaches it to the page. The panel is always read-only, has no
    ''' title bar and is filtered to the journal's group.
    ''' </summary>
    Private Function DajPanel(page As bXtraTabPage) As uPanelGrid
        Dim pane As New uPanelGridZdrojUD
        page.AddPanel(pane, LayNew)
        pane.ZakazEdit = True
        pane.ZobrazitBarNadpis = False
        pane.GroupOid = Dennik.GroupOid

        ' The reference member is chosen from the journal's own module, not the tab's module, so
        ' every tab's panel gets the same member.
        pane.RefMember = DennikDoklad.ZdrojovaReferenciaMember(Dennik.Modul)


        Return pane
    End Function

End Class
End Namespace
