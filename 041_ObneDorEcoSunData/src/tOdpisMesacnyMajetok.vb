' Stores one month's depreciation of an asset card through XPO, keeping accounting and tax amounts
' side by side: depreciation, accumulated depreciation, remaining value, unclaimed depreciation,
' disposal corrections and movements. Each record hangs on a tOdpisovanyMajetok through Karta and
' reaches its sibling months through the card's OdpisyMesacne collection to find the previous
' month. From OdpisUctovny it builds a balanced pair of tKontacia postings in the Kontacie
' collection, which is created on first access and shared by VytvorKontaciu and GetKontacie. Karta
' must be set before LogString, PredchadzajuciOdpis, Zaradenie or the posting methods are used.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<TypTabulky(TypTabulkyAttribute.Ciselnik.Clasic)>
<Aplikacia(eAplikaciaTyp.Main)>
<Aplikacia(eAplikaciaTyp.Mini)>
<NazovTabulky("Mesačný odpis", "Mesačné odpisy")>
Partial Public Class tOdpisMesacnyMajetok
    'povinne musi byt, aby sa dalo nastavit v XForm, ktory Lookup pouzit.
    Inherits XpoEcoSun
    ''' <summary>
    ''' New records are created inside the given unit of work, which GetKontacia also uses (as Uow)
    ''' for the postings it creates.
    ''' </summary>
    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    'kvoli dedeniu od XPO, aby sa spravne na serveri vytvorili vztahy a prepojila tabulka
    <Association("odpisovany-odpisymesacne")>
    <DXDisplayName(GetType(tOdpisMesacnyMajetok), "EcoSunDataRes", "Karta", "Karta")>
    Public Property Karta() As tOdpisovanyMajetok
        Get
            Return _karta
        End Get
        Set(ByVal value As tOdpisovanyMajetok)
            ' XPO's SetPropertyValue writes the backing field and raises change notification, so
            ' the association keeps this record linked to the card.
            SetPropertyValue(Of tOdpisovanyMajetok)(NameOf(Karta), _karta, value)
        End Set
    End Property

    <DXDisplayName(GetType(tOdpisMesacnyMajetok), "EcoSunDataRes", "Polozka", "P.č.")>
    <Filtering.FilterLookup>
    Public Property Polozka() As Integer
        Get
            Return _polozka
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)(NameOf(Polozka), _polozka, value)
        End Set
    End Property

    ''' <summary>
    ''' Rok and Mesiac together identify the period; later code builds a Date from them, so Mesiac
    ''' must be 1 to 12 and Rok a valid year before postings are made.
    ''' </summary>
    <DXDisplayName(GetType(tOdpisMesacnyMajetok), "EcoSunDataRes", "Rok", "Rok")>
    <Filtering.FilterLookup>
    Public Property Rok() As Integer
        Get
            Return _rok
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)(NameOf(Rok), _rok, value)
        End Set
    End Property

    <DXDisplayName(GetType(tOdpisMesacnyMajetok), "EcoSunDataRes", "Mesiac", "Mesiac")>
    <Filtering.FilterLookup>
    Public Property Mesiac() As Integer
        Get
            Return _mesiac
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)(NameOf(Mesiac), _mesiac, value)
        End Set
    End Property

    <DXDisplayName(GetType(tOdpisMesacnyMajetok), "EcoSunDataRes", "UctovnyOdpis", "Účtovný odpis")>
    Public Property OdpisUctovny() As Decimal
        Get
            Return _OdpisUctovny
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(OdpisUctovny), _OdpisUctovny, value)
        End Set
    End Property
    ''' <summary>
    ''' Marked NonPersistent, so XPO does not store it; it only lives as long as the object.
    ''' </summary>
    <NonPersistent>
    Public OdpisUctovnyNezaok As Decimal

    ''' <summary>
    ''' The caption resource for this and several later properties is looked up under
    ''' tOdpisRocnyMajetok, so labels match the yearly records.
    ''' </summary>
    <DXDisplayName(GetType(tOdpisRocnyMajetok), "EcoSunDataRes", "OpravkyUctovne", "Oprávky účtovné")>
    Public Property OpravkyUctovne() As Decimal
        Get
            Return _opravkyUctovne
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(OpravkyUctovne), _opravkyUctovne, value)
        End Set
    End Property

    <DXDisplayName(GetType(tOdpisRocnyMajetok), "EcoSunDataRes", "ZostatokUctovny", "Zostatok účtovný")>
    Public Property ZostatokUctovny() As Decimal
        Get
            Return _zostatokUctovny
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(ZostatokUctovny), _zostatokUctovny, value)
        End Set
    End Property

    ''' <summary>
    ''' The tax columns use GridOnly, which differs from the accounting columns above.
    ''' </summary>
    <DXDisplayName(GetType(tOdpisMesacnyMajetok), "EcoSunDataRes", "DanovyOdpis", "Daňový odpis")>
    <ShowInGrid(InGrid.GridOnly)>
    Public Property OdpisDanovy() As Decimal
        Get
            Return _OdpisDanovy
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(OdpisDanovy), _OdpisDanovy, value)
        End Set
    End Property

    <DXDisplayName(GetType(tOdpisRocnyMajetok), "EcoSunDataRes", "OpravkyDanove", "Oprávky daňové")>
    <ShowInGrid(InGrid.GridOnly)>
    Public Property OpravkyDanove() As Decimal
        Get
            Return _OpravkyDanove
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(OpravkyDanove), _OpravkyDanove, value)
        End Set
    End Property

    <DXDisplayName(GetType(tOdpisRocnyMajetok), "EcoSunDataRes", "ZostatokDanovy", "Zostatok daňový")>
    <ShowInGrid(InGrid.GridOnly)>
    Public Property ZostatokDanovy() As Decimal
        Get
            Return _ZostatokDanovy
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(ZostatokDanovy), _ZostatokDanovy, value)
        End Set
    End Property

    <DXDisplayName(GetType(tOdpisRocnyMajetok), "EcoSunDataRes", "NeuplatnenyOdpisDanovy", "Neuplatnený odpis daňový")>
    <ShowInGrid(InGrid.GridOnly)>
    Public Property NeuplatnenyOdpisDanovy() As Decimal
        Get
            Return _neuplatnenyOdpisDanovy
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(NeuplatnenyOdpisDanovy), _neuplatnenyOdpisDanovy, value)
        End Set
    End Property

    <DXDisplayName(GetType(tOdpisRocnyMajetok), "EcoSunDataRes", "NeuplatnenyOdpisUctovny", "Neuplatnený odpis účtovný")>
    Public Property NeuplatnenyOdpisUctovny() As Decimal
        Get
            Return _neuplatnenyOdpisUctovny
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(NeuplatnenyOdpisUctovny), _neuplatnenyOdpisUctovny, value)
        End Set
    End Property

    <DXDisplayName(GetType(tOdpisRocnyMajetok), "EcoSunDataRes", "KorekciaOpravkyVyradenieDanove", "Korekcia daň.oprávok pri vyradení")>
    Public Property KorekciaOpravkyVyradenieDanove() As Decimal
        Get
            Return _KorekciaOpravkyVyradenieDanove
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(KorekciaOpravkyVyradenieDanove), _KorekciaOpravkyVyradenieDanove, value)
        End Set
    End Property

    <DXDisplayName(GetType(tOdpisRocnyMajetok), "EcoSunDataRes", "KorekciaOpravkyVyradenieUctovne", "Korekcia účt.oprávok pri vyradení")>
    Public Property KorekciaOpravkyVyradenieUctovne() As Decimal
        Get
            Return _KorekciaOpravkyVyradenieUctovne
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(KorekciaOpravkyVyradenieUctovne), _KorekciaOpravkyVyradenieUctovne, value)
        End Set
    End Property

    <DXDisplayName(GetType(tOdpisRocnyMajetok), "EcoSunDataRes", "VyradenieDanove", "Vyradenie daňové")>
    Public Property VyradenieDanove() As Decimal
        Get
            Return _vyradenieDanove
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(VyradenieDanove), _vyradenieDanove, value)
        End Set
    End Property

    <DXDisplayName(GetType(tOdpisRocnyMajetok), "EcoSunDataRes", "VyradenieUctovne", "Vyradenie účtovné")>
    Public Property VyradenieUctovne() As Decimal
        Get
            Return _vyradenieUctovne
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(VyradenieUctovne), _vyradenieUctovne, value)
        End Set
    End Property

    <DXDisplayName(GetType(tOdpisRocnyMajetok), "EcoSunDataRes", "PohybyDanove", "Pohyby daňové")>
    Public Property PohybyDanove() As Decimal
        Get
            Return _pohybyDanove
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(PohybyDanove), _pohybyDanove, value)
        End Set
    End Property

    <DXDisplayName(GetType(tOdpisRocnyMajetok), "EcoSunDataRes", "PohybyUctovne", "Pohyby účtovné")>
    Public Property PohybyUctovne() As Decimal
        Get
            Return _pohybyUctovne
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(PohybyUctovne), _pohybyUctovne, value)
        End Set
    End Property

    ''' <summary>
    ''' XPO evaluates this alias from the stored columns, so it can be used in criteria and sorting
    ''' without its own column; with OpravkyUctovne 300 and ZostatokUctovny 700 it gives 1000.
    ''' </summary>
    <PersistentAlias("OpravkyUctovne+ZostatokUctovny")>
    <ShowInGrid(InGrid.NoEdit Or InGrid.Top)>
    <DXDisplayName(GetType(tOdpisRocnyMajetok), "EcoSunDataRes", "OpravkyPlusZostatokUctovny", "OU+ZU")>
    Public ReadOnly Property OpravkyPlusZostatokUctovny() As Decimal
        Get
            ' EvaluateAlias computes the expression in memory for this object, and CDec converts
            ' the returned Object to Decimal.
            Return CDec(EvaluateAlias("OpravkyPlusZostatokUctovny"))
        End Get
    End Property

    <DXDisplayName(GetType(tOdpisMesacnyMajetok), "EcoSunDataRes", "Zaznam", "Záznam")>
    Public Property Zaznam() As String
        Get
            Return _zaznam
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(Zaznam), _zaznam, value)
        End Set
    End Property

    <DXDisplayName(GetType(tOdpisRocnyMajetok), "EcoSunDataRes", "ZamknutyUctovny", "Zamknutý účtovný odpis")>
    Public Property ZamknutyUctovny() As Boolean
        Get
            Return _zamknutyUctovny
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(ZamknutyUctovny), _zamknutyUctovny, value)
        End Set
    End Property

    <DXDisplayName(GetType(tOdpisMesacnyMajetok), "EcoSunDataRes", "ManualnyUctovny", "Manuálne zadaný účtovný odpis")>
    Public Property ManualnyUctovny() As Boolean
        Get
            Return _manualnyUctovny
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(ManualnyUctovny), _manualnyUctovny, value)
        End Set
    End Property

    <DXDisplayName(GetType(tOdpisMesacnyMajetok), "EcoSunDataRes", "Zauct", "Zaúčtovaný")>
    <Nekopirovat>
    Public Property Zauct() As Boolean
        Get
            Return _Zauct
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(Zauct), _Zauct, value)
        End Set
    End Property

    ''' <summary>
    ''' The caption resource for this property is looked up under tPokladnicnyDoklad.
    ''' </summary>
    <DXDisplayName(GetType(tPokladnicnyDoklad), "EcoSunDataRes", "DennikDokladOid", "Denník doklad Oid")>
    <Nekopirovat>
    Public Property DennikDokladOid() As System.Guid
        Get
            Return _DennikDokladOid
        End Get
        Set(ByVal value As System.Guid)
            SetPropertyValue(Of System.Guid)(NameOf(DennikDokladOid), _DennikDokladOid, value)
        End Set
    End Property

    <DXDisplayName(GetType(tOdpisMesacnyMajetok), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString() As String
        Get
            ' And does not short-circuit, but both operands are plain comparisons, so it only
            ' matters that both year and month are nonzero.
            If Rok <> 0 And Mesiac <> 0 Then
                ' With a period set, the text is the card's EvidCislo followed by "Rok/Mesiac";
                ' EvidCislo 15, Rok 7, Mesiac 3 gives "15 7/3".
                Return Karta.EvidCislo.ToString & " " & Rok.ToString & "/" & Mesiac.ToString
            Else
                ' Without a period, only the card number is returned, and the null-conditional
                ' yields Nothing when no card is assigned.
                Return Karta?.EvidCislo.ToString
            End If
        End Get
    End Property

    ''' <summary>
    ''' Returns the record of the month before this one within the same card, or the latest earlier
    ''' one if that exact month is missing; Nothing when no earlier record exists.
    ''' </summary>
    Public ReadOnly Property PredchadzajuciOdpis() As tOdpisMesacnyMajetok
        Get

            Dim predchadzajuci As tOdpisMesacnyMajetok
            'predchadzajuci odpis
            If Mesiac = 1 Then
                predchadzajuci = (From o As tOdpisMesacnyMajetok In Karta.OdpisyMesacne
                                  Where o.Rok = Rok - 1 And o.Mesiac = 12
                                  Select o).SingleOrDefault
            Else
                predchadzajuci = (From o As tOdpisMesacnyMajetok In Karta.OdpisyMesacne
                                  Where o.Rok = Rok And o.Mesiac = Mesiac - 1
                                  Select o).SingleOrDefault
            End If
            ' Falls back only when the exact month is absent and the card has records at all.
            If predchadzajuci Is Nothing And Karta.OdpisyMesacne.Count > 0 Then
                ' Keeps records strictly before the current period, orders them by year then month
                ' and takes the last; with earlier records at (4,9) and (4,10) and the current
                ' period at (5,1), (4,10) is returned.
                predchadzajuci = (From o As tOdpisMesacnyMajetok In Karta.OdpisyMesacne
                                  Where o.Rok < Rok Or (o.Rok = Rok And o.Mesiac < Mesiac) Order By o.Rok, o.Mesiac
                                  ).LastOrDefault
            End If
            Return predchadzajuci

        End Get
    End Property

    ''' <summary>
    ''' The card's placing-into-use movement, matched by either of the two placement movement types;
    ''' Nothing if none exists, and SingleOrDefault throws if more than one matches.
    ''' </summary>
    Public ReadOnly Property Zaradenie() As tPohybMajetok
        Get
            Return (From o As tPohybMajetok In Karta.Pohyby
                    Where o.DruhPohybu.Typ = eTypPohybuMajetok.Zaradenie Or o.DruhPohybu.Typ = eTypPohybuMajetok.ZaradenieOdpisovanehoMajetku
                    Select o).SingleOrDefault()
        End Get
    End Property

    Private _Kontacie As XPCollectionSun(Of tKontacia)
    Public ReadOnly Property Kontacie() As XPCollectionSun(Of tKontacia)
        Get
            ' Created on first access with this record's unit of work and then reused, so
            ' VytvorKontaciu and GetKontacie fill the same collection.
            If _Kontacie Is Nothing Then _Kontacie = New XPCollectionSun(Of tKontacia)(Uow, False)
            Return _Kontacie
        End Get
    End Property

    ''' <summary>
    ''' Cards flagged Neplatny get no postings; otherwise one debit and one credit are added, both
    ''' for OdpisUctovny, so the pair always balances.
    ''' </summary>
    Public Sub VytvorKontaciu(gd As GeneratorDavky)
        If Karta.Neplatny Then Exit Sub
        ' *** Vytvorit Kontacie zapocas generovania odpisov
        KontaciaOdpisu(gd, True)
        KontaciaOdpisu(gd, False)
    End Sub

    ''' <summary>
    ''' md True makes the debit (MaDat) line on the depreciation account, False the credit (Dal)
    ''' line on the accumulated depreciation account.
    ''' </summary>
    Private Sub KontaciaOdpisu(gd As GeneratorDavky, md As Boolean)
        Dim kontacia = GetKontacia(gd)

        ' Takes the first day of the month, adds a month and steps back a day to reach the month's
        ' last day: Mesiac 4 gives the 30th, and Mesiac 12 rolls into January and back to 31
        ' December. The Date constructor throws ArgumentOutOfRangeException when Rok or Mesiac is
        ' out of range, including zero.
        kontacia.Datum = New Date(Rok, Mesiac, 1).AddMonths(1).AddDays(-1)

        kontacia.TypKontacie = eTypKontacie.Hlavicka
        ' Left cuts the note to the Poznamka column's maximum size so it fits the field, and
        ' returns shorter text unchanged.
        kontacia.Poznamka = Left("Odpisy " & Karta.EvidCislo.ToString & "-" & Karta.Nazov, oAplikaciaData.GetMaxPropertySize(GetType(tKontacia), "Poznamka", False))
        If md Then
            kontacia.Ucet = Karta.UcetOdpisov
            ' The HS value is resolved from the posting's account together with the card's HS, so
            ' it must be set after Ucet.
            kontacia.HS = DataSpolfunEcoSun.DajHS(kontacia.Ucet, Karta.HS)
            kontacia.MaDat = OdpisUctovny
        Else
            kontacia.Ucet = Karta.UcetOpravok
            kontacia.HS = DataSpolfunEcoSun.DajHS(kontacia.Ucet, Karta.HS)
            kontacia.Dal = OdpisUctovny
        End If

    End Sub

    ''' <summary>
    ''' Each call creates a new posting in this record's unit of work, adds it to Kontacie and sets
    ''' the accounting month from Mesiac.
    ''' </summary>
    Private Function GetKontacia(gd As GeneratorDavky) As tKontacia
        Dim kontacia As New tKontacia(Uow)
        Kontacie.Add(kontacia)
        kontacia.ObdobieMesiac = Mesiac
        ' With no generator, as when called from GetKontacie, CisloDokladu keeps its default
        ' value.
        If gd IsNot Nothing Then kontacia.CisloDokladu = gd.CisloDokladu
        Return kontacia
    End Function

    Public ReadOnly Property GetKontacie() As XPCollectionSun(Of tKontacia)
        Get
            ' Clears earlier postings first, so each read returns only the fresh pair, or an empty
            ' collection for a Neplatny card, instead of adding another pair.
            Kontacie.RemoveAll()
            VytvorKontaciu(Nothing)
            Return Kontacie
        End Get
    End Property

    ''' <summary>
    ''' Shared fields hold one value for every record of this class; NonPersistent keeps XPO from
    ''' treating them as columns.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type
    ''' <summary>
    ''' Backing fields written through SetPropertyValue by the properties above, which is what
    ''' triggers XPO change tracking.
    ''' </summary>
    Private _karta As tOdpisovanyMajetok
    Private _polozka As Integer
    Private _rok As Integer
    Private _mesiac As Integer
    Private _OdpisUctovny As Decimal
    Private _opravkyUctovne As Decimal
    Private _zostatokUctovny As Decimal
    Private _OdpisDanovy As Decimal
    Private _OpravkyDanove As Decimal
    Private _ZostatokDanovy As Decimal
    Private _neuplatnenyOdpisDanovy As Decimal
    Private _neuplatnenyOdpisUctovny As Decimal
    Private _KorekciaOpravkyVyradenieDanove As Decimal
    Private _KorekciaOpravkyVyradenieUctovne As Decimal
    Private _vyradenieDanove As Decimal
    Private _vyradenieUctovne As Decimal
    Private _pohybyDanove As Decimal
    Private _pohybyUctovne As Decimal
    Private _zaznam As String
    Private _zamknutyUctovny As Boolean
    Private _manualnyUctovny As Boolean
    Private _Zauct As Boolean
    Private _DennikDokladOid As Guid

    ''' <summary>
    ''' XPO calls AfterConstruction only for objects newly created in code, not for ones loaded from
    ''' the database; here it only runs the base logic.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
End Class
