' Defines a stored lookup record pairing a one-character code with a longer description, bound
' through XPO to the unit of work given to the constructor. Setters report changes through
' SetPropertyValue. The nested FieldsClass turns the two property names into criteria paths. These
' paths are reached through a single lazily built shared Fields instance.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<NazovTabulkyAttribute("Doplnková kód", "Doplnkové kódy"),
 TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.Docasny),
 Aplikacia(eAplikaciaTyp.XXMzdy)>
Public Class tDoplnkovyKodTR
    Inherits XpoEcoSun

    Private _doplnkovyKodKod As String
    Private _doplnkovyKod As String

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Size(1) limits the stored code to a single character.
    ''' </summary>
    <Size(1),
     ShowInGrid(InGrid.Both),
     DXDisplayName(GetType(tDoplnkovyKodTR), "EcoSunDataRes", "DoplnkovyKodKod", "Kód")>
    Public Property DoplnkovyKodKod As String
        Get
            Return _doplnkovyKodKod
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("DoplnkovyKodKod", _doplnkovyKodKod, value)
        End Set
    End Property

    ''' <summary>
    ''' This property has no Size attribute, so its column takes XPO's default string length rather
    ''' than the one-character limit of the code.
    ''' </summary>
    <ShowInGrid(InGrid.Both),
     DXDisplayName(GetType(tDoplnkovyKodTR), "EcoSunDataRes", "DoplnkovyKod", "Doplnkový kód")>
    Public Property DoplnkovyKod As String
        Get
            Return _doplnkovyKod
        End Get
        Set(ByVal value As String)
            ' The quoted name has to stay identical to the property name and
            ' DoplnkovyKodFieldName. Otherwise change tracking and criteria refer to different
            ' members.
            SetPropertyValue(Of String)("DoplnkovyKod", _doplnkovyKod, value)
        End Set
    End Property

#Region "XPO Helper Functions"
    ''' <summary>
    ''' Logs the description rather than the code, so an unset description gives Nothing.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return DoplnkovyKod
        End Get
    End Property

#End Region

#Region "Fields"
    ''' <summary>
    ''' The instance is built on the first access and then shared by all callers.
    ''' </summary>
    Public Shared ReadOnly Property Fields() As FieldsClass
        Get
            If ReferenceEquals(_Fields, Nothing) Then
                _Fields = New FieldsClass()
            End If
            Return _Fields
        End Get
    End Property

    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass
        Public Sub New()
        End Sub

        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        ''' <summary>
        ''' Returns a FieldsClass rather than a bare operand, so the path it carries can be nested
        ''' further through GetNestedName.
        ''' </summary>
        Public ReadOnly Property DoplnkovyKodKod() As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(DoplnkovyKodKodFieldName))
            End Get
        End Property
        Public Const DoplnkovyKodKodFieldName As String = "DoplnkovyKodKod"

        Public ReadOnly Property DoplnkovyKod() As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(DoplnkovyKodFieldName))
            End Get
        End Property
        Public Const DoplnkovyKodFieldName As String = "DoplnkovyKod"

    End Class
    Private Shared _Fields As FieldsClass

#End Region


End Class
