' Defines a training task and its participant rows as XPO objects. tSkolenia, a tUloha subclass,
' owns an aggregated collection of tSkoleniaUcastnici through the Skolenia-SkoleniaUcastnici
' association, and each participant points back to it through Skolenia. When a training is saved,
' OnSaving copies the target organisation into Organizacia. Once the training is completed and
' dated, it also pushes organisation, date and completion into each participant's
' SkolenieOpakovane record and saves that record. Both classes offer lazily created shared
' FieldsClass instances for building typed criteria paths.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports System.ComponentModel

<Aplikacia(17)> _
<NazovTabulky("Školenie", "Školenia")> _
<TypTabulky(TypTabulkyAttribute.Ciselnik.Ziaden)> _
Public Class tSkolenia
    Inherits tUloha
    ''' <summary>
    ''' Held once per class rather than per record, and kept out of the table by NonPersistent.
    ''' </summary>
    <NonPersistent> Public Shared EditForm As Type
    <NonPersistent> Public Shared GridForm As Type

    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub
    ''' <summary>
    ''' Setters here go through SetPropertyValue, which raises change notification only when the
    ''' value differs.
    ''' </summary>
    <DXDisplayName(GetType(tSkolenia), "EcoSunDataRes", "DruhSkolenia", "Druh školenia")>
    Public Property DruhSkolenia As tDruhSkolenia
        Get
            Return _DruhSkolenia
        End Get
        Set(ByVal value As tDruhSkolenia)
            SetPropertyValue(Of tDruhSkolenia)("DruhSkolenia", _DruhSkolenia, value)
        End Set
    End Property
    Private _DruhSkolenia As tDruhSkolenia
    
    ''' <summary>
    ''' An unset value stays at Date.MinValue.
    ''' </summary>
    <DXDisplayName(GetType(tSkolenia), "EcoSunDataRes", "DatumVyberuDo", "Dátum Výberu")>
    Public Property DatumVyberuDo As Date
        Get
            Return _datumVyberuDo
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(Of Date)("DatumVyberuDo", _datumVyberuDo, value)
        End Set
    End Property
    Private _datumVyberuDo As Date
    
    <DXDisplayName(GetType(tSkolenia), "EcoSunDataRes", "OpakovaneSkolenie", "Definícia školenia")>
    Public Property OpakovaneSkolenie As tCisDefiniciaSkolenia
        Get
            Return _opakovaneSkolenie
        End Get
        Set(ByVal value As tCisDefiniciaSkolenia)
            SetPropertyValue(Of tCisDefiniciaSkolenia)("OpakovaneSkolenie", _opakovaneSkolenie, value)
        End Set
    End Property
    Private _opakovaneSkolenie As tCisDefiniciaSkolenia

    ''' <summary>
    ''' Copied into the inherited Organizacia on every save, so whatever is set here overrides a
    ''' value assigned to Organizacia directly.
    ''' </summary>
    <DXDisplayName(GetType(tSkolenia), "EcoSunDataRes", "SkoleniePreOrganizacia", "školenie pre organizáciu")>
    Public Property SkoleniePreOrganizacia As tOrganizacia
        Get
            Return _skoleniePreOrganizacia
        End Get
        Set(ByVal value As tOrganizacia)
            SetPropertyValue(Of tOrganizacia)("SkoleniePreOrganizacia", _skoleniePreOrganizacia, value)
        End Set
    End Property
    Private _skoleniePreOrganizacia As tOrganizacia


    ''' <summary>
    ''' Aggregated makes the participant rows part of the training, so they are saved and deleted
    ''' with it; tSkoleniaUcastnici.Skolenia is the other end.
    ''' </summary>
    <Aggregated, Association("Skolenia-SkoleniaUcastnici", GetType(tSkoleniaUcastnici))>
    Public ReadOnly Property UcastniciSkolenia() As XPCollectionSun
        Get
            Return GetCollection("UcastniciSkolenia")
        End Get
    End Property

    ''' <summary>
    ''' Created on the first access and reused afterwards.
    ''' </summary>
    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            If Object.ReferenceEquals(_Fields, Nothing) Then
                _Fields = New FieldsClass
            End If
            Return _Fields
        End Get
    End Property
    Private Shared _Fields As FieldsClass

    ''' <summary>
    ''' The string constructor takes a path prefix that GetNestedName puts in front of each name, so
    ''' nested FieldsClass results build dotted paths such as SkoleniePreOrganizacia.&lt;member&gt;.
    ''' </summary>
    Public Class FieldsClass
        Inherits tUloha.FieldsClass
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        ''' <summary>
        ''' The FieldName constants give the raw property names for string criteria.
        ''' </summary>
        Public Const DruhSkoleniaFieldName As String = "DruhSkolenia"
        Public ReadOnly Property DruhSkolenia As tDruhSkolenia.FieldsClass 
            Get
                Return New tDruhSkolenia.FieldsClass(GetNestedName(DruhSkoleniaFieldName))
            End Get
        End Property
        Public Const SkoleniePreOrganizaciaFieldName As String = "SkoleniePreOrganizacia"
        Public ReadOnly Property SkoleniePreOrganizacia As tOrganizacia.FieldsClass
            Get
                Return New tOrganizacia.FieldsClass(GetNestedName(SkoleniePreOrganizaciaFieldName))
            End Get
        End Property
        Public Const OpakovaneSkolenieFieldName As String = "OpakovaneSkolenie"
        Public ReadOnly Property OpakovaneSkolenie As tCisDefiniciaSkolenia.FieldsClass
            Get
                Return New tCisDefiniciaSkolenia.FieldsClass(GetNestedName(OpakovaneSkolenieFieldName))
            End Get
        End Property
        Public Const DatumVyberuDoFieldName As String = "DatumVyberuDo"
        Public ReadOnly Property DatumVyberuDo As tSkolenia.FieldsClass
            Get
                Return New tSkolenia.FieldsClass(GetNestedName(DatumVyberuDoFieldName))
            End Get
        End Property
        Public Const UcastniciSkoleniaFieldName As String = "UcastniciSkolenia"
        ''' <summary>
        ''' Builds paths that start at the participant collection, so criteria can reach
        ''' tSkoleniaUcastnici members.
        ''' </summary>
        Public ReadOnly Property UcastniciSkolenia As tSkoleniaUcastnici.FieldsClass
            Get
                Return New tSkoleniaUcastnici.FieldsClass(GetNestedName(UcastniciSkoleniaFieldName))
            End Get
        End Property
    End Class

    Protected Overrides Sub OnSaving()
        ' When AplikacnaLogikaVypnuta is set, only the base save runs.
        If AplikacnaLogikaVypnuta Then : MyBase.OnSaving() : Return : End If
        ' Overwritten on every save, even when SkoleniePreOrganizacia is Nothing.
        Organizacia = SkoleniePreOrganizacia
        ' For a Date, Nothing is Date.MinValue, so this holds only once a real date is set; And
        ' evaluates both sides.
        If Dokoncene And Datum > Nothing Then
            ' Participants without a SkolenieOpakovane record are skipped and left unchanged.
            For Each Ucastnik As tSkoleniaUcastnici In UcastniciSkolenia
                If Ucastnik.SkolenieOpakovane IsNot Nothing Then
                    Ucastnik.SkolenieOpakovane.AktualnaOrganizacia = SkoleniePreOrganizacia
                    Ucastnik.SkolenieOpakovane.Datum = Datum
                    Ucastnik.SkolenieOpakovane.Dokoncene = Dokoncene
                    ' Each linked record gets the training's organisation, date and completion
                    ' flag, then Save is called on it during this training's save.
                    Ucastnik.SkolenieOpakovane.Save()
                End If
            Next
        End If
        ' Vtz is forced to True on every save, before the base OnSaving sees the record.
        Vtz = True
        MyBase.OnSaving()
    End Sub
End Class

''' <summary>
''' A single participant row: the trained person, the training kinds, a signature text, and the back
''' reference to the training that owns it.
''' </summary>
<Aplikacia(17)> _
<NazovTabulky("Účastník školenia", "Účastníci školenia")> _
<TypTabulky(TypTabulkyAttribute.Ciselnik.Ziaden)> _
Public Class tSkoleniaUcastnici
    Inherits XpoEcoSun
    <NonPersistent> Public Shared EditForm As Type
    <NonPersistent> Public Shared GridForm As Type

    ''' <summary>
    ''' The session goes to XpoEcoSun, so the row belongs to that unit of work.
    ''' </summary>
    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
        ' Assigned straight to the field, so a new row starts with an empty signature instead of
        ' Nothing and raises no change notification.
        _podpis = String.Empty
    End Sub
    <PersistentAttribute, ShowInGridAttribute(InGrid.Default), DXDisplayName(GetType(tSkoleniaUcastnici), "EcoSunDataRes", "PoradoveCislo", "Poradové číslo")>
    Public Property PoradoveCislo As Integer
        Get
            Return _PoradoveCislo
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("PoradoveCislo", _PoradoveCislo, value)
        End Set
    End Property
    Private _PoradoveCislo As Integer

    <DXDisplayName(GetType(tSkoleniaUcastnici), "EcoSunDataRes", "OsobaSkolena", "Školená osoba")>
    Public Property OsobaSkolena As tOsoba
        Get
            Return _OsobaSkolena
        End Get
        Set(ByVal value As tOsoba)
            SetPropertyValue(Of tOsoba)("OsobaSkolena", _OsobaSkolena, value)
        End Set
    End Property
    Private _OsobaSkolena As tOsoba

    ''' <summary>
    ''' The record that tSkolenia.OnSaving fills with organisation, date and completion flag and
    ''' then saves.
    ''' </summary>
    <DXDisplayName(GetType(tSkoleniaUcastnici), "EcoSunDataRes", "SkolenieOpakovane", "Zoznam školení")>
    Public Property SkolenieOpakovane As tSkolenieOpakovane
        Get
            Return _SkolenieOpakovane
        End Get
        Set(ByVal value As tSkolenieOpakovane)
            SetPropertyValue(Of tSkolenieOpakovane)("SkolenieOpakovane", _SkolenieOpakovane, value)
        End Set
    End Property
    Private _SkolenieOpakovane As tSkolenieOpakovane

    <PersistentAttribute, ShowInGridAttribute(InGrid.Default), DXDisplayName(GetType(tSkoleniaUcastnici), "EcoSunDataRes", "DruhSkolenia", "Druh školenia")>
    Public Property DruhSkolenia As tDruhSkolenia
        Get
            Return _DruhSkolenia
        End Get
        Set(ByVal value As tDruhSkolenia)
            SetPropertyValue(Of tDruhSkolenia)("DruhSkolenia", _DruhSkolenia, value)
        End Set
    End Property
    Private _DruhSkolenia As tDruhSkolenia

    <DXDisplayName(GetType(tSkoleniaUcastnici), "EcoSunDataRes", "DruhSkoleniaOsoba", "Druh školenia osoby")>
    Public Property DruhSkoleniaOsoba() As tDruhSkoleniaOsoba
        Get
            Return _DruhSkoleniaOsoba
        End Get
        Set(ByVal Value As tDruhSkoleniaOsoba)
            SetPropertyValue(Of tDruhSkoleniaOsoba)("DruhSkoleniaOsoba", _DruhSkoleniaOsoba, Value)
        End Set
    End Property
    Private _DruhSkoleniaOsoba As tDruhSkoleniaOsoba

    ''' <summary>
    ''' SizeAttribute caps the signature text at 50 characters.
    ''' </summary>
    <SizeAttribute(50), ShowInGridAttribute(InGrid.Default), DXDisplayName(GetType(tSkoleniaUcastnici), "EcoSunDataRes", "Podpis", "Podpis")>
    Public Property Podpis As String
        Get
            Return _podpis
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Podpis", _podpis, value)
        End Set
    End Property
    Private _podpis As String

    ''' <summary>
    ''' Hidden from grids by ShowInGrid False.
    ''' </summary>
    <ShowInGridAttribute(InGrid.False)>
    Public Property Zruseny As Boolean
        Get
            Return _zruseny
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("Zruseny", _zruseny, value)
        End Set
    End Property
    Private _zruseny As Boolean

    ''' <summary>
    ''' Always returns an empty string for this row.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

    ''' <summary>
    ''' Reference end of the association that tSkolenia.UcastniciSkolenia aggregates; setting it
    ''' adds the row to that training's collection.
    ''' </summary>
    <Association("Skolenia-SkoleniaUcastnici", GetType(tSkolenia))>
    Public Property Skolenia As tSkolenia
        Get
            Return _skolenia
        End Get
        Set(ByVal value As tSkolenia)
            SetPropertyValue(Of tSkolenia)("Skolenia", _skolenia, value)
        End Set
    End Property
    Private _skolenia As tSkolenia

    ''' <summary>
    ''' Created on the first access and reused afterwards.
    ''' </summary>
    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            If Object.ReferenceEquals(_Fields, Nothing) Then
                _Fields = New FieldsClass
            End If
            Return _Fields
        End Get
    End Property
    Private Shared _Fields As FieldsClass

    ''' <summary>
    ''' Built on XPObjectBase.FieldsClass rather than tUloha's, because the participant class
    ''' derives from XpoEcoSun and not from tUloha.
    ''' </summary>
    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public Const SkolenieOpakovaneFieldName As String = "SkolenieOpakovane"
        Public ReadOnly Property SkolenieOpakovane As tSkolenieOpakovane.FieldsClass
            Get
                Return New tSkolenieOpakovane.FieldsClass(GetNestedName(SkolenieOpakovaneFieldName))
            End Get
        End Property
        Public Const DruhSkoleniaOsobaFieldName As String = "DruhSkoleniaOsoba"
        Public ReadOnly Property DruhSkoleniaOsoba As tDruhSkoleniaOsoba.FieldsClass
            Get
                Return New tDruhSkoleniaOsoba.FieldsClass(GetNestedName(DruhSkoleniaOsobaFieldName))
            End Get
        End Property
        Public Const OsobaSkolenaFieldName As String = "OsobaSkolena"
        Public ReadOnly Property OsobaSkolena As tOsoba.FieldsClass
            Get
                Return New tOsoba.FieldsClass(GetNestedName(OsobaSkolenaFieldName))
            End Get
        End Property
        Public Const SkoleniaFieldName As String = "Skolenia"
        Public ReadOnly Property Skolenia As tSkolenia.FieldsClass
            Get
                Return New tSkolenia.FieldsClass(GetNestedName(SkoleniaFieldName))
            End Get
        End Property
        Public Const DruhSkoleniaFieldName As String = "DruhSkolenia"
        Public ReadOnly Property DruhSkolenia As tDruhSkolenia.FieldsClass
            Get
                Return New tDruhSkolenia.FieldsClass(GetNestedName(DruhSkoleniaFieldName))
            End Get
        End Property
    End Class

End Class
