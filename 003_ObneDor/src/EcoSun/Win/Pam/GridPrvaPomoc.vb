' Shows a view-only grid of tTlacakPam records, taken from a collection the caller passes in or
' loaded through a new unit of work when the form loads.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports DevExpress.Xpo

Namespace EcoSun.Win.Pam
Public Class GridPrvaPomoc
    Inherits bXtraForm
    Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        ' Tento hovor sa vyžaduje Návrhárom.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The field is set before InitializeComponent so that the Load handler can use the caller's
    ''' collection.
    ''' </summary>
    Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal in_Collection As XPCollectionSun)
        MyBase.New(lAplikaciaWin)
        ' Tento hovor sa vyžaduje Návrhárom.
        ColTlacakPam = in_Collection
        InitializeComponent()


        ' Pridajte všetky inicializácie do InitializeComponent().

    End Sub

    Private ColTlacakPam As XPCollectionSun = Nothing
    Private Sub GridPrvaPomoc_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim lUow = New UnitOfWorkEcosunPam(AplikaciaData)

        ' Editing and creating are turned off, so the grid is view-only.
        UPanelGridPrvaPomoc1.OpravaDisabled = True
        UPanelGridPrvaPomoc1.NovyDisabled = True

        Dim coll As XPCollectionSun
        ' A caller-supplied collection takes precedence. Otherwise every tTlacakPam is loaded
        ' through lUow, which is created even when it goes unused.
        If ColTlacakPam IsNot Nothing Then
            coll = ColTlacakPam
        Else
            coll = New XPCollectionSun(lUow, GetType(tTlacakPam))
        End If
        UPanelGridPrvaPomoc1.InitAsParent(coll, Nothing, Me.AplikaciaWin, False, False, Nothing)
    End Sub

End Class
End Namespace
