' Lists tAstVykonPracovnika records in a grid panel opened in browsing mode. Both constructors
' chain to the base form, tag it with the FENREVEL module and build the designer components; the
' Load handler then binds the data.
Option Strict On
Option Infer On
Option Explicit On


Imports DevExpress.XtraBars
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Win.Fenrevel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class GridAstVykonPracovnika
    Inherits bXtraFormEcoSun

    ''' <summary>
    ''' Assigned in both constructors before InitializeComponent.
    ''' </summary>
    Public Overrides Property ModulLock As eAplikaciaTyp

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParam As GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParam)

        ' Volá sa návrhárom.
        ModulLock = eAplikaciaTyp.FENREVEL
        InitializeComponent()
    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' Volá sa návrhárom.
        ModulLock = eAplikaciaTyp.FENREVEL
        InitializeComponent()
    End Sub

    Private Sub OnFormLoaded(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ' Each load opens its own unit of work for the server-side collection source.
        Dim oUow = New UnitOfWorkEcoSun(AplikaciaData)
        Dim oGlobalCollection As New XPServerCollectionSourceSun(oUow, GetType(tAstVykonPracovnika))

        ' The browsing flag is set before InitAsParent runs.
        UPanelGridVykonPracovnika.jePrezeraciMod = True
        UPanelGridVykonPracovnika.InitAsParent(oGlobalCollection, Nothing, AplikaciaWin, False, False)
    End Sub

End Class
End Namespace
