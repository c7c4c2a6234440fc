' Shows tPorucha records in a master grid with dependent panels for the selected record. On load
' it builds a server-mode collection, filtered by the application type, and binds it to the parent
' grid panel, with EditPorucha as the editor form. It then attaches child panels for the Prace,
' Prilohy and Obrazky collections and a rich-text panel for Poznamka. The child panels take the
' parent panel as an argument, so they are set up only after it.
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Vtz
Public Class GridPorucha : Inherits Fw.Win.bXtraForm
    ''' <summary>
    ''' This default instance is replaced in Load before any panel is bound to it.
    ''' </summary>
    Dim MainCollection As New XPServerCollectionSourceSun

    Public Sub New(lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        Me.InitializeComponent()

    End Sub

    ''' <summary>
    ''' GridFormParam is assigned first because RezimFormu is read from it on the next line.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)
        Me.GridFormParam = lGridFormParametre
        Me.RezimFormu = Me.GridFormParam.RezimFormu
    End Sub

    Private Sub GridPorucha_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' A single unit of work is created here and passed to whichever collection the Select
        ' builds.
        Dim lXpSession = New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(Me.AplikaciaData)

        ' VTZ applications see only rows with Vtz true, and UTZ only rows with Utz true. Any other
        ' type gets the unfiltered tPorucha collection.
        Select Case Me.AplikaciaData.SpolocneAppBase.Typ
            Case eAplikaciaTyp.VTZ
                MainCollection = New XPServerCollectionSourceSun(lXpSession, GetType(ObneDor.EcoSun.Data.tPorucha), CriteriaOperator.Parse("Vtz=?", True), False)
            Case eAplikaciaTyp.UTZ
                MainCollection = New XPServerCollectionSourceSun(lXpSession, GetType(ObneDor.EcoSun.Data.tPorucha), CriteriaOperator.Parse("Utz=?", True), False)
            Case Else
                MainCollection = New XPServerCollectionSourceSun(lXpSession, GetType(ObneDor.EcoSun.Data.tPorucha))
        End Select

        ' The parent must be initialized before the child panels below, which are attached to it.
        UPanelGridPorucha.InitAsParent(MainCollection, GetType(EditPorucha), Me.AplikaciaWin, False, False)

        UPanelGridPraca.InitAsChildPanel(UPanelGridPorucha,
                                                     tPorucha.Fields.Prace.PropertyName,
                                                      Nothing,
                                                      Me.AplikaciaWin, False, False)

        'Nahratie veci z obrazovky, prip zoznam obr
        UPanelGridFileEcoSunPrilohy.InitAsChildPanel(UPanelGridPorucha,
                                                     tPorucha.Fields.Prilohy.PropertyName,
                                                      Nothing,
                                                      Me.AplikaciaWin, False, False)

        UPanelGridFileEcoSunObrazky.InitAsChildPanel(UPanelGridPorucha,
                                                     tPorucha.Fields.Obrazky.PropertyName,
                                                      Nothing,
                                                      Me.AplikaciaWin, False, False)

        ' Takes both the parent panel and the same MainCollection, and edits the Poznamka
        ' property.
        RtFpanelPoznamky.InitAsGridChild(UPanelGridPorucha, MainCollection, tPorucha.Fields.Poznamka.PropertyName, Me.AplikaciaWin)

    End Sub

End Class
End Namespace
