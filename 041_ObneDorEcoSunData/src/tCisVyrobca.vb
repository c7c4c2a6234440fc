' Maps tCisVyrobca, a small persistent XPO class with a 50-character Nazov and a 10-character
' Skratka, both written through SetPropertyValue so the base class tracks changes. Its shared
' FieldsClass supplies criteria operands for Nazov and LogString. tDruhZariadeniaPHP reuses that
' FieldsClass under a VyrobcaPhp prefix to reach these properties through its reference.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.EcoSunDB)>
<NazovTabulky("Výrobca", "Výrobcovia")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Nevymazatelny)>
Public Class tCisVyrobca

    Inherits XpoEcoSun

    ''' <summary>
    ''' Only binds the object to its session; unlike tCisDefiniciePrehliadky, no validator is
    ''' attached here.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)


    End Sub

    Private _nazov As String
    <Size(50)>
    <ShowInGrid()>
    <DXDisplayName(GetType(tCisVyrobca), "EcoSunDataRes", "Nazov", "Názov")>
    Public Property Nazov() As String
        Get
            Return _nazov
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Nazov), _nazov, value)
        End Set
    End Property

    ''' <summary>
    ''' Popisné skratka výrobcu pre grid
    ''' </summary>
    <Size(10)>
    <ShowInGrid()>
    <DXDisplayName(GetType(tCisVyrobca), "EcoSunDataRes", "Skratka", "Skratka výrobcu")>
    Public Property Skratka() As String
        Get
            Return _Skratka
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Skratka), _Skratka, value)
        End Set
    End Property
    Private _Skratka As String

    ''' <summary>
    ''' Always empty, whatever Nazov and Skratka hold.
    ''' </summary>
    Public Overrides ReadOnly Property LogString() As String
        Get
            Return String.Empty
        End Get
    End Property


#Region "Fields"

    ''' <summary>
    ''' Lazily created root instance with no prefix; when reached through
    ''' tDruhZariadeniaPHP.Fields.VyrobcaPhp the same class carries that prefix, so its Nazov
    ''' operand names VyrobcaPhp.Nazov.
    ''' </summary>
    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            If Object.ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
            Return _Fields
        End Get
    End Property
    Private Shared _Fields As FieldsClass
    ''' <summary>
    ''' Helper class that is used to access field names in a (compiler) safe way.
    ''' </summary>
    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass

        Public Sub New()
        End Sub
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property Nazov As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(Nazov)))
            End Get
        End Property

        Public ReadOnly Property LogString As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(LogString)))
            End Get
        End Property

    End Class
#End Region

End Class
