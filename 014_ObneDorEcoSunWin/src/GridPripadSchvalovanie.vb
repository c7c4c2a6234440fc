' Shows approval-type cases in a grid panel and attaches child panels for the selected case to tab
' pages. On load it builds a server-mode collection filtered to the approval type and passes it to
' UPanelGridProjekt, along with an edit form type chosen from a global setting. When a tab's
' PageInit fires, the matching panel is created and linked to UPanelGridProjekt through a tPripad
' property name. Activation refreshes the grid, except when RefreshPoActivate is false; in that
' case the flag is set instead.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class GridPripadSchvalovanie
    Inherits bXtraForm
    ''' <summary>
    ''' Created in Load and also handed to the note panel, so the tabPoznamka branch of PageInit
    ''' depends on Load having run first.
    ''' </summary>
    Private MainCollection As XPServerCollectionSourceSun

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        ' This call is required by the designer.
        InitializeComponent()
    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        ' Chaining to the first constructor runs InitializeComponent before GridFormParam and
        ' RezimFormu are assigned.
        Me.New(lAplikaciaWin)
        Me.GridFormParam = lGridFormParametre
        Me.RezimFormu = GridFormParam.RezimFormu
    End Sub
    Private Sub Grid_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' A false flag skips one refresh and is then set, so the next activation reloads the grid.
        If RefreshPoActivate Then
            UPanelGridProjekt.RefreshGrid()
        Else
            RefreshPoActivate = True
        End If

    End Sub

    Private Sub GridProjekt_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' At design time no unit of work or collection is built, and MainCollection stays Nothing.
        If Not Systemove.IsDesignMode Then
            Dim oUow = New Data.UnitOfWorkEcoSun(AplikaciaData)
            ' The Typ=? criterion, with the enum as its parameter, limits the rows to approval
            ' cases.
            MainCollection = New XPServerCollectionSourceSun(oUow, GetType(Data.tPripad), DevExpress.Data.Filtering.CriteriaOperator.Parse("Typ=?", Data.eTypPripadu.Schvaľovanie), False)
            UPanelGridProjekt.Typ = Data.eTypPripadu.Schvaľovanie

            UPanelGridProjekt.JeGlobalny = False
            ' The layout key follows the case type.
            UPanelGridProjekt.TypLayout = UPanelGridProjekt.Typ
            ' EditProjekt is the default editor, and the NovyVzhladPripadyFormulare global setting
            ' switches it to EditPripadSchvalovanie.
            Dim oType = GetType(EditProjekt)

            If CType(AplikaciaData, Data.AplikaciaDataEcosun).Nastavenia.Global.NovyVzhladPripadyFormulare Then
                oType = GetType(EditPripadSchvalovanie)
            End If

            UPanelGridProjekt.InitAsParent(MainCollection, oType, AplikaciaWin, False, False)
        End If

    End Sub

    Private Sub XtraTabControl1_PageInit(page As bXtraTabPage) Handles BXtraTabControl1.PageInit
        If page Is Me.tabUlohy Then

            Dim uPrilohy As New uPanelGridUloha
            page.AddPanel(uPrilohy, LayNew)

            ' With Welnedor, the tasks tab lists cases through UlohaZadana instead of Ulohy.
            If CType(AplikaciaData, Data.AplikaciaDataEcosun).SpolocneAppData.Welnedor Then
                uPrilohy.InitAsChildPanel(UPanelGridProjekt, Data.tPripad.Fields.UlohaZadana.PropertyName, Nothing, AplikaciaWin, False, False)
            Else
                uPrilohy.InitAsChildPanel(UPanelGridProjekt, Data.tPripad.Fields.Ulohy.PropertyName, Nothing, AplikaciaWin, False, False)
            End If
        ElseIf page Is Me.tabPodPripady Then

            Dim uProjekty As New uPanelGridProjekt
            page.AddPanel(uProjekty, LayNew)
            uProjekty.InitAsChildPanel(UPanelGridProjekt, Data.tPripad.Fields.PodPripady.PropertyName, Nothing, AplikaciaWin, False, False)
        ElseIf page Is Me.tabPrilohy Then

            Dim uPrilohy As New uPanelGridFileEcoSun
            ' The Zaldera name and postfix are set before AddPanel, so the panel is added already
            ' carrying them.
            If CType(AplikaciaData, Data.AplikaciaDataEcosun).SpolocneAppData.Zaldera Then
                uPrilohy.Name = "PanelGridPrilohy_ZALDERA"
                uPrilohy.DC_Postfix = "ZALDERA"
            End If
            page.AddPanel(uPrilohy, LayNew)

            uPrilohy.InitAsChildPanel(UPanelGridProjekt, "Prilohy", Nothing, AplikaciaWin, False, False)
        ElseIf page Is Me.tabPoznamka Then

            ' The note is not a child grid. It is an RTF panel that edits the Poznamka property
            ' through the same MainCollection.
            Dim oRtfPanel As New RTFpanel
            page.AddUserControl(oRtfPanel, Nothing)
            oRtfPanel.InitAsGridChild(UPanelGridProjekt, MainCollection, "Poznamka", AplikaciaWin)
        ElseIf page Is Me.tabSpravy Then
            Dim uSpravy As New uPanelGridSprava
            page.AddPanel(uSpravy, LayNew)

            uSpravy.InitAsChildPanel(UPanelGridProjekt, "Spravy", Nothing, AplikaciaWin, False, False)
        End If
    End Sub

    ''' <summary>Vstupný bod pre kontrolu viditeľnosti záložiek.</summary> 
    Private Sub BXtraTabControl1_InitVisibility(tabControl As bXtraTabControl) Handles BXtraTabControl1.InitVisibility
        Dim oAppData = CType(AplikaciaData, Data.AplikaciaDataEcosun).SpolocneAppData

        ' Only the tasks tab has its visibility set here, taken from the CrmModulyUlohy visibility
        ' key.
        Me.tabUlohy.Visibility = Me.AplikaciaData.DajViditelnost("CrmModulyUlohy")
    End Sub
End Class
