' Defines tTitulZa, an XPO persistent record with an order value and three text columns: TitulZa,
' TitulZaPopis and TitulZaKod. Each one is written through SetPropertyValue so the session tracks
' the change. LogString reports the TitulZa text. A shared FieldsClass instance, created on first
' use, supplies typed OperandProperty objects for building criteria against these columns without
' hand-typed strings.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.EcoSun), TypTabulky(TypTabulkyAttribute.Ciselnik.Systemova), NazovTabulky("Titul za menom", "Tituly za menom")>
Public Class tTitulZa
    Inherits XpoEcoSun
    Implements iPoradie

    Private _PoradieRiadku As Decimal
    Private _titulZa As String
    Private _titulZaPopis As String
    Private _titulZaKod As String
    Private Shared _Fields As FieldsClass

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    <Indexed, DXDisplayName(GetType(tTitulZa), "EcoSunDataRes", "PoradieRiadku", "Poradie riadku"), GroupField("Systémové polia")>
    Public Property iPoradieRiadku As Decimal Implements iPoradie.iPoradieRiadku
        Get
            Return _PoradieRiadku
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("PoradieRiadku", _PoradieRiadku, value)
        End Set
    End Property

    <Size(20), ShowInGrid(InGrid.Show), DXDisplayName(GetType(tTitulZa), "EcoSunDataRes", "TitulZa", "Titul za menom")>
    Public Property TitulZa As String
        Get
            Return _titulZa
        End Get
        Set(ByVal value As String)
            SetPropertyValue("TitulZa", _titulZa, value)
        End Set
    End Property

    ''' <summary>
    ''' With no Size attribute, this column gets XPO's default string length, while TitulZa is
    ''' capped at 20 characters and TitulZaKod at 2.
    ''' </summary>
    <ShowInGrid(InGrid.Show), DXDisplayName(GetType(tTitulZa), "EcoSunDataRes", "TitulZaPopis", "Titul za popis")>
    Public Property TitulZaPopis As String
        Get
            Return _titulZaPopis
        End Get
        Set(ByVal value As String)
            SetPropertyValue("TitulZaPopis", _titulZaPopis, value)
        End Set
    End Property

    <Size(2), DXDisplayName(GetType(tTitulZa), "EcoSunDataRes", "TitulZaKod", "Titul za kód")>
    Public Property TitulZaKod As String
        Get
            Return _titulZaKod
        End Get
        Set(ByVal value As String)
            SetPropertyValue("TitulZaKod", _titulZaKod, value)
        End Set
    End Property

    <DXDisplayName(GetType(tTitulZa), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            ' Returns Nothing for a record whose TitulZa has not been set.
            Return TitulZa
        End Get
    End Property

    ''' <summary>
    ''' Shadows hides the base Fields, so callers of tTitulZa.Fields get this subclass with its
    ''' extra operands. The instance is built on the first call and the same one is returned
    ''' afterwards.
    ''' </summary>
    Public Shared Shadows ReadOnly Property Fields As FieldsClass
        Get
            If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
            Return _Fields
        End Get
    End Property

    ''' <summary>
    ''' Each operand is built through GetNestedName. A FieldsClass created with a path prefix, for
    ''' example New FieldsClass("Parent"), yields the operand Parent.TitulZa, while the
    ''' parameterless instance yields plain TitulZa.
    ''' </summary>
    Public Shadows Class FieldsClass
        Inherits XPObjectBase.FieldsClass

        ''' <summary>
        ''' These constants must match the property names passed to SetPropertyValue; if a property
        ''' is renamed and its constant is not, criteria built from these operands stop matching.
        ''' </summary>
        Public Const TitulZaFieldName As String = "TitulZa"
        Public Const TitulZaPopisFieldName As String = "TitulZaPopis"
        Public Const TitulZaKodFieldName As String = "TitulZaKod"
        Public Const LogStringFieldName As String = "LogString"

        Public Sub New()
        End Sub

        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property TitulZa As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(TitulZaFieldName))
            End Get
        End Property

        Public ReadOnly Property TitulZaPopis As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(TitulZaPopisFieldName))
            End Get
        End Property

        Public ReadOnly Property TitulZaKod As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(TitulZaKodFieldName))
            End Get
        End Property

        Public ReadOnly Property LogString As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(LogStringFieldName))
            End Get
        End Property
    End Class

End Class
