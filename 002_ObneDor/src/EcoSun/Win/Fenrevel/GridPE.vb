' Shows a grid of tDokladPE documents in a server-mode collection, filtered by the caller's
' CriteriaFaDl combined with branch, user-group and allowed-document-type conditions built on
' Load. UPanelGridPe is the parent panel over that collection, with EditPE as its editor. Each tab
' page, when the tab control raises PageInit, gets a panel bound to UPanelGridPe, and most are
' chained to it as child panels. InitVisibility shows or hides tabs from module visibility, access
' rights and license flags. FaSkl and CriteriaFaDl must be set before Load, which reads both, and
' closing the form asks AplikaciaWin to close the "PE" and "PE_X" windows.
Option Compare Text
Imports System.ComponentModel
Imports DevExpress.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Fenrevel
Public Class GridPE
    Inherits bXtraForm
    ''' <summary>
    ''' Handed to the main panel on Load, and chooses the item panel's DC_Postfix: Dodaciel gives
    ''' "PEDL", any other value gives "PEFA".
    ''' </summary>
    Public FaSkl As eFaSkl
    ''' <summary>
    ''' Base filter from the caller, joined with AND to the conditions built in Load; left as
    ''' Nothing, only those conditions apply.
    ''' </summary>
    Public CriteriaFaDl As CriteriaOperator
    ''' <summary>
    ''' The collection behind UPanelGridPe, also given to the note and text panels so they work on
    ''' the same source.
    ''' </summary>
    Private VeCol As XPServerCollectionSourceSun
    Public Overrides Property ModulLock As eAplikaciaTyp = eAplikaciaTyp.FenrevelModulyFPD
    Private ReadOnly Property ADE As AplikaciaDataEcosun
        Get
            Return CType(Me.AplikaciaData, AplikaciaDataEcosun)
        End Get
    End Property

    Public Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        ' This call is required by the designer.
        InitializeComponent()
        Me.UPanelGridPe.UseQuickSearch = False

    End Sub

    Private Sub GridPE_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Me.UrobNadpisRot("Faktúry došlé", True)

        Dim uow As UnitOfWorkEcoSun
        uow = New UnitOfWorkEcoSun(Me.AplikaciaData)
        ' Starts as Nothing and each later condition is ANDed onto it; CriteriaOperator.And
        ' ignores Nothing operands, so the first real condition becomes the whole filter.
        Dim hs As CriteriaOperator = Nothing
        Dim OUzivatel As tNastaveniaOasisUzivatel = ADE.Nastavenia.UzivatelOasis
        ' The branch filter applies only when the user has a branch and the user settings do not
        ' turn off filtering by branch.
        If Not ADE.Nastavenia.Uzivatel.HS Is Nothing AndAlso Not OUzivatel.NefiltrovatDokladyPodlaHS Then
            ' Produces "HS=?" with the branch Oid as the parameter value.
            hs = CriteriaOperator.Parse(String.Format("{0}=?", "HS"), ADE.Nastavenia.Uzivatel.HS.Oid)
            ' Under ElneNex, documents with no branch also stay visible, so the plain branch
            ' filter is replaced.
            If (Me.AplikaciaData.SpolocneAppData.ElneNex) Then
                hs = CriteriaOperator.Parse(String.Format("{0}=? or isnull({1})", "HS", "HS"), ADE.Nastavenia.Uzivatel.HS.Oid)
            End If
        End If

        If (Me.AplikaciaData.SpolocneAppData.ElneNex) Then
            ' Only the listed group ids keep documents whose type code is "100-ZIV". For example,
            ' group "014" sees them, while group "100" gets an extra Typ.Kod<>"100-ZIV" condition.
            Select Case (Me.AplikaciaData.AktualnyUzivatel.Skupina.Id)
                Case "950", "014", "024", "025"
                Case Else
                    hs = CriteriaOperator.And(hs, CriteriaOperator.Parse("Typ.Kod<>?", "100-ZIV"))
            End Select
        End If

        ' Nothing here means the user may see every document type, so no condition is added.
        Dim CriteriaTypPohybu As CriteriaOperator = OUzivatel.DajCriteriaPrePovoleneTypyDokladu(eTpoh.PE, "Typ.Oid")
        If Not CriteriaTypPohybu Is Nothing Then
            hs = CriteriaOperator.And(hs, CriteriaTypPohybu)
        End If

        VeCol = New XPServerCollectionSourceSun(uow, GetType(tDokladPE), CriteriaOperator.And(CriteriaFaDl, hs), False)
        ' These panel properties are assigned before InitAsParent runs, and GridID is set after
        ' it.
        Me.UPanelGridPe.RokVisible = True
        Me.UPanelGridPe.NedavatMesiacDoTextu = True
        Me.UPanelGridPe.FaSkl = FaSkl
        Me.UPanelGridPe.InitAsParent(VeCol, GetType(EditPE), AplikaciaWin, False, False)
        Me.UPanelGridPe.GridID = "PE"


    End Sub

    ''' <summary>
    ''' Each branch fills one page. The child panels get UPanelGridPe as parent plus a member name
    ''' such as "Polozky", and pass an editor type only where rows can be opened; Nothing means no
    ''' edit form.
    ''' </summary>
    Private Sub XtraTabControl1_PageInit(ByVal page As bXtraTabPage) Handles XtraTabControl1.PageInit
        If page Is TabPagePolozky Then
            Dim UPanelGridPol As uPanelGridPol = New uPanelGridPol()
            page.AddPanel(UPanelGridPol, Me.LayNew)

            If FaSkl = eFaSkl.Dodaciel Then
                UPanelGridPol.DC_Postfix = "PEDL"
            Else
                UPanelGridPol.DC_Postfix = "PEFA"
            End If
            ' Items are read-only here, and TpohPanelu ties the panel to the PE movement type.
            UPanelGridPol.ZakazEdit = True
            UPanelGridPol.TpohPanelu = eTpoh.PE
            UPanelGridPol.InitAsChildPanel(UPanelGridPe, "Polozky", GetType(EditPolPE), AplikaciaWin, False, False)

            ' SchovajToolbar(False) is called only when Rallevik is False.
            If (AplikaciaData.SpolocneAppData.Rallevik = False) Then
                UPanelGridPol.SchovajToolbar(False)
            End If
        ElseIf page Is TabPageSumar Then
            Dim UserC As uPanelVycislenieDPH = New uPanelVycislenieDPH
            page.AddUserControl(UserC, Nothing)
            ' The VAT summary control is attached with InitAsGridChild, not as a layout panel, so
            ' it follows the parent grid directly.
            UserC.InitAsGridChild(UPanelGridPe)
        ElseIf page Is TabPageDPH Then
            Dim UPanelGrid As uPanelGridDPH = New uPanelGridDPH
            UPanelGrid.DC_Postfix = "PE"
            page.AddPanel(UPanelGrid, Me.LayNew)
            UPanelGrid.InitAsChildPanel(UPanelGridPe, "DphPolozky", GetType(EditDph), AplikaciaWin, False, False)
        ElseIf page Is TabPageON Then
            Dim UPanelGrid As uPanelGridON = New uPanelGridON
            page.AddPanel(UPanelGrid, Me.LayNew)
            UPanelGrid.DC_Postfix = "DOKL"
            UPanelGrid.InitAsChildPanel(UPanelGridPe, "ONPolozky", GetType(EditON), AplikaciaWin, False, False)
        ElseIf page Is TabPageUhrady Then
            Dim UPanelGrid As uPanelGridSaldoPol = New uPanelGridSaldoPol
            page.AddPanel(UPanelGrid, Me.LayNew)
            UPanelGrid.DC_Postfix = "DOKL"
            UPanelGrid.InitAsChildPanel(UPanelGridPe, "Uhrady", Nothing, AplikaciaWin, False, False)
        ElseIf page Is TabPageKontaciaFA Then
            Dim UPanelGrid As uPanelGridKontacie = New uPanelGridKontacie
            page.AddPanel(UPanelGrid, Me.LayNew)
            UPanelGrid.DC_Postfix = "FA"
            UPanelGrid.InitAsChildPanel(UPanelGridPe, "GetKontacieFA", Nothing, AplikaciaWin, False, False)
        ElseIf page Is TabPageKontaciaSkl Then
            Dim UPanelGrid As uPanelGridKontacie = New uPanelGridKontacie
            page.AddPanel(UPanelGrid, Me.LayNew)
            UPanelGrid.DC_Postfix = "SKL"
            UPanelGrid.InitAsChildPanel(UPanelGridPe, "GetKontacieSkl", Nothing, AplikaciaWin, False, False)
        ElseIf page Is TabPageObjednavky Then
            Dim UPanelGrid As uPanelGridObjednavkyFS = New uPanelGridObjednavkyFS
            page.AddPanel(UPanelGrid, Me.LayNew)
            UPanelGrid.DC_Postfix = "PE"
            UPanelGrid.InitAsChildPanel(UPanelGridPe, "Objednavky", Nothing, AplikaciaWin, False, False)
            UPanelGrid.SchovajToolbar(False)
        ElseIf page Is TabPagePrilohy Then
            Dim UPanelGrid As uPanelGridFileEcoSun = New uPanelGridFileEcoSun
            page.AddPanel(UPanelGrid, Me.LayNew)
            UPanelGrid.InitAsChildPanel(UPanelGridPe, "Prilohy", Nothing, AplikaciaWin, False, False)
        ElseIf page Is TabPagePoznamka Then
            Dim RTFpanel1 As RTFpanel = New RTFpanel
            page.AddUserControl(RTFpanel1, Nothing)
            ' Unlike the grid panels, the note editor gets both the parent panel and VeCol, and
            ' edits the "Poznamka" member with the "Hlavicka" template key.
            RTFpanel1.InitAsGridChild(UPanelGridPe, VeCol, "Poznamka", AplikaciaWin)
            RTFpanel1.SablonaKluc = "Hlavicka"
        ElseIf page Is TabPageSarze Then
            Dim UPanelGrid As uPanelGridSarza = New uPanelGridSarza
            UPanelGrid.DC_Postfix = "PE"
            page.AddPanel(UPanelGrid, Me.LayNew)
            UPanelGrid.InitAsChildPanel(UPanelGridPe, "Sarze", Nothing, AplikaciaWin, False, False)
            ' Batches and positions are set to browse mode after initialisation.
            UPanelGrid.jePrezeraciMod = True
        ElseIf page Is TabPagePozicie Then
            Dim UPanelGrid As uPanelGridSkladovePozicie = New uPanelGridSkladovePozicie
            UPanelGrid.DC_Postfix = "PE"
            page.AddPanel(UPanelGrid, Me.LayNew)
            UPanelGrid.InitAsChildPanel(UPanelGridPe, "SkladovePozicie", Nothing, AplikaciaWin, False, False)
            UPanelGrid.jePrezeraciMod = True
        ElseIf page Is BXtraTabTexty Then
            Dim UPanel As uPanelDvaTexty = New uPanelDvaTexty
            page.AddUserControl(UPanel, Nothing)
            ' Both text editors share the parent, collection and template key and differ only in
            ' the member they edit.
            UPanel.RtFpanelVrchny.InitAsGridChild(UPanelGridPe, VeCol, "TextVrchny", AplikaciaWin)
            UPanel.RtFpanelSpodny.InitAsGridChild(UPanelGridPe, VeCol, "TextSpodny", AplikaciaWin)
            UPanel.RtFpanelVrchny.SablonaKluc = "Hlavicka"
            UPanel.RtFpanelSpodny.SablonaKluc = "Hlavicka"
        ElseIf page Is TabPageSchvalovanie Then

            Dim UPanel As uPanelDvaGridy = New uPanelDvaGridy
            page.AddUserControl(UPanel, Nothing)
            UPanel.UPanelGrid1.InitAsChildPanel(UPanelGridPe, "SchvalovanieKroky", GetType(EditWfsKrok), AplikaciaWin, False, False)
            ' The second grid is chained to the first, so "Ukony" follows the selected approval
            ' step rather than the document. Both grids are browse-only.
            UPanel.UPanelGrid2.InitAsChildPanel(UPanel.UPanelGrid1, "Ukony", GetType(EditWfsUkony), AplikaciaWin, False, False)
            UPanel.UPanelGrid1.jePrezeraciMod = True
            UPanel.UPanelGrid2.jePrezeraciMod = True
        End If
    End Sub

    ''' <summary>
    ''' When the stored layout version differs from the control's current LayoutVersion, the saved
    ''' layout is dropped and the default one is restored.
    ''' </summary>
    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        Dim layoutVerze As String = CType(sender, bLayoutControl).LayoutVersion
        If e.PreviousVersion <> layoutVerze Then
            BLayoutControl1.RestoreDefaultLayout()
        End If

    End Sub

    Private Sub GridVE_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown

    End Sub

    Private Sub GridVE_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        ' Asks AplikaciaWin to close the windows keyed "PE" and "PE_X" when this grid closes.
        AplikaciaWin.PozatvarajOkna("PE")
        AplikaciaWin.PozatvarajOkna("PE_X")
    End Sub

    Private Sub XtraTabControl1_InitVisibility(tabControl As bXtraTabControl) Handles XtraTabControl1.InitVisibility
        ' Both posting tabs need all three conditions: the accounting module is visible, the
        ' user's access is exactly Upravovanie, and AppJU is off. Any other access level, or AppJU
        ' on, hides them.
        Me.TabPageKontaciaFA.Visibility = Me.AplikaciaData.DajViditelnost("FenrevelModulyUctovanie") And _
            Me.AplikaciaData.AktualnyUzivatel.Pristup("FENREVEL_Uctovanie") = ePristup.Upravovanie _
            And Not ADE.Licencie.AppJU
        Me.TabPageKontaciaSkl.Visibility = Me.AplikaciaData.DajViditelnost("FenrevelModulyUctovanie") And _
            Me.AplikaciaData.AktualnyUzivatel.Pristup("FENREVEL_Uctovanie") = ePristup.Upravovanie _
            And Not ADE.Licencie.AppJU

        ' The VAT tab is shown only for VAT payers.
        Me.TabPageDPH.Visibility = Me.AplikaciaData.PlatcaDPH
        ' Batches, positions and approval are hidden under the Mini license even when their module
        ' is visible, while the orders tab depends on module visibility alone.
        Me.TabPageSarze.Visibility = Me.AplikaciaData.DajViditelnost("FenrevelModulySarze") And Not Licencie.Mini
        Me.TabPagePozicie.Visibility = Me.AplikaciaData.DajViditelnost("FenrevelModulyViacnasobnePozicie") And Not Licencie.Mini
        Me.TabPageSchvalovanie.Visibility = Me.AplikaciaData.DajViditelnost("ProModulySchvalovanie") And Not Licencie.Mini
        Me.TabPageObjednavky.Visibility = Me.AplikaciaData.DajViditelnost("FenrevelModulyObj")


    End Sub
End Class
End Namespace
