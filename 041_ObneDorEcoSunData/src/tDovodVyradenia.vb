' Holds one persistent record with a single name text, which also serves as its log text. A nested
' FieldsClass turns member names into criteria operands. The shared Fields property builds that
' helper on first use and returns the stored one after that, so query code can write expressions
' such as Fields.Nazov without repeating string literals.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<TypTabulky(TypTabulkyAttribute.Ciselnik.Ano), _
 NazovTabulky("Dôvod vyradenia", "Dôvody vyradenia"), _
 Aplikacia(eAplikaciaTyp.EcoSun)> _
Public Class tDovodVyradenia
    Inherits Data.XpoEcoSun

    Private _Nazov As String

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    <ShowInGrid(InGrid.Skryte), _
     DXDisplayName(GetType(tDovodVyradenia), "EcoSunDataRes", "Nazov", "Názov")> _
    Public Property Nazov As String
        Get
            Return _Nazov
        End Get
        Set(ByVal value As String)
            ' Assigns the field and raises the change notification for Nazov through the XPO base.
            SetPropertyValue(Of String)("Nazov", _Nazov, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDovodVyradenia), "EcoSunDataRes", "LogString", "LogString")> _
    Public Overrides ReadOnly Property LogString As String
        Get
            ' Nothing until Nazov is assigned.
            Return Me.Nazov
        End Get
    End Property

    #Region "Local FieldsClass"
    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            ' The instance is built on the first read, and later reads return the stored one.
            If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
            Return _Fields
        End Get
    End Property
    Private Shared _Fields As FieldsClass

    ''' <summary>
    ''' The string constants hold the raw member names, and each property wraps one of them in an
    ''' OperandProperty for criteria.
    ''' </summary>
    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass

        Public Const NazovFieldName As String = "Nazov"
        Public Const LogStringFieldName As String = "LogString"

        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property Nazov As DevExpress.Data.Filtering.OperandProperty
            Get
                ' A new OperandProperty is created on every read, so callers never share one
                ' operand object.
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(NazovFieldName))
            End Get
        End Property
        Public ReadOnly Property LogString As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(LogStringFieldName))
            End Get
        End Property
    End Class
    #End Region

End Class
