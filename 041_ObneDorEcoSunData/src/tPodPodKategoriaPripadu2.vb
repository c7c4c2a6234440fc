' Defines a persistent lookup record for a third-level case category, linked to one
' tPodKategoriaPripadu parent through an XPO association. Attributes on each property supply
' display captions, grid visibility and column sizes. The iPoradie implementation exposes the row
' order used to sort entries. All setters go through SetPropertyValue, so changes are tracked by
' the session the record was created in.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

<Aplikacia(eAplikaciaTyp.ObneDor)>
<Fw.Data.NazovTabulky("Podpodkategória prípadu 2", "Podpodkategórie prípadu 2")>
<Fw.Data.TypTabulky(Fw.Data.TypTabulkyAttribute.Ciselnik.StandardnyCiselnik)>
Public Class tPodPodKategoriaPripadu2
    Inherits XpoEcoSun
    Implements Fw.Data.iPoradie

    ''' <summary>
    ''' Being Shared and marked NonPersistent, this maps to no column, and one value serves every
    ''' instance.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As System.Type

    Private _PoradieRiadku As Decimal
    ''' <summary>
    ''' Indexed so that queries which sort or filter by row order can use a database index.
    ''' </summary>
    <Indexed>
    <DXDisplayName(GetType(tPodPodKategoriaPripadu2), "EcoSunDataRes", "PoradieRiadku", "Poradie riadku")>
    <Fw.Data.GroupField("Systémové polia")>
    Public Property iPoradieRiadku As Decimal Implements Fw.Data.iPoradie.iPoradieRiadku
        Get
            Return _PoradieRiadku
        End Get
        Set
            ' The change is reported under "PoradieRiadku" rather than iPoradieRiadku, so any
            ' listener must match on that string.
            SetPropertyValue("PoradieRiadku", _PoradieRiadku, Value)
        End Set
    End Property

    Private _cislo As Integer
    <Persistent>
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tPodPodKategoriaPripadu2), "EcoSunDataRes", "Cislo", "Číslo")>
    Public Property Cislo As Integer
        Get
            Return _cislo
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue(NameOf(Cislo), _cislo, Value)
        End Set
    End Property

    ''' <summary>
    ''' Starts as an empty string rather than Nothing, so a fresh record has a non-null code.
    ''' Size(20) caps the stored column at 20 characters.
    ''' </summary>
    Private _kod As String = String.Empty
    <Size(20)>
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tPodPodKategoriaPripadu2), "EcoSunDataRes", "Kod", "Kód")>
    Public Property Kod As String
        Get
            Return _kod
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(NameOf(Kod), _kod, Value)
        End Set
    End Property

    Private _Nazov As String
    <Size(30)>
    <DevExpress.Xpo.DisplayName("Názov")>
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tPodPodKategoriaPripadu2), "EcoSunDataRes", "Nazov", "Názov")>
    Public Property Nazov As String
        Get
            Return _Nazov
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(NameOf(Nazov), _Nazov, Value)
        End Set
    End Property

    <DXDisplayName(GetType(tPodPodKategoriaPripadu2), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            ' Uses the name as log text; on a new record whose name was never set, this returns
            ' Nothing.
            Return Nazov
        End Get
    End Property

    Private _PodKategoria As tPodKategoriaPripadu
    ''' <summary>
    ''' XPO pairs the two ends of an association by this exact name, so the collection on
    ''' tPodKategoriaPripadu must carry the same string.
    ''' </summary>
    <Association("PodKategoriaProjektu-PodPodKategoriaPripadu2")>
    <DXDisplayName(GetType(tPodPodKategoriaPripadu2), "EcoSunDataRes", "PodKategoria", "PodKategoria")>
    Public Property PodKategoria As tPodKategoriaPripadu
        Get
            Return _PodKategoria
        End Get
        Set(ByVal Value As tPodKategoriaPripadu)
            SetPropertyValue(NameOf(PodKategoria), _PodKategoria, Value)
        End Set
    End Property

    ''' <summary>
    ''' The record belongs to the given unit of work and is saved or discarded with it.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

End Class
