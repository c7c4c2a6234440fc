' Holds one persistent record with a name text and a row-order number, tied to the session given
' to its constructor. Setters route through SetPropertyValue, so the session sees every change.
' The name doubles as the log text. A nested FieldsClass, cached in a shared field, supplies
' criteria operands for Nazov and LogString. It offers none for the row order.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<TypTabulky(TypTabulkyAttribute.Ciselnik.Ano), _
 NazovTabulky("Forma zariadenia", "Formy zariadenia"), _
Aplikacia(eAplikaciaTyp.EcoSun)> _
Public Class tFormaZariadenia
    Inherits Data.XpoEcoSun

    Implements iPoradie

    ''' <summary>
    ''' Decimal lets an order value such as 1.5 sit between rows numbered 1 and 2.
    ''' </summary>
    Private _PoradieRiadku As Decimal
    Private _nazov As String

    ''' <summary>
    ''' Indexed asks XPO for a database index on the order column.
    ''' </summary>
    <DXDisplayName(GetType(tFormaZariadenia), "EcoSunDataRes", "PoradieRiadku", "Poradie riadku"), _
    GroupField("Systémové polia"), _
    Indexed()> _
    Public Property iPoradieRiadku As Decimal Implements iPoradie.iPoradieRiadku
        Get
            Return _PoradieRiadku
        End Get
        Set(ByVal value As Decimal)
            ' The change notification carries the name PoradieRiadku passed here.
            SetPropertyValue(Of Decimal)("PoradieRiadku", _PoradieRiadku, value)
        End Set
    End Property

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    <ShowInGrid(InGrid.Skryte), _
     DXDisplayName(GetType(tFormaZariadenia), "EcoSunDataRes", "Nazov", "Názov")> _
    Public Property Nazov As String
        Get
            Return _nazov
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Nazov", _nazov, value)
        End Set
    End Property

    <DXDisplayName(GetType(tFormaZariadenia), "EcoSunDataRes", "LogString", "LogString")> _
    Public Overrides ReadOnly Property LogString As String
        Get
            ' Nothing while Nazov is unset.
            Return Me.Nazov
        End Get
    End Property

    #Region "Local FieldsClass"
    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            ' Created on first access; every later access returns the stored instance.
            If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
            Return _Fields
        End Get
    End Property
    Private Shared _Fields As FieldsClass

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
                ' Each read yields a new OperandProperty built from the constant name.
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
