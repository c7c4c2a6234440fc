' A record that inherits tUloha and adds four columns: a reference to tTypSkolenia, a permission
' group, a note and a validity date. Each setter logs the change through AddChangeHistory before
' XPO's SetPropertyValue stores it. When application logic is on, OnSaving rewrites the inherited
' Zadanie from the referenced type's TypSkolenia, so that reference must be set before such a
' save. Fields gives typed operand paths for building criteria on these columns.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.EcoSun)> <NazovTabulky("Školenie staré", "Školenia staré")> <TypTabulky(TypTabulkyAttribute.Ciselnik.KniznyNemazat)>
Public Class tSkolenie
    Inherits tUloha

    ''' <summary>
    ''' These are shared per class and do not belong to any single record; the NonPersistent mark
    ''' keeps XPO from mapping them as columns.
    ''' </summary>
    <NonPersistent> Public Shared EditForm As Type
    <NonPersistent> Public Shared GridForm As Type

    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
        ' The new validator is registered globally through PridajValidator, and InitValidator
        ' binds the value that call returns to this object.
        InitValidator(ValidatorGlobal.PridajValidator(New tSkolenieValidator))

    End Sub

    <Persistent()> <Size(25)> <ShowInGrid(InGrid.Default)> <DXDisplayName(GetType(tSkolenie), "EcoSunDataRes", "TypSkolenia", "Typ školenia")> Public Property TypSkolenia As tTypSkolenia
        Get
            Return _typSkolenia
        End Get
        Set(value As tTypSkolenia)
            ' History is recorded before SetPropertyValue, while the backing field still holds the
            ' old value; with the two lines swapped, the log would show the new value as both old
            ' and new.
            AddChangeHistory(NameOf(TypSkolenia), value, _typSkolenia)
            SetPropertyValue(NameOf(TypSkolenia), _typSkolenia, value)
        End Set
    End Property
    Private _typSkolenia As tTypSkolenia
    <Persistent()> <Size(20)> <ShowInGrid(InGrid.Default)> <DXDisplayName(GetType(tSkolenie), "EcoSunDataRes", "SkupinaOpravnenia", "Skupina oprávnenia")> Public Property SkupinaOpravnenia As String
        Get
            Return _skupinaOpravnenia
        End Get
        Set(value As String)
            AddChangeHistory(NameOf(SkupinaOpravnenia), value, _skupinaOpravnenia)
            SetPropertyValue(NameOf(SkupinaOpravnenia), _skupinaOpravnenia, value)
        End Set
    End Property
    Private _skupinaOpravnenia As String
    ''' <summary>
    ''' Size(-1) is XPO's unlimited size, so the note maps to an unbounded text column instead of a
    ''' fixed-length one.
    ''' </summary>
    <Persistent()> <Size(-1)> <ShowInGrid(InGrid.Default)> <DXDisplayName(GetType(tSkolenie), "EcoSunDataRes", "Poznamka", "Poznámka")> Public Property Poznamka As String
        Get
            Return _poznamka
        End Get
        Set(value As String)
            AddChangeHistory(NameOf(Poznamka), value, _poznamka)
            SetPropertyValue(NameOf(Poznamka), _poznamka, value)
        End Set
    End Property
    Private _poznamka As String
    <Persistent()> <ShowInGrid(InGrid.Default)> <DXDisplayName(GetType(tSkolenie), "EcoSunDataRes", "Platnost", "Platnosť")> Public Property Platnost As Date
        Get
            Return _platnost
        End Get
        Set(value As Date)
            AddChangeHistory(NameOf(Platnost), value, _platnost)
            SetPropertyValue(NameOf(Platnost), _platnost, value)
        End Set
    End Property
    Private _platnost As Date

    Protected Overrides Sub OnSaving()
        ' With application logic switched off, the record is saved exactly as edited and the
        ' derivations below are skipped.
        If AplikacnaLogikaVypnuta Then
            MyBase.OnSaving()
            Exit Sub
        End If
        If Dokoncene Then
            ' This compares against Zadanie as it was before this save. A finished task whose
            ' description still equals its assignment gets the fixed constant text instead.
            If PopisAktivity = Zadanie Then
                PopisAktivity = Konstanty.STR_PopisAktivitySkolenieVtz
            End If
        End If
        ' Zadanie is overwritten from the type on every save, so a Nothing TypSkolenia fails on
        ' the member access here. The base OnSaving runs afterwards so it sees the derived value.
        Zadanie = TypSkolenia.TypSkolenia
        MyBase.OnSaving()
    End Sub

    Private Shared _Fields As FieldsClass
    ''' <summary>
    ''' Shadows the inherited Fields so callers get this subclass's operands; the instance is
    ''' created on first access and then reused.
    ''' </summary>
    Public Shared Shadows ReadOnly Property Fields As FieldsClass
        Get
            If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
            Return _Fields
        End Get
    End Property
    Public Class FieldsClass
    Inherits tUloha.FieldsClass
        Public Sub New()
        End Sub
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub
        Public ReadOnly Property TypSkolenia As tTypSkolenia.FieldsClass
            Get
                ' Returns the referenced type's FieldsClass instead of an operand, so a criteria
                ' path can continue into members of tTypSkolenia, each prefixed with TypSkolenia.
                Return New tTypSkolenia.FieldsClass(MyBase.GetNestedName(NameOf(tSkolenie.TypSkolenia)))
            End Get
        End Property
        Public ReadOnly Property SkupinaOpravnenia As OperandProperty
            Get
                Return New OperandProperty(MyBase.GetNestedName(NameOf(tSkolenie.SkupinaOpravnenia)))
            End Get
        End Property
        Public ReadOnly Property Poznamka As OperandProperty
            Get
                Return New OperandProperty(MyBase.GetNestedName(NameOf(tSkolenie.Poznamka)))
            End Get
        End Property
        Public ReadOnly Property Platnost As OperandProperty
            Get
                Return New OperandProperty(MyBase.GetNestedName(NameOf(tSkolenie.Platnost)))
            End Get
        End Property
    End Class

End Class
