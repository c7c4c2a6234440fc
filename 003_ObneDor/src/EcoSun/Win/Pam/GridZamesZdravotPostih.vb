' Loads the tPamStatisInvalid records for the application's current year into a grid panel,
' together with the EditStatZdravotPostih form type.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Pam
Public Class GridZamesZdravotPostih

    Inherits bXtraForm

    Private uow As UnitOfWorkEcosunPam
    Private RokPreRZD As Integer

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        ' This call is required by the designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Chains to the first constructor so designer setup runs before the grid parameters and form
    ''' mode are stored.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)
        GridFormParam = lGridFormParametre
        RezimFormu = GridFormParam.RezimFormu
    End Sub

    Private Sub GridRocneZD_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' Created on load and shared by the collection below.
        uow = New UnitOfWorkEcosunPam(AplikaciaData)
        RokPreRZD = CInt(uow.AplikaciaData.ROT.AppRok.Rok)

        ' The criteria text is only ZaRok=?, and RokPreRZD is bound as its parameter rather than
        ' formatted into the string.
        Dim lXPCollection = New XPCollectionSun(uow, GetType(tPamStatisInvalid), CriteriaOperator.Parse(String.Format("{0}=?", "ZaRok"), RokPreRZD))
        Me.UPanelGridZdravPostihnuti1.InitAsParent(lXPCollection, GetType(ObneDor.EcoSun.Win.Pam.EditStatZdravotPostih), Me.AplikaciaWin, False, False, Nothing)
    End Sub


End Class
End Namespace
