' Defines a stored evaluation record. It holds a date, the evaluated tHodnotenySubjekt, the
' tUzivatel who recorded it, an organization, a source, a description and two free-text fields of
' unlimited size. Every setter goes through SetPropertyValue, so XPO tracks the changes. LogString
' combines the date, the subject's name and the description into one line.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<TypTabulky(TypTabulkyAttribute.Ciselnik.Nie), Aplikacia(eAplikaciaTyp.EcoSun), NazovTabulky("Hodnotenie", "Hodnotenia")>
Public Class tHodnotenie
    Inherits XpoEcoSun

    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type

#Region "Konštruktor"
    ''' <summary>
    ''' Unlike tDennyPlanPol, no validator is attached here, so this class requires none of these
    ''' fields.
    ''' </summary>
    Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub


#End Region
#Region "Vlastnosti"

    ''' <summary>
    ''' Left unset, this stays at Date.MinValue, and LogString prints it as is.
    ''' </summary>
    Private _datum As Date
    <ComponentModel.DXDisplayName(GetType(tHodnotenie), "EcoSunDataRes", "Datum", "Dátum")>
    Public Property Datum As Date
        Get
            Return _datum
        End Get
        Set(value As Date)
            ' The literal "Datum" must match the property name. The other setters use NameOf,
            ' which follows a rename automatically.
            SetPropertyValue("Datum", _datum, value)
        End Set
    End Property


    Private _hodnotenySubjekt As tHodnotenySubjekt
    <ComponentModel.DXDisplayName(GetType(tHodnotenie), "EcoSunDataRes", "HodnotenySubjekt", "Hodnotený subjekt ")>
    Public Property HodnotenySubjekt As tHodnotenySubjekt
        Get
            Return _hodnotenySubjekt
        End Get
        Set(value As tHodnotenySubjekt)
            SetPropertyValue(NameOf(HodnotenySubjekt), _hodnotenySubjekt, value)
        End Set
    End Property


    Private _zapisal As tUzivatel
    <ComponentModel.DXDisplayName(GetType(tHodnotenie), "EcoSunDataRes", "Pro_tHodnotenie_Zapisal_Zapisal_Caption", "Zapísal")>
    Public Property Zapisal As tUzivatel
        Get
            Return _zapisal
        End Get
        Set(value As tUzivatel)
            SetPropertyValue(NameOf(Zapisal), _zapisal, value)
        End Set
    End Property

    Private _organizacia As tOrganizacia
    <ComponentModel.DXDisplayName(GetType(tHodnotenie), "EcoSunDataRes", "Organizacia", "Organizácia")>
    Public Property Organizacia As tOrganizacia
        Get
            Return _organizacia
        End Get
        Set(value As tOrganizacia)
            SetPropertyValue(NameOf(Organizacia), _organizacia, value)
        End Set
    End Property

    Private _zdroj As tZdrojHodnotenia
    <ComponentModel.DXDisplayName(GetType(tHodnotenie), "EcoSunDataRes", "Organizacia", "Organizácia")>
    Public Property Zdroj As tZdrojHodnotenia
        Get
            Return _zdroj
        End Get
        Set(value As tZdrojHodnotenia)
            SetPropertyValue(NameOf(Zdroj), _zdroj, value)
        End Set
    End Property


    ''' <summary>
    ''' Without a Size attribute, XPO's default string length limits this column, unlike Plus and
    ''' Minus below.
    ''' </summary>
    Private _popis As String
    <ComponentModel.DXDisplayName(GetType(tHodnotenie), "EcoSunDataRes", "Popis", "Popis")>
    Public Property Popis As String
        Get
            Return _popis
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Popis), _popis, value)
        End Set
    End Property

    Private _plus As String
    ''' <summary>
    ''' Unlimited size removes the fixed column length, so long text is not cut to the default
    ''' string size.
    ''' </summary>
    <ComponentModel.DXDisplayName(GetType(tHodnotenie), "EcoSunDataRes", "Plus", "Plus"), Size(SizeAttribute.Unlimited)>
    Public Property Plus As String
        Get
            Return _plus
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Plus), _plus, value)
        End Set
    End Property

    Private _minus As String
    <ComponentModel.DXDisplayName(GetType(tHodnotenie), "EcoSunDataRes", "Minus", "Mínus"), Size(SizeAttribute.Unlimited)>
    Public Property Minus As String
        Get
            Return _minus
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Minus), _minus, value)
        End Set
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            ' The null-conditional turns a missing subject into an empty segment. Example: no
            ' subject and a Popis of "ok" yield "<date> - : ok", with the date in the current
            ' culture's default format.
            Return $"{Datum} - {HodnotenySubjekt?.Nazov}: {Popis}"
        End Get
    End Property
#End Region

End Class
