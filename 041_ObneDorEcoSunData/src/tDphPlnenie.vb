' Defines a persisted XPO record whose attributes mark it as a Ciselnik table that is kept whole
' on cleaning and imported by matching Kod. Each constructed instance registers its own
' tDphPlnenieValidator with ValidatorGlobal and hands the result to the base InitValidator. Every
' property stores its value in a private field and writes through XPO's SetPropertyValue so that
' changes are tracked. Samozdanenie and JCD point back to other tDphPlnenie rows, and three
' properties hold tUcetAnalytika references.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.Uctovnictvo)>
<Aplikacia(eAplikaciaTyp.JednoducheUctovnictvo)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Ano)>
<ZachovatPriCisteni(eZachovat.Vsetko)>
<NazovTabulky("Plnenie DPH", "Plnenia DPH")>
<KeyPropertyForImport("Kod")>
Public Class tDphPlnenie
    Inherits XpoEcoSun
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        ' The ValidatorBase returned by PridajValidator is what InitValidator receives, not the
        ' freshly created validator directly, so the registration must happen before
        ' initialisation.
        Dim lValidator As ValidatorBase = ValidatorGlobal.PridajValidator(New tDphPlnenieValidator)
        MyBase.InitValidator(lValidator)
    End Sub


    Private _zobrazitZjednoduseny As Boolean
    Private _kod As String
    Private _nazov As String
    Private _popis As String
    Private _typDph As eDphTyp1
    Private _pV As eDphPV
    Private _JeSamozdanenie As Boolean
    Private _samozdanenie As tDphPlnenie
    Private _jcd As tDphPlnenie
    Private _jeJCD As Boolean
    Private _ucetDphZakladna As tUcetAnalytika
    Private _ucetDphZnizena As tUcetAnalytika
    Private _ucetDphDruhaZnizena As tUcetAnalytika

    ''' <summary>
    ''' EditForm and GridForm are Shared, so one assignment applies to every tDphPlnenie, and they
    ''' stay Nothing until some code sets them.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type

    <NonPersistent>
    Public Shared GridForm As Type

    ''' <summary>
    ''' Size(7) caps the Kod column at seven characters, and Kod is the key that
    ''' KeyPropertyForImport uses to match rows during import.
    ''' </summary>
    <Size(7)>
    <DXDisplayName(GetType(tDphPlnenie), "EcoSunDataRes", "Kod", "Kod")>
    Public Property Kod As String
        Get
            Return _kod
        End Get
        Set
            ' The string passed to SetPropertyValue must equal the property name, because XPO
            ' reports the change under that name, and renaming one without the other breaks change
            ' tracking.
            SetPropertyValue("Kod", _kod, Value)
        End Set
    End Property


    <DXDisplayName(GetType(tDphPlnenie), "EcoSunDataRes", "Nazov", "Nazov")>
    <Size(150)>
    Public Property Nazov As String
        Get
            Return _nazov
        End Get
        Set
            SetPropertyValue("Nazov", _nazov, Value)
        End Set
    End Property
    ''' <summary>
    ''' Size(255) widens the Popis column, and unlike its neighbours it has no DXDisplayName, so it
    ''' shows under its plain property name.
    ''' </summary>
    <Size(255)>
    Public Property Popis As String
        Get
            Return _popis
        End Get
        Set
            SetPropertyValue("Popis", _popis, Value)
        End Set
    End Property
    <DXDisplayName(GetType(tDphPlnenie), "EcoSunDataRes", "TypDph", "TypDph")>
    Public Property TypDph As eDphTyp1
        Get
            Return _typDph
        End Get
        Set
            SetPropertyValue("TypDph", _typDph, Value)
        End Set
    End Property
    <DXDisplayName(GetType(tDphPlnenie), "EcoSunDataRes", "PV", "PV")>
    Public Property PV As eDphPV
        Get
            Return _pV
        End Get
        Set
            SetPropertyValue("PV", _pV, Value)
        End Set
    End Property

    Public Property ZobrazitZjednoduseny As Boolean
        Get
            Return _zobrazitZjednoduseny
        End Get
        Set
            SetPropertyValue("ZobrazitZjednoduseny", _zobrazitZjednoduseny, Value)
        End Set
    End Property
    <DXDisplayName(GetType(tDphPlnenie), "EcoSunDataRes", "JeSamozdanenie", "Je samozdanenie")>
    Public Property JeSamozdanenie As Boolean
        Get
            Return _JeSamozdanenie
        End Get
        Set
            SetPropertyValue("JeSamozdanenie", _JeSamozdanenie, Value)
        End Set
    End Property

    ''' <summary>
    ''' Holds another row of this same table, and nothing in this class requires it to agree with
    ''' the JeSamozdanenie flag.
    ''' </summary>
    Public Property Samozdanenie As tDphPlnenie
        Get
            Return _samozdanenie
        End Get
        Set
            SetPropertyValue("Samozdanenie", _samozdanenie, Value)
        End Set
    End Property

    ''' <summary>
    ''' Like Samozdanenie, this is a self-reference, and the JeJCD flag below is stored
    ''' independently of it.
    ''' </summary>
    Public Property JCD As tDphPlnenie
        Get
            Return _jcd
        End Get
        Set
            SetPropertyValue("JCD", _jcd, Value)
        End Set
    End Property
    Public Property JeJCD As Boolean
        Get
            Return _jeJCD
        End Get
        Set
            SetPropertyValue("JeJCD", _jeJCD, Value)
        End Set
    End Property
    ''' <summary>
    ''' Each of the three account references is a separate tUcetAnalytika link, and none of them is
    ''' checked against TypDph here.
    ''' </summary>
    <DXDisplayName(GetType(tDphPlnenie), "EcoSunDataRes", "UcetDphZakladna", "UcetDphZakladna")>
    Public Property UcetDphZakladna As tUcetAnalytika
        Get
            Return _ucetDphZakladna
        End Get
        Set
            SetPropertyValue("UcetDphZakladna", _ucetDphZakladna, Value)
        End Set
    End Property
    <DXDisplayName(GetType(tDphPlnenie), "EcoSunDataRes", "UcetDphZnizena", "UcetDphZnizena")>
    Public Property UcetDphZnizena As tUcetAnalytika
        Get
            Return _ucetDphZnizena
        End Get
        Set
            SetPropertyValue("UcetDphZnizena", _ucetDphZnizena, Value)
        End Set
    End Property
    <DXDisplayName(GetType(tDphPlnenie), "EcoSunDataRes", "UcetDphDruhaZnizena", "Účet DPH druhá znížená")>
    Public Property UcetDphDruhaZnizena As tUcetAnalytika
        Get
            Return _ucetDphDruhaZnizena
        End Get
        Set
            SetPropertyValue("UcetDphDruhaZnizena", _ucetDphDruhaZnizena, Value)
        End Set
    End Property

    <DXDisplayName(GetType(tDphPlnenie), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            ' Returns an empty string whatever the field values are, so log text carries nothing
            ' that identifies a tDphPlnenie row.
            Return String.Empty
        End Get
    End Property
End Class
