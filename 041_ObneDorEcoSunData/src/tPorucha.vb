' Defines the persisted fault record as a tUloha subclass that lives in a UnitOfWorkEcoSun
' session. Each setter goes through SetPropertyValue, so a change raises OnChanged. There, a
' change of Cena makes VyratajSumuPoloziek recompute the total of the linked Zariadenie. Before
' the base save runs, OnSaving rewrites a completed task's activity text, sets the Vtz or Utz flag
' from the device and fixes Charakter to Porucha. The nested FieldsClass, reached through the
' lazily built shared Fields, gives typed property paths for building criteria.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports System.ComponentModel

''' <summary> Porucha</summary>
<Aplikacia(17)> _
<NazovTabulky("Porucha", "Poruchy")> _
<TypTabulky(TypTabulkyAttribute.Ciselnik.Ziaden)> _
Public Class tPorucha
    Inherits tUloha
    ''' <summary>
    ''' Held once per class rather than per record, and kept out of the table by NonPersistent.
    ''' </summary>
    <NonPersistent> Public Shared EditForm As Type
    <NonPersistent> Public Shared GridForm As Type

    ''' <summary>
    ''' The session goes to tUloha, so the new fault belongs to that unit of work and is tracked and
    ''' saved with it.
    ''' </summary>
    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub
    ''' <summary>
    ''' SetPropertyValue writes the backing field and raises OnChanged with the old and new values
    ''' only when the value actually differs; the same applies to every property below.
    ''' </summary>
    <DXDisplayName(GetType(tPorucha), "EcoSunDataRes", "TypPoruchy", "Typ poruchy")>
    Public Property TypPoruchy As enumTypPoruchy
        Get
            Return _typPoruchy
        End Get
        Set(ByVal value As enumTypPoruchy)
            SetPropertyValue(Of enumTypPoruchy)("TypPoruchy", _typPoruchy, value)
        End Set
    End Property
    Private _typPoruchy As enumTypPoruchy

    ''' <summary>
    ''' A reference to a tDruhPoruchy row; FieldsClass exposes it as a nested path so criteria can
    ''' reach that row's members.
    ''' </summary>
    <PersistentAttribute, ShowInGridAttribute(InGrid.Default), DXDisplayName(GetType(tPorucha), "EcoSunDataRes", "DruhPoruchy", "Druh poruchy")>
    Public Property DruhPoruchy As tDruhPoruchy
        Get
            Return _druhPoruchy
        End Get
        Set(ByVal value As tDruhPoruchy)
            SetPropertyValue(Of tDruhPoruchy)("DruhPoruchy", _druhPoruchy, value)
        End Set
    End Property
    Private _druhPoruchy As tDruhPoruchy

    ''' <summary>
    ''' An unset value stays at Date.MinValue, the Date default, rather than Nothing.
    ''' </summary>
    <ShowInGridAttribute(InGrid.Default), DXDisplayName(GetType(tPorucha), "EcoSunDataRes", "NahlaseneDatum", "Dátum a čas nahlásenia")>
    Public Property NahlaseneDatum As Date
        Get
            Return _nahlaseneDatum
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(Of Date)("NahlaseneDatum", _nahlaseneDatum, value)
        End Set
    End Property
    Private _nahlaseneDatum As Date

    ''' <summary>
    ''' SizeAttribute caps the stored text at 200 characters.
    ''' </summary>
    <PersistentAttribute, SizeAttribute(200), ShowInGridAttribute(InGrid.Default), DXDisplayName(GetType(tPorucha), "EcoSunDataRes", "Nazov", "Názov")>
    Public Property Nazov As String
        Get
            Return _nazov
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Nazov", _nazov, value)
        End Set
    End Property
    Private _nazov As String

    ''' <summary>
    ''' Odstranene, OdstraneneDatum, OdstraneneOsoba and Odstranil are separate properties; no code
    ''' in this class sets one when another changes.
    ''' </summary>
    <PersistentAttribute, ShowInGridAttribute(InGrid.Default), DXDisplayName(GetType(tPorucha), "EcoSunDataRes", "Odstranene", "Odstránené")>
    Public Property Odstranene As Boolean
        Get
            Return _odstranene
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("Odstranene", _odstranene, value)
        End Set
    End Property
    Private _odstranene As Boolean

    <PersistentAttribute, ShowInGridAttribute(InGrid.Default), DXDisplayName(GetType(tPorucha), "EcoSunDataRes", "OdstraneneDatum", "Dátum odstránenia")>
    Public Property OdstraneneDatum As Date
        Get
            Return _odstraneneDatum
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(Of Date)("OdstraneneDatum", _odstraneneDatum, value)
        End Set
    End Property
    Private _odstraneneDatum As Date

    <PersistentAttribute, ShowInGridAttribute(InGrid.Default), DXDisplayName(GetType(tPorucha), "EcoSunDataRes", "OdstraneneOsoba", "Odstránil-osoba")>
    Public Property OdstraneneOsoba As tOsoba
        Get
            Return _odstraneneOsoba
        End Get
        Set(ByVal value As tOsoba)
            SetPropertyValue(Of tOsoba)("OdstraneneOsoba", _odstraneneOsoba, value)
        End Set
    End Property
    Private _odstraneneOsoba As tOsoba

    ''' <summary>
    ''' A tUzivatel reference, distinct from the tOsoba held in OdstraneneOsoba, so both can be set
    ''' independently.
    ''' </summary>
    <PersistentAttribute, ShowInGridAttribute(InGrid.Default), DXDisplayName(GetType(tPorucha), "EcoSunDataRes", "Odstranil", "Odstránil")>
    Public Property Odstranil As tUzivatel
        Get
            Return _odstranil
        End Get
        Set(ByVal value As tUzivatel)
            SetPropertyValue(Of tUzivatel)("Odstranil", _odstranil, value)
        End Set
    End Property
    Private _odstranil As tUzivatel

    ''' <summary>
    ''' SizeAttribute.Unlimited maps the column to unbounded text instead of a fixed length;
    ''' Poznamka below is the same.
    ''' </summary>
    <PersistentAttribute, SizeAttribute(SizeAttribute.Unlimited), ShowInGridAttribute(InGrid.Default), DXDisplayName(GetType(tPorucha), "EcoSunDataRes", "Popis", "Popis")>
    Public Property Popis As String
        Get
            Return _popis
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Popis", _popis, value)
        End Set
    End Property
    Private _popis As String

    <PersistentAttribute, SizeAttribute(SizeAttribute.Unlimited), ShowInGridAttribute(InGrid.Default), DXDisplayName(GetType(tPorucha), "EcoSunDataRes", "Poznamka", "Poznámka")>
    Public Property Poznamka As String
        Get
            Return _poznamka
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Poznamka", _poznamka, value)
        End Set
    End Property
    Private _poznamka As String

    ''' <summary>
    ''' ObchodnyPripad, ServisnyPripad, Projekt and Reklamacia are all tPripad references and differ
    ''' only by property name.
    ''' </summary>
    <PersistentAttribute, ShowInGridAttribute(InGrid.Default), DXDisplayName(GetType(tPorucha), "EcoSunDataRes", "ObchodnyPripad", "Obchodný prípad")>
    Public Property ObchodnyPripad As tPripad
        Get
            Return _obchodnyPripad
        End Get
        Set(ByVal value As tPripad)
            SetPropertyValue(Of tPripad)("ObchodnyPripad", _obchodnyPripad, value)
        End Set
    End Property
    Private _obchodnyPripad As tPripad

    <PersistentAttribute, ShowInGridAttribute(InGrid.Default), DXDisplayName(GetType(tPorucha), "EcoSunDataRes", "ServisnyPripad", "Servisný prípad")>
    Public Property ServisnyPripad As tPripad
        Get
            Return _servisnyPripad
        End Get
        Set(ByVal value As tPripad)
            SetPropertyValue(Of tPripad)("ServisnyPripad", _servisnyPripad, value)
        End Set
    End Property
    Private _servisnyPripad As tPripad

    <PersistentAttribute, ShowInGridAttribute(InGrid.Default), DXDisplayName(GetType(tPorucha), "EcoSunDataRes", "Projekt", "Projekt")>
    Public Property Projekt As tPripad
        Get
            Return _projekt
        End Get
        Set(ByVal value As tPripad)
            SetPropertyValue(Of tPripad)("Projekt", _projekt, value)
        End Set
    End Property
    Private _projekt As tPripad

    <PersistentAttribute, ShowInGridAttribute(InGrid.Default), DXDisplayName(GetType(tPorucha), "EcoSunDataRes", "Reklamacia", "Reklamácia")>
    Public Property Reklamacia As tPripad
        Get
            Return _reklamacia
        End Get
        Set(ByVal value As tPripad)
            SetPropertyValue(Of tPripad)("Reklamacia", _reklamacia, value)
        End Set
    End Property
    Private _reklamacia As tPripad

    ''' <summary>
    ''' Reference end of the Organizacia-Poruchy association; XPO keeps the matching collection on
    ''' tOrganizacia in step when this is set.
    ''' </summary>
    <Association("Organizacia-Poruchy", GetType(tOrganizacia))>
    Public Property OrganizaciaPoruchy As tOrganizacia
        Get
            Return _organizaciaPoruchy
        End Get
        Set(ByVal value As tOrganizacia)
            SetPropertyValue(Of tOrganizacia)("OrganizaciaPoruchy", _organizaciaPoruchy, value)
        End Set
    End Property
    Private _organizaciaPoruchy As tOrganizacia

    ''' <summary>
    ''' Reference end of Zariadenie-Poruchy; it is a separate property from the inherited Zariadenie
    ''' that OnSaving and VyratajSumuPoloziek read.
    ''' </summary>
    <Association("Zariadenie-Poruchy", GetType(tZariadenie))>
    Public Property ZariadeniePoruchy As tZariadenie
        Get
            Return _zariadeniePoruchy
        End Get
        Set(ByVal value As tZariadenie)
            SetPropertyValue(Of tZariadenie)("ZariadeniePoruchy", _zariadeniePoruchy, value)
        End Set
    End Property
    Private _zariadeniePoruchy As tZariadenie

    ''' <summary>
    ''' Aggregated makes the tObrazok rows part of this fault, so XPO saves and deletes them
    ''' together with it.
    ''' </summary>
    <Aggregated, Association("Porucha-Obrazky", GetType(tObrazok))>
    Public ReadOnly Property Obrazky As XPCollectionSun
        Get
            Return GetCollection("Obrazky")
        End Get
    End Property

    ''' <summary>
    ''' Created on the first access and reused afterwards, so all callers share one instance.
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
    ''' Each property returns a fresh operand. The string constructor takes a path prefix that
    ''' GetNestedName puts in front of the name, so Fields.DruhPoruchy.&lt;member&gt; yields the
    ''' path DruhPoruchy.&lt;member&gt;.
    ''' </summary>
    Public Class FieldsClass
        Inherits tUloha.FieldsClass
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property TypPoruchy As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("TypPoruchy"))
            End Get
        End Property
        ''' <summary>
        ''' Returns the related class's FieldsClass rather than an operand, letting callers chain
        ''' into tDruhPoruchy members.
        ''' </summary>
        Public ReadOnly Property DruhPoruchy As tDruhPoruchy.FieldsClass
            Get
                Return New tDruhPoruchy.FieldsClass(GetNestedName("DruhPoruchy"))
            End Get
        End Property
        Public ReadOnly Property NahlaseneDatum As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("NahlaseneDatum"))
            End Get
        End Property
        ''' <summary>
        ''' The FieldName constants let callers write the column name into string criteria or code
        ''' without creating an operand.
        ''' </summary>
        Public Const NazovFieldName As String = "Nazov"
        Public ReadOnly Property Nazov As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NazovFieldName))
            End Get
        End Property
        Public ReadOnly Property Odstranene As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Odstranene"))
            End Get
        End Property
        Public ReadOnly Property OdstraneneDatum As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("OdstraneneDatum"))
            End Get
        End Property
        Public ReadOnly Property OdstraneneOsoba As tOsoba.FieldsClass
            Get
                Return New tOsoba.FieldsClass(GetNestedName("OdstraneneOsoba"))
            End Get
        End Property
        Public ReadOnly Property Odstranil As tUzivatel.FieldsClass
            Get
                Return New tUzivatel.FieldsClass(GetNestedName("Odstranil"))
            End Get
        End Property
        Public Const PopisFieldName As String = "Popis"
        Public ReadOnly Property Popis As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(PopisFieldName))
            End Get
        End Property
        Public Const PoznamkaFieldName As String = "Poznamka"
        Public ReadOnly Property Poznamka As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(PoznamkaFieldName))
            End Get
        End Property
        Public Const ZariadeniePoruchyFieldName As String = "ZariadeniePoruchy"
        ''' <summary>
        ''' Exposed as a plain operand, so criteria can compare the reference itself but cannot
        ''' chain into tZariadenie members.
        ''' </summary>
        Public ReadOnly Property ZariadeniePoruchy As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(ZariadeniePoruchyFieldName))
            End Get
        End Property
        Public Const ObrazkyFieldName As String = "Obrazky"
        ''' <summary>
        ''' Names a collection, so the operand is meant for collection criteria such as aggregates
        ''' over the images.
        ''' </summary>
        Public ReadOnly Property Obrazky As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(ObrazkyFieldName))
            End Get
        End Property
    End Class

    Protected Overrides Sub OnSaving()
        ' When AplikacnaLogikaVypnuta is set, only the base save runs and none of the adjustments
        ' below are applied.
        If AplikacnaLogikaVypnuta Then : MyBase.OnSaving() : Return : End If
        ' For a completed task whose PopisAktivity still equals Zadanie, the text is replaced by
        ' the constant; text the user has changed is left alone.
        If Me.Dokoncene Then
            If Me.PopisAktivity = Me.Zadanie Then
                Me.PopisAktivity = Konstanty.STR_PopisAktivityPoruchyVtz
            End If
        End If
        ' Vtz takes precedence over Utz; with no device, or a device with neither flag, Vtz is
        ' set. Flags are only ever set to True, so for a device with Utz only, Utz becomes True
        ' and Vtz keeps its previous value.
        If Zariadenie IsNot Nothing Then
            If Zariadenie.Vtz Then
                Me.Vtz = True
            ElseIf Zariadenie.Utz Then
                Me.Utz = True
            Else
                Me.Vtz = True
            End If
        Else
            Me.Vtz = True
        End If
        ' Set on every save, and before MyBase.OnSaving, so the base class sees the final
        ' Charakter and flags.
        Me.Charakter = eCharakterUlohy.Porucha
        MyBase.OnSaving()
    End Sub

    ''' <summary>
    ''' Applies the same activity-text rule again once the base save has run.
    ''' </summary>
    Protected Overrides Sub OnSaved()
        If AplikacnaLogikaVypnuta Then : MyBase.OnSaved() : Return : End If
        If Me.Dokoncene Then
            If Me.PopisAktivity = Me.Zadanie Then
                Me.PopisAktivity = Konstanty.STR_PopisAktivityPoruchyVtz
            End If
        End If
        MyBase.OnSaved()
    End Sub

    ''' <summary>
    ''' Only a change of Cena triggers recomputation; the device total is updated before the base
    ''' OnChanged is called.
    ''' </summary>
    Protected Overrides Sub OnChanged(propertyName As String, oldValue As Object, newValue As Object)
        If AplikacnaLogikaVypnuta Then : MyBase.OnChanged(propertyName, oldValue, newValue) : Return : End If
        If propertyName = "Cena" Then
            Me.VyratajSumuPoloziek()
        End If
        MyBase.OnChanged(propertyName, oldValue, newValue)
    End Sub

    ''' <summary>Výpočet sumácie položiek zariadenia </summary>
    Public Sub VyratajSumuPoloziek()
        ' Without a linked device there is nothing to total.
        If Zariadenie Is Nothing Then Return
        ' The total starts from the device's own Cena, so repeated calls replace it rather than
        ' keep adding to it.
        Zariadenie.CelkovaCena = Zariadenie.Cena
        ' Example: device Cena 1000, items 50 and 30, one inspection 20 and faults totalling 100
        ' give CelkovaCena 1200.
        For Each polozka As tVtzPolozkaZariadenia In Zariadenie.Polozky
            Zariadenie.CelkovaCena += polozka.Cena
        Next
        For Each prehliadka As tPrehliadka In Zariadenie.PrehliadkyZariadenia
            Zariadenie.CelkovaCena += prehliadka.Cena
        Next
        ' Adds the Cena of each fault in the device's Poruchy collection, which is how a fault's
        ' own price reaches the device total.
        For Each porucha As tPorucha In Zariadenie.Poruchy
            Zariadenie.CelkovaCena += porucha.Cena
        Next
    End Sub

End Class
