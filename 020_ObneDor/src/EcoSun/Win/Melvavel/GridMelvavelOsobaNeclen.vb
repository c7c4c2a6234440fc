Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Melvavel
''' <summary>
''' Trieda na evidenciu Nečlenov cirkvi
''' </summary>
Public Class GridMelvavelOsobaNeclen
    Inherits GridMelvavelOsoba

    Public Sub New()
        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()
    End Sub

    Public Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin)
        MyBase.new(lAplikaciaWin)

        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()
    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParametre)

        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()

        ' Pridať všetky inicializačné dátové zložky do Init Komponenty().

    End Sub

    Private Sub GridOsoba_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Skipped in the designer; at run time the panel is switched to non-members to match the
        ' grid filter.
        If Not Systemove.IsDesignMode Then
            uPanelGridOsoby.JeClen = False
        End If
    End Sub

    ''Override podmienka pre grid podľa sttavu člena cirkvi
    Public Overrides Function DajPodmienkuRoku() As DevExpress.Data.Filtering.CriteriaOperator
        Dim lOperator As DevExpress.Data.Filtering.CriteriaOperator

        ' Replaces the base condition instead of combining with it, so only persons with
        ' ClenCirkvi false are listed.
        lOperator = DevExpress.Data.Filtering.CriteriaOperator.Parse("ClenCirkvi = false")

        Return lOperator

    End Function

End Class
End Namespace
