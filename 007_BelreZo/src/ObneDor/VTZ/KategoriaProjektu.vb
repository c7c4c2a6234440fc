' Builds a two-level project classification in which each KategoriaProjektu owns an aggregated
' list of PodKategoriaProjektu rows. Each subcategory points back to its parent through the
' "KategoriaProjektu-PodKategoria" association, and both levels show their name in grids and logs.
Imports DevExpress.Xpo

Namespace BelreZo.ObneDor.VTZ
Public Class KategoriaProjektu
    Inherits XPObjectObneDor

    <Key(AutoGenerate:=True)>
    Public Oid As Guid

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    <Size(30)>
    <ShowInGrid(GlobalData.InGrid.Visible)>
    <DisplayName("Názov")>
    Public Nazov As String

    ''' <summary>
    ''' Aggregated, so deleting a category removes its subcategories with it.
    ''' </summary>
    <AssociationAttribute("KategoriaProjektu-PodKategoria", GetType(PodKategoriaProjektu))>
    <AggregatedAttribute()>
    Public ReadOnly Property PodKategoria() As XPCollectionSun
        Get
            Return GetCollection("PodKategoria")
        End Get
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            Return Me.Nazov
        End Get
    End Property
End Class

Public Class PodKategoriaProjektu
    Inherits XPObjectObneDor

    <Key(AutoGenerate:=True)>
    Public Oid As Guid

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' The association name pairs this field with the parent's PodKategoria collection, so
    ''' assigning it adds the row to that collection.
    ''' </summary>
    <AssociationAttribute("KategoriaProjektu-PodKategoria", GetType(Organizacia))> _
    Public KategoriaAktivity As KategoriaProjektu

    <Size(30)>
    <ShowInGrid(GlobalData.InGrid.Visible)>
    <DisplayName("Názov")>
    Public Nazov As String

    Public Overrides ReadOnly Property LogString As String
        Get
            Return Me.Nazov
        End Get
    End Property
End Class
End Namespace
