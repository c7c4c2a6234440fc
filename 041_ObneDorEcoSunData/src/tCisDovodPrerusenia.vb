' Defines a code-list table of interruption reasons as an XPO persistent object bound to a
' UnitOfWorkEcoSun, holding a three-character code and a name. Besides the two stored columns it
' offers a shared, lazily created FieldsClass whose properties hand out field names for building
' criteria, and a LogString that reports the name.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports ObneDor.Fw.Data

<NazovTabulky("Dôvod prerušenia", "Dôvody prerušení")> <Fw.Data.Aplikacia(Fw.Base.eAplikaciaTyp.EcoSunPlatObm)>
<Fw.Data.TypTabulky(Fw.Data.TypTabulkyAttribute.Ciselnik.Ciselnik)>
Public Class tCisDovodPrerusenia
    Inherits XpoEcoSun

    ''' <summary>
    ''' Objects must be created inside a UnitOfWorkEcoSun; the base constructor attaches the object
    ''' to that session, so it is saved or discarded with that unit of work.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Shared, so one form type applies to every instance; nothing in this class assigns it.
    ''' </summary>
    <NonPersistent()>
    Public Shared EditForm As Type

    <NonPersistent()>
    Public Shared GridForm As Type

    Private _Kod As String
    ''' <summary>
    ''' Size(3) caps the mapped column at three characters, so longer codes do not fit the database
    ''' column.
    ''' </summary>
    <Size(3), ShowInGrid()>
    <DXDisplayName(GetType(tCisDovodPrerusenia), "EcoSunDataRes", "Kod", "Kód")>
    Public Property Kod As String
        Get
            Return _Kod
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Kod", _Kod, value)
        End Set
    End Property

    Private _Nazov As String
    <Size(500), ShowInGrid()>
    <DXDisplayName(GetType(tCisDovodPrerusenia), "EcoSunDataRes", "Nazov", "Názov")>
    Public Property Nazov As String
        Get
            Return _Nazov
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Nazov", _Nazov, value)
        End Set
    End Property


#Region "LogString"
    Public Overrides ReadOnly Property LogString() As String
        Get
            Return Me.Nazov
        End Get
    End Property
#End Region



#Region "Field Names"


    ''' <summary>
    ''' The FieldsClass is created on the first read, and that same instance is returned on later
    ''' reads.
    ''' </summary>
    Public Shared ReadOnly Property Fields() As FieldsClass
        Get
            If ReferenceEquals(tCisDovodPrerusenia._Fields, Nothing) Then
                tCisDovodPrerusenia._Fields = New FieldsClass()
            End If
            Return tCisDovodPrerusenia._Fields
        End Get
    End Property

    Private Shared _Fields As FieldsClass

    Public Class FieldsClass
        Inherits Fw.Data.XPObjectBase.FieldsClass

        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Each read returns a new FieldsClass carrying the name that GetNestedName produces for
        ''' KodFieldName.
        ''' </summary>
        Public ReadOnly Property Kod() As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(KodFieldName))
            End Get
        End Property


        Public Const KodFieldName As String = "Kod"

        Public ReadOnly Property Nazov() As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(NazovFieldName))
            End Get
        End Property


        Public Const NazovFieldName As String = "Nazov"
    End Class
#End Region

End Class
