' Defines tKategoriaPosty, an XPO persistent record holding an order value, a Nazov text and a
' Pevne flag, and owning a collection of tPodKategoriaPosty children. Each setter goes through
' SetPropertyValue so the session sees the change. Deleting is refused while Pevne is True;
' otherwise the base deletion runs, and because the child association is Aggregated, XPO deletes
' the children along with the parent.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' Druh Pošty. Napr. Prijatá / Odoslaná...
''' </summary>
<Aplikacia(eAplikaciaTyp.EcoSun), TypTabulky(TypTabulkyAttribute.Ciselnik.Systemova), NazovTabulky("Kategória pošty", "Kategórie pošty")>
Public Class tKategoriaPosty
    Inherits XpoEcoSun
    Implements iPoradie


#Region " Atributy"
    <NonPersistent()>
    Public Shared EditForm As System.Type

    <NonPersistent()>
    Public Shared GridForm As System.Type
#End Region

    Private _PoradieRiadku As Decimal
    Private _Nazov As String
    Private _Pevne As Boolean

    ''' <summary>
    ''' The session must actually be a UnitOfWorkEcoSun, since CType throws InvalidCastException for
    ''' any other Session subtype. New records start with Pevne False, so they stay deletable until
    ''' the flag is set.
    ''' </summary>
    Public Sub New(ByVal session As Session)
        MyBase.New(CType(session, UnitOfWorkEcoSun))
        _Pevne = False
    End Sub

    <Indexed, DXDisplayName(GetType(tKategoriaPosty), "EcoSunDataRes", "PoradieRiadku", "Poradie riadku"), GroupField("Systémové polia")>
    Public Property iPoradieRiadku As Decimal Implements iPoradie.iPoradieRiadku
        Get
            Return _PoradieRiadku
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("PoradieRiadku", _PoradieRiadku, value)
        End Set
    End Property

    <Size(20), ShowInGrid(InGrid.Show), DXDisplayName(GetType(tKategoriaPosty), "EcoSunDataRes", "Nazov", "Názov")>
    Public Property Nazov As String
        Get
            Return _Nazov
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Nazov", _Nazov, value)
        End Set
    End Property

    <EditCiselnik(False), DXDisplayName(GetType(tKategoriaPosty), "EcoSunDataRes", "Pevne", "Pevne")>
    Public Property Pevne As Boolean
        Get
            Return _Pevne
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("Pevne", _Pevne, value)
        End Set
    End Property

    ''' <summary>
    ''' Aggregated makes the children part of this record, so they go with it on delete. The cast to
    ''' XPCollectionSun fails if the collection returned is of another type.
    ''' </summary>
    <Aggregated, Association("KategoriaPosty-PodKategoriaPosty", GetType(tPodKategoriaPosty)), DXDisplayName(GetType(tKategoriaPosty), "EcoSunDataRes", "PodKategoriaPosty", "Pod kategoria pošty")>
    Public ReadOnly Property PodKategoriaPosty As XPCollectionSun
        Get
            Return CType(GetCollection("PodKategoriaPosty"), XPCollectionSun)
        End Get
    End Property

    Protected Overrides Sub OnDeleting()
        If Pevne Then Throw New RecordDeletionForbidden(My.Resources.Tento_typ_pošty_nie_je_možné_z)
        MyBase.OnDeleting()
    End Sub

    <DXDisplayName(GetType(tKategoriaPosty), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return Nazov
        End Get
    End Property

End Class
