' Sets up a form with two linked grids: a parent grid over tWebObchod records and a child grid
' attached to it under the member name WebObchodUdalosti. Records are edited in EditWebObchod and
' EditWebObchodUdalost respectively. The constructors only build the components, and all data
' wiring happens in the Load handler.
#Region " Imports "
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
#End Region

Namespace EcoSun.Win.Fenrevel
Public Class GridWebObchod : Inherits bXtraFormEcoSun

#Region " Konstruktor "
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParam As GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParam)
        InitializeComponent()
        If Not Systemove.IsDesignMode Then
        End If
    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        If Not Systemove.IsDesignMode Then
        End If
    End Sub
#End Region

    Private Sub GridWebObchod_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        UrobNadpisRot(Text, True)

        ' Skipped in the designer, so opening the form there creates no unit of work and loads no
        ' data.
        If Not Systemove.IsDesignMode Then
            ' Each load creates its own unit of work, and the tWebObchod collection source reads
            ' through it.
            Dim lUow As New UnitOfWorkEcoSun(AplikaciaData)
            Dim lXPServerCollectionSource As New XPServerCollectionSourceSun(lUow, GetType(tWebObchod))
            UPanelGridWebObchod.InitAsParent(lXPServerCollectionSource, GetType(EditWebObchod), AplikaciaWin, False, False)

            ' The child panel's settings come before InitAsChildPanel, which runs after
            ' InitAsParent because it is handed the parent panel.
            UPanelGridUdalosti.VypniNovyCopy()
            UPanelGridUdalosti.NovyDisabled = True
            UPanelGridUdalosti.InitAsChildPanel(UPanelGridWebObchod, "WebObchodUdalosti", GetType(EditWebObchodUdalost), AplikaciaWin, False, False)
            UPanelGridUdalosti.SchovajToolbar(False)
        End If

    End Sub
End Class
End Namespace
