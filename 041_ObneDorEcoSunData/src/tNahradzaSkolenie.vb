' Maps a stored row that ties together a training type, a training kind, a certificate type and a
' certificate category, and hangs it under a parent training kind through an XPO association. The
' constructor attaches a tNahradzaSkolenieValidator built from the session's AplikaciaData. That
' validator's Init registers a UniPropertyPravidlo rule for each of the four properties and leaves
' RodicDruhSkolenia without one. LogString joins the four names for logging.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports System
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.OS)>
<NazovTabulky("Nahrádza školenie", "Nahrádza školenia")>
Public Class tNahradzaSkolenie
    Inherits XpoEcoSun

    Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
        ' The validator receives the session's AplikaciaData when it is built, and
        ' PridajValidator's result goes into InitValidator, so validation is wired up as soon as
        ' the object is constructed.
        InitValidator(PridajValidator(New tNahradzaSkolenieValidator(session.AplikaciaData)))
    End Sub

    ''' <summary>
    ''' Shared, so one EditForm type and one GridForm type serve every instance; nothing in this
    ''' class assigns them.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type

    <NonPersistent>
    Public Shared GridForm As Type


    Private _typSkolenia As tTypSkolenie
    Private _druhSkolenia As tDruhSkolenie
    Private _rodicDruhSkolenia As tDruhSkolenie
    Private _typOsvedcenia As tTypOsvedcenie
    Private _kategoriaOsvedcenia As tKategoriaOsvedcenie


    ''' <summary>
    ''' The association name must match the one on the tDruhSkolenie side for XPO to pair this
    ''' reference with its collection.
    ''' </summary>
    <DXDisplayName(GetType(tNahradzaSkolenie), "EcoSunDataRes", "RodicDruhSkolenia", "Rodič Druh školenia")>
    <Association("DruhSkolenia1-NahradzaSkolenia")>
    Public Property RodicDruhSkolenia As tDruhSkolenie
        Get
            Return _rodicDruhSkolenia
        End Get
        Set(value As tDruhSkolenie)
            SetPropertyValue(Of tDruhSkolenie)(NameOf(RodicDruhSkolenia), _rodicDruhSkolenia, value)
        End Set
    End Property


    <DXDisplayName(GetType(tNahradzaSkolenie), "EcoSunDataRes", "TypSkolenia", "Typ školenia")>
    Public Property TypSkolenia As tTypSkolenie
        Get
            Return _typSkolenia
        End Get
        Set(value As tTypSkolenie)
            SetPropertyValue(Of tTypSkolenie)(NameOf(TypSkolenia), _typSkolenia, value)
        End Set
    End Property

    <DXDisplayName(GetType(tNahradzaSkolenie), "EcoSunDataRes", "DruhSkolenia", "Druh školenia")>
    Public Property DruhSkolenia As tDruhSkolenie
        Get
            Return _druhSkolenia
        End Get
        Set(value As tDruhSkolenie)
            SetPropertyValue(Of tDruhSkolenie)(NameOf(DruhSkolenia), _druhSkolenia, value)
        End Set
    End Property

    <DXDisplayName(GetType(tNahradzaSkolenie), "EcoSunDataRes", "TypOsvedcenia", "Typ osvedčenia")>
    Public Property TypOsvedcenia As tTypOsvedcenie
        Get
            Return _typOsvedcenia
        End Get
        Set(value As tTypOsvedcenie)
            SetPropertyValue(Of tTypOsvedcenie)(NameOf(TypOsvedcenia), _typOsvedcenia, value)
        End Set
    End Property

    <DXDisplayName(GetType(tNahradzaSkolenie), "EcoSunDataRes", "KategoriaOsvedcenia", "Kategória osvedčenia")>
    Public Property KategoriaOsvedcenia As tKategoriaOsvedcenie
        Get
            Return _kategoriaOsvedcenia
        End Get
        Set(value As tKategoriaOsvedcenie)
            SetPropertyValue(Of tKategoriaOsvedcenie)(NameOf(KategoriaOsvedcenia), _kategoriaOsvedcenia, value)
        End Set
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            ' Each ?. turns a missing reference into empty text instead of an exception, so with
            ' only TypSkolenia set to a record named A the result is "A -  /  - ".
            Return $"{TypSkolenia?.Nazov} - {DruhSkolenia?.Nazov} / {TypOsvedcenia?.Nazov} - {KategoriaOsvedcenia?.Nazov}"
        End Get
    End Property
End Class

Public Class tNahradzaSkolenieValidator
    Inherits ValidatorBase

    Sub New(lAplikaciaData As AplikaciaData)
        Me.oAplikaciaData = lAplikaciaData
    End Sub

    Public Overrides Sub Init()
        MyBase.Init()
        PridajPravidlo(New UniPropertyPravidlo("TypSkolenia"), Me)
        PridajPravidlo(New UniPropertyPravidlo("DruhSkolenia"), Me)
        PridajPravidlo(New UniPropertyPravidlo("TypOsvedcenia"), Me)
        PridajPravidlo(New UniPropertyPravidlo("KategoriaOsvedcenia"), Me)
    End Sub

End Class
