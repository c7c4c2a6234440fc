' A grid form lists tDokladOVPFD documents from a server-mode collection whose criteria join the
' caller's CriteriaFaDl with filters taken from the current user's settings. Load builds that
' collection and passes it to the main panel UPanelGridOVPFD as parent. Each tab page builds its
' own child panel when the tab control raises PageInit, binding it to the main panel by property
' name so it follows the selected document. InitVisibility shows or hides tabs by VAT status,
' settings and licence, and Closing closes windows under "OV" and "OV_X". VeCol is set only in
' Load, and the note and text tabs read it.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.Docs
Imports ObneDor.Fw.Win.AplikaciaWin

Namespace EcoSun.Win.Fenrevel
Public Class GridOVPFD
    Inherits ObneDor.Fw.Win.bXtraForm
    ''' <summary>
    ''' Set by the caller before Load. It is copied to the main panel and decides whether the "OV"
    ''' data-column postfix is used.
    ''' </summary>
    Public FaSkl As eFaSkl
    ''' <summary>
    ''' Set by the caller before Load and joined by And with the user filter. When either one is
    ''' Nothing, the other applies alone.
    ''' </summary>
    Public CriteriaFaDl As CriteriaOperator
    ''' <summary>
    ''' Built in Load. The Poznamka and Texty tabs pass it directly to their RTF panels.
    ''' </summary>
    Private VeCol As XPServerCollectionSourceSun
    Public Overrides Property ModulLock As eAplikaciaTyp = eAplikaciaTyp.OdberaPostriedkov

    ''' <summary>
    ''' CType throws if AplikaciaData is not an AplikaciaDataEcosun.
    ''' </summary>
    Private ReadOnly Property ADE() As AplikaciaDataEcosun
        Get
            Return CType(AplikaciaData, AplikaciaDataEcosun)
        End Get
    End Property

    Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        ' Load later sets RokVisible to False, so the True set here does not last past Load.
        UPanelGridOVPFD.UseQuickSearch = False
        UPanelGridOVPFD.RokVisible = True
        UPanelGridOVPFD.NedavatMesiacDoTextu = True
    End Sub

    Public Sub New()
        ' This method of procedure is implemented for design 
        InitializeComponent()
    End Sub
    Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParametre)
        InitializeComponent()
    End Sub
    Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin, ByVal lFormParam As FormParam)
        MyBase.New(lAplikaciaWin, lFormParam)
        InitializeComponent()
    End Sub

    Private Sub GridOVPFD_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'ak je design -> exit
        If MyBase.DesignMode Then Exit Sub

        Dim UowSun As New UnitOfWorkEcoSun(AplikaciaData)
        Dim filter As CriteriaOperator = Nothing
        With ADE.Nastavenia.UzivatelOasis
            ' The HS filter applies only when the user has an HS and the setting that skips HS
            ' filtering is off. For a user whose HS Oid is 5, this gives HS=5. With AsTrading it
            ' becomes HS=5 or isnull(HS), so documents with no HS are listed too.
            If (ADE.Nastavenia.Uzivatel.HS IsNot Nothing) AndAlso Not .NefiltrovatDokladyPodlaHS Then
                filter = CriteriaOperator.Parse(String.Format("{0}=?", "HS"), ADE.Nastavenia.Uzivatel.HS.Oid)
                If AplikaciaData.SpolocneAppData.AsTrading Then
                    filter = CriteriaOperator.Parse(String.Format("{0}=? or isnull({1})", "HS", "HS"), ADE.Nastavenia.Uzivatel.HS.Oid)
                End If
            End If
            ' Limits results to the document types allowed for Ponuka_odberatelovi, matched on
            ' Typ.Oid. When there is no HS filter, filter is Nothing and this criterion alone
            ' remains.
            Dim critTypDokladu = .DajCriteriaPrePovoleneTypyDokladu(eTpoh.Ponuka_odberatelovi, "Typ.Oid")
            If critTypDokladu IsNot Nothing Then
                filter = CriteriaOperator.And(filter, critTypDokladu)
            End If
        End With


        VeCol = New Fw.Data.XPServerCollectionSourceSun(UowSun, GetType(tDokladOVPFD), CriteriaOperator.And(CriteriaFaDl, filter), False)
        UPanelGridOVPFD.RokVisible = False
        With UPanelGridOVPFD
            .FaSkl = FaSkl
            ' Only this FaSkl value gets the "OV" postfix on the main panel. All child panels that
            ' set a postfix use "OV" in every case.
            If FaSkl = eFaSkl.SkladOdberatelPokladni_Volajuci Then
                .DC_Postfix = "OV"
            End If
            .defVolbaTlacak = eTlacaky.OdberatelskaVyberka
            ' Called last, after FaSkl, postfix and the print selection are set on the panel.
            .InitAsParent(VeCol, GetType(EditOVPFD), AplikaciaWin, False, False)
        End With
    End Sub

    Private Sub XtraTabControl1_PageInit(ByVal page As Fw.Win.bXtraTabPage) Handles BXtraTabObjedVystavene.PageInit
        If page Is BXtraTabPolozky Then
            Dim uPanelPol As New uPanelGridPol
            page.AddPanel(uPanelPol, LayNew)
            uPanelPol.DC_Postfix = "OV"
            uPanelPol.ZakazEdit = True
            uPanelPol.TpohPanelu = eTpoh.Ponuka_odberatelovi
            ' Item rows are read-only here (ZakazEdit) and follow the parent's "Polozky"
            ' collection.
            uPanelPol.InitAsChildPanel(UPanelGridOVPFD, "Polozky", GetType(EditPolPE), AplikaciaWin, False, False)

        ElseIf page Is BXtraTabSumar Then
            Dim panelDPH As New uPanelVycislenieDPH
            page.AddUserControl(panelDPH, Nothing)
            panelDPH.InitAsGridChild(UPanelGridOVPFD)

        ElseIf page Is BXtraTabDph Then
            Dim panel As New uPanelGridDPH
            page.AddPanel(panel, LayNew)
            panel.DC_Postfix = "OV"
            panel.InitAsChildPanel(UPanelGridOVPFD, "DphPolozky", GetType(EditDph), AplikaciaWin, False, False)

        ElseIf page Is BXtraTabUhrady Then
            'ak TABPAGEUHRADY
            Dim panel As New uPanelGridSaldoPol
            page.AddPanel(panel, LayNew)
            panel.DC_Postfix = "OV"
            panel.InitAsChildPanel(UPanelGridOVPFD, "Uhrady", Nothing, AplikaciaWin, False, False)

        ElseIf page Is BXtraTabPrilohy Then
            'prilohy
            Dim panel As New uPanelGridFileEcoSun
            page.AddPanel(panel, LayNew)
            panel.InitAsChildPanel(UPanelGridOVPFD, "Prilohy", Nothing, AplikaciaWin, False, False)

        ElseIf page Is BXtraTabDokladyFS Then
            'Doklady FS
            Dim panel As New uPanelGridRokDokladyOPF
            ' Year-scoped list of the "DokladyFSN" documents with new, edit, delete and
            ' double-click create all turned off. Unlike the other tabs, the panel is initialized
            ' before it is added to the page.
            panel.RokProperty = "DokladyFSRok"
            panel.OpravaDisabled = True
            panel.NovyDisabled = True
            panel.NechcemNovyDvojklik = True
            panel.VymazDisabled = True
            panel.DC_Postfix = "OV"
            panel.InitAsChildPanel(UPanelGridOVPFD, "DokladyFSN", Nothing, AplikaciaWin, False, False)
            page.AddPanel(panel, LayNew)

        ElseIf page Is BXtraTabPoznamka Then
            'poznamky
            Dim panel As New RTFpanel
            page.AddUserControl(panel, Nothing)
            ' Edits the "Poznamka" property of the current record in VeCol, using the "Hlavicka"
            ' template key.
            panel.InitAsGridChild(UPanelGridOVPFD, VeCol, "Poznamka", AplikaciaWin)
            panel.SablonaKluc = "Hlavicka"

        ElseIf page Is BXtraTabTexty Then
            'dokumentove texty
            Dim texty As New uPanelDvaTexty
            page.AddUserControl(texty, Nothing)
            texty.RtFpanelVrchny.InitAsGridChild(UPanelGridOVPFD, VeCol, "TextVrchny", AplikaciaWin)
            texty.RtFpanelSpodny.InitAsGridChild(UPanelGridOVPFD, VeCol, "TextSpodny", AplikaciaWin)
            texty.RtFpanelVrchny.SablonaKluc = "Hlavicka"
            texty.RtFpanelSpodny.SablonaKluc = "Hlavicka"

        ElseIf page Is TabPageUdalostiDokladu Then
            Dim panel As New uPanelGridUdalostDokladu
            page.AddPanel(panel, LayNew)
            panel.ZakazEdit = True
            panel.InitAsChildPanel(UPanelGridOVPFD, "UdalostiDokladu", Nothing, AplikaciaWin, False, False)

        ElseIf page Is BXtraTabPageUlohy Then
            Dim panel As New uPanelGridUloha
            page.AddPanel(panel, LayNew)
            panel.DC_Postfix = "OV"
            panel.InitAsChildPanel(UPanelGridOVPFD, "Ulohy", Nothing, AplikaciaWin, False, False)

        ElseIf page Is tabSchvalovanie Then
            Dim oUPanelDvaGridy1 As New uPanelDvaGridy
            page.AddUserControl(oUPanelDvaGridy1, Nothing)
            oUPanelDvaGridy1.UPanelGrid1.InitAsChildPanel(UPanelGridOVPFD, "SchvalovanieKroky", GetType(EditWfsKrok), AplikaciaWin, False, False)
            ' The second grid is a child of the first grid, not of the main panel, so it lists the
            ' Ukony of the selected approval step.
            oUPanelDvaGridy1.UPanelGrid2.InitAsChildPanel(oUPanelDvaGridy1.UPanelGrid1, "Ukony", GetType(EditWfsUkony), AplikaciaWin, False, False)
            oUPanelDvaGridy1.UPanelGrid1.jePrezeraciMod = True
            oUPanelDvaGridy1.UPanelGrid2.jePrezeraciMod = True

        End If

    End Sub

    Private Sub XtraTabControl1_InitVisibility(tabControl As Fw.Win.bXtraTabControl) Handles BXtraTabObjedVystavene.InitVisibility

        ' The VAT tab shows only for VAT payers. The approval and task tabs also stay hidden under
        ' a Mini licence.
        BXtraTabDph.Visibility = AplikaciaData.PlatcaDPH
        tabSchvalovanie.Visibility = AplikaciaData.DajViditelnost("ProModulySchvalovanie") And Not Licencie.Mini
        BXtraTabPageUlohy.Visibility = (ADE.Nastavenia.Global.CrmModulyUlohy Or ADE.Nastavenia.Global.ProModulyUlohy) And Not Licencie.Mini
    End Sub

    Private Sub uPanelGridVe_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'ak je design -> exit
        If Systemove.IsDesignMode Then
            Exit Sub
        End If

    End Sub

    Private Sub GridVE_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Closes other windows opened under the "OV" and "OV_X" keys together with this form.
        AplikaciaWin.PozatvarajOkna("OV")
        AplikaciaWin.PozatvarajOkna("OV_X")
    End Sub
End Class
End Namespace
