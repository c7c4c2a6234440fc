' Read-only grid of demo download log records (tEswWebLogDemo) matching the criteria from the grid
' parameters. The two-argument constructor runs the designer setup through the one-argument
' constructor, then copies the form mode and criteria. Load builds a server-mode collection on the
' form's own unit of work with those criteria. It hands the collection to the demo download panel
' after delete, edit and new are all turned off.
Imports ObneDor.EcoSun.Data.Esw
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win.Esw
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports System.Windows.Forms

Namespace EcoSun.Win.Esw
Public Class GridDemoDownload
    Inherits bXtraForm

    ''' <summary>
    ''' Each form instance creates its own unit of work, and the grid collection reads through it.
    ''' </summary>
    Dim lUow As New UnitOfWorkEcoSun(AplikaciaData)

    Dim UzivatelCol As XPServerCollectionSourceSun

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin _
    , ByVal lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)
        GridFormParam = lGridFormParametre
        RezimFormu = GridFormParam.RezimFormu

    End Sub

    Private Sub GridVE_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles MyBase.Load
        ' Skipped in the designer so no data collection is built while the form is being edited.
        If IsDesignMode Then Exit Sub

        Dim LGridCol As New XPServerCollectionSourceSun(lUow _
        , GetType(tEswWebLogDemo), GridFormParam.Criteria, False)

        ' Zakaz insert,update,delete
        UPanelDemoDownload.VymazDisabled = True
        UPanelDemoDownload.OpravaDisabled = True
        UPanelDemoDownload.NovyDisabled = True
        ' The three flags are set before this call, so the panel starts with every change action
        ' blocked.
        UPanelDemoDownload.InitAsParent(LGridCol, Nothing, AplikaciaWin, False, False)

    End Sub


End Class
End Namespace
