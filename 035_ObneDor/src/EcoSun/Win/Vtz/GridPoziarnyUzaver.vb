' Builds a window that lists tVtzPoziarnyUzaver records in a main grid panel and attaches several
' child panels and a notes panel to it. The first constructor picks the main panel's name from the
' global SposobEvidencie setting, and the Load handler picks its DC_Postfix from the same setting.
' Load then creates one unit of work and a server collection source, makes the main panel the
' parent, and binds each child panel to a property name of tVtzPoziarnyUzaver.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Vtz
Public Class GridPoziarnyUzaver
    Inherits bXtraForm
    ''' <summary>
    ''' Only values 1 and 3 of SposobEvidencie rename the main panel; any other value keeps the name
    ''' set by the designer.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

        If DirectCast(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = 1 Then
            Me.UPanelGridPoziarneUzavery1.Name = "UPanelGridPoziarneUzavery_PodlaPrevadzky"
        ElseIf DirectCast(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = 3 Then
            Me.UPanelGridPoziarneUzavery1.Name = "UPanelGridPoziarneUzavery_Zakladne"
        End If


    End Sub
    ''' <summary>
    ''' The one-argument constructor runs first, so the panel is already named before GridFormParam
    ''' and RezimFormu are set from the parameters.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)
        GridFormParam = lGridFormParametre
        Me.RezimFormu = GridFormParam.RezimFormu
    End Sub

    Private Sub GridOrganizacia_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim loUow As New UnitOfWorkEcoSun(AplikaciaData)

        Me.UPanelGridPoziarneUzavery1.oAplikaciaData = AplikaciaData
        If DirectCast(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = 1 Then
            Me.UPanelGridPoziarneUzavery1.DC_Postfix = "PodlaPrevadzky"
        ElseIf DirectCast(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = 3 Then
            Me.UPanelGridPoziarneUzavery1.DC_Postfix = "Zakladne"
        End If

        ' This single source is passed both to the parent panel and to the notes panel below.
        Dim lServerSourceParent As New XPServerCollectionSourceSun(loUow, GetType(tVtzPoziarnyUzaver))
        ' EditPoziarnyUzaver is the edit form type given to the parent panel.
        Me.UPanelGridPoziarneUzavery1.InitAsParent(lServerSourceParent, GetType(EditPoziarnyUzaver), AplikaciaWin, False, False)

        Me.UPanelGridPrehliadky1.DC_Postfix = "Polozky"
        Me.UPanelGridPrehliadky1.InitAsChildPanel(Me.UPanelGridPoziarneUzavery1, tVtzPoziarnyUzaver.Fields.Prehliadky.PropertyName, Nothing, AplikaciaWin, False, False)
        Me.UPanelGridPorucha.InitAsChildPanel(Me.UPanelGridPoziarneUzavery1, tVtzPoziarnyUzaver.Fields.Poruchy.PropertyName, Nothing, AplikaciaWin, False, False)
        ' This is the only child panel given an edit form type; the other child panels get
        ' Nothing.
        Me.UPanelGridDefiniciaPrehliadok.InitAsChildPanel(Me.UPanelGridPoziarneUzavery1, tVtzPoziarnyUzaver.Fields.DefiniciePrehliadok.PropertyName, GetType(EditDefiniciaPrehliadky), AplikaciaWin, False, False)
        Me.UPanelGridDefiniciaPrehliadok.BarButtonReviznaSprava.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.UPanelGridDefiniciaPrehliadok.BarButtonItemUnlock.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

        Me.UPanelGridFilePrilohy.InitAsChildPanel(Me.UPanelGridPoziarneUzavery1, tVtzPoziarnyUzaver.Fields.Prilohy.PropertyName, Nothing, AplikaciaWin, False, False)
        Me.UPanelGridFileFoto.InitAsChildPanel(Me.UPanelGridPoziarneUzavery1, tVtzPoziarnyUzaver.Fields.Obrazky.PropertyName, Nothing, AplikaciaWin, False, False)
        ' The notes panel uses InitAsGridChild instead of InitAsChildPanel and also receives the
        ' parent's server source.
        Me.RtFpanelPoznamky.InitAsGridChild(Me.UPanelGridPoziarneUzavery1, lServerSourceParent, tVtzPoziarnyUzaver.Fields.Poznamka.PropertyName, AplikaciaWin)

        Me.UPanelGridPolozkyZariadenia.InitAsChildPanel(Me.UPanelGridPoziarneUzavery1, tVtzPoziarnyUzaver.Fields.Polozky.PropertyName, Nothing, AplikaciaWin, False, False)
        Me.UPanelGridZoznamDokumetnacie1.InitAsChildPanel(Me.UPanelGridPoziarneUzavery1, tVtzPoziarnyUzaver.Fields.ZoznamDokumentacie.PropertyName, Nothing, AplikaciaWin, False, False)
    End Sub

End Class
End Namespace
