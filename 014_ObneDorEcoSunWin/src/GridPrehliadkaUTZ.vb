' Shows a grid of tUtzPrehliadka records from a server-mode collection and opens EditPrehliadkaUTZ
' to edit them. The Load handler creates the unit of work and collection and initializes
' UPanelGridPrehliadkyUTZ as the parent panel. Tabs build their child panels only when a page is
' initialized, and each child is bound to that parent panel. Option Compare Text makes the
' page-name comparisons case-insensitive.
Option Compare Text

Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.Fw.Base
Imports DevExpress.XtraLayout
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports DevExpress.Xpo
Imports DevExpress.Utils
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Win.bXtraForm

Public Class GridPrehliadkaUTZ
    Inherits bXtraForm


    Private MainCollection As XPServerCollectionSourceSun


    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The form mode is copied from the supplied parameters, so lGridFormParametre must not be
    ''' Nothing.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)
        Me.GridFormParam = lGridFormParametre
        Me.RezimFormu = Me.GridFormParam.RezimFormu
    End Sub

    Private Sub GridPrehliadkaUTZ_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim lUow As New UnitOfWorkEcoSun(Me.AplikaciaData)
        ' Only the SposobEvidencie value 1 switches the panel to the "PodlaPrevadzky" postfix;
        ' other values keep its default.
        If CType(Me.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = 1 Then Me.UPanelGridPrehliadkyUTZ.DC_Postfix = "PodlaPrevadzky"
        ' The ObjectType filter limits the list to objects stored as exactly tUtzPrehliadka.
        Me.MainCollection = New XPServerCollectionSourceSun(lUow, GetType(tUtzPrehliadka), New BinaryOperator("ObjectType", lUow.GetObjectType(lUow.GetClassInfo(GetType(tUtzPrehliadka)))), False)
        UPanelGridPrehliadkyUTZ.InitAsParent(Me.MainCollection, GetType(EditPrehliadkaUTZ), Me.AplikaciaWin, False, False)
    End Sub

    Private Sub BXtraTabControl1_InitVisibility(ByVal tabControl As bXtraTabControl) Handles BXtraTabControl1.InitVisibility
        ' Whether the deficiencies tab is shown depends on the application setting
        ' "UtzModulyNedostatky".
        Me.BXtraTabPageNedostatky.Visibility = Me.AplikaciaData.DajViditelnost("UtzModulyNedostatky")
    End Sub

    Private Sub BXtraTabControl1_PageInit(ByVal page As bXtraTabPage) Handles BXtraTabControl1.PageInit
        Dim lName As String = page.Name
        ' A page that matches none of the three names gets no panel.
        If lName = Me.BXtraTabPageNedostatky.Name Then
            Dim uPanelGridNedostatokUTZ As New uPanelGrid
            page.AddPanel(uPanelGridNedostatokUTZ, Me.LayNew)
            uPanelGridNedostatokUTZ.InitAsChildPanel(Me.UPanelGridPrehliadkyUTZ, "Nedostatky", Nothing, Me.AplikaciaWin, False, False)
        ElseIf lName = Me.BXtraTabPagePrilohy.Name Then
            Dim uPanelGridFile As New uPanelGridFileEcoSun
            page.AddPanel(uPanelGridFile, Me.LayNew)
            uPanelGridFile.InitAsChildPanel(Me.UPanelGridPrehliadkyUTZ, "Prilohy", Nothing, Me.AplikaciaWin, False, False)
        ElseIf lName = Me.BXtraTabPagePoznamky.Name Then
            Dim lRTFpanel As New RTFpanel
            page.AddUserControl(lRTFpanel, Nothing)
            ' The notes pane edits "Poznamka" through MainCollection, so it needs the collection
            ' created in Load.
            lRTFpanel.InitAsGridChild(Me.UPanelGridPrehliadkyUTZ, Me.MainCollection, "Poznamka", Me.AplikaciaWin)
        End If

    End Sub
End Class
