' Defines a persistent XPO system codebook entity for a VAT report definition (type, code,
' version, description and three short row references) that owns an aggregated collection of
' tDphDefiniciaVykazRiadok rows through a named association. KodPopis is computed from Popis and
' Kod by a persistent alias, so XPO can use it in criteria and grids as well as in memory. Each
' class exposes a shared Fields object, created on first use, whose FieldsClass builds
' OperandProperty criteria operands from property paths. The same file declares an abstract
' non-persistent base class that adds an accounting-year reference for derived classes.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.Dph)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Systemovy)>
<NazovTabulky("Definícia výkazu DPH", "Definície výkazu DPH")>
Public Class tDphDefiniciaVykaz
    Inherits XpoEcoSunPlatnyOdDo

    ''' <summary>
    ''' Shared, so one value serves the whole type, and NonPersistent keeps XPO from mapping it to a
    ''' column.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type

    ''' <summary>
    ''' Backing fields are written only through SetPropertyValue in the setters, so XPO change
    ''' tracking and notifications fire on every assignment.
    ''' </summary>
    Private _TypVykazu As eTypDphVykaz
    Private _kod As String
    Private _verzia As Integer
    Private _popis As String
    Private _RiadokDP As String
    Private _RiadokNO As String
    Private _RiadokONOPO As String

    Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    <DXDisplayName(GetType(tDphDefiniciaVykaz), "EcoSunDataRes", "TypVykazu", "Typ výkazu")>
    Public Property TypVykazu As eTypDphVykaz
        Get
            Return _TypVykazu
        End Get
        Set(value As eTypDphVykaz)
            ' The string passed to SetPropertyValue must equal the property name; otherwise change
            ' notification and dirty tracking report the wrong member.
            SetPropertyValue(Of eTypDphVykaz)("TypVykazu", _TypVykazu, value)
        End Set
    End Property

    ''' <summary>
    ''' Size(25) sets the maximum column length XPO uses for this string.
    ''' </summary>
    <Size(25)>
    <DXDisplayName(GetType(tDphDefiniciaVykaz), "EcoSunDataRes", "Kod", "Kód")>
    Public Property Kod As String
        Get
            Return _kod
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Kod", _kod, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDphDefiniciaVykaz), "EcoSunDataRes", "Verzia", "Verzia")>
    Public Property Verzia As Integer
        Get
            Return _verzia
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("Verzia", _verzia, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDphDefiniciaVykaz), "EcoSunDataRes", "Popis", "Popis")>
    Public Property Popis As String
        Get
            Return _popis
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Popis", _popis, value)
        End Set
    End Property

    ''' <summary>
    ''' The alias concatenates description and code, e.g. Popis "Vykaz" and Kod "A1" give "Vykaz
    ''' (A1)", and being an alias it can be filtered and sorted without a stored column.
    ''' </summary>
    <PersistentAlias("Popis+' ('+Kod+')'")>
    <ShowInGrid(InGrid.DEFAULT)>
    <DXDisplayName(GetType(tDokladTyp), "EcoSunDataRes", "KodPopis", "Kód+Popis")>
    Public ReadOnly Property KodPopis As String
        Get
            ' EvaluateAlias computes the alias expression against this object's current values, so
            ' the result follows unsaved edits to Popis and Kod.
            Return CStr(EvaluateAlias("KodPopis"))
        End Get
    End Property

    ''' <summary>
    ''' The three row-reference properties are each limited to three characters by Size(3).
    ''' </summary>
    <Size(3)>
    <DXDisplayName(GetType(tDphDefiniciaVykaz), "EcoSunDataRes", "RiadokDP", "Riadok DP")>
    Public Property RiadokDP As String
        Get
            Return _RiadokDP
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("RiadokDP", _RiadokDP, value)
        End Set
    End Property

    <Size(3)>
    <DXDisplayName(GetType(tDphDefiniciaVykaz), "EcoSunDataRes", "RiadokNO", "Riadok NO")>
    Public Property RiadokNO As String
        Get
            Return _RiadokNO
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("RiadokNO", _RiadokNO, value)
        End Set
    End Property

    <Size(3)>
    <DXDisplayName(GetType(tDphDefiniciaVykaz), "EcoSunDataRes", "RiadokNOpredosly", "Riadok NO predosleho obdobia")>
    Public Property RiadokONOPO As String
        Get
            Return _RiadokONOPO
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("RiadokONOPO", _RiadokONOPO, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDphDefiniciaVykaz), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return Popis
        End Get
    End Property


    <DXDisplayName(GetType(tDphDefiniciaVykaz), "EcoSunDataRes", "DphRiadky", "DphRiadky")>
    <Association("tDphVykazDefinicia-Riadky", GetType(tDphDefiniciaVykazRiadok)), Aggregated>
    Public ReadOnly Property DphRiadky As XPCollectionSun
        Get
            ' The collection from GetCollection is cast to XPCollectionSun; the cast fails at
            ' runtime if a different collection type is returned.
            Return CType(GetCollection("DphRiadky"), XPCollectionSun)
        End Get
    End Property


#Region "Fields Class"
    Private Shared _Fields As FieldsClass
    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            ' Created on first access and then reused, so every caller shares the same FieldsClass
            ' instance.
            If ReferenceEquals(_Fields, Nothing) Then
                _Fields = New FieldsClass()
            End If
            Return _Fields
        End Get
    End Property

    ''' <summary>
    ''' Inheriting the base FieldsClass makes the base class operands available alongside the ones
    ''' declared here.
    ''' </summary>
    Public Class FieldsClass
        Inherits XpoEcoSunPlatnyOdDo.FieldsClass
        Public Sub New()
        End Sub
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property Popis() As OperandProperty
            Get
                ' GetNestedName prefixes the path given to the constructor, e.g. a FieldsClass
                ' built with "Definicia" yields "Definicia.Popis", while the parameterless one
                ' yields "Popis".
                Return New OperandProperty(GetNestedName("Popis"))
            End Get
        End Property

        ''' <summary>
        ''' Overloads hides the inherited LogString operand so this type returns its own.
        ''' </summary>
        Public Overloads ReadOnly Property LogString() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("LogString"))
            End Get
        End Property

        Public ReadOnly Property DphRiadky() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("DphRiadky"))
            End Get
        End Property

    End Class
#End Region

End Class

''' <summary>
''' Trieda, od ktorej odvodime vsetky triedy, ktore maju vo vybere Rok
''' </summary>
<NonPersistent>
Public MustInherit Class XpoEcoSunUctovnyRok
    Inherits XpoEcoSun

    ''' <summary>
    ''' Reference to the accounting year that derived classes use for year selection.
    ''' </summary>
    Private _uctovnyRok As tUctovnyRok

    Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    <DXDisplayName(GetType(XpoEcoSunUctovnyRok), "EcoSunDataRes", "UctovnyRok", "UctovnyRok")>
    Public Property UctovnyRok As tUctovnyRok
        Get
            Return _uctovnyRok
        End Get
        Set(value As tUctovnyRok)
            SetPropertyValue(Of tUctovnyRok)("UctovnyRok", _uctovnyRok, value)
        End Set
    End Property


    Protected Overrides Sub OnSaving()
        If AplikacnaLogikaVypnuta Then
            MyBase.OnSaving()
        Else
            MyBase.OnSaving()
        End If
    End Sub

#Region "Fields Class"
    Private Shared _Fields As FieldsClass
    Public Shared ReadOnly Property Fields As FieldsClass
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
        Public ReadOnly Property UctovnyRok As tUctovnyRok.FieldsClass
            Get
                ' Returns the referenced type's FieldsClass with a nested prefix, so criteria can
                ' reach members through the reference, e.g. Fields.UctovnyRok.X yields the path
                ' "UctovnyRok.X".
                Return New tUctovnyRok.FieldsClass(GetNestedName("UctovnyRok"))
            End Get
        End Property
    End Class
#End Region
End Class
