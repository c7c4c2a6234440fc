' Builds a calibration-device form: a parent grid of tVtzZariadenieKalibracia records with child
' panels that show each record's collections and notes. The global SposobEvidencie setting picks
' the parent panel's Name and DC_Postfix. 1 selects PodlaPrevadzky, 3 selects Zakladne, and any
' other value keeps the designer defaults. The Load handler sets up the parent first, because
' every child panel is handed that parent.
Imports DevExpress.XtraBars
Imports ObneDor.Fw.Win.bXtraUserControl
Imports ObneDor.Fw.MultiThread

Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports System.Windows.Forms
Imports System
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win

Namespace EcoSun.Win.Vtz
Public Class GridZariadenieKalibracia

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' This check must follow InitializeComponent, because that call creates the panel being
        ' renamed.
        If CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = 1 Then
            Me.UPanelGridZariadenieKalibracia1.Name = "UPanelGridZariadenieKalibracia_PodlaPrevadzky"
        ElseIf CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = 3 Then
            Me.UPanelGridZariadenieKalibracia1.Name = "UPanelGridZariadenieKalibracia_Zakladne"
        End If
    End Sub


    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        ' Chaining first lets the panel exist and be named before the parameters are copied;
        ' lGridFormParametre must not be Nothing, since RezimFormu is read from it.
        Me.New(lAplikaciaWin)

        Me.GridFormParam = lGridFormParametre
        Me.RezimFormu = Me.GridFormParam.RezimFormu

    End Sub


    Private Sub GridZariadenieKalibracia_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' This single unit of work backs the parent data source that all the child panels reach
        ' through the parent.
        Dim pUow As New UnitOfWorkEcoSun(Me.AplikaciaData)


        Me.UPanelGridZariadenieKalibracia1.oAplikaciaData = Me.AplikaciaData


        ' This repeats the constructor's branching; values other than 1 or 3 leave DC_Postfix
        ' unchanged.
        If CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = 1 Then
            Me.UPanelGridZariadenieKalibracia1.DC_Postfix = "PodlaPrevadzky"
        ElseIf CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = 3 Then
            Me.UPanelGridZariadenieKalibracia1.DC_Postfix = "Zakladne"
        End If

        Dim lDataSourceParent As New XPServerCollectionSourceSun(pUow, GetType(tVtzZariadenieKalibracia))
        Me.UPanelGridZariadenieKalibracia1.InitAsParent(lDataSourceParent, GetType(EditKalibracia), Me.AplikaciaWin, False, False)

        Me.UPanelGridPrehliadky.DC_Postfix = "Polozky"
        ' Each child binds to the parent collection named by PropertyName; only the
        ' inspection-definition panel gets an edit form type, the others pass Nothing.
        Me.UPanelGridPrehliadky.InitAsChildPanel(Me.UPanelGridZariadenieKalibracia1, tVtzZariadenieKalibracia.Fields.Prehliadky.PropertyName, Nothing, Me.AplikaciaWin, False, False)

        Me.UPanelGridPorucha.InitAsChildPanel(Me.UPanelGridZariadenieKalibracia1, tVtzZariadenieKalibracia.Fields.Poruchy.PropertyName, Nothing, Me.AplikaciaWin, False, False)

        Me.UPanelGridDefiniciaPrehliadok.InitAsChildPanel(Me.UPanelGridZariadenieKalibracia1, tVtzZariadenieKalibracia.Fields.DefiniciePrehliadok.PropertyName, GetType(EditDefiniciaPrehliadky), Me.AplikaciaWin, False, False)
        Me.UPanelGridDefiniciaPrehliadok.BarButtonReviznaSprava.Visibility = BarItemVisibility.Never
        Me.UPanelGridDefiniciaPrehliadok.BarButtonItemUnlock.Visibility = BarItemVisibility.Never

        Me.UPanelGridPolozkyZariadenia.InitAsChildPanel(Me.UPanelGridZariadenieKalibracia1, tVtzZariadenieKalibracia.Fields.Polozky.PropertyName, Nothing, Me.AplikaciaWin, False, False)

        Me.UPanelGridFilePrilohy.InitAsChildPanel(Me.UPanelGridZariadenieKalibracia1, tVtzZariadenieKalibracia.Fields.Prilohy.PropertyName, Nothing, Me.AplikaciaWin, False, False)

        ' The notes panel takes the parent panel and the same data source, bound to the Poznamka
        ' property.
        Me.RtFpanelPoznamky.InitAsGridChild(Me.UPanelGridZariadenieKalibracia1, lDataSourceParent, tVtzZariadenieKalibracia.Fields.Poznamka.PropertyName, Me.AplikaciaWin)

        Me.UPanelGridZoznamDokumetnacie1.InitAsChildPanel(Me.UPanelGridZariadenieKalibracia1, tVtzZariadenieKalibracia.Fields.ZoznamDokumentacie.PropertyName, Nothing, Me.AplikaciaWin, False, False)
        ' The title changes only when the Kalibracia flag is set; otherwise the designer text
        ' stays.
        If Me.AplikaciaData.SpolocneAppData.Kalibracia Then
            Me.Text = CType(AplikaciaData, AplikaciaDataEcosun).DajTextKalibracia(Me.Text, "Kalibračné zariadenie")
        End If

    End Sub

End Class
End Namespace
