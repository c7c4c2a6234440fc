Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Esw
Public Class GridEFakturaPredcasneRegistracie : Inherits bXtraFormEcoSun


    Dim uow As Data.UnitOfWorkEcoSun

    Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)

        'zakladna

        Me.New(lAplikaciaWin)

        'specificke pre tuto triedu

        Me.GridFormParam = lGridFormParametre

        ' lGridFormParametre must not be Nothing, or this line throws.
        Me.RezimFormu = Me.GridFormParam.RezimFormu
    End Sub

    Private Sub Grid_Load(sender As Object, e As EventArgs) Handles Me.Load
        If ObneDor.Fw.Base.Systemove.IsDesignMode Then Exit Sub
        ' Builds the unit of work only once; a repeated Load would otherwise replace it and leave
        ' the earlier one undisposed.
        If uow IsNot Nothing Then Exit Sub

        uow = New Data.UnitOfWorkEcoSun(Me.AplikaciaData)
        Dim XPZdroj = New ObneDor.Fw.Data.XPServerCollectionSourceSun(uow, GetType(Data.Esw.tEswEFakturaPredcasnaRegistracia))
        'kedy ziskat data? pred inicializaciou panelu, lebo panel musi mat control na obrazky
        XPZdroj.DisplayablePropertiesSun = "Organizacia.Nazov;Organizacia.DIC;ZEcoSunOnline;DatumZaciatku;Poznamka;LogDatumVytvorenia"

        Me.UPanelGrid.VypniObrazkyNaStlpcoch = True
        Me.UPanelGrid.InitAsParent(XPZdroj, GetType(EditEFakturaPredcasnaRegistracia), Me.AplikaciaWin, False, False)

    End Sub

    Private Sub Grid_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        ' Stays Nothing when the form never loaded or ran in design mode.
        If uow IsNot Nothing Then uow.Dispose()
    End Sub

End Class
End Namespace
