' Defines the persistent fuel code-list entity with a code, a statistics code and a name. Each
' value is stored through XPO's SetPropertyValue, so changes are tracked by the owning unit of
' work. A lazily created shared FieldsClass exposes typed criteria operands for building filters,
' and LogString supplies the fuel name as the record's log text.
Imports System
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports System.ComponentModel
Imports ObneDor.Fw.Win


<Aplikacia(eAplikaciaTyp.eEcoNet), _
    TypTabulky(TypTabulkyAttribute.Ciselnik.AppCiselniky), _
    NazovTabulky("Palivo", "Palivá")> _
Public Class tPalivo
    Inherits XpoEcoSun

    ''' <summary>
    ''' Shared form types that are not persisted; nothing in this class assigns them.
    ''' </summary>
    <NonPersistent()> Public Shared EditForm As Type
    <NonPersistent()> Public Shared GridForm As Type

    Private _palivoKod As String
    Private _statistikaUkaz As String
    Private _palivoNazov As String
    Private Shared _Fields As FieldsClass

    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    <DXDisplayName(GetType(tPalivo), "EcoSunDataRes", "PalivoKod", "Kód paliva"),
 ShowInGrid(InGrid.Defalut)>
    Public Property PalivoKod As String
        Get
            Return _palivoKod
        End Get
        Set(value As String)
            ' SetPropertyValue stores the value in the backing field and raises change
            ' notification, which marks the object as modified in its session.
            SetPropertyValue(Of String)("PalivoKod", _palivoKod, value)
        End Set
    End Property

    ''' <summary>
    ''' Size(100) limits the stored column for the statistics code to 100 characters.
    ''' </summary>
    <DXDisplayName(GetType(tPalivo), "EcoSunDataRes", "StatistikaUkaz", "Kód štatistika"),
       Size(100), ShowInGrid()>
    Public Property StatistikaUkaz As String
        Get
            Return _statistikaUkaz
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("StatistikaUkaz", _statistikaUkaz, value)
        End Set
    End Property


    <DXDisplayName(GetType(tPalivo), "EcoSunDataRes", "PalivoNazov", "Názov paliva"),
  ShowInGrid(InGrid.Defalut)>
    Public Property PalivoNazov As String
        Get
            Return _palivoNazov
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("PalivoNazov", _palivoNazov, value)
        End Set
    End Property


    <DXDisplayName(GetType(tPalivo), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            ' Log entries identify a fuel by its name, so an empty name gives an empty log text.
            Return PalivoNazov
        End Get
    End Property

    ''' <summary>
    ''' Created on first access and reused afterwards. This instance has no property prefix, so its
    ''' operands refer to top-level fields.
    ''' </summary>
    Public Shared ReadOnly Property Fields() As FieldsClass
        Get
            If Object.ReferenceEquals(_Fields, Nothing) Then
                _Fields = New FieldsClass()
            End If
            Return _Fields
        End Get
    End Property

    ''' <summary>
    ''' Typed criteria builder. When constructed with a property name, GetNestedName prefixes each
    ''' field with that path, which lets another class reach fuel fields through a reference.
    ''' </summary>
    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass

        Public Const PalivoKodFieldName As String = "PalivoKod"
        Public Const PalivoNazovFieldName As String = "PalivoNazov"

        Public Const LogStringFieldName As String = "LogString"
        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property PalivoKod() As OperandProperty
            Get
                ' Example: tPalivo.Fields.PalivoKod yields an operand for "PalivoKod" that can be
                ' used in a CriteriaOperator filter.
                Return New OperandProperty(GetNestedName(PalivoKodFieldName))
            End Get
        End Property
        Public ReadOnly Property PalivoNazov() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(PalivoNazovFieldName))
            End Get
        End Property

        Public ReadOnly Property LogString() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(LogStringFieldName))
            End Get
        End Property
    End Class
End Class
