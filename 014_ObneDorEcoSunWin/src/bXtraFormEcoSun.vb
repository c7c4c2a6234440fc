' Base form for EcoSun windows that adds typed access to the application objects held by the
' framework form. Each constructor forwards to the matching base constructor and runs
' InitializeComponent, except the FormParam one, which chains through the AplikaciaWin constructor
' and then stores the parameter. The two properties cast the base form's application objects to
' their EcoSun types on first use and cache the result.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Public Class bXtraFormEcoSun
    Inherits ObneDor.Fw.Win.bXtraForm

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call.
    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call.
    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lFormParam As FormParam)
        Me.New(lAplikaciaWin)
        oFormParam = lFormParam
    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParametre)
        InitializeComponent()
    End Sub

    Private _aplikaciaWinEcoSun As AplikaciaWinEcoSun

    Public ReadOnly Property AplikaciaWinEcoSun() As AplikaciaWinEcoSun
        Get
            ' In design mode nothing is cast or cached, so the first read at runtime still fills
            ' the cache.
            If Systemove.IsDesignMode Then Return Nothing
            If _aplikaciaWinEcoSun Is Nothing Then
                _aplikaciaWinEcoSun = CType(AplikaciaWin, AplikaciaWinEcoSun)
            End If
            Return _aplikaciaWinEcoSun
        End Get
    End Property

    Private _aplikaciaDataEcoSun As ObneDor.EcoSun.Data.AplikaciaDataEcosun

    Public ReadOnly Property AplikaciaDataEcoSun() As ObneDor.EcoSun.Data.AplikaciaDataEcosun
        Get
            If Systemove.IsDesignMode Then Return Nothing
            If _aplikaciaDataEcoSun Is Nothing Then
                _aplikaciaDataEcoSun = CType(AplikaciaWin.AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun)
            End If
            Return _aplikaciaDataEcoSun
        End Get
    End Property
End Class
