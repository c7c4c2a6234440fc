' Shows tHlavnaKniha records in a read-only grid panel, with editing through EditHK and creating,
' viewing and double-click actions turned off. Load builds a unit of work whose period parameters
' come from the application's current period, then loads those periods into the panel before
' binding the collection. The five-argument constructor puts the form in mode 1: it hands the
' panel an account and a tHS, and makes Load use the caller's period range and window width. Each
' time the form is activated, SpolFunPU.KontrolaHkVociDenniku runs against the panel.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Pu
Public Class GridHlavnaKniha
    Inherits bXtraFormEcoSun

    ''' <summary>
    ''' 0 by default; only the five-argument constructor sets it to 1.
    ''' </summary>
    Private typZobrazenieHK As Integer = 0
    ''' <summary>
    ''' Read only when typZobrazenieHK is 1, in both Load and Shown.
    ''' </summary>
    Private sirkaokna As Integer
    ''' <summary>
    ''' Left Nothing by the one-argument constructor, which is harmless because Load reads it only
    ''' in mode 1.
    ''' </summary>
    Private oParamObjekt As ParametreObdobiaPreUow

    Public Overrides Property ModulLock As eAplikaciaTyp

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        ModulLock = eAplikaciaTyp.eUctovnictvo
        InitializeComponent()
    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lucet As tUcetAnalytika, ByVal lhs As tHS, ByVal lParamObjekt As ParametreObdobiaPreUow, ByVal lsirkaokna As Integer)
        MyBase.New(lAplikaciaWin)
        ModulLock = eAplikaciaTyp.eUctovnictvo
        InitializeComponent()
        typZobrazenieHK = 1
        sirkaokna = lsirkaokna
        ' The panel gets its account, tHS and mode here, before Load runs.
        Me.uPanelGridHlavnaKniha.oucet = lucet
        Me.uPanelGridHlavnaKniha.ohs = lhs
        Me.uPanelGridHlavnaKniha.typZobrazenieHK = typZobrazenieHK
        oParamObjekt = lParamObjekt
    End Sub

    Private Sub GridHS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        UrobNadpisRot("Hlavná kniha", True)
        Me.uPanelGridHlavnaKniha.NedavatMesiacDoTextu = True
        Dim vUowHK As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(Me.AplikaciaData)
        ' A calendar year always uses 12 periods; otherwise the count comes from
        ' AppRok.PocetObdobi.
        If Me.AplikaciaData.ROT.AppRok.JeKalendarny Then
            vUowHK.ParamObjekt = New ParametreObdobiaPreUow(Me.AplikaciaData.ROT.Obdobie, 12)
        Else
            vUowHK.ParamObjekt = New ParametreObdobiaPreUow(Me.AplikaciaData.ROT.Obdobie, Me.AplikaciaData.ROT.AppRok.PocetObdobi)
        End If

        ' The caller's range overwrites the defaults before NacitajObdobia, so the panel loads the
        ' narrowed range.
        If typZobrazenieHK = 1 Then
            vUowHK.ParamObjekt.ObdobieOd = oParamObjekt.ObdobieOd
            vUowHK.ParamObjekt.ObdobieDo = oParamObjekt.ObdobieDo
            Me.Width = sirkaokna
        End If

        Me.uPanelGridHlavnaKniha.NacitajObdobia(Me, vUowHK.ParamObjekt)
        Dim vXPC As XPCollectionSun = New XPCollectionSun(vUowHK, GetType(tHlavnaKniha))

        Me.uPanelGridHlavnaKniha.NovyDisabled = True
        Me.uPanelGridHlavnaKniha.InitAsParent(vXPC, GetType(EditHK), Me.AplikaciaWin, False, False, Nothing)
        Me.uPanelGridHlavnaKniha.NovyDisabled = True
        Me.uPanelGridHlavnaKniha.PozeranieDisabled = True
        Me.uPanelGridHlavnaKniha.NieBaseGridDvojklik = True
        Me.uPanelGridHlavnaKniha.NechcemNovyDvojklik = True
    End Sub

    Private Sub GridHlavnaKniha_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Shown fires after Load, so the caller's width is applied a second time once the form is
        ' on screen.
        If typZobrazenieHK = 1 Then
            Me.Width = sirkaokna
        End If
    End Sub

    Private Sub GridHlavnaKniha_Activated(sender As System.Object, e As System.EventArgs) Handles MyBase.Activated
        ' Runs on every activation, including each return to this form from another window.
        SpolFunPU.KontrolaHkVociDenniku(Me.AplikaciaDataEcoSun, Me.uPanelGridHlavnaKniha)
    End Sub
End Class
End Namespace
