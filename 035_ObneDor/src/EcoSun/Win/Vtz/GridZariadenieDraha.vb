' Sets up a grid form over tVtzZariadenieDraha records, with one parent panel and several child
' panels that follow its selection. The constructors build the form and pick the parent panel's
' Name from the global SposobEvidencie setting. The Load handler then sets the matching
' DC_Postfix, binds the parent panel to a server-side collection source, and attaches each child
' panel to the parent through a property name of tVtzZariadenieDraha.
Imports System.Windows.Forms
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Vtz
Public Class GridZariadenieDraha
    Inherits bXtraForm
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        Me.InitializeComponent()
        ' Only values 1 and 3 rename the panel. Any other SposobEvidencie keeps the Name set in
        ' InitializeComponent.
        If CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = 1 Then
            Me.UPanelGridDrahaVTZ.Name = "UPanelGridZariadenieDraha_PodlaPrevadzky"
        ElseIf CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = 3 Then
            Me.UPanelGridDrahaVTZ.Name = "UPanelGridZariadenieDraha_Zakladne"
        End If
    End Sub
    ''' <summary>
    ''' Runs the base constructor first, so the panel naming is already done before the grid
    ''' parameters and RezimFormu are applied.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)
        Me.GridFormParam = lGridFormParametre
        Me.RezimFormu = GridFormParam.RezimFormu
    End Sub

    Private Sub GridOrganizacia_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Dim lUow As New UnitOfWorkEcoSun(AplikaciaData)
        Me.UPanelGridDrahaVTZ.oAplikaciaData = Me.AplikaciaData
        ' Uses the same 1/3 split as the constructor, so the postfix matches the panel Name chosen
        ' there.
        If CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = 1 Then
            Me.UPanelGridDrahaVTZ.DC_Postfix = "PodlaPrevadzky"
        ElseIf CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = 3 Then
            Me.UPanelGridDrahaVTZ.DC_Postfix = "Zakladne"
        End If
        ' A single unit of work and source are created per load. The parent panel and the notes
        ' panel both read through them.
        Dim lConnSouce As New XPServerCollectionSourceSun(lUow, GetType(tVtzZariadenieDraha))
        Me.UPanelGridDrahaVTZ.InitAsParent(lConnSouce, GetType(EditDraha), Me.AplikaciaWin, False, False)
        Me.UPanelGridPrehliadky.DC_Postfix = "Polozky"
        ' Child panels are set up only after InitAsParent, since each one is given the parent
        ' panel to follow.
        Me.UPanelGridPrehliadky.InitAsChildPanel(Me.UPanelGridDrahaVTZ, tVtzZariadenieDraha.Fields.Prehliadky.PropertyName, Nothing, Me.AplikaciaWin, False, False)

        Me.UPanelGridPorucha.InitAsChildPanel(Me.UPanelGridDrahaVTZ, tVtzZariadenieDraha.Fields.Poruchy.PropertyName, Nothing, Me.AplikaciaWin, False, False)

        Me.UPanelGridDefiniciaPrehliadok.InitAsChildPanel(Me.UPanelGridDrahaVTZ, tVtzZariadenieDraha.Fields.DefiniciePrehliadok.PropertyName, GetType(EditDefiniciaPrehliadky), Me.AplikaciaWin, False, False)
        ' Hides these two toolbar buttons on the definitions panel only.
        Me.UPanelGridDefiniciaPrehliadok.BarButtonReviznaSprava.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.UPanelGridDefiniciaPrehliadok.BarButtonItemUnlock.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

        Me.UPanelGridFilePrilohy.InitAsChildPanel(Me.UPanelGridDrahaVTZ, tVtzZariadenieDraha.Fields.Prilohy.PropertyName, Nothing, Me.AplikaciaWin, False, False)
        Me.UPanelGridFileFoto.InitAsChildPanel(Me.UPanelGridDrahaVTZ, tVtzZariadenieDraha.Fields.Obrazky.PropertyName, Nothing, Me.AplikaciaWin, False, False)
        ' Gets lConnSouce directly, unlike the other child panels, and shows the Poznamka field of
        ' the selected record.
        Me.RtFpanelPoznamky.InitAsGridChild(Me.UPanelGridDrahaVTZ, lConnSouce, tVtzZariadenieDraha.Fields.Poznamka.PropertyName, Me.AplikaciaWin)

        Me.UPanelGridPolozkyZariadenia.InitAsChildPanel(Me.UPanelGridDrahaVTZ, tVtzZariadenieDraha.Fields.Polozky.PropertyName, Nothing, Me.AplikaciaWin, False, False)
        Me.UPanelGridZoznamDokumetnacie1.InitAsChildPanel(Me.UPanelGridDrahaVTZ, tVtzZariadenieDraha.Fields.ZoznamDokumentacie.PropertyName, Nothing, Me.AplikaciaWin, False, False)

        ' The property is passed as a literal string, not a Fields constant.
        Me.UPanelGridObsluhaVTZ.InitAsChildPanel(Me.UPanelGridDrahaVTZ, "ObsluhaZariadenia", Nothing, Me.AplikaciaWin, False, False)
    End Sub
End Class
End Namespace
