' Defines tZdrojKontaktu, an XPO persistent record pairing an integer Cislo with a Zdroj text of
' up to 50 characters; both are shown in grids, and LogString reports Zdroj. A shared FieldsClass,
' created on first access, supplies typed OperandProperty objects so criteria can refer to Cislo,
' Zdroj and LogString without hand-typed names.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' Kód zdroja kontaktu
''' </summary>
<Aplikacia(eAplikaciaTyp.EcoSun), TypTabulky(TypTabulkyAttribute.Ciselnik.Systemova), NazovTabulky("Zdroj kontaktu", "Zdroje kontaktu")>
Public Class tZdrojKontaktu
    Inherits XpoEcoSun

    Private _cislo As Integer
    Private _Zdroj As String
    Private Shared _Fields As FieldsClass

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Cislo is an ordinary integer with no uniqueness rule here, so two records may share a
    ''' number, and a new record starts at 0.
    ''' </summary>
    <Persistent, ShowInGrid(InGrid.Show), DXDisplayName(GetType(tZdrojKontaktu), "EcoSunDataRes", "Cislo", "Číslo")>
    Public Property Cislo As Integer
        Get
            Return _cislo
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("Cislo", _cislo, value)
        End Set
    End Property

    <Size(50), ShowInGrid(InGrid.Show), DXDisplayName(GetType(tZdrojKontaktu), "EcoSunDataRes", "Zdroj", "Zdroj")>
    Public Property Zdroj As String
        Get
            Return _Zdroj
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Zdroj", _Zdroj, value)
        End Set
    End Property

    <DXDisplayName(GetType(tZdrojKontaktu), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return Zdroj
        End Get
    End Property

    ''' <summary>
    ''' Shadows replaces the base Fields for callers that go through tZdrojKontaktu, and the single
    ''' instance is reused after the first call.
    ''' </summary>
    Public Shared Shadows ReadOnly Property Fields As FieldsClass
        Get
            If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
            Return _Fields
        End Get
    End Property

    Public Shadows Class FieldsClass
        Inherits XPObjectBase.FieldsClass

        ''' <summary>
        ''' These constants feed GetNestedName below and must equal the property names. With a
        ''' prefix, as in New FieldsClass("Parent"), Cislo becomes Parent.Cislo.
        ''' </summary>
        Public Const CisloFieldName As String = "Cislo"
        Public Const ZdrojFieldName As String = "Zdroj"
        Public Const LogStringFieldName As String = "LogString"

        Public Sub New()
        End Sub

        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property Cislo As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(CisloFieldName))
            End Get
        End Property

        Public ReadOnly Property Zdroj As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(ZdrojFieldName))
            End Get
        End Property

        Public ReadOnly Property LogString As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(LogStringFieldName))
            End Get
        End Property
    End Class

End Class
