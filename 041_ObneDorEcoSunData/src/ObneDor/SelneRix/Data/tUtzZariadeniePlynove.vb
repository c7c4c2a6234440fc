' Persists one gas device of the UTZ application as a tZariadenie subtype, holding gas type,
' pressure, flow, pipeline length, output and refrigerant content next to a stored compliance
' flag. The inspection flags are computed by XPO from the aggregated Prehliadky collection and are
' never written, so adding or completing an inspection changes them the next time they are
' evaluated. New records start compliant, and saving with application logic on marks the record as
' a gas UTZ device.
Imports ObneDor.EcoSun.Data
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Namespace Global.ObneDor.EcoSun.Data
''' <summary>
''' The attributes bind the class to the UTZ application and give the singular and plural captions
''' for its table.
''' </summary>
<Aplikacia(eAplikaciaTyp.UTZ)> <NazovTabulky("Plynové zariadenie UTZ", "Plynové zariadenia UTZ")> <TypTabulky(TypTabulkyAttribute.Ciselnik.rSvetPrevadzka)>
Public Class tUtzZariadeniePlynove
    Inherits tZariadenie

    ''' <summary>
    ''' Per-class form types shared by every instance; NonPersistent keeps them out of storage, and
    ''' this class never sets them.
    ''' </summary>
    <NonPersistent()> Public Shared EditForm As Type
    <NonPersistent()> Public Shared GridForm As Type

#Region "konstruktory, destruktory"
    Public Sub New(ByVal session As UnitOfWorkSelneRix)
        MyBase.New(session)
        ' The default applies only when NovyZaznam holds, so a record read back from the database
        ' keeps its stored flag.
        If NovyZaznam Then VyhovujePrevadzke = True
    End Sub

#End Region 'konstruktory, destruktory

#Region "properties"
    Private _vyhovujePrevadzke As Boolean
    <ShowInGrid(InGrid.Enabled), DXDisplayNameAttribute(GetType(tUtzZariadeniePlynove), "SelneRixDataRes", "VyhovujePrevadzke", "Vyhovuje prevádzke")>
    <Persistent()> Public Property VyhovujePrevadzke() As Boolean
        Get
            Return _vyhovujePrevadzke
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue("VyhovujePrevadzke", _vyhovujePrevadzke, Value)
        End Set
    End Property
    ''' <summary>
    ''' Overdue check: true if any inspection has a Termin before the current moment and a Datum
    ''' still null. An inspection due today at an earlier hour already counts, while one with Datum
    ''' filled never does.
    ''' </summary>
    <ShowInGrid(InGrid.Enabled)> <PersistentAlias("Prehliadky[Termin<Now() and Isnull(Datum)].Exists()")> <DXDisplayName(GetType(tUtzZariadeniePlynove), "SelneRixDataRes", "TrebaPrehliadku", "Treba prehliadku")>
    Public ReadOnly Property TrebaPrehliadku() As Boolean
        Get
            Return DirectCast(EvaluateAlias("TrebaPrehliadku"), Boolean)
        End Get
    End Property
    ''' <summary>
    ''' Combines the overdue check with the manual flag: a single overdue inspection, or
    ''' VyhovujePrevadzke being off, is enough to give False; iif turns the result into an explicit
    ''' True or False.
    ''' </summary>
    <ShowInGrid(InGrid.Enabled)> <PersistentAlias("iif(not Prehliadky[Termin<Now() and Isnull(Datum)].Exists() and VyhovujePrevadzke,True,False)")> <DXDisplayName(GetType(tUtzZariadeniePlynove), "SelneRixDataRes", "PrevadzkySchopne", "Prevádzky schopné")>
    Public ReadOnly Property PrevadzkySchopne() As Boolean
        Get
            Return DirectCast(EvaluateAlias("PrevadzkySchopne"), Boolean)
        End Get
    End Property
    ''' <summary>
    ''' Warning window: with UpozornovatDni = 7, an open inspection due in 3 days or already overdue
    ''' gives True, and one due in 10 days gives False. A day count of zero makes this match
    ''' TrebaPrehliadku.
    ''' </summary>
    <ShowInGrid(InGrid.Enabled Xor InGrid.Editable)> <PersistentAlias("Prehliadky[Termin<AddDays(Now(),UpozornovatDni) and Isnull(Datum)].Exists()")>
    <DXDisplayName(GetType(tUtzZariadeniePlynove), "SelneRixDataRes", "BliziSaPrehliadka", "Blíži sa prehliadka")>
    Public ReadOnly Property BliziSaPrehliadka() As Boolean
        Get
            Return DirectCast(EvaluateAlias("BliziSaPrehliadka"), Boolean)
        End Get
    End Property
    Private _popisStavu As String
    <ShowInGrid(InGrid.Enabled), DXDisplayName(GetType(tUtzZariadeniePlynove), "SelneRixDataRes", "PopisStavu", "Popis stavu")>
    Public Property PopisStavu() As String
        Get
            Return _popisStavu
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("PopisStavu", _popisStavu, Value)
        End Set
    End Property
    Private _druhPlynu As String
    ''' <summary>
    ''' Size(50) limits the stored gas type text to 50 characters.
    ''' </summary>
    <Size(50), ShowInGrid(InGrid.Enabled), DXDisplayName(GetType(tUtzZariadeniePlynove), "SelneRixDataRes", "DruhPlynu", "Druh plynu")>
    Public Property DruhPlynu() As String
        Get
            Return _druhPlynu
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("DruhPlynu", _druhPlynu, Value)
        End Set
    End Property
    Private _MaxPrevTlak As Decimal
    <ShowInGrid(InGrid.Enabled), DXDisplayName(GetType(tUtzZariadeniePlynove), "SelneRixDataRes", "MaxPrevTlak", "Max. prev. tlak (kPa)")>
    Public Property MaxPrevTlak() As Decimal
        Get
            Return _MaxPrevTlak
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("MaxPrevTlak", _MaxPrevTlak, Value)
        End Set
    End Property
    Private _prietokPlynu As Decimal
    <ShowInGrid(InGrid.Enabled), DXDisplayName(GetType(tUtzZariadeniePlynove), "SelneRixDataRes", "PrietokPlynu", "Prietok plynu (m3/h)")>
    Public Property PrietokPlynu() As Decimal
        Get
            Return _prietokPlynu
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("PrietokPlynu", _prietokPlynu, Value)
        End Set
    End Property
    Private _dlzkaPlynovodu As Decimal
    <ShowInGrid(InGrid.Enabled), DXDisplayName(GetType(tUtzZariadeniePlynove), "SelneRixDataRes", "DlzkaPlynovodu", "Dĺžka plynovodu (m)")>
    Public Property DlzkaPlynovodu() As Decimal
        Get
            Return _dlzkaPlynovodu
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("DlzkaPlynovodu", _dlzkaPlynovodu, Value)
        End Set
    End Property
    Private _vykon As Decimal
    <ShowInGrid(InGrid.Enabled), DXDisplayName(GetType(tUtzZariadeniePlynove), "SelneRixDataRes", "Vykon", "Výkon (kW)")>
    Public Property Vykon() As Decimal
        Get
            Return _vykon
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("Vykon", _vykon, Value)
        End Set
    End Property
    Private _obsahChladiva As Decimal
    <ShowInGrid(InGrid.Enabled), DXDisplayName(GetType(tUtzZariadeniePlynove), "SelneRixDataRes", "ObsahChladiva", "Obsah chladiva (kg)")>
    Public Property ObsahChladiva() As Decimal
        Get
            Return _obsahChladiva
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("ObsahChladiva", _obsahChladiva, Value)
        End Set
    End Property
#End Region 'properties

#Region "associations"
    ''' <summary>
    ''' The association name differs from those of the electrical and pressure devices, so
    ''' tUtzPrehliadka needs a separate matching end for gas devices; Aggregated deletes the
    ''' inspections together with the device.
    ''' </summary>
    <Association("ZariadeniePlynove-UtzPrehliadky", GetType(tUtzPrehliadka)), Aggregated()> _
    Public ReadOnly Property Prehliadky() As XPCollectionSun
        Get
            Return GetCollection("Prehliadky")
        End Get
    End Property
    ''' <summary>
    ''' Owned inspection definitions, also aggregated; the alias flags above do not use them.
    ''' </summary>
    <Association("ZariadeniePlynove-UtzPeriodicita", GetType(tUtzDefiniciaPrehliadky)), Aggregated()> _
    Public ReadOnly Property DefiniciePrehliadok() As XPCollectionSun
        Get
            Return GetCollection("DefiniciePrehliadok")
        End Get
    End Property


    Private _UmiestnenieObjekt As tUmiestnenie
    Public Property UmiestnenieObjekt() As tUmiestnenie
        Get
            Return _UmiestnenieObjekt
        End Get
        Set(ByVal Value As tUmiestnenie)
            SetPropertyValue("UmiestnenieObjekt", _UmiestnenieObjekt, Value)
        End Set
    End Property

#End Region

#Region "overrides"

    Protected Overrides Sub OnSaving()
        ' When application logic is off, the stamping is skipped and only the base save logic
        ' runs.
        If AplikacnaLogikaVypnuta Then
            MyBase.OnSaving()
            Exit Sub
        End If
        ' Set on each save with logic on, before the base logic runs, so the base save already
        ' sees the record classified as a gas UTZ device.
        Utz = True
        DruhUtz = EnumDruhUTZ.Plynové

        MyBase.OnSaving()
    End Sub

#End Region
End Class
End Namespace
