' Holds one header row for a stock card movement printout. The constructor fills every value from
' a document line's stock card and a date. The movement rows built by tTlacakPohybKarty take this
' object and copy its EAN, so the header must exist before them.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<TypTabulky(TypTabulkyAttribute.Ciselnik.PracovnaTabulka)>
<Aplikacia(eAplikaciaTyp.EcoSun)>
<NazovTabulky("Pracovná tabuľka pre tlač tlavičky pohybu na skladovej karte", "Pracovná tabuľka pre tlač tlavičky pohybov na skladových kartách")>
<NonPersistent>
<VisibleForReport>
Partial Public Class tTlacakHlavickaPohybuKarty
    Inherits XpoEcoSun


    Public Sub New(ByVal session As UnitOfWorkEcoSun, ByVal pPolozka As tPolFS, ByVal pDatum As Date)
        MyBase.New(session)

        ' Every value is read through pPolozka.SkladKarta, so the line must have a card with its
        ' catalogue entry and its warehouse assigned.
        OidKarty = pPolozka.SkladKarta.Oid
        NazovKarty = pPolozka.SkladKarta.Katalog.Nazov
        CisloKarty = pPolozka.SkladKarta.Katalog.Cislo
        EanKarty = pPolozka.SkladKarta.Katalog.EAN
        HmotnostKarty = pPolozka.SkladKarta.Katalog.Hmotnost
        Sklad = pPolozka.SkladKarta.Sklad.Cislo

        ' The opening stock is worked out by DajStavKDatumu for this card as of pDatum, and is not
        ' recomputed afterwards.
        PociatocnyStav = DajStavKDatumu(pPolozka.SkladKarta, pDatum)
    End Sub

    <Persistent>
    Public Property OidKarty As Guid
    <Persistent>
    Public Property NazovKarty As String
    <Persistent>
    Public Property CisloKarty As String
    <Persistent>
    Public Property EanKarty As String
    <Persistent>
    Public Property Sklad As String
    <Persistent>
    Public Property PociatocnyStav As Decimal

    <Persistent>
    Public Property HmotnostKarty As Decimal

    ''' <summary>
    ''' The log text is empty, so these rows carry nothing identifying into logs.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

End Class
