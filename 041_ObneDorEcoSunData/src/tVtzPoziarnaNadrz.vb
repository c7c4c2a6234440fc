' Defines a persistent device record derived from tZariadenie that owns inspection records,
' pictures and inspection definitions through three XPO associations. Two read-only flags are
' computed from the inspections by PersistentAlias expressions. They can be read on a loaded
' object through EvaluateAlias and also used inside query criteria. TrebaPrehliadku depends only
' on the inspection collection, while PrevadzkySchopne also combines it with the stored
' VyhovujePrevadzke flag. A shared FieldsClass, created on first use, extends the base field list
' with operands for building criteria over these members.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

<Aplikacia(eAplikaciaTyp.PozarnaOchrana)>
<NazovTabulky("Požiarna nádrž", "Požiarna nádrž")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik)>
<Persistent>
Public Class tVtzPoziarnaNadrz
    Inherits tZariadenie
    Implements IVtzZariadenie
    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    Dim _panikovaKovanie As Boolean
    Dim _koordinator As Boolean

    ''' <summary>
    ''' Shadows hides the base class's shared fields of the same name, so this type keeps its own
    ''' pair apart from tZariadenie's.
    ''' </summary>
    <NonPersistent>
    Public Shared Shadows EditForm As System.Type

    <NonPersistent>
    Public Shared Shadows GridForm As System.Type

    Dim _obrazokZariadenia As tObrazok
    ''' <summary>
    ''' Aggregated makes the referenced picture part of this record, so XPO deletes it together with
    ''' its owner.
    ''' </summary>
    <ShowInGrid(InGrid.Nezobrazovat)>
    <DXDisplayName(GetType(tVtzPoziarnaNadrz), "EcoSunDataRes", "ObrazokZariadenia", "Obrázok zariadenia")>
    <Aggregated()>
    Public Property ObrazokZariadenia As tObrazok
        Get
            Return _obrazokZariadenia
        End Get
        Set(ByVal Value As tObrazok)
            SetPropertyValue("ObrazokZariadenia", _obrazokZariadenia, Value)
        End Set
    End Property

    Dim _PopisStavu As String
    <ShowInGrid()>
    <DXDisplayName(GetType(tVtzPoziarnaNadrz), "EcoSunDataRes", "PopisStavu", "Popis stavu")>
    Public Property PopisStavu As String
        Get
            Return _PopisStavu
        End Get
        Set(value As String)
            SetPropertyValue("PopisStavu", _PopisStavu, value)
        End Set
    End Property

    ''' <summary>
    ''' True when at least one inspection has a Termin earlier than the current time and no Datum
    ''' recorded. If that inspection's Datum is filled, it no longer counts. An empty collection
    ''' yields False.
    ''' </summary>
    <ShowInGrid()>
    <PersistentAlias("Prehliadky[Termin<Now() and Isnull(Datum)].Exists()")>
    <DXDisplayName(GetType(tVtzPoziarnaNadrz), "EcoSunDataRes", "TrebaPrehliadku", "Treba prehliadku")>
    Public ReadOnly Property TrebaPrehliadku As Boolean
        Get
            ' EvaluateAlias computes the alias expression against this object, and the cast
            ' expects the expression to yield a Boolean.
            Return DirectCast(EvaluateAlias("TrebaPrehliadku"), Boolean)
        End Get
    End Property

    ''' <summary>
    ''' Example: VyhovujePrevadzke True with no overdue open inspection gives True. A single
    ''' inspection past its Termin with an empty Datum gives False whatever VyhovujePrevadzke holds.
    ''' VyhovujePrevadzke False always gives False.
    ''' </summary>
    <ShowInGrid()>
    <PersistentAlias("iif(not Prehliadky[Termin<Now() and Isnull(Datum)].Exists() and VyhovujePrevadzke ,true,false)")>
    <DXDisplayName(GetType(tVtzPoziarnaNadrz), "EcoSunDataRes", "PrevadzkySchopne", "Prevádzky schopné")>
    Public ReadOnly Property PrevadzkySchopne As Boolean
        Get
            Return DirectCast(EvaluateAlias("PrevadzkySchopne"), Boolean)
        End Get
    End Property

    Dim _vyhovujePrevadzke As Boolean
    <ShowInGrid()>
    <DXDisplayName(GetType(tVtzPoziarnaNadrz), "EcoSunDataRes", "VyhovujePrevadzke", "Vyhovuje prevádzke")>
    <Persistent>
    Public Property VyhovujePrevadzke As Boolean
        Get
            Return _vyhovujePrevadzke
        End Get
        Set(value As Boolean)
            SetPropertyValue("VyhovujePrevadzke", _vyhovujePrevadzke, value)
        End Set
    End Property

    ''' <summary>
    ''' This is the one-to-many side of the association with tPrehliadka and also implements
    ''' IVtzZariadenie.Prehliadky. GetCollection returns XPO's collection for the association, and
    ''' the result is cast to XPCollectionSun.
    ''' </summary>
    <Association("PoziarnaNadrz-Prehliadka", GetType(tPrehliadka))>
    Public ReadOnly Property Prehliadky As XPCollectionSun Implements IVtzZariadenie.Prehliadky
        Get
            Return CType(GetCollection("Prehliadky"), XPCollectionSun)
        End Get
    End Property

    ''' <summary>
    ''' Aggregated collection, so pictures here and inspection definitions below are deleted along
    ''' with this record.
    ''' </summary>
    <Aggregated>
    <Association("PoziarnaNadrz-Obrazky", GetType(tObrazok))>
    Public ReadOnly Property Obrazky As XPCollectionSun
        Get
            Return CType(GetCollection("Obrazky"), XPCollectionSun)
        End Get
    End Property

    <Aggregated>
    <Association("PoziarnaNadrz-Periodicita", GetType(tDefiniciaPrehliadky))>
    Public ReadOnly Property DefiniciePrehliadok As XPCollectionSun
        Get
            Return CType(GetCollection("DefiniciePrehliadok"), XPCollectionSun)
        End Get
    End Property


    ''' <summary>
    ''' A plain reference without association attributes, stored as a foreign key to tUmiestnenie.
    ''' </summary>
    Dim _UmiestnenieObjekt As tUmiestnenie
    Public Property UmiestnenieObjekt As tUmiestnenie
        Get
            Return _UmiestnenieObjekt
        End Get
        Set(wtzalue As tUmiestnenie)
            SetPropertyValue("UmiestnenieObjekt", _UmiestnenieObjekt, wtzalue)
        End Set
    End Property

    ''' <summary>
    ''' Only forwards to the base class's saving logic.
    ''' </summary>
    Protected Overrides Sub OnSaving()
        MyBase.OnSaving()
    End Sub

    ''' <summary>
    ''' Zoznam polí tabuľky na práce v linq, napr. Criteria
    ''' </summary>
    ''' <remarks></remarks>
    Public Overloads Shared ReadOnly Property Fields As FieldsClass
        Get
            ' Created on first access and then returned by every later call, so all callers share
            ' one instance.
            If ReferenceEquals(_Fields, Nothing) Then
                _Fields = New FieldsClass()
            End If
            Return _Fields
        End Get
    End Property
    Private Shared _Fields As FieldsClass
    ''' <summary>
    ''' Shadows the inherited FieldsClass, so criteria built through tVtzPoziarnaNadrz.Fields reach
    ''' both the base class's operands and the ones declared here.
    ''' </summary>
    Public Shadows Class FieldsClass
        Inherits tZariadenie.FieldsClass
        Public Sub New()
        End Sub
        ''' <summary>
        ''' The path is handed to the base class, from which GetNestedName forms each operand name
        ''' when this list is reached through another class.
        ''' </summary>
        Public Sub New(propertyName As String)
            MyBase.New(propertyName)
        End Sub
        Public ReadOnly Property PopisStavu As DevExpress.Data.Filtering.OperandProperty
            Get
                ' Each getter builds a new OperandProperty, so callers can fold it into criteria
                ' without sharing an instance.
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("PopisStavu"))
            End Get
        End Property

        Public ReadOnly Property VyhovujePrevadzke As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("VyhovujePrevadzke"))
            End Get
        End Property

        ''' <summary>
        ''' The operands for the alias properties refer to the PersistentAlias expressions, so
        ''' criteria using them are computed from the inspection collection rather than read from a
        ''' stored column.
        ''' </summary>
        Public ReadOnly Property TrebaPrehliadku As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("TrebaPrehliadku"))
            End Get
        End Property

        Public ReadOnly Property PrevadzkySchopne As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("PrevadzkySchopne"))
            End Get
        End Property

        Public ReadOnly Property Prehliadky As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Prehliadky"))
            End Get
        End Property

        Public ReadOnly Property Obrazky As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Obrazky"))
            End Get
        End Property

        Public ReadOnly Property DefiniciePrehliadok As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("DefiniciePrehliadok"))
            End Get
        End Property

    End Class

End Class
