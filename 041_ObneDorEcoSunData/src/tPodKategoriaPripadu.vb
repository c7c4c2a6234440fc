' Defines a case subcategory as a numbered, coded and named code-list record that belongs to one
' tKategoriaPripadu and owns two separate lists of sub-subcategories. Kategoria is the
' single-object end of the association whose collection end is tKategoriaPripadu.PodKategoria. The
' two aggregated collections hold tPodPodKategoriaPripadu and tPodPodKategoriaPripadu2 records
' under different association names.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

<Aplikacia(eAplikaciaTyp.EcoSunAdmin), TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik), NazovTabulky("Podkategória prípadu", "Podkategórie prípadu")>
Public Class tPodKategoriaPripadu
    Inherits XpoEcoSun
    Implements iPoradie

    <NonPersistent()>
    Public Shared EditForm As System.Type

    ''' <summary>
    ''' Indexed row order, exposed through iPoradie for code that orders records through that
    ''' interface.
    ''' </summary>
    <Indexed> <DXDisplayName(GetType(tPodKategoriaPripadu), "EcoSunDataRes", "PoradieRiadku", "Poradie riadku")> <GroupField("Systémové polia")>
    Public Property iPoradieRiadku As Decimal Implements iPoradie.iPoradieRiadku


    <Persistent()> <ShowInGrid()>
    <DXDisplayName(GetType(tPodKategoriaPripadu), "EcoSunDataRes", "Cislo", "Číslo")>
    Public Property Cislo As Integer

    <Size(20), ShowInGrid()>
    <DXDisplayName(GetType(tPodKategoriaPripadu), "EcoSunDataRes", "Kod", "Kód")>
    Public Property Kod As String = String.Empty

    <Size(250), ShowInGrid()>
    <DXDisplayName(GetType(tPodKategoriaPripadu), "EcoSunDataRes", "Nazov", "Názov"), DevExpress.Xpo.DisplayName("Názov")>
    Public Property Nazov As String

    <DXDisplayName(GetType(tPodKategoriaPripadu), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return Me.Nazov
        End Get
    End Property

    ''' <summary>
    ''' The name must equal the one on tKategoriaPripadu.PodKategoria, and XPO keeps that collection
    ''' in step when this reference is set.
    ''' </summary>
    <Association("KategoriaProjektu-PodKategoriaProjektu")>
    <DXDisplayName(GetType(tPodKategoriaPripadu), "EcoSunDataRes", "Kategoria", "Kategoria")>
    Public Property Kategoria As tKategoriaPripadu

    ''' <summary>
    ''' Aggregated makes XPO delete these sub-subcategories when this subcategory is deleted.
    ''' </summary>
    <Aggregated, Association("PodKategoriaProjektu-PodPodKategoriaPripadu", GetType(tPodPodKategoriaPripadu))>
    <DXDisplayName(GetType(tPodKategoriaPripadu), "EcoSunDataRes", "PodPodKategoria", "Podpodkategoria")>
    Public ReadOnly Property PodPodKategoria As XPCollectionSun
        Get
            Return CType(GetCollection("PodPodKategoria"), XPCollectionSun)
        End Get
    End Property

    ''' <summary>
    ''' Uses its own association name, so these records stay separate from the PodPodKategoria
    ''' collection.
    ''' </summary>
    <Aggregated, Association("PodKategoriaProjektu-PodPodKategoriaPripadu2", GetType(tPodPodKategoriaPripadu2))>
    <DXDisplayName(GetType(tPodKategoriaPripadu), "EcoSunDataRes", "PodPodKategoria2", "Podpodkategoria2")>
    Public ReadOnly Property PodPodKategoria2 As XPCollectionSun
        Get
            Return CType(GetCollection("PodPodKategoria2"), XPCollectionSun)
        End Get
    End Property

    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

End Class
