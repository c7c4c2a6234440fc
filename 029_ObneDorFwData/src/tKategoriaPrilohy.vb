' Defines a persisted lookup record for attachment categories. Each record holds a name, a row
' order exposed through the iPoradie interface, and an owned collection of subcategories. Setters
' go through SetPropertyValue so XPO tracks each change before saving, and the record's log text
' is its name.
Imports DevExpress.Xpo, System.ComponentModel

<Aplikacia(Base.eAplikaciaTyp.Data)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.AnoJe)>
<NazovTabulky("Kategória prílohy", "Kategórie príloh")>
Public Class tKategoriaPrilohy
    Inherits XPObjectObneDor
    Implements iPoradie

    ' Inštančné premenné
    Private _PoradieRiadku As Decimal
    Private _Nazov As String

    ' EditForm
    <NonPersistent>
    Public Shared EditForm As Type

    ''' <summary>
    ''' konštruktor objektu <see cref="tKategoriaPrilohy"/>
    ''' </summary>
    ''' 
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    ' iPoradieRiadku
#Region "Implementacia iPoradie"
    ''' <summary>
    ''' Stored as Decimal and indexed, so lists sorted by row order can use the index, and a row can
    ''' sit between two others, e.g. 1.5 between 1 and 2.
    ''' </summary>
    <Indexed, System.ComponentModel.DXDisplayName(GetType(tKategoriaPrilohy), "FwDataRes", "PoradieRiadku", "Poradie riadku")>
    <GroupField("Systémové polia")>
    Public Property iPoradieRiadku() As Decimal Implements iPoradie.iPoradieRiadku
        Get
            Return _PoradieRiadku
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("PoradieRiadku", _PoradieRiadku, Value)
        End Set
    End Property
#End Region

    ' PodKategoria
    <System.ComponentModel.DXDisplayName(GetType(tKategoriaPrilohy), "FwDataRes", "PodKategoria", "Podkategoria")>
    <Aggregated, Association("KategoriaPrilohy-PodKategoriaPrilohy", GetType(tpodKategoriaPrilohy))>
    Public ReadOnly Property PodKategoria As XPCollectionSun
        Get
            ' Aggregated, so XPO treats the subcategories as owned and deleting the category also
            ' deletes them.
            Return GetCollection(NameOf(PodKategoria))
        End Get
    End Property

    ' Nazov
    <System.ComponentModel.DXDisplayName(GetType(tKategoriaPrilohy), "FwDataRes", "Nazov", "Názov")>
    <ShowInGrid(InGrid.Visible)>
    Public Property Nazov() As String
        Get
            Return _Nazov
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("Nazov", _Nazov, Value)
        End Set
    End Property

    ''' <summary>
    ''' význam záznamu
    ''' </summary>
    ''' <remarks>
    ''' Zverejňuje <see cref="Nazov"/>
    ''' </remarks>
    Public Overrides ReadOnly Property LogString() As String
        Get
            ' Log entries name the category by Nazov, so an unnamed category gives Nothing here.
            Return Me.Nazov
        End Get
    End Property

End Class
