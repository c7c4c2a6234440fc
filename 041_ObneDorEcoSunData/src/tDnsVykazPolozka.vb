' Describes one persisted line of a tDnsVykaz report, linked to its parent through the
' DnsVykaz-Polozky association and inheriting its year handling from XpoEcoSunRocna. Each line
' records the part and row of the return it belongs to, the date of the tax event, a quantity in
' the chosen unit, and the rate applied. ZdrojRok, ZdrojDokladOid and ZdrojPolozkaOid point back
' to the source document and its item by year and Oid instead of by object reference.
' PovodnaPolozkaOid keeps another item's Oid in the same way.
Imports ObneDor.Fw.base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.Obrarel),
Aplikacia(eAplikaciaTyp.EcoSun),
NazovTabulky("Položka výkazu DSN", "Položky výkazu DSN"),
TypTabulky(TypTabulkyAttribute.Ciselnik.False)>
Public Class tDnsVykazPolozka
    Inherits XpoEcoSunRocna

    Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub ' New


    ''' <summary>
    ''' The parent report owns the other end of this association, so setting Vykaz also places the
    ''' line in that report's item list.
    ''' </summary>
    <ComponentModel.DXDisplayName(GetType(tDnsVykazPolozka), "EcoSunDataRes", "Vykaz", "Výkaz"),
     DevExpress.Xpo.Association("DnsVykaz-Polozky")>
    Public Property Vykaz As tDnsVykaz

    <ComponentModel.DXDisplayName(GetType(tDnsVykazPolozka), "EcoSunDataRes", "Cast", "Časť priznania"),
     ShowInGridAttribute()>
    Public Property Cast As eDnsCastVykazu

    <ComponentModel.DXDisplayName(GetType(tDnsVykazPolozka), "EcoSunDataRes", "CisloRiadku", "Riadok priznania"),
     ShowInGridAttribute()>
    Public Property CisloRiadku As Integer

    <ComponentModel.DXDisplayName(GetType(tDnsVykazPolozka), "EcoSunDataRes", "DatumDanovejPovinnosti", "Dátum daňovej udalosti"),
     ShowInGridAttribute()>
    Public Property DatumDanovejPovinnosti As Date

    <ComponentModel.DXDisplayName(GetType(tDnsVykazPolozka), "EcoSunDataRes", "ZdrojRok", "Rok zdrojového dokladu")>
    Public Property ZdrojRok As String

    ''' <summary>
    ''' Only the Oid is stored, so the source document is found again by combining it with ZdrojRok
    ''' rather than through a loaded reference.
    ''' </summary>
    <ComponentModel.DXDisplayName(GetType(tDnsVykazPolozka), "EcoSunDataRes", "ZdrojDokladOid", "OID zdrojového dokladu")>
    Public Property ZdrojDokladOid As Guid

    <ComponentModel.DXDisplayName(GetType(tDnsVykazPolozka), "EcoSunDataRes", "ZdrojPolozkaOid", "OID zdrojovej položky")>
    Public Property ZdrojPolozkaOid As Guid

    <ComponentModel.DXDisplayName(GetType(tDnsVykazPolozka), "EcoSunDataRes", "CisloDokladu", "Číslo dokladu"),
     ShowInGridAttribute()>
    Public Property CisloDokladu As String

    <ComponentModel.DXDisplayName(GetType(tDnsVykazPolozka), "EcoSunDataRes", "CisloKarty", "Číslo skladovej karty"),
     ShowInGridAttribute()>
    Public Property CisloKarty As String

    ''' <summary>
    ''' The Size attribute limits the stored rate code to five characters.
    ''' </summary>
    <ComponentModel.DXDisplayName(GetType(tDnsVykazPolozka), "EcoSunDataRes", "KodSadzby", "Kód sadzby"),
     ShowInGridAttribute(),
     DevExpress.Xpo.Size(5)>
    Public Property KodSadzby As String

    <ComponentModel.DXDisplayName(GetType(tDnsVykazPolozka), "EcoSunDataRes", "Mj", "Jednotka"),
     ShowInGridAttribute()>
    Public Property Mj As eMjDSN

    ''' <summary>
    ''' The caption states the quantity is in litres or kilograms; which of the two applies is held
    ''' in Mj.
    ''' </summary>
    <ComponentModel.DXDisplayName(GetType(tDnsVykazPolozka), "EcoSunDataRes", "Mnozstvo", "Množstvo (l/kg)"),
     ShowInGridAttribute()>
    Public Property Mnozstvo As Decimal

    <ComponentModel.DXDisplayName(GetType(tDnsVykazPolozka), "EcoSunDataRes", "Sadzba", "Sadzba"),
     ShowInGridAttribute()>
    Public Property Sadzba As Decimal

    <ComponentModel.DXDisplayName(GetType(tDnsVykazPolozka), "EcoSunDataRes", "PovodnaPolozkaOid", "OID pôvodnej položky")>
    Public Property PovodnaPolozkaOid As Guid

    Public Overrides ReadOnly Property LogString As String
        Get
            ' A line's log text is just its document number.
            Return Me.CisloDokladu
        End Get
    End Property

End Class
