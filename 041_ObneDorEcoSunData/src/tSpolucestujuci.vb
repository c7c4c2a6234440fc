' Persists one fellow-traveller entry. The entry holds a tOsoba reference stored in the Kmen
' column and is linked to its owning tPrikazSC through the "prikaz-spolucestujuci" association.
' Both properties write through SetPropertyValue, so XPO tracks changes in the UnitOfWorkEcoSun
' the object was created in. The nested FieldsClass, reached through the lazily created shared
' Fields instance, builds criteria operands for these properties.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.EcoSun),
 NazovTabulky("Spolucestujúci", "Spolucestujúci"),
 TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik)>
Public Class tSpolucestujuci
    Inherits XpoEcoSun

    ''' <summary>
    ''' Shared by all instances and excluded from persistence; nothing in this file assigns it.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    Private _spolucestujuci As tOsoba

    ''' <summary>
    ''' The Persistent name maps this reference to a column called Kmen rather than to a column
    ''' named after the property.
    ''' </summary>
    <Persistent("Kmen"),
     ShowInGrid(InGrid.Default),
     DXDisplayName(GetType(tSpolucestujuci), "EcoSunDataRes", NameOf(Spolucestujuci), "Spolucestujuci")>
    Public Property Spolucestujuci As tOsoba
        Get
            Return _spolucestujuci
        End Get
        Set(ByVal value As tOsoba)
            SetPropertyValue(NameOf(Spolucestujuci), _spolucestujuci, value)
        End Set
    End Property

    Private _spolucestuje As tPrikazSC

    ''' <summary>
    ''' XPO pairs this reference with the tPrikazSC collection declared under the same association
    ''' name, so the two names must stay identical.
    ''' </summary>
    <Association("prikaz-spolucestujuci"),
     DXDisplayName(GetType(tSpolucestujuci), "EcoSunDataRes", NameOf(Spolucestuje), "Spolucestuje")>
    Public Property Spolucestuje As tPrikazSC
        Get
            Return _spolucestuje
        End Get
        Set(ByVal value As tPrikazSC)
            ' Only stores the value and raises XPO change notification. Unlike
            ' tVedlajsieVydavky.PrikazVydavky, setting the parent here triggers no refresh on it.
            SetPropertyValue(NameOf(Spolucestuje), _spolucestuje, value)
        End Set
    End Property


    <DXDisplayName(GetType(tSpolucestujuci), "EcoSunDataRes", NameOf(LogString), "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            ' Always an empty text, unlike the other classes here that build LogString from their
            ' fields.
            Return ""
        End Get
    End Property


    Private Shared _Fields As FieldsClass

    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            ' Built with the parameterless constructor on first access and then reused, unlike the
            ' nested instances, which receive a property name.
            If _Fields Is Nothing Then _Fields = New FieldsClass
            Return _Fields
        End Get
    End Property

    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass

        Public Const LogStringFieldName = "LogString"

        Public Sub New()
        End Sub

        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property Spolucestujuci As tKmen.FieldsClass
            Get
                ' Passes the nested name for Spolucestujuci to a fresh tKmen.FieldsClass, so that
                ' class's members build operands below this reference. A new object is created on
                ' every access.
                Return New tKmen.FieldsClass(GetNestedName("Spolucestujuci"))
            End Get
        End Property

        Public ReadOnly Property Spolucestuje As tPrikazSC.FieldsClass
            Get
                Return New tPrikazSC.FieldsClass(GetNestedName("Spolucestuje"))
            End Get
        End Property

        Public ReadOnly Property LogString() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetnestedName(LogStringFieldName))
            End Get
        End Property
    End Class
End Class
