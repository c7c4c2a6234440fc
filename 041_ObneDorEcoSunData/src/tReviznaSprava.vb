' Stores an inspection report as ten free-text sections in one persistent XPO record, running from
' the introduction through measurements and defects to the conclusion. Each section is declared
' with SizeAttribute.Unlimited, so XPO maps it to an unbounded text column instead of a
' length-limited string. Every setter passes its own property name to SetPropertyValue, which
' stores the value and raises XPO change tracking. Fields lazily yields a field class that adds no
' section operands of its own, and LogString contributes nothing.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.EcoSunData), NazovTabulky("Revízna správa", "Revízne správy"), TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik)>
Public Class tReviznaSprava
    Inherits XpoEcoSun

    ''' <summary>
    ''' One backing field per report section. Within this class they are written only through the
    ''' matching properties, so SetPropertyValue change tracking is not bypassed.
    ''' </summary>
    Private _uvod As String
    Private _popisZariadenia As String
    Private _rozsahSkusky As String
    Private _technickaDokumentacia As String
    Private _merania As String
    Private _nedostatky As String
    Private _odstranenieNedostatkov As String
    Private _predchadzajuceNedostatky As String
    Private _nasledujucePrehliadky As String
    Private _zaver As String
    Private Shared _Fields As FieldsClass

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Unlimited size lifts the XPO default string length, so this column is not limited to a fixed
    ''' width.
    ''' </summary>
    <Size(SizeAttribute.Unlimited), ComponentModel.DXDisplayName(GetType(tReviznaSprava), "EcoSunDataRes", "Uvod", "Úvod")>
    Public Property Uvod As String
        Get
            Return _uvod
        End Get
        Set(value As String)
            ' Nothing is accepted as a value, and a section that was never set stays Nothing
            ' rather than an empty string.
            SetPropertyValue(Of String)("Uvod", _uvod, value)
        End Set
    End Property

    <Size(SizeAttribute.Unlimited), ComponentModel.DXDisplayName(GetType(tReviznaSprava), "EcoSunDataRes", "PopisZariadenia", "Popis zariadenia")>
    Public Property PopisZariadenia As String
        Get
            Return _popisZariadenia
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("PopisZariadenia", _popisZariadenia, value)
        End Set
    End Property

    <Size(SizeAttribute.Unlimited), ComponentModel.DXDisplayName(GetType(tReviznaSprava), "EcoSunDataRes", "RozsahSkusky", "Rozsah skúšky")>
    Public Property RozsahSkusky As String
        Get
            Return _rozsahSkusky
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("RozsahSkusky", _rozsahSkusky, value)
        End Set
    End Property

    <Size(SizeAttribute.Unlimited), ComponentModel.DXDisplayName(GetType(tReviznaSprava), "EcoSunDataRes", "TechnickaDokumentacia", "Technická dokumentácia")>
    Public Property TechnickaDokumentacia As String
        Get
            Return _technickaDokumentacia
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("TechnickaDokumentacia", _technickaDokumentacia, value)
        End Set
    End Property

    <Size(SizeAttribute.Unlimited), ComponentModel.DXDisplayName(GetType(tReviznaSprava), "EcoSunDataRes", "Merania", "Merania")>
    Public Property Merania As String
        Get
            Return _merania
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Merania", _merania, value)
        End Set
    End Property

    <Size(SizeAttribute.Unlimited), ComponentModel.DXDisplayName(GetType(tReviznaSprava), "EcoSunDataRes", "Nedostatky", "Nedostatky")>
    Public Property Nedostatky As String
        Get
            Return _nedostatky
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Nedostatky", _nedostatky, value)
        End Set
    End Property

    <Size(SizeAttribute.Unlimited), ComponentModel.DXDisplayName(GetType(tReviznaSprava), "EcoSunDataRes", "OdstranenieNedostatkov", "Odstránenie nedostatkov")>
    Public Property OdstranenieNedostatkov As String
        Get
            Return _odstranenieNedostatkov
        End Get
        Set(value As String)
            ' Renaming the property requires changing this string too, or change notifications
            ' will name a property that no longer exists.
            SetPropertyValue(Of String)("OdstranenieNedostatkov", _odstranenieNedostatkov, value)
        End Set
    End Property

    ''' <summary>
    ''' Per its display text this holds defects from the previous report, kept apart from
    ''' Nedostatky.
    ''' </summary>
    <Size(SizeAttribute.Unlimited), ComponentModel.DXDisplayName(GetType(tReviznaSprava), "EcoSunDataRes", "PredchadzajuceNedostatky", "Nedostatky z predchádzajúcej revíznej správy")>
    Public Property PredchadzajuceNedostatky As String
        Get
            Return _predchadzajuceNedostatky
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("PredchadzajuceNedostatky", _predchadzajuceNedostatky, value)
        End Set
    End Property

    <Size(SizeAttribute.Unlimited), ComponentModel.DXDisplayName(GetType(tReviznaSprava), "EcoSunDataRes", "NasledujucePrehliadky", "Nasledujúce prehliadky")>
    Public Property NasledujucePrehliadky As String
        Get
            Return _nasledujucePrehliadky
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("NasledujucePrehliadky", _nasledujucePrehliadky, value)
        End Set
    End Property

    <Size(SizeAttribute.Unlimited), ComponentModel.DXDisplayName(GetType(tReviznaSprava), "EcoSunDataRes", "Zaver", "Záver")>
    Public Property Zaver As String
        Get
            Return _zaver
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Zaver", _zaver, value)
        End Set
    End Property

    ''' <summary>
    ''' Form types shared by every instance; NonPersistent keeps them out of the table.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As System.Type
    <NonPersistent>
    Public Shared GridForm As System.Type
    ''' <summary>
    ''' Declares only constructors, so Fields offers just the operands inherited from the base field
    ''' class.
    ''' </summary>
    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass
        Public Sub New()
        End Sub

        ''' <summary>
        ''' The propertyName overload lets this class act as a nested path when it is reached
        ''' through a reference from another object.
        ''' </summary>
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub
    End Class

    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            ' Built on first access and cached in the shared _Fields for later calls.
            If _Fields Is Nothing Then _Fields = New FieldsClass()
            Return _Fields
        End Get
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            ' Returns an empty string, so this record contributes no text to logs.
            Return String.Empty
        End Get
    End Property

End Class
