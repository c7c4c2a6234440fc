' Persists one activation event through XPO: two organization references, the user who performed
' it, its date and reason, a set of short fixed-width code fields, a module list, an IP address
' and a confirmation state. Beyond property storage, LogString joins ID and Kluc into a one-line
' identifier, AfterConstruction gives new records LAN = 1, and Programy forwards to the Programy
' collection of Organizacia, so Organizacia must be assigned before Programy is read.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.EcoSun)>
<NazovTabulky("AktivaciaVFP", "AktivaciaVFP")>
Public Class tAktivaciaVFP : Inherits XpoEcoSun
    ''' <summary>
    ''' Backing fields; strings and references start as Nothing, the date as Date.MinValue, and LAN
    ''' and the enum as 0 until AfterConstruction sets LAN.
    ''' </summary>
    Private fOrganizacia As tOrganizacia
    Private fAktivovalOrg As tOrganizacia
    Private fDatumAktivacie As Date
    Private fAktivovalUzivatel As tUzivatel
    Private fDovodAktivacie As String
    Private fID As String
    Private fKluc As String
    Private fLAN As Integer
    Private fTyp As String
    Private fOdkial As String
    Private fDiskFirma As String
    Private fAplikacia As String
    Private fHash As String
    Private fModuly As String
    Private fIPAdresa As String
    Private fPotvrdenie As ePotvrdenieAktivacie

    ''' <summary>
    ''' The unit of work is handed to XpoEcoSun so the record is tracked and committed within that
    ''' session.
    ''' </summary>
    Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Organizacia and AktivovalOrg are independent references to tOrganizacia; nothing here
    ''' requires them to differ.
    ''' </summary>
    <ShowInGrid(InGrid.VsetkyGridy), DXDisplayName(GetType(tAktivaciaVFP), "EcoSunDataRes", "Organizacia", "Organizácia")>
    Public Property Organizacia As tOrganizacia
        Get
            Return fOrganizacia
        End Get
        Set(Value As tOrganizacia)
            SetPropertyValue(NameOf(Organizacia), fOrganizacia, Value)
        End Set
    End Property
    <ShowInGrid(InGrid.VsetkyGridy), DXDisplayName(GetType(tAktivaciaVFP), "EcoSunDataRes", "AktivovalOrg", "Aktivoval org.")>
    Public Property AktivovalOrg As tOrganizacia
        Get
            Return fAktivovalOrg
        End Get
        Set(Value As tOrganizacia)
            SetPropertyValue(NameOf(AktivovalOrg), fAktivovalOrg, Value)
        End Set
    End Property
    <ShowInGrid(InGrid.Vzdy), DXDisplayName(GetType(tAktivaciaVFP), "EcoSunDataRes", "DatumAktivacie", "Dátum aktivácie")>
    Public Property DatumAktivacie As Date
        Get
            Return fDatumAktivacie
        End Get
        Set(Value As Date)
            SetPropertyValue(NameOf(DatumAktivacie), fDatumAktivacie, Value)
        End Set
    End Property
    <DXDisplayName(GetType(tAktivaciaVFP), "EcoSunDataRes", "AktivovalUzivatel", "Aktivoval užívateľ")>
    Public Property AktivovalUzivatel As tUzivatel
        Get
            Return fAktivovalUzivatel
        End Get
        Set(Value As tUzivatel)
            SetPropertyValue(NameOf(AktivovalUzivatel), fAktivovalUzivatel, Value)
        End Set
    End Property
    <ShowInGrid(InGrid.Vzdy), Size(50), DXDisplayName(GetType(tAktivaciaVFP), "EcoSunDataRes", "DovodAktivacie", "Dôvod aktivácie")>
    Public Property DovodAktivacie As String
        Get
            Return fDovodAktivacie
        End Get
        Set(Value As String)
            SetPropertyValue(NameOf(DovodAktivacie), fDovodAktivacie, Value)
        End Set
    End Property
    ''' <summary>
    ''' The Size attributes fix the column widths of the code fields: ID 23, Kluc 6, Typ 2, Odkial
    ''' 3, DiskFirma 4, Aplikacia 12 and Hash 32 characters.
    ''' </summary>
    <ShowInGrid(InGrid.Vzdy), Size(23), DXDisplayName(GetType(tAktivaciaVFP), "EcoSunDataRes", "ID", "ID")>
    Public Property ID As String
        Get
            Return fID
        End Get
        Set(Value As String)
            SetPropertyValue(NameOf(ID), fID, Value)
        End Set
    End Property
    <ShowInGrid(InGrid.Vzdy), Size(6), DXDisplayName(GetType(tAktivaciaVFP), "EcoSunDataRes", "Kluc", "Kľúč")>
    Public Property Kluc As String
        Get
            Return fKluc
        End Get
        Set(Value As String)
            SetPropertyValue(NameOf(Kluc), fKluc, Value)
        End Set
    End Property
    ''' <summary>
    ''' New records get 1 from AfterConstruction; records loaded from the database keep their stored
    ''' value.
    ''' </summary>
    <ShowInGrid(InGrid.Vzdy), DXDisplayName(GetType(tAktivaciaVFP), "EcoSunDataRes", "LAN", "LAN")>
    Public Property LAN As Integer
        Get
            Return fLAN
        End Get
        Set(Value As Integer)
            SetPropertyValue(NameOf(LAN), fLAN, Value)
        End Set
    End Property
    <ShowInGrid(InGrid.Vzdy), Size(2), DXDisplayName(GetType(tAktivaciaVFP), "EcoSunDataRes", "Typ", "Typ")>
    Public Property Typ As String
        Get
            Return fTyp
        End Get
        Set(Value As String)
            SetPropertyValue(NameOf(Typ), fTyp, Value)
        End Set
    End Property
    <ShowInGrid(InGrid.Vzdy), Size(3), DXDisplayName(GetType(tAktivaciaVFP), "EcoSunDataRes", "Odkial", "Odkiaľ")>
    Public Property Odkial As String
        Get
            Return fOdkial
        End Get
        Set(Value As String)
            SetPropertyValue(NameOf(Odkial), fOdkial, Value)
        End Set
    End Property
    <ShowInGrid(InGrid.Vzdy), Size(4), DXDisplayName(GetType(tAktivaciaVFP), "EcoSunDataRes", "DiskFirma", "Disk firma")>
    Public Property DiskFirma As String
        Get
            Return fDiskFirma
        End Get
        Set(Value As String)
            SetPropertyValue(NameOf(DiskFirma), fDiskFirma, Value)
        End Set
    End Property
    <ShowInGrid(InGrid.Vzdy), Size(12), DXDisplayName(GetType(tAktivaciaVFP), "EcoSunDataRes", "Aplikacia", "Aplikácia")>
    Public Property Aplikacia As String
        Get
            Return fAplikacia
        End Get
        Set(Value As String)
            SetPropertyValue(NameOf(Aplikacia), fAplikacia, Value)
        End Set
    End Property
    <ShowInGrid(InGrid.Vzdy), Size(32), DXDisplayName(GetType(tAktivaciaVFP), "EcoSunDataRes", "Hash", "Hash")>
    Public Property Hash As String
        Get
            Return fHash
        End Get
        Set(Value As String)
            SetPropertyValue(NameOf(Hash), fHash, Value)
        End Set
    End Property
    ''' <summary>
    ''' SizeAttribute.Unlimited maps Moduly to a large-text column with no length limit.
    ''' </summary>
    <ShowInGrid(InGrid.Vzdy), Size(SizeAttribute.Unlimited), DXDisplayName(GetType(tAktivaciaVFP), "EcoSunDataRes", "Moduly", "Moduly")>
    Public Property Moduly As String
        Get
            Return fModuly
        End Get
        Set(Value As String)
            SetPropertyValue(NameOf(Moduly), fModuly, Value)
        End Set
    End Property
    ''' <summary>
    ''' Fifteen characters fits the longest dotted IPv4 form, four three-digit groups and three
    ''' dots.
    ''' </summary>
    <ShowInGrid(InGrid.Vzdy), Size(15), DXDisplayName(GetType(tAktivaciaVFP), "EcoSunDataRes", "IPAdresa", "IP adresa")>
    Public Property IPAdresa As String
        Get
            Return fIPAdresa
        End Get
        Set(Value As String)
            SetPropertyValue(NameOf(IPAdresa), fIPAdresa, Value)
        End Set
    End Property
    ''' <summary>
    ''' Stored as the integer value of ePotvrdenieAktivacie; a new record holds the enum's zero
    ''' value, since nothing here assigns it.
    ''' </summary>
    <ShowInGrid(InGrid.Vzdy), DXDisplayName(GetType(tAktivaciaVFP), "EcoSunDataRes", "Potvrdenie", "Potvrdenie")>
    Public Property Potvrdenie As ePotvrdenieAktivacie
        Get
            Return fPotvrdenie
        End Get
        Set(Value As ePotvrdenieAktivacie)
            SetPropertyValue(NameOf(Potvrdenie), fPotvrdenie, Value)
        End Set
    End Property
    Public Overrides ReadOnly Property LogString As String
        Get
            ' The & operator treats Nothing as an empty string: ID "A17" and Kluc "K9" give "A17,
            ' K9", and a record with neither set gives ", ".
            Return ID & ", " & Kluc
        End Get
    End Property

    ''' <summary>
    ''' XPO calls AfterConstruction only for objects created in code, not for objects loaded from
    ''' the database, so LAN = 1 applies to new records alone; the base initialisation runs first
    ''' and this default comes after it.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        LAN = 1
    End Sub

    ''' <summary>
    ''' A read-only property with no persistence attribute, so XPO does not map it to a column. It
    ''' returns whatever Organizacia.Programy returns, so activations of the same organization show
    ''' the same collection, and it throws NullReferenceException when Organizacia is Nothing.
    ''' </summary>
    Public ReadOnly Property Programy As XPCollectionSun
        Get
            Return Organizacia.Programy
        End Get
    End Property
End Class
