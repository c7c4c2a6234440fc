' Maps one row of the tDruhPoruchy code list through XPO and holds a single name of up to 50
' characters. A shared FieldsClass, created on first use, turns the names Nazov and LogString into
' OperandProperty objects for criteria.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' Druh poruchy
''' </summary>
<Aplikacia(eAplikaciaTyp.ppASR_Reviznaspr), NazovTabulky("Druh poruchy", "Druhy porúch"), TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik)>
Public Class tDruhPoruchy
    Inherits XpoEcoSun

    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type

    Private _nazov As String
    ''' <summary>
    ''' Backing store for Fields.
    ''' </summary>
    Private Shared _Fields As FieldsClass

    ''' <summary>
    ''' Názov
    ''' </summary>
    <Size(50), ShowInGrid(InGrid.AutoCodeUpdate), DXDisplayName(GetType(tDruhPoruchy), "EcoSunDataRes", "Nazov", "Názov")>
    Public Property Nazov As String
        Get
            Return _nazov
        End Get
        Set(value As String)
            ' Size(50) caps the name, and the string must match the property so that XPO reports
            ' the change correctly.
            SetPropertyValue(Of String)("Nazov", _nazov, value)
        End Set
    End Property

    Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    Public Overrides ReadOnly Property LogString As String
        Get
            ' Returns an empty string regardless of Nazov.
            Return String.Empty
        End Get
    End Property


    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            ' Created lazily; later reads return the same instance.
            If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
            Return _Fields
        End Get
    End Property

    ''' <summary>
    ''' Its constants must stay equal to the property names, otherwise criteria built from them name
    ''' no member.
    ''' </summary>
    Public Class FieldsClass
        Inherits ObneDor.Fw.Data.XPObjectBase.FieldsClass
        Public Const NazovFieldName As String = "Nazov"
        Public Const LogStringFieldName As String = "LogString"

        Public Sub New()
        End Sub
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property Nazov As DevExpress.Data.Filtering.OperandProperty
            Get
                ' Builds a new operand on each read through the inherited GetNestedName.
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(NazovFieldName))
            End Get
        End Property
        Public ReadOnly Property LogString As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(LogStringFieldName))
            End Get
        End Property
    End Class

End Class
