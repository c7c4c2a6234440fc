' Shows a grid of tDokladPDFV records, filtered by CriteriaFaDl, in UPanelGridVe, which acts as
' the parent for every detail tab. The Load handler builds the unit of work, the server collection
' VeCol and the parent grid. PageInit then fills whichever tab page it is raised for with a panel
' bound as a child of UPanelGridVe, so the tabs track the parent's rows. On closing, the form
' closes windows registered under the PDFV keys. Option Compare Text makes string comparisons in
' this file case-insensitive.
Option Compare Text

Namespace EcoSun.Win.Fenrevel
Public Class GridPDFV
    Inherits Fw.Win.bXtraForm

    Public FaSkl As Data.eFaSkl
    ''' <summary>
    ''' Read only in the Load handler, where it becomes the collection's filter, so it must be
    ''' assigned before the form loads; later changes are not applied.
    ''' </summary>
    Public CriteriaFaDl As DevExpress.Data.Filtering.CriteriaOperator

    ''' <summary>
    ''' Shared by the parent grid and the RTF text panels, which are handed this same collection
    ''' directly instead of going through a member name.
    ''' </summary>
    Private VeCol As Fw.Data.XPServerCollectionSourceSun

    Public Overrides Property ModulLock As Fw.Base.eAplikaciaTyp = Fw.Base.eAplikaciaTyp.DR

    Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()
        ' Must follow InitializeComponent, because UPanelGridVe is created there.
        UPanelGridVe.VypniCopy()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Private Sub GridVE_Load(sender As Object, e As EventArgs) Handles Me.Load
        UrobNadpisRot("Preddavky vystavené", True)

        ' A new unit of work is made on each load and owned by the collection built from it.
        Dim Uow As New Data.UnitOfWorkEcoSun(AplikaciaData)

        VeCol = New Fw.Data.XPServerCollectionSourceSun(Uow, GetType(Data.tDokladPDFV), CriteriaFaDl, False)

        UPanelGridVe.RokVisible = False

        ' GridID, defVolbaTlacak and RokVisible are set first so they are already in place when
        ' InitAsParent runs.
        UPanelGridVe.GridID = "PDFV"
        UPanelGridVe.defVolbaTlacak = 191

        UPanelGridVe.InitAsParent(VeCol, GetType(EditPDFV), AplikaciaWin, False, False)

    End Sub

    Private Sub XtraTabControl1_PageInit(page As Fw.Win.bXtraTabPage) Handles XtraTabControl1.PageInit
        ' Each branch creates one panel, adds it to the page, configures it and binds it to
        ' UPanelGridVe through a member name; a page not listed here gets no content.
        If page Is TabPagePolozky Then

            Dim UPanelGridPoloz = New uPanelGridPol
            page.AddPanel(UPanelGridPoloz, LayNew)
            UPanelGridPoloz.DC_Postfix = "PDFV"
            ' Items are view-only here: edit, fix, new, delete and double-click-to-create are all
            ' switched off before the child is bound.
            UPanelGridPoloz.ZakazEdit = True
            UPanelGridPoloz.OpravaDisabled = True
            UPanelGridPoloz.NovyDisabled = True
            UPanelGridPoloz.VymazDisabled = True
            UPanelGridPoloz.NechcemNovyDvojklik = True
            UPanelGridPoloz.TpohPanelu = Data.eTpoh.PDFV

            UPanelGridPoloz.InitAsChildPanel(UPanelGridVe, "PolozkyPDF", GetType(EditPolOVPFD), AplikaciaWin, False, False)
            UPanelGridPoloz.SchovajToolbar(False)


        ElseIf page Is TabPageSumar Then

            'vytvorime panelUserControl
            Dim UPanelVycisleniaDPH = New uPanelVycislenieDPH
            page.AddUserControl(UPanelVycisleniaDPH, Nothing)
            'inicializujeme ho na zaklade rodica a jeho kolekcie
            UPanelVycisleniaDPH.InitAsGridChild(UPanelGridVe)
        ElseIf page Is TabPageDPH Then

            Dim UPanelDph = New uPanelGridDPH
            page.AddPanel(UPanelDph, LayNew)
            UPanelDph.DC_Postfix = "PDFV"
            UPanelDph.InitAsChildPanel(UPanelGridVe, "DphPolozky", GetType(EditDph), AplikaciaWin, False, False)

        ElseIf page Is TabPageUhrady Then

            Dim UpanelGridVyuctovanie = New uPanelGridVyuctovaniePreddavku
            page.AddPanel(UpanelGridVyuctovanie, LayNew)
            UpanelGridVyuctovanie.OpravaDisabled = True
            UpanelGridVyuctovanie.NovyDisabled = True
            UpanelGridVyuctovanie.DC_Postfix = "PDFV"
            UpanelGridVyuctovanie.VymazDisabled = True
            UpanelGridVyuctovanie.NechcemNovyDvojklik = True

            UpanelGridVyuctovanie.InitAsChildPanel(UPanelGridVe, "Vysporiadanie", Nothing, AplikaciaWin, False, False)
        ElseIf page Is TabPageKontaciaFA Then

            Dim UpanelGridKonacia = New uPanelGridKontacie
            page.AddPanel(UpanelGridKonacia, LayNew)
            ' This panel uses the "FA" postfix, unlike the "PDFV" postfix used by the other panels
            ' on this form.
            UpanelGridKonacia.DC_Postfix = "FA"
            UpanelGridKonacia.InitAsChildPanel(UPanelGridVe, "GetKontacieFA", Nothing, AplikaciaWin, False, False)
        ElseIf page Is TabPageObjednavky Then

            Dim upanGridFA = New uPanelGridODPFV()
            page.AddPanel(upanGridFA, LayNew)

            upanGridFA.InitAsChildPanel(Me.UPanelGridVe, "Predfaktury", GetType(EditODPFV), AplikaciaWin, False, False)
        ElseIf page Is TabPagePrilohy Then

            Dim upanGridPrilohy = New uPanelGridFileEcoSun
            page.AddPanel(upanGridPrilohy, LayNew)
            upanGridPrilohy.InitAsChildPanel(Me.UPanelGridVe, "Prilohy", Nothing, AplikaciaWin, False, False)
        ElseIf page Is TabPagePoznamka Then

            Dim rtfpPoznamka = New Fw.Win.RTFpanel()
            page.AddUserControl(rtfpPoznamka, Nothing)
            ' The RTF panel binds to the Poznamka member of VeCol, and SablonaKluc is set only
            ' after that binding.
            rtfpPoznamka.InitAsGridChild(Me.UPanelGridVe, VeCol, "Poznamka", AplikaciaWin)
            rtfpPoznamka.SablonaKluc = "Hlavicka"
        ElseIf page Is BXtraTabTexty Then

            Dim UPanelTexty = New uPanelDvaTexty()
            page.AddUserControl(UPanelTexty, Nothing)
            ' Both text editors share one parent and collection and differ only in the member they
            ' edit, TextVrchny or TextSpodny.
            UPanelTexty.RtFpanelVrchny.InitAsGridChild(Me.UPanelGridVe, VeCol, "TextVrchny", AplikaciaWin)
            UPanelTexty.RtFpanelSpodny.InitAsGridChild(Me.UPanelGridVe, VeCol, "TextSpodny", AplikaciaWin)
            UPanelTexty.RtFpanelVrchny.SablonaKluc = "Hlavicka"
            UPanelTexty.RtFpanelSpodny.SablonaKluc = "Hlavicka"
        ElseIf page Is TabPageUdalostiDokladu Then

            Dim uPanelGridUdalosti = New uPanelGridUdalostDokladu()
            page.AddPanel(uPanelGridUdalosti, LayNew)
            uPanelGridUdalosti.ZakazEdit = True
            uPanelGridUdalosti.InitAsChildPanel(UPanelGridVe, "UdalostiDokladu", Nothing, AplikaciaWin, False, False)
        End If
    End Sub

    Private Sub XtraTabControl1_InitVisibility(tabControl As Fw.Win.bXtraTabControl) Handles XtraTabControl1.InitVisibility
        ' The DPH tab is visible exactly when PlatcaDPH is true for the current data.
        TabPageDPH.Visibility = AplikaciaData.PlatcaDPH
    End Sub

    Private Sub uPanelGridVe_Load(sender As Object, e As EventArgs) Handles Me.Load

        If Fw.Base.Systemove.IsDesignMode Then Exit Sub


    End Sub

    Private Sub GridVE_Shown(sender As Object, e As EventArgs) Handles Me.Shown
    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        Dim con As Fw.Win.bLayoutControl = DirectCast(sender, Fw.Win.bLayoutControl)
        Dim conLayoutVersion = con.LayoutVersion
        ' A saved layout from another version is dropped for the default; for example, stored
        ' version 1 against control version 2 restores the default layout, while matching versions
        ' keep the saved one.
        If e.PreviousVersion <> conLayoutVersion Then
            Me.BLayoutControl1.RestoreDefaultLayout()
        End If
    End Sub

    Private Sub GridVE_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Both the PDFV and PDFV_X keys are closed whenever this form closes.
        AplikaciaWin.PozatvarajOkna("PDFV")
        AplikaciaWin.PozatvarajOkna("PDFV_X")
    End Sub
End Class
End Namespace
