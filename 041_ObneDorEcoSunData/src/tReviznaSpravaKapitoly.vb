' Persists one record made of ten unlimited-length text sections and one byte-array field. Its key
' and base behaviour come from tReviznaSpravaBase, and the class attributes register it for the
' EcoSun application as a main table. Every setter goes through SetPropertyValue, so the owning
' unit of work records the change and raises the change notification; the value is written to the
' database only when that unit commits. A shared FieldsClass instance supplies criteria paths, but
' it declares none of its own, so filters on this type can use only the paths inherited from
' tReviznaSpravaBase.FieldsClass.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports ObneDor.Fw.Data

<Aplikacia(Fw.Base.eAplikaciaTyp.EcoSun)>
<NazovTabulky("Kapitola revíznej správy", "Kapitoly revíznej správy")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.HlavnaTabulka)>
Public Class tReviznaSpravaKapitoly
    Inherits tReviznaSpravaBase

#Region "Statické premenné"

    ''' <summary>
    ''' The form types are held once per class, not per record. NonPersistent keeps XPO from
    ''' treating them as mapped members, and they stay Nothing until other code assigns them.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type

#End Region

#Region "Konštruktory"

    ''' <summary>
    ''' The session must be a UnitOfWorkEcoSun. A record created here is saved only when that unit
    ''' of work commits, and it is discarded if the unit is disposed without committing.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

#End Region

#Region "Private property"

    ''' <summary>
    ''' The backing fields are meant to be written only by the setters below. Assigning one directly
    ''' skips SetPropertyValue, so the unit of work never sees the change and does not save it.
    ''' </summary>
    Private _uvod As String
    Private _uvodDocx As Byte()
    Private _popisZariadenia As String
    Private _rozsahSkusky As String
    Private _technickaDokumentacia As String
    Private _merania As String
    Private _nedostatky As String
    Private _odstranenieNedostatkov As String
    Private _predchadzajuceNedostatky As String
    Private _nasledujucePrehliadky As String
    Private _zaver As String

#End Region

#Region "Public properties"

    ''' <summary>
    ''' Unlimited size keeps long chapter text from being cut to the default string column length.
    ''' Every text chapter below carries the same attribute for the same reason.
    ''' </summary>
    <Size(SizeAttribute.Unlimited)>
    <DXDisplayName(GetType(tReviznaSpravaKapitoly), "EcoSunDataRes", "Uvod", "Úvod")>
    Public Property Uvod As String
        Get
            Return _uvod
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Uvod", _uvod, value)
        End Set
    End Property

    ''' <summary>
    ''' This binary content is stored beside the plain-text Uvod. The two are set independently, and
    ''' nothing in this class keeps them in step.
    ''' </summary>
    <DXDisplayName(GetType(tReviznaSpravaKapitoly), "EcoSunDataRes", "UvodDocx", "Úvod Docx")>
    Public Property UvodDocx As Byte()
        Get
            Return _uvodDocx
        End Get
        Set(value As Byte())
            SetPropertyValue(Of Byte())("UvodDocx", _uvodDocx, value)
        End Set
    End Property

    <Size(SizeAttribute.Unlimited)>
    <DXDisplayName(GetType(tReviznaSpravaKapitoly), "EcoSunDataRes", "PopisZariadenia", "Popis zariadenia")>
    Public Property PopisZariadenia As String
        Get
            Return _popisZariadenia
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("PopisZariadenia", _popisZariadenia, value)
        End Set
    End Property

    <Size(SizeAttribute.Unlimited)>
    <DXDisplayName(GetType(tReviznaSpravaKapitoly), "EcoSunDataRes", "RozsahSkusky", "Rozsah skúšky")>
    Public Property RozsahSkusky As String
        Get
            Return _rozsahSkusky
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("RozsahSkusky", _rozsahSkusky, value)
        End Set
    End Property

    <Size(SizeAttribute.Unlimited)>
    <DXDisplayName(GetType(tReviznaSpravaKapitoly), "EcoSunDataRes", "TechnickaDokumentacia", "Technická dokumentácia")>
    Public Property TechnickaDokumentacia As String
        Get
            Return _technickaDokumentacia
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("TechnickaDokumentacia", _technickaDokumentacia, value)
        End Set
    End Property

    <Size(SizeAttribute.Unlimited)>
    <DXDisplayName(GetType(tReviznaSpravaKapitoly), "EcoSunDataRes", "Merania", "Merania")>
    Public Property Merania As String
        Get
            Return _merania
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Merania", _merania, value)
        End Set
    End Property

    <Size(SizeAttribute.Unlimited)>
    <DXDisplayName(GetType(tReviznaSpravaKapitoly), "EcoSunDataRes", "Nedostatky", "Nedostatky")>
    Public Property Nedostatky As String
        Get
            Return _nedostatky
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Nedostatky", _nedostatky, value)
        End Set
    End Property

    <Size(SizeAttribute.Unlimited)>
    <DXDisplayName(GetType(tReviznaSpravaKapitoly), "EcoSunDataRes", "OdstranenieNedostatkov", "Odstránenie nedostatkov")>
    Public Property OdstranenieNedostatkov As String
        Get
            Return _odstranenieNedostatkov
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("OdstranenieNedostatkov", _odstranenieNedostatkov, value)
        End Set
    End Property

    <Size(SizeAttribute.Unlimited)>
    <DXDisplayName(GetType(tReviznaSpravaKapitoly), "EcoSunDataRes", "PredchadzajuceNedostatky", "Nedostatky z predchádzajúcej revíznej správy")>
    Public Property PredchadzajuceNedostatky As String
        Get
            Return _predchadzajuceNedostatky
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("PredchadzajuceNedostatky", _predchadzajuceNedostatky, value)
        End Set
    End Property

    <Size(SizeAttribute.Unlimited)>
    <DXDisplayName(GetType(tReviznaSpravaKapitoly), "EcoSunDataRes", "NasledujucePrehliadky", "Nasledujúce prehliadky")>
    Public Property NasledujucePrehliadky As String
        Get
            Return _nasledujucePrehliadky
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("NasledujucePrehliadky", _nasledujucePrehliadky, value)
        End Set
    End Property

    <Size(SizeAttribute.Unlimited)>
    <DXDisplayName(GetType(tReviznaSpravaKapitoly), "EcoSunDataRes", "Zaver", "Záver")>
    Public Property Zaver As String
        Get
            Return _zaver
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Zaver", _zaver, value)
        End Set
    End Property

#End Region

#Region "Fields"

    ''' <summary>
    ''' The first read creates the instance and later reads reuse it, so every caller shares one
    ''' FieldsClass.
    ''' </summary>
    Private Shared _Fields As FieldsClass
    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            If Object.ReferenceEquals(_Fields, Nothing) Then
                _Fields = New FieldsClass()
            End If

            Return _Fields
        End Get
    End Property

    ''' <summary>
    ''' The parameterless constructor serves the shared Fields instance. The named constructor hands
    ''' the property name to the base class, so inherited paths are built relative to that name when
    ''' this type is reached through a reference from another class.
    ''' </summary>
    Public Class FieldsClass
        Inherits tReviznaSpravaBase.FieldsClass

        Public Sub New()
        End Sub

        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

    End Class

#End Region

End Class
