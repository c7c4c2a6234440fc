Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraGrid
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraTab

Namespace EcoSun.Win.Vtz
''' <summary>
''' This is a list of inspections with child tabs. Users can correct existing rows here but cannot
''' create new ones.
''' </summary>
Public Class GridPrehliadkaVTZ
    Inherits bXtraForm

    Private MainCollection As XPServerCollectionSourceSun

    ''' <summary>
    ''' Created with the form rather than in PageInit, because ZmenaRiadku1 switches its New button
    ''' even before or without the defects tab being opened.
    ''' </summary>
    Private panelNedostatky As New uPanelGridNedostatok

    Public Sub New(lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)
        GridFormParam = lGridFormParametre
        RezimFormu = GridFormParam.RezimFormu
    End Sub

    Private Sub GridPrehliadkaVTZ_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Dim lUOW As New UnitOfWorkEcoSun(AplikaciaData)
        ' The postfix is set before InitAsParent runs for the main grid.
        If CType(Me.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = SposobEvidencieEcosun.PodlaPrevadzky Then
            UPanelGridPrehliadkyVTZ.DC_Postfix = "PodlaPrevadzky"
        End If
        ' Only rows whose stored ObjectType is exactly tPrehliadka are loaded, so rows of classes
        ' derived from it are left out of this list.
        MainCollection = New XPServerCollectionSourceSun(lUOW, GetType(tPrehliadka), New BinaryOperator("ObjectType", lUOW.GetObjectType(lUOW.GetClassInfo(GetType(tPrehliadka)))), False)
        ' The V3 appearance opens rows in EditPrehliadkaVTZV3, and every other appearance opens
        ' them in EditPrehliadkaVTZ.
        If CType(Me.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.TypVzhladuVTZ = enumTypVzhladuVTZ.verzia3 Then
            UPanelGridPrehliadkyVTZ.InitAsParent(MainCollection, GetType(EditPrehliadkaVTZV3), AplikaciaWin, False, False)
        Else
            UPanelGridPrehliadkyVTZ.InitAsParent(MainCollection, GetType(EditPrehliadkaVTZ), AplikaciaWin, False, False)
        End If
        'nechceme umoznit ortvaranie noveho zaznamu z panela - iba opravu
        UPanelGridPrehliadkyVTZ.VypniNovy()
    End Sub
#Region "Inicializacia casti formu"

    Private Sub BXtraTabControl1_InitVisibility(tabControl As bXtraTabControl) Handles BXtraTabControl1.InitVisibility
        'stranky nastavia viditelnost
        BXtraTabPageVykazPrac.Visibility = AplikaciaData.DajViditelnost("VtzModulyVykazyPrac")
        BXtraTabPageNedostatky.Visibility = AplikaciaData.DajViditelnost("VtzModulyNedostatky")
        BXtraTabPageMerania.Visibility = AplikaciaData.DajViditelnost("VtzModulyMerania")
        ' The switchboard measurements tab shares the visibility setting of the measurements
        ' module, so both appear or hide together.
        BXtraTabPageMeraniaRozvadzac.Visibility = AplikaciaData.DajViditelnost("VtzModulyMerania")
    End Sub

    Private Sub BXtraTabControl1_PageInit(page As bXtraTabPage) Handles BXtraTabControl1.PageInit
        'napocitava panely z xtraPages kolekcie podla xtra stranky pre ktoru sa to vola       
        Select Case page.Name
            Case BXtraTabPageVykazPrac.Name

                Dim lNewPanel As New uPanelGridPraca
                page.AddPanel(lNewPanel, LayNew)
                'inicializuje child panel kedze tu nie je casovy horizont tak nechame defaultne nastavenia
                lNewPanel.InitAsChildPanel(UPanelGridPrehliadkyVTZ, "Prace", Nothing, AplikaciaWin, False, False)
            Case BXtraTabPageNedostatky.Name
                'napocita child panel
                Me.panelNedostatky.Name = "uPanelGridNedostatok_Polozky"
                ' The name and postfix are set before the panel is added to the page and
                ' initialised.
                Me.panelNedostatky.DC_Postfix = "Polozky"
                page.AddPanel(Me.panelNedostatky, LayNew)
                'inicializuje child panel kedze tu nie je casovy horizont tak nechame defaultne nastavenia
                Me.panelNedostatky.InitAsChildPanel(Me.UPanelGridPrehliadkyVTZ, "Nedostatky", Nothing, AplikaciaWin, False, False)
            Case BXtraTabPageMerania.Name
                Dim lNewPanel As New uPanelGridMeranie
                page.AddPanel(lNewPanel, LayNew)
                'inicializuje child panel kedze tu nie je casovy horizont tak nechame defaultne nastavenia
                lNewPanel.InitAsChildPanel(UPanelGridPrehliadkyVTZ, "Veliciny", Nothing, AplikaciaWin, False, False)

            Case BXtraTabPageMeraniaRozvadzac.Name
                Dim lNewPanel As New uPanelGridMeranie
                page.AddPanel(lNewPanel, LayNew)
                'inicializuje child panel kedze tu nie je casovy horizont tak nechame defaultne nastavenia
                lNewPanel.InitAsChildPanel(UPanelGridPrehliadkyVTZ, "MeraniaRozvadzaca", Nothing, AplikaciaWin, False, False)

            Case BXtraTabPageKontroly.Name
                Dim lNewPanel As New uPanelGridKontrola
                page.AddPanel(lNewPanel, LayNew)
                'inicializuje child panel kedze tu nie je casovy horizont tak nechame defaultne nastavenia
                lNewPanel.InitAsChildPanel(Me.UPanelGridPrehliadkyVTZ, "Kontroly", Nothing, AplikaciaWin, False, False)

            Case BXtraTabPagePrilohy.Name
                Dim lNewPanel As New uPanelGridFileEcoSun
                page.AddPanel(lNewPanel, LayNew)
                'inicializuje child panel kedze tu nie je casovy horizont tak nechame defaultne nastavenia
                lNewPanel.InitAsChildPanel(Me.UPanelGridPrehliadkyVTZ, "Prilohy", Nothing, AplikaciaWin, False, False)
            Case BXtraTabPagePoznamky.Name
                Dim lNewPanel As New ObneDor.Fw.Win.RTFpanel
                ' Notes are not a child grid. They edit the Poznamka value of the parent row in
                ' MainCollection.
                page.AddUserControl(lNewPanel, Nothing)
                lNewPanel.InitAsGridChild(UPanelGridPrehliadkyVTZ, MainCollection, "Poznamka", AplikaciaWin)

        End Select
    End Sub

    ''' <summary>
    ''' New defects can only be entered for a completed inspection. When no row is focused the
    ''' button keeps the state set for the previous row.
    ''' </summary>
    Public Sub ZmenaRiadku1(PanelGrid As uPanelGridPrehliadky)
        'ak nie je dokonceny nedovoli zadat novy nedostatok
        Dim lPrehliadka As tPrehliadka = UPanelGridPrehliadkyVTZ.GridView.GetRow(UPanelGridPrehliadkyVTZ.GridView.FocusedRowHandle)
        If lPrehliadka IsNot Nothing Then
            If lPrehliadka.Dokoncene Then
                Me.panelNedostatky.BarButtonItemNovy.Enabled = True
            Else
                Me.panelNedostatky.BarButtonItemNovy.Enabled = False
            End If
        End If
    End Sub


#End Region
End Class
End Namespace
