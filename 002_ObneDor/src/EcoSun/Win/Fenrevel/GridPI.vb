' Shows a server-mode grid of tDokladPI documents captioned "Interný príjem" and opens EditPI for
' editing. On load it builds one criteria expression from the user's HS, the allowed document
' types and any caller-supplied criteria. That expression drives both the collection source and
' the panel's visibility criteria. Tab pages create their child panels when first initialised and
' bind them to the master panel UPanelGridPI or to the shared collection VeCol. When the form
' closes it shuts related windows, and if both SpatneNaskladnovaniePIVI flags are set it runs the
' card transfer and state recalculation into the next year.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Namespace EcoSun.Win.Fenrevel
Public Class GridPI
    Inherits Fw.Win.bXtraForm

    Public Overrides Property ModulLock As Fw.Base.eAplikaciaTyp = eAplikaciaTyp.Doklady

    ''' <summary>
    ''' Extra filter set by the caller before the form loads; it is ANDed into the grid filter, and
    ''' Nothing adds no restriction.
    ''' </summary>
    Public DoplnujuceCriteria As CriteriaOperator

    ''' <summary>
    ''' The year transfer in GridPI_Closed runs only when both fields are True, so the default
    ''' (False, False) skips it.
    ''' </summary>
    Public SpatneNaskladnovaniePIVI As (ZadanieiVystupJeIntovy As Boolean, ZadanieiVystupNieJeIntovy As Boolean) = (False, False)

    Private ReadOnly Property ADE As AplikaciaDataEcosun
        Get
            Return DirectCast(AplikaciaData, AplikaciaDataEcosun)
        End Get
    End Property

    Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.UPanelGridPI.UseQuickSearch = False
        Me.UPanelGridPI.ZakazKopia = True
        Me.UPanelGridPI.RokVisible = True
        Me.UPanelGridPI.NedavatMesiacDoTextu = True
    End Sub

    ''' <summary>
    ''' Created in GridPI_Load and reused by the note and text tabs, so those tabs rely on the form
    ''' having loaded first.
    ''' </summary>
    Dim VeCol As XPServerCollectionSourceSun
    Private Sub GridPI_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        UrobNadpisRot("Interný príjem", True)
        Dim lUow = New UnitOfWorkEcoSun(Me.AplikaciaData)

        Dim lFilterVV As CriteriaOperator = Nothing
        Dim lUz As tNastaveniaOasisUzivatel = ADE.Nastavenia.UzivatelOasis

        ' The HS filter applies only when the user has an HS and NefiltrovatDokladyPodlaHS is off;
        ' otherwise lFilterVV stays Nothing at this point.
        If ADE.Nastavenia.Uzivatel.HS IsNot Nothing Then
            ' Filter cez priznak NefiltrovatDokladyPodlaHS
            If Not lUz.NefiltrovatDokladyPodlaHS Then
                lFilterVV = CriteriaOperator.Parse($"{NameOf(tDoklad.HS)}=?", ADE.Nastavenia.Uzivatel.HS.Oid)
                ' 97505 pre ekosun obchodne akcie 
                If AplikaciaData.SpolocneAppData.AsTrading Then lFilterVV = CriteriaOperator.Parse($"{NameOf(tDoklad.HS)}=? or isnull({NameOf(tDoklad.HS)})", ADE.Nastavenia.Uzivatel.HS.Oid)
            End If
        End If

        Dim lFilterTyp = lUz.DajCriteriaPrePovoleneTypyDokladu(eTpoh.PI, "Typ.Oid")
        ' CriteriaOperator.And ignores Nothing operands, so if no HS filter was built the result
        ' is just the type filter.
        If lFilterTyp IsNot Nothing Then lFilterVV = CriteriaOperator.And(lFilterVV, lFilterTyp)

        If Me.DoplnujuceCriteria IsNot Nothing Then  'v VE_X je na odfiltrovanie VE podla zakazky, na ktorej sme
            lFilterVV = CriteriaOperator.And(lFilterVV, DoplnujuceCriteria)
        End If
        VeCol = New XPServerCollectionSourceSun(lUow, GetType(tDokladPI), lFilterVV, False)
        ' Overrides the True set in the constructor, so the year selector ends up hidden.
        Me.UPanelGridPI.RokVisible = False
        Me.UPanelGridPI.GridID = "PI"
        UPanelGridPI.defVolbaTlacak = 102

        ' Gets the same criteria as the collection source, so the panel's visibility check matches
        ' what the grid loads.
        Me.UPanelGridPI.CriteriaViditelnost = lFilterVV
        UPanelGridPI.InitAsParent(VeCol, GetType(EditPI), Me.AplikaciaWin, False, False)

    End Sub

    ''' <summary>
    ''' Runs per tab page; each child panel is bound to the current row of UPanelGridPI through the
    ''' named member ("Polozky", "Prilohy", and so on).
    ''' </summary>
    Private Sub XtraTabControl1_PageInit(page As bXtraTabPage) Handles XtraTabControl1.PageInit
        If page Is TabPagePolozky Then
            Dim lpanel As New uPanelGridPol
            page.AddPanel(lpanel, LayNew)

            lpanel.DC_Postfix = "PI"
            lpanel.ZakazEdit = True
            lpanel.InitAsChildPanel(Me.UPanelGridPI, "Polozky", GetType(EditPolPI), Me.AplikaciaWin, False, False)


            lpanel.SchovajToolbar(False)

        ElseIf page Is TabPagePrilohy Then
            Dim lpanel As New uPanelGridFileEcoSun
            page.AddPanel(lpanel, LayNew)
            lpanel.InitAsChildPanel(Me.UPanelGridPI, "Prilohy", Nothing, Me.AplikaciaWin, False, False)

        ElseIf page Is TabPagePoznamka Then
            Dim lRTF As New RTFpanel
            page.AddUserControl(lRTF, Nothing)
            lRTF.InitAsGridChild(Me.UPanelGridPI, VeCol, "Poznamka", Me.AplikaciaWin)
            lRTF.SablonaKluc = "Hlavicka"

        ElseIf page Is TabPageTexty Then
            Dim lRTF As New uPanelDvaTexty
            page.AddUserControl(lRTF, Nothing)
            lRTF.RtFpanelVrchny.InitAsGridChild(Me.UPanelGridPI, VeCol, "TextVrchny", Me.AplikaciaWin)
            lRTF.RtFpanelSpodny.InitAsGridChild(Me.UPanelGridPI, VeCol, "TextSpodny", Me.AplikaciaWin)
            lRTF.RtFpanelVrchny.SablonaKluc = "Hlavicka"
            lRTF.RtFpanelSpodny.SablonaKluc = "Hlavicka"

        ElseIf page Is TabPageKontacia Then
            Dim lpanel As New uPanelGridKontacie

            ' Uses the "SKL" postfix and the GetKontacieSkl member rather than the "PI" postfix
            ' used by the other tabs.
            lpanel.DC_Postfix = "SKL"

            page.AddPanel(lpanel, LayNew)
            lpanel.InitAsChildPanel(Me.UPanelGridPI, "GetKontacieSkl", Nothing, Me.AplikaciaWin, False, False)

        ElseIf page Is TabPageSarze Then

            Dim lPanel As New uPanelGridSarza

            lPanel.DC_Postfix = "PI"

            page.AddPanel(lPanel, LayNew)
            lPanel.InitAsChildPanel(Me.UPanelGridPI, "Sarze", Nothing, Me.AplikaciaWin, False, False)

            ' View-only mode is switched on after InitAsChildPanel has run.
            lPanel.jePrezeraciMod = True

        ElseIf page Is TabPagePozicie Then

            Dim lPanel As New uPanelGridSkladovePozicie

            lPanel.DC_Postfix = "PI"

            page.AddPanel(lPanel, LayNew)
            lPanel.InitAsChildPanel(Me.UPanelGridPI, "SkladovePozicie", Nothing, Me.AplikaciaWin, False, False)

            lPanel.jePrezeraciMod = True

        End If
    End Sub

    Private Sub GridVE_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Closes the other windows registered under the keys "PI" and "PI_X" before this form goes
        ' away.
        Me.AplikaciaWin.PozatvarajOkna("PI")
        Me.AplikaciaWin.PozatvarajOkna("PI_X")
    End Sub

    Private Sub GridPI_Closed(sender As Object, e As EventArgs) Handles Me.Closed

        If SpatneNaskladnovaniePIVI.ZadanieiVystupJeIntovy AndAlso SpatneNaskladnovaniePIVI.ZadanieiVystupNieJeIntovy Then
            Using lUow As New UnitOfWorkEcoSun(Me.ADE)
                ' A calendar year uses integer years, so for example 2024 feeds a transfer into
                ' 2025. A non-calendar year takes its successor from ROTDict instead.
                If Me.ADE.ROT.AppRok.JeKalendarny Then
                    Dim lAktualnyRok As Integer = Me.ADE.RokAkoInt()
                    Dim lNasledujuciRok As Integer = lAktualnyRok + 1
                    FormRocnaOasis.SpravPrevodKarietAPrepocetStavov(Me.ADE, lUow, lAktualnyRok, lNasledujuciRok)
                Else
                    Dim lAktualnyRok As String = Me.ADE.ROT.AppRok.Rok
                    Dim lNasledujuciRok As AppRok = Me.ADE.ROTDict.NasledujuciRok(Me.ADE.ROT.AppRok)
                    ' With no following year defined, the user is told and the method exits
                    ' without any transfer.
                    If lNasledujuciRok Is Nothing Then
                        Info.Zakaz($"Nie je možné aktualizovať počiatočné stavy - po účtovnom roku {lAktualnyRok} nie je definovaný nasledujúci rok.")
                        Exit Sub
                    End If
                    FormRocnaOasis.SpravPrevodKarietAPrepocetStavov(Me.ADE, lUow, lAktualnyRok, lNasledujuciRok.Rok)
                End If
            End Using
        End If
    End Sub

    Private Sub XtraTabControl1_InitVisibility(tabControl As bXtraTabControl) Handles XtraTabControl1.InitVisibility
        ' Shown only when the module is visible, the user has authorised access to
        ' FENREVEL_Uctovanie, and the AppJU licence is not active.
        TabPageKontacia.Visibility = AplikaciaData.DajViditelnost("FenrevelModulyUctovanie") And AplikaciaData.AktualnyUzivatel.Pristup("FENREVEL_Uctovanie") = ePristup.Autorizovany And Not ADE.Licencie.AppJU
        TabPageSarze.Visibility = AplikaciaData.DajViditelnost("FenrevelModulySarze")
        TabPagePozicie.Visibility = AplikaciaData.DajViditelnost("FenrevelModulyViacnasobnePozicie")
    End Sub

End Class
End Namespace
