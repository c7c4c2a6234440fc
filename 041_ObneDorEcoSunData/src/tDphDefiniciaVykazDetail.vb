' Persistent XPO detail row for one line of a VAT report definition. Each detail belongs to a
' tDphDefiniciaVykazRiadok through the association "tDphVykazDefiniciaRiadok-Detaily", and that
' row's aggregated DphDetaily collection holds it. Every setter goes through SetPropertyValue, so
' XPO tracks the change. The nested FieldsClass gives typed criteria operands for building filters
' over these members. The class attributes register the table as a preset codebook for the Zasoby
' application.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.Zasoby)> _
<TypTabulky(TypTabulkyAttribute.Ciselnik.PrednastavenaCiselnikova)> _
<NazovTabulky("Detail definície výkazu DPH", "Detaily definície výkazu DPH")> _
Public Class tDphDefiniciaVykazDetail
    Inherits XpoEcoSun

    ''' <summary>
    ''' XPO pairs this reference with tDphDefiniciaVykazRiadok.DphDetaily through the association
    ''' name. The name must stay identical on both sides, or the link between row and details
    ''' breaks.
    ''' </summary>
    Private _dphVykazDefiniciaRiadok As tDphDefiniciaVykazRiadok
    <Association("tDphVykazDefiniciaRiadok-Detaily")> _
    <DXDisplayName(GetType(tDphDefiniciaVykazDetail), "EcoSunDataRes", "DphVykazDefiniciaRiadok", "DphVykazDefiniciaRiadok")> _
    Public Property DphVykazDefiniciaRiadok() As tDphDefiniciaVykazRiadok
        Get
            Return _dphVykazDefiniciaRiadok
        End Get
        Set(ByVal value As tDphDefiniciaVykazRiadok)
            ' SetPropertyValue compares the old and new value, writes the backing field and raises
            ' the change notification that marks the object as modified.
            SetPropertyValue(Of tDphDefiniciaVykazRiadok)("DphVykazDefiniciaRiadok", _dphVykazDefiniciaRiadok, value)
        End Set
    End Property

    Private _typDph As eDphTyp
    <DXDisplayName(GetType(tDphDefiniciaVykazDetail), "EcoSunDataRes", "TypDph", "TypDph")> _
    Public Property TypDph() As eDphTyp
        Get
            Return _typDph
        End Get
        Set(ByVal value As eDphTyp)
            SetPropertyValue(Of eDphTyp)("TypDph", _typDph, value)
        End Set
    End Property

    Private _urovenDph As eDphUroven
    <DXDisplayName(GetType(tDphDefiniciaVykazDetail), "EcoSunDataRes", "UrovenDph", "Úroveň DPH-sadzby")> _
    Public Property UrovenDph() As eDphUroven
        Get
            Return _urovenDph
        End Get
        Set(ByVal value As eDphUroven)
            SetPropertyValue(Of eDphUroven)("UrovenDph", _urovenDph, value)
        End Set
    End Property

    ''' <summary>
    ''' The persisted member and criteria name is DphCast, taken from the property. The backing
    ''' field's name does not appear in any query.
    ''' </summary>
    Private _zakladDph As eDphCast
    <DXDisplayName(GetType(tDphDefiniciaVykazDetail), "EcoSunDataRes", "DphCast", "DphCast")> _
    Public Property DphCast() As eDphCast
        Get
            Return _zakladDph
        End Get
        Set(ByVal value As eDphCast)
            SetPropertyValue(Of eDphCast)("DphCast", _zakladDph, value)
        End Set
    End Property

    Private _dphPlnenie As tDphPlnenie
    <DXDisplayName(GetType(tDphDefiniciaVykazDetail), "EcoSunDataRes", "DphPlnenie", "DphPlnenie")> _
    Public Property DphPlnenie() As tDphPlnenie
        Get
            Return _dphPlnenie
        End Get
        Set(ByVal value As tDphPlnenie)
            SetPropertyValue(Of tDphPlnenie)("DphPlnenie", _dphPlnenie, value)
        End Set
    End Property


    Private _Funkcia As eFunkcia
    <DXDisplayName(GetType(tDphDefiniciaVykazDetail), "EcoSunDataRes", "Funkcia", "Funkcia")> _
    Public Property Funkcia() As eFunkcia
        Get
            Return _Funkcia
        End Get
        Set(ByVal value As eFunkcia)
            SetPropertyValue(Of eFunkcia)("Funkcia", _Funkcia, value)
        End Set
    End Property

    Private _riadok As String
    <DXDisplayName(GetType(tDphDefiniciaVykazRiadok), "EcoSunDataRes", "Riadok", "Riadok")> _
    <Size(100)> _
    Public Property Riadok() As String
        Get
            Return _riadok
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Riadok", _riadok, value)
        End Set
    End Property

    Private _dobropis As Boolean
    <DXDisplayName(GetType(tDphDefiniciaVykazDetail), "EcoSunDataRes", "Dobropis", "Dobropis")> _
    Public Property Dobropis() As Boolean
        Get
            Return _dobropis
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("Dobropis", _dobropis, value)
        End Set
    End Property

    Private _koeficient As Boolean
    <DXDisplayName(GetType(tDphDefiniciaVykazDetail), "EcoSunDataRes", "Koeficient", "Koeficient")> _
    Public Property Koeficient() As Boolean
        Get
            Return _koeficient
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("Koeficient", _koeficient, value)
        End Set
    End Property

    Private _samozdanenie As Boolean
    Public Property Samozdanenie() As Boolean
        Get
            Return _samozdanenie
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("Samozdanenie", _samozdanenie, value)
        End Set
    End Property

    ''' <summary>
    ''' The property has no display-name attribute, unlike most members here.
    ''' </summary>
    Private _NacitatZPredchVykazu As Boolean
    Public Property NacitatZPredchVykazu() As Boolean
        Get
            Return Me._NacitatZPredchVykazu
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("NacitatZPredchVykazu", _NacitatZPredchVykazu, value)
        End Set
    End Property

    Private _MaxDoRiadku As String
    ''' <summary>
    ''' Only three characters are stored, so a value such as "999" is the longest that fits.
    ''' </summary>
    <Size(3)>
    Public Property MaxDoRiadku() As String
        Get
            Return Me._MaxDoRiadku
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("MaxDoRiadku", _MaxDoRiadku, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDphDefiniciaVykazDetail), "EcoSunDataRes", "LogString", "LogString")> _
    Public Overrides ReadOnly Property LogString() As String
        Get
            Return String.Empty
        End Get
    End Property

    ''' <summary>
    ''' Created on first access to Fields and reused by every caller afterwards.
    ''' </summary>
    Shared _Fields As FieldsClass

    Public Shared ReadOnly Property Fields() As FieldsClass
        Get
            If Object.ReferenceEquals(_Fields, Nothing) Then
                _Fields = New FieldsClass()
            End If
            Return _Fields
        End Get
    End Property

    ''' <summary>
    ''' Each property builds a new operand from GetNestedName. When it is reached through a parent
    ''' path, the operand carries the full dotted member path, so it can be used in criteria on
    ''' related objects.
    ''' </summary>
    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass

        Public Sub New()
        End Sub

        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub


        ''' <summary>
        ''' Returns a FieldsClass rather than an OperandProperty, so criteria can chain into members
        ''' of the referenced row.
        ''' </summary>
        Public ReadOnly Property DphVykazDefiniciaRiadok() As XPObjectBase.FieldsClass
            Get
                Return New XPObjectBase.FieldsClass(GetNestedName("DphVykazDefiniciaRiadok"))
            End Get
        End Property


        Public ReadOnly Property TypDph() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("TypDph"))
            End Get
        End Property
        Public ReadOnly Property DphCast() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("DphCast"))
            End Get
        End Property
        Public ReadOnly Property DphPlnenie() As XPObjectBase.FieldsClass
            Get
                Return New XPObjectBase.FieldsClass(GetNestedName("DphPlnenie"))
            End Get
        End Property

        Public ReadOnly Property Funkcia() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Funkcia"))
            End Get
        End Property

        Public ReadOnly Property LogString() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("LogString"))
            End Get
        End Property
    End Class

    ''' <summary>
    ''' The object can only be created inside a UnitOfWorkEcoSun session.
    ''' </summary>
    Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub
End Class
