' Shows a server-side grid of tDokladPDFD documents, filtered by CriteriaFaDl, with EditPDFD as
' the edit form. The extra tab pages are built when the tab control raises PageInit for each one,
' and every page's panel binds to the main panel UPanelGridPe. VeCol is created on Load and then
' reused by the rich-text tabs. So Load must run before those tabs initialize, and CriteriaFaDl
' must be set before Load.
Option Compare Text

Imports DevExpress.XtraEditors

Imports DevExpress.Xpo
Imports ObneDor.Fw.Win
Imports DevExpress.XtraBars
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win

Namespace EcoSun.Win.Fenrevel
Public Class GridPDFD
    Inherits bXtraForm

    Public FaSkl As eFaSkl
    ''' <summary>
    ''' Read only in Load, where it becomes the collection source's filter. Assigning it later does
    ''' not refilter an open grid.
    ''' </summary>
    Public CriteriaFaDl As CriteriaOperator
    ''' <summary>
    ''' Created in Load and shared with the note and text tabs in PageInit.
    ''' </summary>
    Private VeCol As XPServerCollectionSourceSun

    Public Overrides Property ModulLock As Fw.Base.eAplikaciaTyp = Fw.Base.eAplikaciaTyp.PDFD

    Sub New(lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        UPanelGridPe.VypniCopy()

    End Sub

    Private Sub GridVE_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        UrobNadpisRot("Preddavky došlé", True)
        ' The unit of work is created here and belongs to the collection source from then on.
        Dim uow As Session = New UnitOfWorkEcoSun(AplikaciaData)
        VeCol = New XPServerCollectionSourceSun(uow, GetType(tDokladPDFD), CriteriaFaDl, False)
        UPanelGridPe.RokVisible = False
        ' EditPDFD is the form opened to edit a row. The two False flags are passed through
        ' unchanged.
        UPanelGridPe.InitAsParent(VeCol, GetType(EditPDFD), AplikaciaWin, False, False)
        ' The grid ID is the key "PDFD", the same key that is passed to PozatvarajOkna on closing.
        UPanelGridPe.GridID = "PDFD"

    End Sub

    Private Sub XtraTabControl1_PageInit(page As bXtraTabPage) Handles XtraTabControl1.PageInit

        If page Is TabPagePolozky Then
            Dim p As New uPanelGridPol()
            page.AddPanel(p, LayNew)
            p.DC_Postfix = "PDFD"
            ' The items tab is view-only: editing, new, fix and delete are all switched off, and a
            ' double-click does not create a row.
            p.ZakazEdit = True
            p.OpravaDisabled = True
            p.NovyDisabled = True
            p.VymazDisabled = True
            p.NechcemNovyDvojklik = True
            p.TpohPanelu = eTpoh.PDFD
            ' "PolozkyPDF" names the member on the selected parent record that feeds this child
            ' grid.
            p.InitAsChildPanel(UPanelGridPe, "PolozkyPDF", GetType(EditPolOVPFD), AplikaciaWin, False, False)
            p.SchovajToolbar(False)
        ElseIf page Is TabPageSumar Then
            Dim p As New uPanelVycislenieDPH()
            page.AddUserControl(p, Nothing)
            ' The summary panel takes its data straight from the parent grid and gets no layout.
            p.InitAsGridChild(UPanelGridPe)
        ElseIf page Is TabPageDPH Then
            Dim p As New uPanelGridDPH()

            page.AddPanel(p, LayNew)
            p.DC_Postfix = "PDFD"
            p.InitAsChildPanel(UPanelGridPe, "DphPolozky", GetType(EditDph), AplikaciaWin, False, False)
        ElseIf page Is TabPageUhrady Then

            Dim p As New uPanelGridVyuctovaniePreddavku()
            p.OpravaDisabled = True
            p.NovyDisabled = True
            p.DC_Postfix = "PDFD"
            p.VymazDisabled = True
            p.NechcemNovyDvojklik = True
            page.AddPanel(p, LayNew)
            p.InitAsChildPanel(UPanelGridPe, "Vysporiadanie", Nothing, AplikaciaWin, False, False)

        ElseIf page Is TabPageKontaciaFA Then
            Dim p As New uPanelGridKontacie()
            page.AddPanel(p, LayNew)
            ' Uses the postfix "FA", whereas the other panels here use "PDFD".
            p.DC_Postfix = "FA"
            p.InitAsChildPanel(UPanelGridPe, "GetKontacieFA", Nothing, AplikaciaWin, False, False)
        ElseIf page Is TabPageObjednavky Then
            Dim p As New uPanelGridOVPFD()
            page.AddPanel(p, LayNew)
            p.InitAsChildPanel(UPanelGridPe, "Predfaktury", GetType(EditOVPFD), AplikaciaWin, False, False)

        ElseIf page Is TabPagePrilohy Then

            Dim p As New uPanelGridFileEcoSun()
            page.AddPanel(p, LayNew)
            p.InitAsChildPanel(UPanelGridPe, "Prilohy", Nothing, AplikaciaWin, False, False)

        ElseIf page Is TabPagePoznamka Then
            Dim u As New RTFpanel()
            page.AddUserControl(u, Nothing)
            ' Unlike the grid panels, the RTF panel also needs VeCol to read and write the
            ' "Poznamka" text of the current record.
            u.InitAsGridChild(UPanelGridPe, VeCol, "Poznamka", AplikaciaWin)
            u.SablonaKluc = "Hlavicka"
        ElseIf page Is BXtraTabTexty Then
            Dim u As New uPanelDvaTexty()
            page.AddUserControl(u, Nothing)
            u.RtFpanelVrchny.InitAsGridChild(UPanelGridPe, VeCol, "TextVrchny", AplikaciaWin)
            u.RtFpanelSpodny.InitAsGridChild(UPanelGridPe, VeCol, "TextSpodny", AplikaciaWin)
            u.RtFpanelVrchny.SablonaKluc = "Hlavicka"
            u.RtFpanelSpodny.SablonaKluc = "Hlavicka"
        End If

    End Sub

    Private Sub XtraTabControl1_InitVisibility(tabControl As bXtraTabControl) Handles XtraTabControl1.InitVisibility

        ' The VAT tab appears only when AplikaciaData reports that the firm is a VAT payer.
        TabPageDPH.Visibility = AplikaciaData.PlatcaDPH

    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(ByVal sender As Object, ByVal e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        Dim layout As String = CType(sender, bLayoutControl).LayoutVersion
        ' When the saved layout version differs from the control's current one, the saved layout
        ' is dropped and the default is restored.
        If (e.PreviousVersion <> layout) Then BLayoutControl1.RestoreDefaultLayout()
    End Sub

    Private Sub GridVE_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' RokVisible is set to False again once the form is shown, repeating the setting made in
        ' Load.
        UPanelGridPe.RokVisible = False
    End Sub

    Private Sub GridVE_Closing(sender As Object, e As ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Closes the windows registered under "PDFD" and "PDFD_X" together with this grid.
        AplikaciaWin.PozatvarajOkna("PDFD")
        AplikaciaWin.PozatvarajOkna("PDFD_X")
    End Sub
End Class
End Namespace
