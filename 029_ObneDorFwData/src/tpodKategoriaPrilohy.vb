' Maps a sub-level code-list record with a name, an ordering value exposed through the iPoradie
' interface, and a reference to its parent tKategoriaPrilohy. XPO pairs the Kategoria reference
' with the collection that carries the same association name, keeping both ends of the one-to-many
' link together. LogString reports Nazov.
Imports DevExpress.Xpo

Imports ObneDor.Fw.Base

Imports System.ComponentModel

<Aplikacia(eAplikaciaTyp.Nedefinovana)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.AnoJe)>
<NazovTabulky("Podkategória prílohy", "Podkategórie príloh")>
Public Class tpodKategoriaPrilohy
    Inherits XPObjectObneDor
    Implements iPoradie

    <NonPersistent>
    Public Shared EditForm As Type

    Public Sub New(session As Session)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Decimal ordering value with an index. Rows sort cheaply, and a new row can sit between two
    ''' neighbours by taking a value in between, for example 1.5 between 1 and 2.
    ''' </summary>
    Private _PoradieRiadku As Decimal
    <Indexed>
    <GroupField("Systémové polia")>
    <DXDisplayName(GetType(tpodKategoriaPrilohy), "FwDataRes", "PoradieRiadku", "Poradie riadku")>
    Public Property iPoradieRiadku() As Decimal Implements iPoradie.iPoradieRiadku
        Get
            Return _PoradieRiadku
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("PoradieRiadku", _PoradieRiadku, value)
        End Set
    End Property

    Private _Kategoria As tKategoriaPrilohy
    ''' <summary>
    ''' Setting Kategoria moves this record under another parent, and setting it to Nothing detaches
    ''' the record from any parent.
    ''' </summary>
    <Association("KategoriaPrilohy-PodKategoriaPrilohy")>
    <DXDisplayName(GetType(tpodKategoriaPrilohy), "FwDataRes", NameOf(Kategoria), "Kategoria")>
    Public Property Kategoria() As tKategoriaPrilohy
        Get
            Return _Kategoria
        End Get
        Set(ByVal value As tKategoriaPrilohy)
            SetPropertyValue(NameOf(Kategoria), _Kategoria, value)
        End Set
    End Property


    Private _Nazov As String
    <DXDisplayName(GetType(tpodKategoriaPrilohy), "FwDataRes", NameOf(Nazov), "Názov")>
    <ShowInGrid(InGrid.Visible)>
    Public Property Nazov() As String
        Get
            Return _Nazov
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Nazov), _Nazov, value)
        End Set
    End Property

    ''' <summary>
    ''' The log text is the Nazov value, which is Nothing while Nazov is unset.
    ''' </summary>
    Public Overrides ReadOnly Property LogString() As String
        Get
            Return Nazov
        End Get
    End Property

End Class
