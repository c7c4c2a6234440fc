' Form that lists tOdpisovanyMajetok records in a server-side grid and builds detail tabs that
' follow the selected record. On load it opens a unit of work, wraps it in a server collection
' source and initializes UPanelGridMajetok as the parent panel. When a tab page is initialized, a
' matching panel is created, added to the page and attached to UPanelGridMajetok under a key
' string. When the running application is Majetok, panels get the "JU" postfix and the monthly tab
' is hidden.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Win.DxTypes
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win

Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraLayout
Imports DevExpress.XtraTab
Imports DevExpress.Data.Helpers

Namespace EcoSun.Win.Pu
Public Class GridOdpisovanyMajetok
    Inherits ObneDor.Fw.Win.bXtraForm

    ''' <summary>
    ''' Created in Load and also handed to the note panel, so the note tab relies on Load having run
    ''' first.
    ''' </summary>
    Private MainCollection As XPServerCollectionSourceSun = Nothing
    Public Overrides Property ModulLock As eAplikaciaTyp = eAplikaciaTyp.Odpisovanie
    Public Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

    End Sub
    ''' <summary>
    ''' GridFormParam must be non-null here, because RezimFormu is read from it straight away.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, ByVal lGridFormParametre As ObneDor.Fw.Win.GridFormParametre)
        Me.New(lAplikaciaWin)
        GridFormParam = lGridFormParametre
        RezimFormu = GridFormParam.RezimFormu
    End Sub

    Private Sub Grid_Activated(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Activated
        ' When the flag is False, this activation skips the refresh and only sets the flag, so
        ' every later activation refreshes the grid.
        If RefreshPoActivate Then
            Me.UPanelGridMajetok.RefreshGrid()
        Else
            RefreshPoActivate = True
        End If
    End Sub



    Private Sub GridProjekt_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        If Systemove.IsDesignMode Then Exit Sub
        Dim oUowEcoSun As New UnitOfWorkEcoSun(AplikaciaData)
        MainCollection = New XPServerCollectionSourceSun(oUowEcoSun, GetType(tOdpisovanyMajetok))
        ' The Majetok application uses its own column layout, selected by the "JU" postfix; it
        ' must be set before InitAsParent.
        If AplikaciaData.ROT.Aplikacia = eAplikaciaTyp.Majetok Then
            UPanelGridMajetok.DC_Postfix = "JU"
        End If
        UPanelGridMajetok.InitAsParent(MainCollection, Nothing, AplikaciaWin, False, False)

    End Sub

    ''' <summary>
    ''' Each panel is added to its page before InitAsChildPanel links it to the parent grid.
    ''' </summary>
    Private Sub XtraTabControl1_PageInit(ByVal page As bXtraTabPage) Handles BXtraTabControl1.PageInit


        If page Is tabPohyby Then
            Dim GridPanel As New uPanelGridPohybyMajetok


            If AplikaciaData.ROT.Aplikacia = eAplikaciaTyp.Majetok Then
                GridPanel.DC_Postfix = "JU"
            End If
            tabPohyby.AddPanel(GridPanel, LayNew)
            GridPanel.InitAsChildPanel(UPanelGridMajetok, "Pohyby", Nothing, AplikaciaWin, False, False)


        ElseIf page Is tabOdpisyRocne Then
            Dim GridPanel As New uPanelGridOdpisyMajetok
            If AplikaciaData.ROT.Aplikacia = eAplikaciaTyp.Majetok Then
                GridPanel.DC_Postfix = "JU"
            End If
            tabOdpisyRocne.AddPanel(GridPanel, LayNew)
            GridPanel.InitAsChildPanel(UPanelGridMajetok, "OdpisyRocne", Nothing, AplikaciaWin, False, False)
            GridPanel.ZvyraznitManualne()
            GridPanel.ZvyraznitZamknute()
        
        ElseIf page Is tabOdpisyMesacne Then
            Dim GridPanel As New uPanelGridOdpisyMajetok
            ' Set before initialization so the shared odpisy panel works in monthly mode; this tab
            ' never gets the "JU" postfix.
            GridPanel.MesacneOdpisy = True
            tabOdpisyMesacne.AddPanel(GridPanel, LayNew)
            GridPanel.InitAsChildPanel(UPanelGridMajetok, "OdpisyMesacne", Nothing, AplikaciaWin, False, False)
            GridPanel.ZvyraznitManualne()
            GridPanel.ZvyraznitZamknute()

        ElseIf page Is tabPrilohy Then
            Dim panelPrilohy As New uPanelGridFileEcoSun

            tabPrilohy.AddPanel(panelPrilohy, LayNew)
            CType(panelPrilohy, uPanelGrid).InitAsChildPanel(UPanelGridMajetok, "Prilohy", Nothing, AplikaciaWin, False, False)

        ElseIf page Is tabPoznamka Then
            Dim pnl As New RTFpanel
            tabPoznamka.AddUserControl(pnl, Nothing)
            pnl.InitAsGridChild(UPanelGridMajetok, MainCollection, "Poznamka", AplikaciaWin)
        End If
    End Sub


    ''' <summary>
    ''' Monthly depreciation is shown only outside the Majetok application.
    ''' </summary>
    Private Sub BXtraTabControl1_InitVisibility(tabControl As bXtraTabControl) Handles BXtraTabControl1.InitVisibility
        If AplikaciaData.ROT.Aplikacia = eAplikaciaTyp.Majetok Then
            tabOdpisyMesacne.Visibility = False
        Else
            tabOdpisyMesacne.Visibility = True
        End If
    End Sub

End Class
End Namespace
