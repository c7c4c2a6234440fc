' Lists mobile applications in a parent grid with a linked child grid of devices, with new and
' delete turned off in both. A unit of work of the application's configured type backs the data,
' and the grids are set up at Load using the criteria in GridFormParam.
Imports ObneDor.Fw.Data

Public Class GridMobilneAlikacie
    Inherits bXtraForm
    Dim lUow As UnitOfWorkSun
    Dim UzivatelCol As XPServerCollectionSourceSun

#Region "Konstruktory"
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        ' The unit-of-work type comes from shared app data at run time and receives the
        ' application data; the cast fails unless it derives from UnitOfWorkSun.
        lUow = CType(Activator.CreateInstance(Me.AplikaciaWin.AplikaciaData.SpolocneAppData.TypUow, AplikaciaWin.AplikaciaData), UnitOfWorkSun)
        Me.InitializeComponent()
    End Sub
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)
        Me.GridFormParam = lGridFormParametre
        Me.RezimFormu = Me.GridFormParam.RezimFormu


    End Sub


#End Region


    Private Sub GridVE_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        If Not Base.Systemove.IsDesignMode() Then


            Dim lxPServerCollectionSource As XPServerCollectionSourceSun
            ' Filters tMobilnaAplikacia rows by the criteria passed in through GridFormParam.
            lxPServerCollectionSource = New XPServerCollectionSourceSun(lUow, GetType(tMobilnaAplikacia), Me.GridFormParam.Criteria, False)


            UPanelGridMbilneAplikacie.VymazDisabled = True
            UPanelGridMbilneAplikacie.NieBaseGridDvojklik = True
            UPanelGridMbilneAplikacie.NovyDisabled = True
            UPanelGridMbilneAplikacie.InitAsParent(lxPServerCollectionSource, GetType(EditMobilnaAplikacia), Me.AplikaciaWin, False, False)
            ' The child panel is tied to the parent panel through its MobilneZariadenia member.
            UPanelGrid1MobilneZariadenia.InitAsChildPanel(UPanelGridMbilneAplikacie, "MobilneZariadenia", GetType(EditMobilneZariadenie), Me.AplikaciaWin, False, False)
            UPanelGrid1MobilneZariadenia.NovyDisabled = True
            UPanelGrid1MobilneZariadenia.VymazDisabled = True


        End If
    End Sub

End Class
