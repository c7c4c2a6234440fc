' Form that shows tOsvedcenieOsoba records in a grid panel and opens EditOsvedcenie for editing
' them. On load it builds a unit of work and a server-side collection source, then hands both to
' the grid panel.
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Win
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Data

Namespace Global.ObneDor.SelneRix.Win
Public Class GridOsvedcenieOsoba
    Inherits bXtraForm

#Region " Constructors "

    Sub New(lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
    End Sub

    Sub New(lAplikaciaWin As AplikaciaWin, lGridFormParametre As GridFormParametre)
        ' Chaining to the base constructor runs InitializeComponent before the grid parameters and
        ' form mode are assigned.
        Me.New(lAplikaciaWin)
        GridFormParam = lGridFormParametre
        RezimFormu = GridFormParam.RezimFormu
    End Sub

#End Region

    Private Sub GridPorucha_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim lUow = New UnitOfWorkSelneRix(AplikaciaData)
        Dim lSource As XPServerCollectionSourceSun

        ' For the Pamat application type, only records with no DruhOsvedcenia, or one whose
        ' ObsahujeOsobneUdaje is False, are listed.
        If AplikaciaData.SpolocneAppBase.Typ = Fw.Base.eAplikaciaTyp.Pamat Then
            lSource = New XPServerCollectionSourceSun(lUow, GetType(tOsvedcenieOsoba), DevExpress.Data.Filtering.CriteriaOperator.Parse("DruhOsvedcenia IS NULL Or DruhOsvedcenia.ObsahujeOsobneUdaje = ?", False), False)
        Else
            lSource = New XPServerCollectionSourceSun(lUow, GetType(tOsvedcenieOsoba))
        End If

        UPanelGridOsvedcenieOsoba1.InitAsParent(lSource, GetType(EditOsvedcenie), AplikaciaWin, False, False)
    End Sub
End Class
End Namespace
