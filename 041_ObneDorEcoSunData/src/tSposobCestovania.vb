' Stores a travel-mode lookup row made of a code and a descriptive name. Each value is written
' through SetPropertyValue, so XPO tracks edits in the owning UnitOfWorkEcoSun. LogString joins
' both values for display. The shared Fields object hands out criteria operands whose names come
' from the FieldsClass constants, so renaming a property means changing its constant as well.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.EcoSun),
 NazovTabulky("Spôsob cestovania", "Spôsoby cestovania")>
Public Class tSposobCestovania
    Inherits XpoEcoSun

    ''' <summary>
    ''' EditForm and GridForm are shared Type slots outside persistence; nothing in this file
    ''' assigns either.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type

    <NonPersistent>
    Public Shared GridForm As Type

    ''' <summary>
    ''' The session passed here owns the object, and edits made through the setters are tracked in
    ''' it.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    Private _sposobCestovaniaKod As String

    ''' <summary>
    ''' DXDisplayName looks up the caption under the given key in the EcoSunDataRes resources and
    ''' falls back to the last argument.
    ''' </summary>
    <ShowInGrid(InGrid.Default),
     DXDisplayName(GetType(tSposobCestovania), "EcoSunDataRes", NameOf(SposobCestovaniaKod), "Spôsob cestovania")>
    Public Property SposobCestovaniaKod As String
        Get
            Return _sposobCestovaniaKod
        End Get
        Set(ByVal value As String)
            ' Going through SetPropertyValue rather than writing the backing field keeps XPO
            ' change tracking and notifications working.
            SetPropertyValue(NameOf(SposobCestovaniaKod), _sposobCestovaniaKod, value)
        End Set
    End Property

    Private _sposobCestovaniaNazov As String

    <ShowInGrid(InGrid.Default),
     DXDisplayName(GetType(tSposobCestovania), "EcoSunDataRes", NameOf(SposobCestovaniaNazov), "Popis spôsobu cetovania")>
    Public Property SposobCestovaniaNazov As String
        Get
            Return _sposobCestovaniaNazov
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(SposobCestovaniaNazov), _sposobCestovaniaNazov, value)
        End Set
    End Property

    <DXDisplayName(GetType(tSposobCestovania), "EcoSunDataRes", NameOf(LogString), "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            ' Joins code and name with one space. A Nothing part concatenates as empty text, so
            ' code AB with no name gives "AB " with a trailing space.
            Return SposobCestovaniaKod & " " & SposobCestovaniaNazov
        End Get
    End Property

    Private Shared _Fields As FieldsClass

    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            ' Lazily created on first read and kept for the lifetime of the type.
            If _Fields Is Nothing Then _Fields = New FieldsClass
            Return _Fields
        End Get
    End Property

    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass

        ''' <summary>
        ''' Each constant must equal its property name, because the operand getters below build
        ''' property paths from these strings.
        ''' </summary>
        Public Const SposobCestovaniaKodFieldName = "SposobCestovaniaKod"

        Public Const SposobCestovaniaNazovFieldName = "SposobCestovaniaNazov"

        Public Const LogStringFieldName = "LogString"

        Public Sub New()
        End Sub

        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property SposobCestovaniaKod() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetnestedName(SposobCestovaniaKodFieldName))
            End Get
        End Property

        Public ReadOnly Property SposobCestovaniaNazov() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetnestedName(SposobCestovaniaNazovFieldName))
            End Get
        End Property

        Public ReadOnly Property LogString() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetnestedName(LogStringFieldName))
            End Get
        End Property
    End Class
End Class
