' Shows a master grid of tVtzZariadenieNezaradene records with several detail panels beneath it.
' Both the constructor and the Load handler read the global SposobEvidencie setting, which picks
' the main panel's name and its DC_Postfix. Only the values 1 and 3 are handled. On Load, one unit
' of work feeds a server-side collection source for the master panel. Each detail panel is then
' bound to that master through one of the master type's property names.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Vtz
Public Class GridZariadenieNezaradene
    Inherits bXtraForm

    ''' <summary>
    ''' Prevzatá klasa GridZariadenieNezaradene pre vypísanie evidencie zariadení na vtz
    ''' </summary>
    ''' <param name="lAplikaciaWin"></param>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = 1 Then
            ' A value of 1 gives the PodlaPrevadzky name and 3 gives the Zakladne name. Any other
            ' value keeps the name set by the designer.
            Me.UPanelGridZariadenieNezaradene1.Name = "UPanelGridZariadenieNezaradene_PodlaPrevadzky"
        ElseIf CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = 3 Then
            Me.UPanelGridZariadenieNezaradene1.Name = "UPanelGridZariadenieNezaradene_Zakladne"
        End If

    End Sub

    ''' <summary>
    ''' Chains to the first constructor, so InitializeComponent and the panel naming run before the
    ''' grid parameters and the form mode read from them are stored.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)
        Me.GridFormParam = lGridFormParametre
        Me.RezimFormu = GridFormParam.RezimFormu
    End Sub

    Private Sub GridZariadenieNezaradene_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim lUow As New UnitOfWorkEcoSun(Me.AplikaciaData)

        '-hlavná dátová tabuľka
        Me.UPanelGridZariadenieNezaradene1.oAplikaciaData = Me.AplikaciaData
        ' Same 1/3 branching as in the constructor. For any other value DC_Postfix is left
        ' unchanged.
        If CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = 1 Then
            Me.UPanelGridZariadenieNezaradene1.DC_Postfix = "PodlaPrevadzky"
        ElseIf CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = 3 Then
            Me.UPanelGridZariadenieNezaradene1.DC_Postfix = "Zakladne"
        End If

        ' This one source goes both to the master panel and, further down, to the notes panel.
        Dim lXPServerCollectionSource As New XPServerCollectionSourceSun(lUow, GetType(tVtzZariadenieNezaradene))
        Me.UPanelGridZariadenieNezaradene1.InitAsParent(lXPServerCollectionSource, GetType(EditNezaradene), Me.AplikaciaWin, False, False)
        '-prehliadky
        Me.UPanelGridPrehliadky.DC_Postfix = "Polozky"
        ' Each detail panel receives the master panel and a property name of
        ' tVtzZariadenieNezaradene. Of these, only the inspection definitions panel is also given
        ' an edit form type.
        Me.UPanelGridPrehliadky.InitAsChildPanel(Me.UPanelGridZariadenieNezaradene1, tVtzZariadenieNezaradene.Fields.Prehliadky.PropertyName, Nothing, Me.AplikaciaWin, False, False)
        '-poruchy 
        Me.UPanelGridPorucha.InitAsChildPanel(Me.UPanelGridZariadenieNezaradene1, tVtzZariadenieNezaradene.Fields.Poruchy.PropertyName, Nothing, Me.AplikaciaWin, False, False)
        'prehliadky 
        Me.UPanelGridDefiniciaPrehliadok.InitAsChildPanel(Me.UPanelGridZariadenieNezaradene1, tVtzZariadenieNezaradene.Fields.DefiniciePrehliadok.PropertyName, GetType(EditDefiniciaPrehliadky), Me.AplikaciaWin, False, False)
        Me.UPanelGridDefiniciaPrehliadok.BarButtonReviznaSprava.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.UPanelGridDefiniciaPrehliadok.BarButtonItemUnlock.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '-položky zariadenia 
        Me.UPanelGridPolozkyZariadenia.InitAsChildPanel(Me.UPanelGridZariadenieNezaradene1, tVtzZariadenieNezaradene.Fields.Polozky.PropertyName, Nothing, Me.AplikaciaWin, False, False)
        '-prílohy 
        Me.UPanelGridFilePrilohy.InitAsChildPanel(Me.UPanelGridZariadenieNezaradene1, tVtzZariadenieNezaradene.Fields.Prilohy.PropertyName, Nothing, Me.AplikaciaWin, False, False)
        '-obrazky 
        Me.UPanelGridFileFoto.InitAsChildPanel(Me.UPanelGridZariadenieNezaradene1, tVtzZariadenieNezaradene.Fields.Obrazky.PropertyName, Nothing, Me.AplikaciaWin, False, False)
        'poznamka
        Me.RtFpanelPoznamky.InitAsGridChild(Me.UPanelGridZariadenieNezaradene1, lXPServerCollectionSource, tVtzZariadenieNezaradene.Fields.Poznamka.PropertyName, Me.AplikaciaWin)
        '- dokumentacia
        Me.UPanelGridZoznamDokumetnacie1.InitAsChildPanel(Me.UPanelGridZariadenieNezaradene1, tVtzZariadenieNezaradene.Fields.ZoznamDokumentacie.PropertyName, Nothing, Me.AplikaciaWin, False, False)

        ' pre Kalibracne zariadenia
        If CType(Me.AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Kalibracia = True Then
            ' DajTextKalibracia takes the current title and a calibration text and returns the
            ' replacement title.
            Me.Text = CType(Me.AplikaciaData, AplikaciaDataEcosun).DajTextKalibracia(Me.Text, "Kalibračné zariadenie")
        End If

    End Sub

End Class
End Namespace
