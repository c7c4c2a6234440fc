' Holds one DSN statement as an XPO persistent object: period and filing type, the filer's
' identity, seat and contacts, sixteen quantity-and-tax row pairs (rows 1–16), a tax total (row
' 17), eight pairs of base and tax differences (rows 18–25), rows 26 and 27, two status flags and
' an aggregated collection of tDnsVykazPolozka items. Every stored value is written through
' SetPropertyValue, so the owning session tracks each change. VyplnFirmuAdresu copies identity and
' address data from VlastnaOrganizacia into the header. The Daj and Nastav methods map a row
' number to its properties so calculation code can loop over rows; the writers are Friend, so only
' this assembly calls them.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' The two Aplikacia attributes attach the class to both listed application types at once, and
''' NazovTabulky supplies the singular caption for one record and the plural caption for a list of
''' them.
''' </summary>
<Aplikacia(eAplikaciaTyp.EcoSunZS)>
<Aplikacia(eAplikaciaTyp.EcoSunUC)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.NieJe)>
<NazovTabulky("Výkaz DSN", "Výkazy DSN")>
Public Class tDnsVykaz
    Inherits XpoEcoSunRocna

    ''' <summary>
    ''' Shared fields belong to the type, not to a record, so one assignment affects every statement
    ''' in the process. NonPersistent keeps XPO from trying to map them to columns. Nothing in this
    ''' class assigns them, so they stay Nothing until a caller sets them.
    ''' </summary>
    <NonPersistent> Public Shared EditForm As Type
    ''' <summary>
    ''' Same rules as EditForm: one process-wide value, never stored in the database and not
    ''' assigned anywhere in this class.
    ''' </summary>
    <NonPersistent> Public Shared GridForm As Type

    ''' <summary>
    ''' The only constructor takes the application's unit of work, so each statement is created
    ''' inside, and belongs to, one UnitOfWorkEcoSun; there is no parameterless form.
    ''' </summary>
    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Aggregated makes the items owned parts of the statement, so XPO saves and deletes them
    ''' together with it. The association name "DnsVykaz-Polozky" has to match the name used on the
    ''' tDnsVykazPolozka side exactly, or XPO cannot pair the two ends of the relation.
    ''' </summary>
    <Aggregated, Association("DnsVykaz-Polozky", GetType(tDnsVykazPolozka)),
     DXDisplayName(GetType(tDnsVykaz), "EcoSunDataRes", "Polozky", "Položky výkazu")>
    Public ReadOnly Property Polozky() As XPCollectionSun
        Get
            ' GetCollection is keyed by the property name string, so renaming the property
            ' requires changing this literal too. The CType cast throws InvalidCastException if
            ' the returned collection is not an XPCollectionSun.
            Return CType(GetCollection("Polozky"), XPCollectionSun)
        End Get
    End Property

    ''' <summary>
    ''' Plain integer with no range check; a new record holds 0 until Rok is set.
    ''' </summary>
    Private _rok As Integer
    <ShowInGridAttribute(InGrid.nieJe),
    DXDisplayName(GetType(tDnsVykaz), "EcoSunDataRes", "Rok", "Rok")>
    Public Property Rok As Integer
        Get
            Return _rok
        End Get
        Set(ByVal value As Integer)
            ' The string passed to SetPropertyValue must equal the property name, because XPO uses
            ' it for change notification; the call updates the field by reference and reports a
            ' change only when the new value differs from the old one.
            SetPropertyValue("Rok", _rok, value)
        End Set
    End Property

    ''' <summary>
    ''' Any integer is accepted, including 0 or 13, since the setter does no validation; the default
    ''' on a new record is 0.
    ''' </summary>
    Private _mesiac As Integer
    <ShowInGridAttribute(InGrid.nieJe),
     DXDisplayName(GetType(tDnsVykaz), "EcoSunDataRes", "Mesiac", "Mesiac")>
    Public Property Mesiac As Integer
        Get
            Return _mesiac
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("Mesiac", _mesiac, value)
        End Set
    End Property

    ''' <summary>
    ''' Stored as its enum value, so adding or reordering members of eDnsPostavenieOsoby changes
    ''' what existing rows mean.
    ''' </summary>
    Private _postavenieOsoby As eDnsPostavenieOsoby
    <ShowInGridAttribute(InGrid.nieJe),
     DXDisplayName(GetType(tDnsVykaz), "EcoSunDataRes", "PostavenieOsoby", "Postavenie osoby")>
    Public Property PostavenieOsoby As eDnsPostavenieOsoby
        Get
            Return _postavenieOsoby
        End Get
        Set(ByVal value As eDnsPostavenieOsoby)
            SetPropertyValue("PostavenieOsoby", _postavenieOsoby, value)
        End Set
    End Property

    ''' <summary>
    ''' Same storage rule as PostavenieOsoby: the underlying enum value is persisted, not the member
    ''' name.
    ''' </summary>
    Private _druhPriznania As eDnsDruhPriznania
    <ShowInGridAttribute(InGrid.nieJe),
     DXDisplayName(GetType(tDnsVykaz), "EcoSunDataRes", "DruhPriznania", "Druh priznania")>
    Public Property DruhPriznania As eDnsDruhPriznania
        Get
            Return _druhPriznania
        End Get
        Set(ByVal value As eDnsDruhPriznania)
            SetPropertyValue("DruhPriznania", _druhPriznania, value)
        End Set
    End Property

    ''' <summary>
    ''' Date is a value type, so an unset date holds Date.MinValue rather than Nothing; code that
    ''' tests whether this was filled has to compare against that value.
    ''' </summary>
    Private _datumDodatocnehoPriznania As Date
    <DXDisplayName(GetType(tDnsVykaz), "EcoSunDataRes", "DatumDodatocnehoPriznania", "Dátum dodatočného priznania")>
    Public Property DatumDodatocnehoPriznania As Date
        Get
            Return _datumDodatocnehoPriznania
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("DatumDodatocnehoPriznania", _datumDodatocnehoPriznania, value)
        End Set
    End Property

    ''' <summary>
    ''' Without a Size attribute XPO uses its default string column length, which is shorter than
    ''' the 255 characters given to the name and address fields.
    ''' </summary>
    Private _dic As String
    <ShowInGridAttribute(InGrid.nieJe),
     DXDisplayName(GetType(tDnsVykaz), "EcoSunDataRes", "Dic", "DIČ")>
    Public Property Dic As String
        Get
            Return _dic
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Dic", _dic, value)
        End Set
    End Property

    Private _obchodneMenoRiadok1 As String
    <Size(255),
     ShowInGridAttribute(InGrid.nieJe),
     DXDisplayName(GetType(tDnsVykaz), "EcoSunDataRes", "ObchodneMenoRiadok1", "Obchodné meno - riadok 1")>
    Public Property ObchodneMenoRiadok1 As String
        Get
            Return _obchodneMenoRiadok1
        End Get
        Set(ByVal value As String)
            SetPropertyValue("ObchodneMenoRiadok1", _obchodneMenoRiadok1, value)
        End Set
    End Property

    Private _obchodneMenoRiadok2 As String
    <Size(255),
     DXDisplayName(GetType(tDnsVykaz), "EcoSunDataRes", "ObchodneMenoRiadok2", "Obchodné meno - riadok 2")>
    Public Property ObchodneMenoRiadok2 As String
        Get
            Return _obchodneMenoRiadok2
        End Get
        Set(ByVal value As String)
            SetPropertyValue("ObchodneMenoRiadok2", _obchodneMenoRiadok2, value)
        End Set
    End Property

    Private _obchodneMenoRiadok3 As String
    <Size(255),
     DXDisplayName(GetType(tDnsVykaz), "EcoSunDataRes", "ObchodneMenoRiadok3", "Obchodné meno - riadok 3")>
    Public Property ObchodneMenoRiadok3 As String
        Get
            Return _obchodneMenoRiadok3
        End Get
        Set(ByVal value As String)
            SetPropertyValue("ObchodneMenoRiadok3", _obchodneMenoRiadok3, value)
        End Set
    End Property

    ''' <summary>
    ''' Filled from the invoice address's Ulica by VyplnFirmuAdresu when that address exists.
    ''' </summary>
    Private _sidloUlica As String
    <Size(255),
     DXDisplayName(GetType(tDnsVykaz), "EcoSunDataRes", "SidloUlica", "Sídlo - ulica")>
    Public Property SidloUlica As String
        Get
            Return _sidloUlica
        End Get
        Set(ByVal value As String)
            SetPropertyValue("SidloUlica", _sidloUlica, value)
        End Set
    End Property

    ''' <summary>
    ''' Receives the single combined SupisnePlusOrientacne value from the invoice address, not two
    ''' separate numbers.
    ''' </summary>
    Private _sidloSupisneOrientacneCislo As String
    <DXDisplayName(GetType(tDnsVykaz), "EcoSunDataRes", "SidloSupisneOrientacneCislo", "Sídlo - súpisné/orientačné číslo")>
    Public Property SidloSupisneOrientacneCislo As String
        Get
            Return _sidloSupisneOrientacneCislo
        End Get
        Set(ByVal value As String)
            SetPropertyValue("SidloSupisneOrientacneCislo", _sidloSupisneOrientacneCislo, value)
        End Set
    End Property

    ''' <summary>
    ''' No Size attribute, so the column gets XPO's default string length.
    ''' </summary>
    Private _sidloPsc As String
    <DXDisplayName(GetType(tDnsVykaz), "EcoSunDataRes", "SidloPsc", "Sídlo - PSČ")>
    Public Property SidloPsc As String
        Get
            Return _sidloPsc
        End Get
        Set(ByVal value As String)
            SetPropertyValue("SidloPsc", _sidloPsc, value)
        End Set
    End Property

    Private _sidloObec As String
    <Size(255),
     DXDisplayName(GetType(tDnsVykaz), "EcoSunDataRes", "SidloObec", "Sídlo - obec")>
    Public Property SidloObec As String
        Get
            Return _sidloObec
        End Get
        Set(ByVal value As String)
            SetPropertyValue("SidloObec", _sidloObec, value)
        End Set
    End Property

    ''' <summary>
    ''' Copied from the Cislo of the organization's Telefon object when one is set.
    ''' </summary>
    Private _sidloTelefon As String
    <DXDisplayName(GetType(tDnsVykaz), "EcoSunDataRes", "SidloTelefon", "Telefón")>
    Public Property SidloTelefon As String
        Get
            Return _sidloTelefon
        End Get
        Set(ByVal value As String)
            SetPropertyValue("SidloTelefon", _sidloTelefon, value)
        End Set
    End Property

    ''' <summary>
    ''' Copied from the Cislo of the organization's Mail object, the same member name the phone
    ''' uses.
    ''' </summary>
    Private _sidloEmail As String
    <Size(255),
     DXDisplayName(GetType(tDnsVykaz), "EcoSunDataRes", "SidloEmail", "E-mail")>
    Public Property SidloEmail As String
        Get
            Return _sidloEmail
        End Get
        Set(ByVal value As String)
            SetPropertyValue("SidloEmail", _sidloEmail, value)
        End Set
    End Property

    ''' <summary>
    ''' The authorised-person fields are never touched by VyplnFirmuAdresu and must be entered by
    ''' hand.
    ''' </summary>
    Private _opravnenaOsobaMenoPriezvisko As String
    <Size(255),
     DXDisplayName(GetType(tDnsVykaz), "EcoSunDataRes", "OpravnenaOsobaMenoPriezvisko", "Oprávnená osoba - meno a priezvisko")>
    Public Property OpravnenaOsobaMenoPriezvisko As String
        Get
            Return _opravnenaOsobaMenoPriezvisko
        End Get
        Set(ByVal value As String)
            SetPropertyValue("OpravnenaOsobaMenoPriezvisko", _opravnenaOsobaMenoPriezvisko, value)
        End Set
    End Property

    Private _opravnenaOsobaTelefon As String
    <DXDisplayName(GetType(tDnsVykaz), "EcoSunDataRes", "OpravnenaOsobaTelefon", "Oprávnená osoba - telefón")>
    Public Property OpravnenaOsobaTelefon As String
        Get
            Return _opravnenaOsobaTelefon
        End Get
        Set(ByVal value As String)
            SetPropertyValue("OpravnenaOsobaTelefon", _opravnenaOsobaTelefon, value)
        End Set
    End Property

    Private _opravnenaOsobaEmail As String
    <Size(255),
     DXDisplayName(GetType(tDnsVykaz), "EcoSunDataRes", "OpravnenaOsobaEmail", "Oprávnená osoba - e-mail")>
    Public Property OpravnenaOsobaEmail As String
        Get
            Return _opravnenaOsobaEmail
        End Get
        Set(ByVal value As String)
            SetPropertyValue("OpravnenaOsobaEmail", _opravnenaOsobaEmail, value)
        End Set
    End Property

    ''' <summary>
    ''' SizeAttribute.Unlimited makes XPO map the notes to an unbounded text column instead of a
    ''' length-limited one.
    ''' </summary>
    Private _poznamky As String
    <Size(SizeAttribute.Unlimited),
     DXDisplayName(GetType(tDnsVykaz), "EcoSunDataRes", "Poznamky", "Poznámky")>
    Public Property Poznamky As String
        Get
            Return _poznamky
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Poznamky", _poznamky, value)
        End Set
    End Property

    Private _datumVyhlasenia As Date
    <DXDisplayName(GetType(tDnsVykaz), "EcoSunDataRes", "DatumVyhlasenia", "Dátum vyhlásenia")>
    Public Property DatumVyhlasenia As Date
        Get
            Return _datumVyhlasenia
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("DatumVyhlasenia", _datumVyhlasenia, value)
        End Set
    End Property

    ''' <summary>
    ''' Like the other dates, this reads as Date.MinValue until it is set.
    ''' </summary>
    Private _datumPodania As Date
    <ShowInGridAttribute(InGrid.nieJe),
     DXDisplayName(GetType(tDnsVykaz), "EcoSunDataRes", "DatumPodania", "Dátum podania")>
    Public Property DatumPodania As Date
        Get
            Return _datumPodania
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("DatumPodania", _datumPodania, value)
        End Set
    End Property

    ''' <summary>Predvypln firmou z vlastnej organizacie.</summary>
    Public Sub VyplnFirmuAdresu(nasilu As Boolean)
        ' When nasilu is True every copied field is overwritten; when False only fields that are
        ' Nothing, empty or whitespace-only are filled, so user edits survive. Example with nasilu
        ' = False: Dic "  " and ObchodneMenoRiadok1 "Firma" gives Dic the organization's DIC,
        ' because whitespace counts as blank, while the name stays "Firma".
        Dim v = VlastnaOrganizacia
        ' Without an own organization nothing is copied and EndEdit is not reached either.
        If v Is Nothing Then Exit Sub
        If nasilu OrElse String.IsNullOrWhiteSpace(Dic) Then Dic = v.DIC
        If nasilu OrElse String.IsNullOrWhiteSpace(ObchodneMenoRiadok1) Then ObchodneMenoRiadok1 = v.Nazov
        ' The four seat fields come from the invoice address; if there is none they keep their
        ' current values even when nasilu is True.
        If v.FakturacnaAdresa IsNot Nothing Then
            If nasilu OrElse String.IsNullOrWhiteSpace(SidloUlica) Then SidloUlica = v.FakturacnaAdresa.Ulica
            If nasilu OrElse String.IsNullOrWhiteSpace(SidloSupisneOrientacneCislo) Then SidloSupisneOrientacneCislo = v.FakturacnaAdresa.SupisnePlusOrientacne
            If nasilu OrElse String.IsNullOrWhiteSpace(SidloPsc) Then SidloPsc = v.FakturacnaAdresa.PSC
            If nasilu OrElse String.IsNullOrWhiteSpace(SidloObec) Then SidloObec = v.FakturacnaAdresa.Mesto
        End If
        ' AndAlso checks the Telefon object first, so Cislo is never read from Nothing; with no
        ' phone object SidloTelefon is left as it is.
        If v.Telefon IsNot Nothing AndAlso (nasilu OrElse String.IsNullOrWhiteSpace(SidloTelefon)) Then SidloTelefon = v.Telefon.Cislo
        ' Same guard for the mail object: with no Mail, SidloEmail is kept even when nasilu is
        ' True.
        If v.Mail IsNot Nothing AndAlso (nasilu OrElse String.IsNullOrWhiteSpace(SidloEmail)) Then SidloEmail = v.Mail.Cislo
        ' EndEdit runs once after all copies, also when no field changed, but only when an
        ' organization was found.
        EndEdit()
    End Sub

    ''' <summary>
    ''' Rows 1–16 each store a quantity and a tax as two independent Decimal values; nothing in this
    ''' class derives one from the other, so whoever writes a row sets both, normally through
    ''' NastavMnozstvoADanRiadku.
    ''' </summary>
    Private _r01Mnozstvo As Decimal
    <DXDisplayName(GetType(tDnsVykaz), "EcoSunDataRes", "R01Mnozstvo", "R. 01 množstvo")>
    Public Property R01Mnozstvo As Decimal
        Get
            ' Decimal defaults to 0, so a row that was never written reads as 0 through
            ' DajMnozstvoRiadku rather than failing.
            Return _r01Mnozstvo
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("R01Mnozstvo", _r01Mnozstvo, value)
        End Set
    End Property

    ''' <summary>
    ''' The tax half of row 1, read back by DajDanRiadku(1) and written together with R01Mnozstvo by
    ''' NastavMnozstvoADanRiadku(1, …).
    ''' </summary>
    Private _r01Dan As Decimal
    <DXDisplayName(GetType(tDnsVykaz), "EcoSunDataRes", "R01Dan", "R. 01 daň")>
    Public Property R01Dan As Decimal
        Get
            Return _r01Dan
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("R01Dan", _r01Dan, value)
        End Set
    End Property

    Private _r02Mnozstvo As Decimal
    <DXDisplayName(GetType(tDnsVykaz), "EcoSunDataRes", "R02Mnozstvo", "R. 02 množstvo")>
    Public Property R02Mnozstvo As Decimal
        Get
            Return _r02Mnozstvo
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("R02Mnozstvo", _r02Mnozstvo, value)
        End Set
    End Property

    Private _r02Dan As Decimal
    <DXDisplayName(GetType(tDnsVykaz), "EcoSunDataRes", "R02Dan", "R. 02 daň")>
    Public Property R02Dan As Decimal
        Get
            Return _r02Dan
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("R02Dan", _r02Dan, value)
        End Set
    End Property

    Private _r03Mnozstvo As Decimal
    <DXDisplayName(GetType(tDnsVykaz), "EcoSunDataRes", "R03Mnozstvo", "R. 03 množstvo")>
    Public Property R03Mnozstvo As Decimal
        Get
            Return _r03Mnozstvo
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("R03Mnozstvo", _r03Mnozstvo, value)
        End Set
    End Property

    Private _r03Dan As Decimal
    <DXDisplayName(GetType(tDnsVykaz), "EcoSunDataRes", "R03Dan", "R. 03 daň")>
    Public Property R03Dan As Decimal
        Get
            Return _r03Dan
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("R03Dan", _r03Dan, value)
        End Set
    End Property

    Private _r04Mnozstvo As Decimal
    <DXDisplayName(GetType(tDnsVykaz), "EcoSunDataRes", "R04Mnozstvo", "R. 04 množstvo")>
    Public Property R04Mnozstvo As Decimal
        Get
            Return _r04Mnozstvo
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("R04Mnozstvo", _r04Mnozstvo, value)
        End Set
    End Property

    Private _r04Dan As Decimal
    <DXDisplayName(GetType(tDnsVykaz), "EcoSunDataRes", "R04Dan", "R. 04 daň")>
    Public Property R04Dan As Decimal
        Get
            Return _r04Dan
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("R04Dan", _r04Dan, value)
        End Set
    End Property

    Private _r05Mnozstvo As Decimal
    <DXDisplayName(GetType(tDnsVykaz), "EcoSunDataRes", "R05Mnozstvo", "R. 05 množstvo")>
    Public Property R05Mnozstvo As Decimal
        Get
            Return _r05Mnozstvo
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("R05Mnozstvo", _r05Mnozstvo, value)
        End Set
    End Property

    Private _r05Dan As Decimal
    <DXDisplayName(GetType(tDnsVykaz), "EcoSunDataRes", "R05Dan", "R. 05 daň")>
    Public Property R05Dan As Decimal
        Get
            Return _r05Dan
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("R05Dan", _r05Dan, value)
        End Set
    End Property

    Private _r06Mnozstvo As Decimal
    <DXDisplayName(GetType(tDnsVykaz), "EcoSunDataRes", "R06Mnozstvo", "R. 06 množstvo")>
    Public Property R06Mnozstvo As Decimal
        Get
            Return _r06Mnozstvo
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("R06Mnozstvo", _r06Mnozstvo, value)
        End Set
    End Property

    Private _r06Dan As Decimal
    <DXDisplayName(GetType(tDnsVykaz), "EcoSunDataRes", "R06Dan", "R. 06 daň")>
    Public Property R06Dan As Decimal
        Get
            Return _r06Dan
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("R06Dan", _r06Dan, value)
        End Set
    End Property

    ''' <summary>
    ''' Row 7 pair; for instance DajMnozstvoRiadku(7) and DajDanRiadku(7) read these two properties.
    ''' </summary>
    Private _r07Mnozstvo As Decimal
    <DXDisplayName(GetType(tDnsVykaz), "EcoSunDataRes", "R07Mnozstvo", "R. 07 množstvo")>
    Public Property R07Mnozstvo As Decimal
        Get
            Return _r07Mnozstvo
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("R07Mnozstvo", _r07Mnozstvo, value)
        End Set
    End Property

    Private _r07Dan As Decimal
    <DXDisplayName(GetType(tDnsVykaz), "EcoSunDataRes", "R07Dan", "R. 07 daň")>
    Public Property R07Dan As Decimal
        Get
            Return _r07Dan
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("R07Dan", _r07Dan, value)
        End Set
    End Property

    Private _r08Mnozstvo As Decimal
    <DXDisplayName(GetType(tDnsVykaz), "EcoSunDataRes", "R08Mnozstvo", "R. 08 množstvo")>
    Public Property R08Mnozstvo As Decimal
        Get
            Return _r08Mnozstvo
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("R08Mnozstvo", _r08Mnozstvo, value)
        End Set
    End Property

    Private _r08Dan As Decimal
    <DXDisplayName(GetType(tDnsVykaz), "EcoSunDataRes", "R08Dan", "R. 08 daň")>
    Public Property R08Dan As Decimal
        Get
            Return _r08Dan
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("R08Dan", _r08Dan, value)
        End Set
    End Property

    Private _r09Mnozstvo As Decimal
    <DXDisplayName(GetType(tDnsVykaz), "EcoSunDataRes", "R09Mnozstvo", "R. 09 množstvo")>
    Public Property R09Mnozstvo As Decimal
        Get
            Return _r09Mnozstvo
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("R09Mnozstvo", _r09Mnozstvo, value)
        End Set
    End Property

    Private _r09Dan As Decimal
    <DXDisplayName(GetType(tDnsVykaz), "EcoSunDataRes", "R09Dan", "R. 09 daň")>
    Public Property R09Dan As Decimal
        Get
            Return _r09Dan
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("R09Dan", _r09Dan, value)
        End Set
    End Property

    Private _r10Mnozstvo As Decimal
    <DXDisplayName(GetType(tDnsVykaz), "EcoSunDataRes", "R10Mnozstvo", "R. 10 množstvo")>
    Public Property R10Mnozstvo As Decimal
        Get
            Return _r10Mnozstvo
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("R10Mnozstvo", _r10Mnozstvo, value)
        End Set
    End Property

    Private _r10Dan As Decimal
    <DXDisplayName(GetType(tDnsVykaz), "EcoSunDataRes", "R10Dan", "R. 10 daň")>
    Public Property R10Dan As Decimal
        Get
            Return _r10Dan
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("R10Dan", _r10Dan, value)
        End Set
    End Property

    Private _r11Mnozstvo As Decimal
    <DXDisplayName(GetType(tDnsVykaz), "EcoSunDataRes", "R11Mnozstvo", "R. 11 množstvo")>
    Public Property R11Mnozstvo As Decimal
        Get
            Return _r11Mnozstvo
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("R11Mnozstvo", _r11Mnozstvo, value)
        End Set
    End Property

    Private _r11Dan As Decimal
    <DXDisplayName(GetType(tDnsVykaz), "EcoSunDataRes", "R11Dan", "R. 11 daň")>
    Public Property R11Dan As Decimal
        Get
            Return _r11Dan
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("R11Dan", _r11Dan, value)
        End Set
    End Property

    Private _r12Mnozstvo As Decimal
    <DXDisplayName(GetType(tDnsVykaz), "EcoSunDataRes", "R12Mnozstvo", "R. 12 množstvo")>
    Public Property R12Mnozstvo As Decimal
        Get
            Return _r12Mnozstvo
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("R12Mnozstvo", _r12Mnozstvo, value)
        End Set
    End Property

    Private _r12Dan As Decimal
    <DXDisplayName(GetType(tDnsVykaz), "EcoSunDataRes", "R12Dan", "R. 12 daň")>
    Public Property R12Dan As Decimal
        Get
            Return _r12Dan
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("R12Dan", _r12Dan, value)
        End Set
    End Property

    Private _r13Mnozstvo As Decimal
    <DXDisplayName(GetType(tDnsVykaz), "EcoSunDataRes", "R13Mnozstvo", "R. 13 množstvo")>
    Public Property R13Mnozstvo As Decimal
        Get
            Return _r13Mnozstvo
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("R13Mnozstvo", _r13Mnozstvo, value)
        End Set
    End Property

    Private _r13Dan As Decimal
    <DXDisplayName(GetType(tDnsVykaz), "EcoSunDataRes", "R13Dan", "R. 13 daň")>
    Public Property R13Dan As Decimal
        Get
            Return _r13Dan
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("R13Dan", _r13Dan, value)
        End Set
    End Property

    Private _r14Mnozstvo As Decimal
    <DXDisplayName(GetType(tDnsVykaz), "EcoSunDataRes", "R14Mnozstvo", "R. 14 množstvo")>
    Public Property R14Mnozstvo As Decimal
        Get
            Return _r14Mnozstvo
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("R14Mnozstvo", _r14Mnozstvo, value)
        End Set
    End Property

    Private _r14Dan As Decimal
    <DXDisplayName(GetType(tDnsVykaz), "EcoSunDataRes", "R14Dan", "R. 14 daň")>
    Public Property R14Dan As Decimal
        Get
            Return _r14Dan
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("R14Dan", _r14Dan, value)
        End Set
    End Property

    Private _r15Mnozstvo As Decimal
    <DXDisplayName(GetType(tDnsVykaz), "EcoSunDataRes", "R15Mnozstvo", "R. 15 množstvo")>
    Public Property R15Mnozstvo As Decimal
        Get
            Return _r15Mnozstvo
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("R15Mnozstvo", _r15Mnozstvo, value)
        End Set
    End Property

    Private _r15Dan As Decimal
    <DXDisplayName(GetType(tDnsVykaz), "EcoSunDataRes", "R15Dan", "R. 15 daň")>
    Public Property R15Dan As Decimal
        Get
            Return _r15Dan
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("R15Dan", _r15Dan, value)
        End Set
    End Property

    ''' <summary>
    ''' Row 16 is the last row the quantity-and-tax accessors accept; a 17 passed to them throws.
    ''' </summary>
    Private _r16Mnozstvo As Decimal
    <DXDisplayName(GetType(tDnsVykaz), "EcoSunDataRes", "R16Mnozstvo", "R. 16 množstvo")>
    Public Property R16Mnozstvo As Decimal
        Get
            Return _r16Mnozstvo
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("R16Mnozstvo", _r16Mnozstvo, value)
        End Set
    End Property

    Private _r16Dan As Decimal
    <DXDisplayName(GetType(tDnsVykaz), "EcoSunDataRes", "R16Dan", "R. 16 daň")>
    Public Property R16Dan As Decimal
        Get
            Return _r16Dan
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("R16Dan", _r16Dan, value)
        End Set
    End Property

    ''' <summary>
    ''' Row 17 has only a tax total and no quantity, and none of the row accessors reach it; the
    ''' class never sums rows 1–16 into it, so it holds whatever value was last assigned.
    ''' </summary>
    Private _r17DanSpolu As Decimal
    <ShowInGridAttribute(InGrid.nieJe),
     DXDisplayName(GetType(tDnsVykaz), "EcoSunDataRes", "R17DanSpolu", "R. 17 daň spolu")>
    Public Property R17DanSpolu As Decimal
        Get
            Return _r17DanSpolu
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("R17DanSpolu", _r17DanSpolu, value)
        End Set
    End Property

    ''' <summary>
    ''' Rows 18–25 each hold a base difference and a tax difference, read by DajRozdielZakladuRiadku
    ''' and DajRozdielDaneRiadku and written together by NastavRozdielyRiadku.
    ''' </summary>
    Private _r18RozdielZakladuAOpravy As Decimal
    <DXDisplayName(GetType(tDnsVykaz), "EcoSunDataRes", "R18RozdielZakladuAOpravy", "R. 18 rozdiel základu a opravy")>
    Public Property R18RozdielZakladuAOpravy As Decimal
        Get
            Return _r18RozdielZakladuAOpravy
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("R18RozdielZakladuAOpravy", _r18RozdielZakladuAOpravy, value)
        End Set
    End Property

    ''' <summary>
    ''' The tax half of row 18, paired with R18RozdielZakladuAOpravy under the same row number.
    ''' </summary>
    Private _r18RozdielDaneAOpravy As Decimal
    <DXDisplayName(GetType(tDnsVykaz), "EcoSunDataRes", "R18RozdielDaneAOpravy", "R. 18 rozdiel dane a opravy")>
    Public Property R18RozdielDaneAOpravy As Decimal
        Get
            Return _r18RozdielDaneAOpravy
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("R18RozdielDaneAOpravy", _r18RozdielDaneAOpravy, value)
        End Set
    End Property

    Private _r19RozdielZakladuAOpravy As Decimal
    <DXDisplayName(GetType(tDnsVykaz), "EcoSunDataRes", "R19RozdielZakladuAOpravy", "R. 19 rozdiel základu a opravy")>
    Public Property R19RozdielZakladuAOpravy As Decimal
        Get
            Return _r19RozdielZakladuAOpravy
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("R19RozdielZakladuAOpravy", _r19RozdielZakladuAOpravy, value)
        End Set
    End Property

    Private _r19RozdielDaneAOpravy As Decimal
    <DXDisplayName(GetType(tDnsVykaz), "EcoSunDataRes", "R19RozdielDaneAOpravy", "R. 19 rozdiel dane a opravy")>
    Public Property R19RozdielDaneAOpravy As Decimal
        Get
            Return _r19RozdielDaneAOpravy
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("R19RozdielDaneAOpravy", _r19RozdielDaneAOpravy, value)
        End Set
    End Property

    Private _r20RozdielZakladuAOpravy As Decimal
    <DXDisplayName(GetType(tDnsVykaz), "EcoSunDataRes", "R20RozdielZakladuAOpravy", "R. 20 rozdiel základu a opravy")>
    Public Property R20RozdielZakladuAOpravy As Decimal
        Get
            Return _r20RozdielZakladuAOpravy
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("R20RozdielZakladuAOpravy", _r20RozdielZakladuAOpravy, value)
        End Set
    End Property

    Private _r20RozdielDaneAOpravy As Decimal
    <DXDisplayName(GetType(tDnsVykaz), "EcoSunDataRes", "R20RozdielDaneAOpravy", "R. 20 rozdiel dane a opravy")>
    Public Property R20RozdielDaneAOpravy As Decimal
        Get
            Return _r20RozdielDaneAOpravy
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("R20RozdielDaneAOpravy", _r20RozdielDaneAOpravy, value)
        End Set
    End Property

    Private _r21RozdielZakladuAOpravy As Decimal
    <DXDisplayName(GetType(tDnsVykaz), "EcoSunDataRes", "R21RozdielZakladuAOpravy", "R. 21 rozdiel základu a opravy")>
    Public Property R21RozdielZakladuAOpravy As Decimal
        Get
            Return _r21RozdielZakladuAOpravy
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("R21RozdielZakladuAOpravy", _r21RozdielZakladuAOpravy, value)
        End Set
    End Property

    Private _r21RozdielDaneAOpravy As Decimal
    <DXDisplayName(GetType(tDnsVykaz), "EcoSunDataRes", "R21RozdielDaneAOpravy", "R. 21 rozdiel dane a opravy")>
    Public Property R21RozdielDaneAOpravy As Decimal
        Get
            Return _r21RozdielDaneAOpravy
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("R21RozdielDaneAOpravy", _r21RozdielDaneAOpravy, value)
        End Set
    End Property

    Private _r22RozdielZakladuAOpravy As Decimal
    <DXDisplayName(GetType(tDnsVykaz), "EcoSunDataRes", "R22RozdielZakladuAOpravy", "R. 22 rozdiel základu a opravy")>
    Public Property R22RozdielZakladuAOpravy As Decimal
        Get
            Return _r22RozdielZakladuAOpravy
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("R22RozdielZakladuAOpravy", _r22RozdielZakladuAOpravy, value)
        End Set
    End Property

    Private _r22RozdielDaneAOpravy As Decimal
    <DXDisplayName(GetType(tDnsVykaz), "EcoSunDataRes", "R22RozdielDaneAOpravy", "R. 22 rozdiel dane a opravy")>
    Public Property R22RozdielDaneAOpravy As Decimal
        Get
            Return _r22RozdielDaneAOpravy
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("R22RozdielDaneAOpravy", _r22RozdielDaneAOpravy, value)
        End Set
    End Property

    Private _r23RozdielZakladuAOpravy As Decimal
    <DXDisplayName(GetType(tDnsVykaz), "EcoSunDataRes", "R23RozdielZakladuAOpravy", "R. 23 rozdiel základu a opravy")>
    Public Property R23RozdielZakladuAOpravy As Decimal
        Get
            Return _r23RozdielZakladuAOpravy
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("R23RozdielZakladuAOpravy", _r23RozdielZakladuAOpravy, value)
        End Set
    End Property

    Private _r23RozdielDaneAOpravy As Decimal
    <DXDisplayName(GetType(tDnsVykaz), "EcoSunDataRes", "R23RozdielDaneAOpravy", "R. 23 rozdiel dane a opravy")>
    Public Property R23RozdielDaneAOpravy As Decimal
        Get
            Return _r23RozdielDaneAOpravy
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("R23RozdielDaneAOpravy", _r23RozdielDaneAOpravy, value)
        End Set
    End Property

    Private _r24RozdielZakladuAOpravy As Decimal
    <DXDisplayName(GetType(tDnsVykaz), "EcoSunDataRes", "R24RozdielZakladuAOpravy", "R. 24 rozdiel základu a opravy")>
    Public Property R24RozdielZakladuAOpravy As Decimal
        Get
            Return _r24RozdielZakladuAOpravy
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("R24RozdielZakladuAOpravy", _r24RozdielZakladuAOpravy, value)
        End Set
    End Property

    Private _r24RozdielDaneAOpravy As Decimal
    <DXDisplayName(GetType(tDnsVykaz), "EcoSunDataRes", "R24RozdielDaneAOpravy", "R. 24 rozdiel dane a opravy")>
    Public Property R24RozdielDaneAOpravy As Decimal
        Get
            Return _r24RozdielDaneAOpravy
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("R24RozdielDaneAOpravy", _r24RozdielDaneAOpravy, value)
        End Set
    End Property

    ''' <summary>
    ''' Row 25 is the last row the difference accessors accept; 26 and above throw.
    ''' </summary>
    Private _r25RozdielZakladuAOpravy As Decimal
    <DXDisplayName(GetType(tDnsVykaz), "EcoSunDataRes", "R25RozdielZakladuAOpravy", "R. 25 rozdiel základu a opravy")>
    Public Property R25RozdielZakladuAOpravy As Decimal
        Get
            Return _r25RozdielZakladuAOpravy
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("R25RozdielZakladuAOpravy", _r25RozdielZakladuAOpravy, value)
        End Set
    End Property

    Private _r25RozdielDaneAOpravy As Decimal
    <DXDisplayName(GetType(tDnsVykaz), "EcoSunDataRes", "R25RozdielDaneAOpravy", "R. 25 rozdiel dane a opravy")>
    Public Property R25RozdielDaneAOpravy As Decimal
        Get
            Return _r25RozdielDaneAOpravy
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("R25RozdielDaneAOpravy", _r25RozdielDaneAOpravy, value)
        End Set
    End Property

    ''' <summary>
    ''' Row 26 stands outside both row ranges, so it is read and written only through this property.
    ''' </summary>
    Private _r26DanNaUhradu As Decimal
    <ShowInGridAttribute(InGrid.nieJe),
     DXDisplayName(GetType(tDnsVykaz), "EcoSunDataRes", "R26DanNaUhradu", "R. 26 daň na úhradu")>
    Public Property R26DanNaUhradu As Decimal
        Get
            Return _r26DanNaUhradu
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("R26DanNaUhradu", _r26DanNaUhradu, value)
        End Set
    End Property

    ''' <summary>
    ''' Row 27 carries a single tax difference with no base value and, like row 26, has no indexed
    ''' accessor.
    ''' </summary>
    Private _r27RozdielDane As Decimal
    <DXDisplayName(GetType(tDnsVykaz), "EcoSunDataRes", "R27RozdielDane", "R. 27 rozdiel dane")>
    Public Property R27RozdielDane As Decimal
        Get
            Return _r27RozdielDane
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("R27RozdielDane", _r27RozdielDane, value)
        End Set
    End Property

    ''' <summary>
    ''' A stored flag only; nothing in this class sets it or checks it before reading or writing row
    ''' values.
    ''' </summary>
    Private _vysledkyNapocitane As Boolean
    <ShowInGridAttribute(InGrid.nieJe),
     DXDisplayName(GetType(tDnsVykaz), "EcoSunDataRes", "VysledkyNapocitane", "Napočítaný")>
    Public Property VysledkyNapocitane As Boolean
        Get
            Return _vysledkyNapocitane
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("VysledkyNapocitane", _vysledkyNapocitane, value)
        End Set
    End Property

    ''' <summary>
    ''' Persisted like any other field; the setters and VyplnFirmuAdresu in this class do not read
    ''' it.
    ''' </summary>
    Private _zamknuty As Boolean
    <ShowInGridAttribute(InGrid.nieJe),
     DXDisplayName(GetType(tDnsVykaz), "EcoSunDataRes", "Zamknuty", "Zamknutý")>
    Public Property Zamknuty As Boolean
        Get
            Return _zamknuty
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("Zamknuty", _zamknuty, value)
        End Set
    End Property

    ''' <summary>
    ''' Maps a row number to its quantity so callers can loop For i = 1 To 16 instead of naming
    ''' sixteen properties. Example: 3 returns R03Mnozstvo; 0, 17 or any number above 16 ends in the
    ''' Case Else.
    ''' </summary>
    Public Function DajMnozstvoRiadku(cisloRiadku As Integer) As Decimal
        Select Case cisloRiadku
            Case 1 : Return R01Mnozstvo
            Case 2 : Return R02Mnozstvo
            Case 3 : Return R03Mnozstvo
            Case 4 : Return R04Mnozstvo
            Case 5 : Return R05Mnozstvo
            Case 6 : Return R06Mnozstvo
            Case 7 : Return R07Mnozstvo
            Case 8 : Return R08Mnozstvo
            Case 9 : Return R09Mnozstvo
            Case 10 : Return R10Mnozstvo
            Case 11 : Return R11Mnozstvo
            Case 12 : Return R12Mnozstvo
            Case 13 : Return R13Mnozstvo
            Case 14 : Return R14Mnozstvo
            Case 15 : Return R15Mnozstvo
            Case 16 : Return R16Mnozstvo
            ' The exception carries the parameter name, so a bad row number surfaces at once
            ' instead of silently returning 0.
            Case Else : Throw New ArgumentOutOfRangeException("cisloRiadku")
        End Select
    End Function

    ''' <summary>
    ''' Same row mapping as DajMnozstvoRiadku but for the tax half; the row 17 total is not
    ''' reachable here and has to be read through R17DanSpolu.
    ''' </summary>
    Public Function DajDanRiadku(cisloRiadku As Integer) As Decimal
        Select Case cisloRiadku
            Case 1 : Return R01Dan
            Case 2 : Return R02Dan
            Case 3 : Return R03Dan
            Case 4 : Return R04Dan
            Case 5 : Return R05Dan
            Case 6 : Return R06Dan
            Case 7 : Return R07Dan
            Case 8 : Return R08Dan
            Case 9 : Return R09Dan
            Case 10 : Return R10Dan
            Case 11 : Return R11Dan
            Case 12 : Return R12Dan
            Case 13 : Return R13Dan
            Case 14 : Return R14Dan
            Case 15 : Return R15Dan
            Case 16 : Return R16Dan
            Case Else : Throw New ArgumentOutOfRangeException("cisloRiadku")
        End Select
    End Function

    ''' <summary>
    ''' Friend limits writers to this assembly. Both values are written under the same row number in
    ''' one call, so a row's quantity and tax cannot end up in different rows; an invalid number
    ''' throws before either property changes.
    ''' </summary>
    Friend Sub NastavMnozstvoADanRiadku(cisloRiadku As Integer, mnozstvo As Decimal, dan As Decimal)
        Select Case cisloRiadku
            ' Each assignment goes through the property setter, so the session tracks these
            ' changes just as it tracks a user edit.
            Case 1 : R01Mnozstvo = mnozstvo : R01Dan = dan
            Case 2 : R02Mnozstvo = mnozstvo : R02Dan = dan
            Case 3 : R03Mnozstvo = mnozstvo : R03Dan = dan
            Case 4 : R04Mnozstvo = mnozstvo : R04Dan = dan
            Case 5 : R05Mnozstvo = mnozstvo : R05Dan = dan
            Case 6 : R06Mnozstvo = mnozstvo : R06Dan = dan
            Case 7 : R07Mnozstvo = mnozstvo : R07Dan = dan
            Case 8 : R08Mnozstvo = mnozstvo : R08Dan = dan
            Case 9 : R09Mnozstvo = mnozstvo : R09Dan = dan
            Case 10 : R10Mnozstvo = mnozstvo : R10Dan = dan
            Case 11 : R11Mnozstvo = mnozstvo : R11Dan = dan
            Case 12 : R12Mnozstvo = mnozstvo : R12Dan = dan
            Case 13 : R13Mnozstvo = mnozstvo : R13Dan = dan
            Case 14 : R14Mnozstvo = mnozstvo : R14Dan = dan
            Case 15 : R15Mnozstvo = mnozstvo : R15Dan = dan
            Case 16 : R16Mnozstvo = mnozstvo : R16Dan = dan
            Case Else : Throw New ArgumentOutOfRangeException("cisloRiadku")
        End Select
    End Sub

    ''' <summary>
    ''' Only rows 18–25 are accepted, matching the eight difference pairs; for example 20 returns
    ''' R20RozdielZakladuAOpravy, while 17 or 26 throws.
    ''' </summary>
    Public Function DajRozdielZakladuRiadku(cisloRiadku As Integer) As Decimal
        Select Case cisloRiadku
            Case 18 : Return R18RozdielZakladuAOpravy
            Case 19 : Return R19RozdielZakladuAOpravy
            Case 20 : Return R20RozdielZakladuAOpravy
            Case 21 : Return R21RozdielZakladuAOpravy
            Case 22 : Return R22RozdielZakladuAOpravy
            Case 23 : Return R23RozdielZakladuAOpravy
            Case 24 : Return R24RozdielZakladuAOpravy
            Case 25 : Return R25RozdielZakladuAOpravy
            Case Else : Throw New ArgumentOutOfRangeException("cisloRiadku")
        End Select
    End Function

    ''' <summary>
    ''' Tax counterpart of DajRozdielZakladuRiadku with the same 18–25 range and the same exception
    ''' outside it.
    ''' </summary>
    Public Function DajRozdielDaneRiadku(cisloRiadku As Integer) As Decimal
        Select Case cisloRiadku
            Case 18 : Return R18RozdielDaneAOpravy
            Case 19 : Return R19RozdielDaneAOpravy
            Case 20 : Return R20RozdielDaneAOpravy
            Case 21 : Return R21RozdielDaneAOpravy
            Case 22 : Return R22RozdielDaneAOpravy
            Case 23 : Return R23RozdielDaneAOpravy
            Case 24 : Return R24RozdielDaneAOpravy
            Case 25 : Return R25RozdielDaneAOpravy
            Case Else : Throw New ArgumentOutOfRangeException("cisloRiadku")
        End Select
    End Function

    ''' <summary>
    ''' Writes the base and tax differences of one row together; like NastavMnozstvoADanRiadku it is
    ''' Friend, goes through the tracked setters and throws before any write when the number falls
    ''' outside 18–25.
    ''' </summary>
    Friend Sub NastavRozdielyRiadku(cisloRiadku As Integer, zaklad As Decimal, dan As Decimal)
        Select Case cisloRiadku
            Case 18 : R18RozdielZakladuAOpravy = zaklad : R18RozdielDaneAOpravy = dan
            Case 19 : R19RozdielZakladuAOpravy = zaklad : R19RozdielDaneAOpravy = dan
            Case 20 : R20RozdielZakladuAOpravy = zaklad : R20RozdielDaneAOpravy = dan
            Case 21 : R21RozdielZakladuAOpravy = zaklad : R21RozdielDaneAOpravy = dan
            Case 22 : R22RozdielZakladuAOpravy = zaklad : R22RozdielDaneAOpravy = dan
            Case 23 : R23RozdielZakladuAOpravy = zaklad : R23RozdielDaneAOpravy = dan
            Case 24 : R24RozdielZakladuAOpravy = zaklad : R24RozdielDaneAOpravy = dan
            Case 25 : R25RozdielZakladuAOpravy = zaklad : R25RozdielDaneAOpravy = dan
            Case Else : Throw New ArgumentOutOfRangeException("cisloRiadku")
        End Select
    End Sub

    ''' <summary>
    ''' Returns an empty string for every statement, so no record-specific text is produced through
    ''' this override.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

End Class
