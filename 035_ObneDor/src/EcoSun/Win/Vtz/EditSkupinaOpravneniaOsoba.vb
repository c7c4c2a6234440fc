' A detail edit form for a tSkupinaOpravneniaOsoba record. It labels one check box with the linked
' permission group's name and binds its value to MaOpravnenie. The label is set by hand rather
' than bound, so the Next and Previous buttons re-read it.
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Vtz
Public Class EditSkupinaOpravneniaOsoba
    Inherits _frmEditDetail

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
    End Sub

#Region "Funkcie pre zadávanie - zabudované do dizajnéra"
    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        AddHandler UcStyriEditTlacitka1.cmdDalsi.Click, AddressOf DalsiKlik
        AddHandler UcStyriEditTlacitka1.cmdPredosly.Click, AddressOf PredoslyKlik
        ' This call is required by the designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Despite its name, this runs on FormClosed and detaches the handlers added by the constructor
    ''' that takes EditDetailParametre.
    ''' </summary>
    Private Sub EditSkupinaOpravneniaOsoba_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.FormClosed
        RemoveHandler UcStyriEditTlacitka1.cmdDalsi.Click, AddressOf DalsiKlik
        RemoveHandler UcStyriEditTlacitka1.cmdPredosly.Click, AddressOf PredoslyKlik
    End Sub
#End Region

    Private Sub EditSkupinaOpravneniaOsoba_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        InitProperties()
    End Sub

    Private Sub InitProperties()
        TextSkupinyOpravnenia()
        BindXpoCheckEdit(Me.BCheckEditSkupinaOpravnenia, Data.tSkupinaOpravneniaOsoba.Fields.MaOpravnenie.PropertyName)
    End Sub

    Private Sub TextSkupinyOpravnenia()
        ' The cast and member access fail unless EditObject is a tSkupinaOpravneniaOsoba whose
        ' SkupinaOpravnenia is set.
        Me.BCheckEditSkupinaOpravnenia.Text = CType(Me.EditObject, Data.tSkupinaOpravneniaOsoba).SkupinaOpravnenia.Nazov
    End Sub

    ''' <summary>
    ''' Previous uses the same refresh.
    ''' </summary>
    Private Sub DalsiKlik(ByVal sender As Object, ByVal e As System.EventArgs)
        TextSkupinyOpravnenia()
    End Sub

    Private Sub PredoslyKlik(ByVal sender As Object, ByVal e As System.EventArgs)
        TextSkupinyOpravnenia()
    End Sub
End Class
End Namespace
