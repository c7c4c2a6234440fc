' Persists one activation record through XPO: the license it belongs to, the target database
' (name, server, engine type), the organization IČO, an activation key, a partner organization,
' the user who entered it, a write date and a group of web-contact fields. Every property reads
' its private field and writes through SetPropertyValue, so the members share no state and need no
' call order beyond what tLicencieBase imposes.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' NazovTabulky is given a singular and a plural label for the record.
''' </summary>
<Aplikacia(eAplikaciaTyp.EcoSun)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Uzivatelsky)>
<NazovTabulky("Aktivácia", "Aktivácie")>
Public Class tAktivacia : Inherits tLicencieBase
    ''' <summary>
    ''' Backing fields for the persisted properties; until assigned, strings and references are
    ''' Nothing, the flag is False, integers and the enum are 0, the Guid is Guid.Empty and dates
    ''' are Date.MinValue.
    ''' </summary>
    Private fNovaOrganizacia As Boolean
    Private fIDWebKont As String
    Private fPopiskWebKont As String
    Private fDatumWebKont As Date
    Private fTypWebKontakt As Integer
    Private fOidWebID As Guid
    Private fLicencia As tEswOrganizaciaLicencia
    Private fDbName As String
    Private fServerName As String
    Private fTypDb As eSQLEngineType
    Private fICO As String
    Private fAktivacnyKluc As String
    Private fPartner As tOrganizacia
    Private fZadal As tUzivatel
    Private fDatumZapisu As Date

    ''' <summary>
    ''' XPO binds each object to a session at construction; passing the unit of work to the base
    ''' lets it track changes to this record and commit them with the rest of that unit.
    ''' </summary>
    Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Indexed adds a database index on the license reference column, which XPO stores as the
    ''' referenced object's key.
    ''' </summary>
    <Indexed()>
    Public Property Licencia As tEswOrganizaciaLicencia
        Get
            Return fLicencia
        End Get
        Set(Value As tEswOrganizaciaLicencia)
            ' SetPropertyValue stores the value and raises the XPO change notification only when
            ' it differs from the current one, which is what marks the object modified; writing
            ' the field directly would skip that.
            SetPropertyValue(NameOf(Licencia), fLicencia, Value)
        End Set
    End Property
    ''' <summary>
    ''' DbName and ServerName have no Size attribute, so XPO maps them with its default string
    ''' length of 100 characters.
    ''' </summary>
    <DXDisplayName(GetType(tAktivacia), "EcoSunDataRes", "DbName", "DbName")>
    Public Property DbName As String
        Get
            Return fDbName
        End Get
        Set(Value As String)
            SetPropertyValue(NameOf(DbName), fDbName, Value)
        End Set
    End Property
    <DXDisplayName(GetType(tAktivacia), "EcoSunDataRes", "ServerName", "ServerName")>
    Public Property ServerName As String
        Get
            Return fServerName
        End Get
        Set(Value As String)
            SetPropertyValue(NameOf(ServerName), fServerName, Value)
        End Set
    End Property
    ''' <summary>
    ''' XPO persists the enum as its underlying integer, so renumbering eSQLEngineType members
    ''' changes what stored rows mean.
    ''' </summary>
    <DXDisplayName(GetType(tAktivacia), "EcoSunDataRes", "TypDb", "TypDb")>
    Public Property TypDb As eSQLEngineType
        Get
            Return fTypDb
        End Get
        Set(Value As eSQLEngineType)
            SetPropertyValue(NameOf(TypDb), fTypDb, Value)
        End Set
    End Property
    ''' <summary>
    ''' Column limited to 12 characters and indexed; it is the only property in this class marked
    ''' for grid display.
    ''' </summary>
    <Size(12), ShowInGrid(InGrid.Vzdy), DXDisplayName(GetType(tAktivacia), "EcoSunDataRes", "ICO", "IČO"), Indexed()>
    Public Property ICO As String
        Get
            Return fICO
        End Get
        Set(Value As String)
            SetPropertyValue(NameOf(ICO), fICO, Value)
        End Set
    End Property
    ''' <summary>
    ''' Size(200) widens the activation key column beyond the default string length.
    ''' </summary>
    <Size(200), DXDisplayName(GetType(tAktivacia), "EcoSunDataRes", "AktivacnyKluc", "Aktivačný kľúč")>
    Public Property AktivacnyKluc As String
        Get
            Return fAktivacnyKluc
        End Get
        Set(Value As String)
            SetPropertyValue(NameOf(AktivacnyKluc), fAktivacnyKluc, Value)
        End Set
    End Property
    <DXDisplayName(GetType(tAktivacia), "EcoSunDataRes", "Partner", "Partner")>
    Public Property Partner As tOrganizacia
        Get
            Return fPartner
        End Get
        Set(Value As tOrganizacia)
            SetPropertyValue(NameOf(Partner), fPartner, Value)
        End Set
    End Property
    <DXDisplayName(GetType(tAktivacia), "EcoSunDataRes", "Zadal", "Zadal")>
    Public Property Zadal As tUzivatel
        Get
            Return fZadal
        End Get
        Set(Value As tUzivatel)
            SetPropertyValue(NameOf(Zadal), fZadal, Value)
        End Set
    End Property
    <DXDisplayName(GetType(tAktivacia), "EcoSunDataRes", "DatumZapisu", "Dátum zápisu")>
    Public Property DatumZapisu As Date
        Get
            Return fDatumZapisu
        End Get
        Set(Value As Date)
            SetPropertyValue(NameOf(DatumZapisu), fDatumZapisu, Value)
        End Set
    End Property
    <DXDisplayName(GetType(tAktivacia), "EcoSunDataRes", "OidWebID", "OidWebID")>
    Public Property OidWebID As Guid
        Get
            Return fOidWebID
        End Get
        Set(Value As Guid)
            SetPropertyValue(NameOf(OidWebID), fOidWebID, Value)
        End Set
    End Property
    <DXDisplayName(GetType(tAktivacia), "EcoSunDataRes", "TypWebKontakt", "Typ Web kontaktu")>
    Public Property TypWebKontakt As Integer
        Get
            Return fTypWebKontakt
        End Get
        Set(Value As Integer)
            SetPropertyValue(NameOf(TypWebKontakt), fTypWebKontakt, Value)
        End Set
    End Property
    <DXDisplayName(GetType(tAktivacia), "EcoSunDataRes", "DatumWebKont", "Dátum Web kontaktu")>
    Public Property DatumWebKont As Date
        Get
            Return fDatumWebKont
        End Get
        Set(Value As Date)
            SetPropertyValue(NameOf(DatumWebKont), fDatumWebKont, Value)
        End Set
    End Property
    ''' <summary>
    ''' The web-contact description column is limited to 100 characters.
    ''' </summary>
    <DXDisplayName(GetType(tAktivacia), "EcoSunDataRes", "PopiskWebKont", "Popis Web kontaktu"), Size(100)>
    Public Property PopiskWebKont As String
        Get
            Return fPopiskWebKont
        End Get
        Set(Value As String)
            SetPropertyValue(NameOf(PopiskWebKont), fPopiskWebKont, Value)
        End Set
    End Property
    <DXDisplayName(GetType(tAktivacia), "EcoSunDataRes", "NovaOrganizacia", "Nova organizacia")>
    Public Property NovaOrganizacia As Boolean
        Get
            Return fNovaOrganizacia
        End Get
        Set(Value As Boolean)
            SetPropertyValue(NameOf(NovaOrganizacia), fNovaOrganizacia, Value)
        End Set
    End Property
    ''' <summary>
    ''' The web-contact ID column is limited to 30 characters.
    ''' </summary>
    <Size(30), DXDisplayName(GetType(tAktivacia), "EcoSunDataRes", "IDWebKont", "ID Web kontaktu")>
    Public Property IDWebKont As String
        Get
            Return fIDWebKont
        End Get
        Set(Value As String)
            SetPropertyValue(NameOf(IDWebKont), fIDWebKont, Value)
        End Set
    End Property
End Class
