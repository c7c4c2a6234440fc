' Shows tKatalog records in a grid with editing switched off and no edit form type. On Load it
' builds a unit of work for the current period, then binds a server-side collection source to the
' panel.
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Xpo
Imports dx = DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Namespace EcoSun.Win.Fenrevel
Public Class GridRekapitulaciaCelkom
    Inherits bXtraForm

    Sub New(lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Private Sub GridVI_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim lUow As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(AplikaciaData)
        ' The unit of work carries the period from AplikaciaData.ROT and the value 12, so the
        ' source built on it queries the catalogue under these parameters.
        lUow.ParamObjekt = New ParametreObdobiaPreUow(AplikaciaData.ROT.Obdobie, 12)
        Dim lpomXPSource = New XPServerCollectionSourceSun(lUow, GetType(tKatalog))

        UPanelGridRekapitulaciaCelkom.RokVisible = True
        UPanelGridRekapitulaciaCelkom.ZakazEdit = True
        UPanelGridRekapitulaciaCelkom.InitAsParent(lpomXPSource, Nothing, AplikaciaWin, False, False)
    End Sub

End Class
End Namespace
