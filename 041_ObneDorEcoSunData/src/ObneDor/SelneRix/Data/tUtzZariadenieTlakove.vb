' Persists one pressure device of the UTZ application as a tZariadenie subtype, with working and
' test pressures, temperature limits, volume and a description of safety accessories. The
' accessories are held twice: as an unlimited RTF string, and as a delayed-loaded text property
' that the RTF setter feeds through SetRtfText. Inspection flags are XPO aliases over the
' aggregated Prehliadky collection, combined with the stored compliance flag. New records default
' to compliant, and saves with application logic on stamp the record as a pressure UTZ device.
Imports ObneDor.EcoSun.Data
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Namespace Global.ObneDor.EcoSun.Data
''' <summary>
''' The attributes tie the class to the UTZ application and supply the singular and plural table
''' captions.
''' </summary>
<Aplikacia(eAplikaciaTyp.UTZ)> <NazovTabulky("Tlakové zariadenie UTZ", "Tlakové zariadenia UTZ")> <TypTabulky(TypTabulkyAttribute.Ciselnik.rSvetPrevadzka)>
Public Class tUtzZariadenieTlakove
    Inherits tZariadenie

    ''' <summary>
    ''' Form types held once per class and shared by all instances; NonPersistent keeps them out of
    ''' the table.
    ''' </summary>
    <NonPersistent()> Public Shared EditForm As Type
    <NonPersistent()> Public Shared GridForm As Type

#Region "konstruktory, destruktory"
    Public Sub New(ByVal session As UnitOfWorkSelneRix)
        MyBase.New(session)
        ' Applied only for a new record, so loading an existing device leaves its stored flag as
        ' it was.
        If NovyZaznam Then VyhovujePrevadzke = True
    End Sub

#End Region 'konstruktory, destruktory

#Region "properties"
    Private _vyhovujePrevadzke As Boolean
    <ShowInGrid(InGrid.Enabled), DXDisplayNameAttribute(GetType(tUtzZariadenieTlakove), "SelneRixDataRes", "VyhovujePrevadzke", "Vyhovuje prevádzke")>
    <Persistent()> Public Property VyhovujePrevadzke() As Boolean
        Get
            Return _vyhovujePrevadzke
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue("VyhovujePrevadzke", _vyhovujePrevadzke, Value)
        End Set
    End Property
    ''' <summary>
    ''' Overdue means Termin strictly before Now() with Datum still null; recording a Datum on that
    ''' inspection clears the flag.
    ''' </summary>
    <ShowInGrid(InGrid.Enabled)> <PersistentAlias("Prehliadky[Termin<Now() and Isnull(Datum)].Exists()")> <DXDisplayName(GetType(tUtzZariadenieTlakove), "SelneRixDataRes", "TrebaPrehliadku", "Treba prehliadku")>
    Public ReadOnly Property TrebaPrehliadku() As Boolean
        Get
            Return DirectCast(EvaluateAlias("TrebaPrehliadku"), Boolean)
        End Get
    End Property
    ''' <summary>
    ''' False as soon as one inspection is overdue or VyhovujePrevadzke is off; True needs both a
    ''' clean inspection list and the manual flag set.
    ''' </summary>
    <ShowInGrid(InGrid.Enabled)> <PersistentAlias("iif(not Prehliadky[Termin<Now() and Isnull(Datum)].Exists() and VyhovujePrevadzke,True,False)")> <DXDisplayName(GetType(tUtzZariadenieTlakove), "SelneRixDataRes", "PrevadzkySchopne", "Prevádzky schopné")>
    Public ReadOnly Property PrevadzkySchopne() As Boolean
        Get
            Return DirectCast(EvaluateAlias("PrevadzkySchopne"), Boolean)
        End Get
    End Property
    ''' <summary>
    ''' With UpozornovatDni = 30, an open inspection due in 20 days, or one already overdue, gives
    ''' True, while one due in 40 days gives False.
    ''' </summary>
    <ShowInGrid(InGrid.Enabled Xor InGrid.Editable)> <PersistentAlias("Prehliadky[Termin<AddDays(Now(),UpozornovatDni) and Isnull(Datum)].Exists()")>
    <DXDisplayName(GetType(tUtzZariadenieTlakove), "SelneRixDataRes", "BliziSaPrehliadka", "Blíži sa prehliadka")>
    Public ReadOnly Property BliziSaPrehliadka() As Boolean
        Get
            Return DirectCast(EvaluateAlias("BliziSaPrehliadka"), Boolean)
        End Get
    End Property
    Private _popisStavu As String
    <ShowInGrid(InGrid.Enabled), DXDisplayName(GetType(tUtzZariadenieTlakove), "SelneRixDataRes", "PopisStavu", "Popis stavu")>
    Public Property PopisStavu() As String
        Get
            Return _popisStavu
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("PopisStavu", _popisStavu, Value)
        End Set
    End Property
    Private _najvyssiPracovnyTlak As Decimal
    <ShowInGrid(Not InGrid.Enabled), DXDisplayName(GetType(tUtzZariadenieTlakove), "SelneRixDataRes", "NajvyssiPracovnyTlak", "Najvyšší pracovný tlak (MPa)")>
    Public Property NajvyssiPracovnyTlak() As Decimal
        Get
            Return _najvyssiPracovnyTlak
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("NajvyssiPracovnyTlak", _najvyssiPracovnyTlak, Value)
        End Set
    End Property
    Private _skusobnyTlak As Decimal
    <ShowInGrid(Not InGrid.Enabled), DXDisplayName(GetType(tUtzZariadenieTlakove), "SelneRixDataRes", "SkusobnyTlak", "Skúšobný tlak (MPa)")>
    Public Property SkusobnyTlak() As Decimal
        Get
            Return _skusobnyTlak
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("SkusobnyTlak", _skusobnyTlak, Value)
        End Set
    End Property
    Private _pracTeplotaNajvyssia As Decimal
    <ShowInGrid(Not InGrid.Enabled), DXDisplayName(GetType(tUtzZariadenieTlakove), "SelneRixDataRes", "PracTeplotaNajvyssia", "Najvyššia pre.teplota")>
    Public Property PracTeplotaNajvyssia() As Decimal
        Get
            Return _pracTeplotaNajvyssia
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("PracTeplotaNajvyssia", _pracTeplotaNajvyssia, Value)
        End Set
    End Property
    Private _pracTeplotaNajnizsia As Decimal
    <ShowInGrid(Not InGrid.Enabled), DXDisplayName(GetType(tUtzZariadenieTlakove), "SelneRixDataRes", "PracTeplotaNajnizsia", "Najnižšia prac.teplota")>
    Public Property PracTeplotaNajnizsia() As Decimal
        Get
            Return _pracTeplotaNajnizsia
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("PracTeplotaNajnizsia", _pracTeplotaNajnizsia, Value)
        End Set
    End Property
    Private _objem As Decimal
    <ShowInGrid(Not InGrid.Enabled), DXDisplayName(GetType(tUtzZariadenieTlakove), "SelneRixDataRes", "Objem", "Vnútorný objem (l)")>
    Public Property Objem() As Decimal
        Get
            Return _objem
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("Objem", _objem, Value)
        End Set
    End Property
    Private _bezpecnostnePrislusenstvo As String
    ''' <summary>
    ''' Unlimited size maps the RTF markup to an unbounded text column.
    ''' </summary>
    <Size(SizeAttribute.Unlimited), RtfObsah(), ShowInGrid(Not InGrid.Enabled), DXDisplayName(GetType(tUtzZariadenieTlakove), "SelneRixDataRes", "BezpecnostnePrislusenstvo", "Bezpečnostné príslušenstvo")>
    Public Property BezpecnostnePrislusenstvo() As String
        Get
            Return _bezpecnostnePrislusenstvo
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("BezpecnostnePrislusenstvo", _bezpecnostnePrislusenstvo, Value)

            ' After the RTF is stored, the same value is passed to SetRtfText under the name of
            ' the delayed property below, so that property is updated from here whenever this
            ' setter runs.
            SetRtfText("BezpecnostnePrislusenstvoText", Value)
        End Set
    End Property

    ''' <summary>
    ''' Holder backing the delayed property: XPO fills it only when the value is first read, so
    ''' loading a device does not fetch this unlimited text.
    ''' </summary>
    Private BPDataText As New DevExpress.Xpo.XPDelayedProperty
    <DelayedAttribute("BPDataText"), Size(DevExpress.Xpo.SizeAttribute.Unlimited)>
    <DXDisplayName(GetType(tUtzZariadenieTlakove), "SelneRixDataRes", "BezpecnostnePrislusenstvo", "Bezpečnostné príslušenstvo text")>
    Public Property BezpecnostnePrislusenstvoText() As String
        Get
            ' Reading Value triggers the delayed load on first access; CType converts the held
            ' object to String.
            Return CType(BPDataText.Value, String)
        End Get
        Set(ByVal Value As String)
            ' Writes go into the holder rather than a plain field, keeping the value under delayed
            ' loading.
            BPDataText.Value = Value
        End Set
    End Property


#End Region 'properties

#Region "associations"
    ''' <summary>
    ''' Inspections owned by the device, which are deleted with it; tUtzPrehliadka must carry the
    ''' matching association name for pressure devices.
    ''' </summary>
    <Association("ZariadenieTlakove-UtzPrehliadky", GetType(tUtzPrehliadka)), Aggregated()> _
    Public ReadOnly Property Prehliadky() As XPCollectionSun
        Get
            Return GetCollection("Prehliadky")
        End Get
    End Property

    ''' <summary>
    ''' Aggregated inspection definitions; the alias flags above do not read them.
    ''' </summary>
    <Association("ZariadenieTlakove-UtzPeriodicita", GetType(tUtzDefiniciaPrehliadky)), Aggregated()> _
    Public ReadOnly Property DefiniciePrehliadok() As XPCollectionSun
        Get
            Return GetCollection("DefiniciePrehliadok")
        End Get
    End Property


    ''' <summary>
    ''' Plain reference to a location with no Association attribute, so no back collection is paired
    ''' with it here.
    ''' </summary>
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
        ' With application logic switched off, only the base save logic runs and the
        ' classification fields are left untouched.
        If AplikacnaLogikaVypnuta Then
            MyBase.OnSaving()
            Exit Sub
        End If
        ' Stamped before MyBase.OnSaving so the base save logic sees the record as a pressure UTZ
        ' device; a different value set elsewhere is replaced on each such save.
        Utz = True
        DruhUtz = EnumDruhUTZ.Tlakové
        MyBase.OnSaving()
    End Sub

#End Region
End Class
End Namespace
