' Stores one movement of an asset card as an XPO object and turns it into balanced accounting
' entries. A movement holds tax and accounting amounts, residual values and depreciation settings,
' and alias properties derive from these the value to depreciate and the placement date.
' VytvorKontaciu builds the entries through KontaciaPohybu and KontaciaVyradenia; each entry comes
' from GetKontacia and lands in the shared, lazily created Kontacie collection. When application
' logic is on, saving clears a depreciation group whose method is Nezmenený, has the owning card
' run Prepocet before the save, and has it recalculate its depreciation after the save.
Imports System.ComponentModel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Application
<AplikaciaAttribute(eAplikaciaTyp.ObneDorEcoSun), AplikaciaAttribute(eAplikaciaTyp.ObneDorSFA), DebuggerDisplay("{LogString}")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Nie), NazovTabulky("Pohyb majetku", "Pohyby majetku")>
Partial Public Class tPohybMajetok
    Inherits XpoEcoSun

    ''' <summary>
    ''' Shared fields, so one form type serves every instance of this class; NonPersistent keeps
    ''' them out of the database mapping.
    ''' </summary>
    <NonPersistent> Public Shared EditForm As Type
    <NonPersistent> Public Shared GridForm As Type

    Private _karta As tOdpisovanyMajetok
    Private _druhPohybu As tDruhPohybuMajetok
    Private _druhDokladu As tDruhUctDokladu
    Private _cisloDokladu As Long
    Private _zaciatokOdpisovania As DateTime
    Private _zostatkovaCena As Decimal
    Private _zostatkovaCenaUctovna As Decimal
    Private _datum As DateTime
    Private _ciastka As Decimal
    Private _ciastkaUctovna As Decimal
    Private _pocetMesiacovPredlzeniaUct As Integer
    Private _poznamka As String
    Private _ucet As tUcetAnalytika
    Private _vfpUcetMD As String
    Private _vfpUcetDL As String
    Private _vfpHsMD As String
    Private _vfpHsDL As String
    Private _ucetDL As tUcetAnalytika
    Private _zaznam As String
    Private _danovyOdpis As eMajetokOdpis
    Private _uctovnyOdpis As eMajetokOdpis
    Private _danovaSkupina As tDanovaOdpisSkupinaMajetok
    Private _uctovnaSkupina As tUctovnaOdpisSkupinaMajetok
    Private _danovyOdpis1rok As eMajetokOdpis1rok
    Private _uctovnyOdpis1rok As eMajetokOdpis1rok
    Private _Zauct As Boolean
    Private _UplatnitDanOdpis As Boolean
    Private _korekciaZostavajucichMesiacov As Integer
    Private _DennikDokladOid As Guid
    Private _vstupnaCenaUctovna As Decimal
    Private _vstupnaCenaDanova As Decimal
    Private _oidPolFS As Guid
    Private _dokladFenrevel As String

    ''' <summary>
    ''' The property names are passed to the base as string literals, so renaming DruhDokladu,
    ''' CisloDokladu or Datum means changing these strings too.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        InitDruhDokladuCislo("DruhDokladu", "CisloDokladu", "Datum")
        InitValidator(ValidatorGlobal.PridajValidator(New tPohybMajetokValidator))
    End Sub

    ''' <summary>
    ''' XPO pairs this reference with the collection end that carries the same association name, so
    ''' both ends must keep this exact string.
    ''' </summary>
    <Association("odpisovany-pohyby")>
    <DXDisplayName(GetType(tPohybMajetok), "EcoSunDataRes", "Karta", "Karta")>
    Public Property Karta As tOdpisovanyMajetok
        Get
            Return _karta
        End Get
        Set(value As tOdpisovanyMajetok)
            ' The name passed to SetPropertyValue is the one XPO uses for change notification; it
            ' must match the property name, here and in every setter below.
            SetPropertyValue(Of tOdpisovanyMajetok)("Karta", _karta, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPohybMajetok), "EcoSunDataRes", "DruhPohybu", "Druh pohybu")>
    Public Property DruhPohybu As tDruhPohybuMajetok
        Get
            Return _druhPohybu
        End Get
        Set(value As tDruhPohybuMajetok)
            SetPropertyValue(Of tDruhPohybuMajetok)("DruhPohybu", _druhPohybu, value)
        End Set
    End Property

    ''' <summary>
    ''' Persistent maps this property to the column DruhUctDokladu, so the column name differs from
    ''' the property name.
    ''' </summary>
    <DXDisplayName(GetType(tPohybMajetok), "EcoSunDataRes", "DruhDokladu", "Druh dokladu"), ShowInGrid(InGrid.Hidden), Persistent("DruhUctDokladu")>
    Public Property DruhDokladu As tDruhUctDokladu
        Get
            Return _druhDokladu
        End Get
        Set(value As tDruhUctDokladu)
            SetPropertyValue(Of tDruhUctDokladu)("DruhDokladu", _druhDokladu, value)
        End Set
    End Property


    <DXDisplayName(GetType(tPohybMajetok), "EcoSunDataRes", "CisloDokladu", "Číslo dokladu"), ShowInGrid(InGrid.Hidden)>
    <Indexed>
    Public Property CisloDokladu As Long
        Get
            Return _cisloDokladu
        End Get
        Set(value As Long)
            SetPropertyValue(Of Long)("CisloDokladu", _cisloDokladu, value)
        End Set
    End Property

    ''' <summary>
    ''' Dátum počiatku odpisovania nastavený pri zaradení.
    ''' </summary>
    <DXDisplayName(GetType(tPohybMajetok), "EcoSunDataRes", "ZaciatokOdpisovania", "Začiatok odpisovania")>
    Public Property ZaciatokOdpisovania As DateTime
        Get
            Return _zaciatokOdpisovania
        End Get
        Set(value As DateTime)
            SetPropertyValue(Of DateTime)("ZaciatokOdpisovania", _zaciatokOdpisovania, value)
        End Set
    End Property

    ''' <summary>
    ''' Daňová zostatková cena k dátumu pohybu.
    ''' </summary>
    <DXDisplayName(GetType(tPohybMajetok), "EcoSunDataRes", "ZostatkovaCena", "Zostatková cena k dátumu")>
    Public Property ZostatkovaCena As Decimal
        Get
            Return _zostatkovaCena
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("ZostatkovaCena", _zostatkovaCena, value)
        End Set
    End Property

    ''' <summary>
    ''' Účtovná zostatková cena k dátumu pohybu.
    ''' </summary>
    <DXDisplayName(GetType(tPohybMajetok), "EcoSunDataRes", "ZostatkovaCenaUctovna", "Účt.zostatková cena k dátumu")>
    Public Property ZostatkovaCenaUctovna As Decimal
        Get
            Return _zostatkovaCenaUctovna
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("ZostatkovaCenaUctovna", _zostatkovaCenaUctovna, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPohybMajetok), "EcoSunDataRes", "Datum", "Dátum")>
    Public Property Datum As DateTime
        Get
            Return _datum
        End Get
        Set(value As DateTime)
            SetPropertyValue(Of DateTime)("Datum", _datum, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPohybMajetok), "EcoSunDataRes", "Ciastka", "Čiastka")>
    Public Property Ciastka As Decimal
        Get
            Return _ciastka
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Ciastka", _ciastka, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPohybMajetok), "EcoSunDataRes", "CiastkaUctovna", "Čiastka účtovná")>
    Public Property CiastkaUctovna As Decimal
        Get
            Return _ciastkaUctovna
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("CiastkaUctovna", _ciastkaUctovna, value)
        End Set
    End Property

    ''' <summary>
    ''' Evaluated by XPO from the expression, so it also works inside criteria and sorting. A
    ''' positive ZostatkovaCena wins; zero or a negative value falls back to Ciastka. Example:
    ''' ZostatkovaCena 0 and Ciastka 1200 give 1200, while ZostatkovaCena 800 gives 800.
    ''' </summary>
    <PersistentAlias("iif(ZostatkovaCena>0,ZostatkovaCena,Ciastka)")>
    <DXDisplayName(GetType(tOdpisovanyMajetok), "EcoSunDataRes", "HodnotaPreOdpis", "Hodnota pre odpis daňová"), ShowInGrid(InGrid.Show)>
    Public ReadOnly Property HodnotaPreOdpis As Decimal
        Get
            Return CType(EvaluateAlias("HodnotaPreOdpis"), Decimal)
        End Get
    End Property

    ''' <summary>
    ''' Same rule as HodnotaPreOdpis, applied to the accounting values: ZostatkovaCenaUctovna when
    ''' it is above zero, otherwise CiastkaUctovna.
    ''' </summary>
    <PersistentAlias("iif(ZostatkovaCenaUctovna>0,ZostatkovaCenaUctovna,CiastkaUctovna)")>
    <DXDisplayName(GetType(tOdpisovanyMajetok), "EcoSunDataRes", "HodnotaPreOdpisUctovna", "Hodnota pre odpis účtovná"), ShowInGrid(InGrid.Show)>
    Public ReadOnly Property HodnotaPreOdpisUctovna As Decimal
        Get
            Return CType(EvaluateAlias("HodnotaPreOdpisUctovna"), Decimal)
        End Get
    End Property

    ''' <summary>
    ''' Picks Datum when the movement kind's Typ equals 10 and ZaciatokOdpisovania for every other
    ''' kind; a movement without DruhPohybu also takes the second branch.
    ''' </summary>
    <PersistentAlias("iif(DruhPohybu.Typ = 10, Datum, ZaciatokOdpisovania)")>
    <DXDisplayName(GetType(tOdpisovanyMajetok), "EcoSunDataRes", "DatumZaradenia", "Dátum zaradenia"), ShowInGrid(InGrid.Show)>
    Public ReadOnly Property DatumZaradenia As Date
        Get
            Return CDate(EvaluateAlias("DatumZaradenia"))
        End Get
    End Property


    <DXDisplayName(GetType(tPohybMajetok), "EcoSunDataRes", "PocetMesiacovPredlzeniaUct", "Počet mes.predĺženia")>
    Public Property PocetMesiacovPredlzeniaUct As Integer
        Get
            Return _pocetMesiacovPredlzeniaUct
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("PocetMesiacovPredlzeniaUct", _pocetMesiacovPredlzeniaUct, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPohybMajetok), "EcoSunDataRes", "Poznamka", "Poznámka")>
    Public Property Poznamka As String
        Get
            Return _poznamka
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Poznamka", _poznamka, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPohybMajetok), "EcoSunDataRes", "Ucet", "Účet pohybu")>
    Public Property Ucet As tUcetAnalytika
        Get
            Return _ucet
        End Get
        Set(value As tUcetAnalytika)
            SetPropertyValue(Of tUcetAnalytika)("Ucet", _ucet, value)
        End Set
    End Property

    <Size(100)>
    Public Property VfpUcetMD As String
        Get
            Return _vfpUcetMD
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("VfpUcetMD", _vfpUcetMD, value)
        End Set
    End Property

    <Size(100)>
    Public Property VfpUcetDL As String
        Get
            Return _vfpUcetDL
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("VfpUcetDL", _vfpUcetDL, value)
        End Set
    End Property

    <Size(100)>
    Public Property VfpHsMD As String
        Get
            Return _vfpHsMD
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("VfpHsMD", _vfpHsMD, value)
        End Set
    End Property

    <Size(100)>
    Public Property VfpHsDL As String
        Get
            Return _vfpHsDL
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("VfpHsDL", _vfpHsDL, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPohybMajetok), "EcoSunDataRes", "UcetMDL", "Účet DL")>
    Public Property UcetDL As tUcetAnalytika
        Get
            Return _ucetDL
        End Get
        Set(value As tUcetAnalytika)
            SetPropertyValue(Of tUcetAnalytika)("UcetDL", _ucetDL, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPohybMajetok), "EcoSunDataRes", "Zaznam", "Záznam")>
    Public Property Zaznam As String
        Get
            Return _zaznam
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Zaznam", _zaznam, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPohybMajetok), "EcoSunDataRes", "DanovyOdpis", "Daňový odpis")>
    Public Property DanovyOdpis As eMajetokOdpis
        Get
            Return _danovyOdpis
        End Get
        Set(value As eMajetokOdpis)
            SetPropertyValue(Of eMajetokOdpis)("DanovyOdpis", _danovyOdpis, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPohybMajetok), "EcoSunDataRes", "UctovnyOdpis", "Účtovný odpis")>
    Public Property UctovnyOdpis As eMajetokOdpis
        Get
            Return _uctovnyOdpis
        End Get
        Set(value As eMajetokOdpis)
            SetPropertyValue(Of eMajetokOdpis)("UctovnyOdpis", _uctovnyOdpis, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPohybMajetok), "EcoSunDataRes", "DanovaSkupina", "Daňová odpis. skupina")>
    Public Property DanovaSkupina As tDanovaOdpisSkupinaMajetok
        Get
            Return _danovaSkupina
        End Get
        Set(value As tDanovaOdpisSkupinaMajetok)
            SetPropertyValue(Of tDanovaOdpisSkupinaMajetok)("DanovaSkupina", _danovaSkupina, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPohybMajetok), "EcoSunDataRes", "UctovnaSkupina", "Účtovná odpis. skupina")>
    Public Property UctovnaSkupina As tUctovnaOdpisSkupinaMajetok
        Get
            Return _uctovnaSkupina
        End Get
        Set(value As tUctovnaOdpisSkupinaMajetok)
            SetPropertyValue(Of tUctovnaOdpisSkupinaMajetok)("UctovnaSkupina", _uctovnaSkupina, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPohybMajetok), "EcoSunDataRes", "DanovyOdpis1rok", "Daňový odpis v 1.roku")>
    Public Property DanovyOdpis1rok As eMajetokOdpis1rok
        Get
            Return _danovyOdpis1rok
        End Get
        Set(value As eMajetokOdpis1rok)
            SetPropertyValue(Of eMajetokOdpis1rok)("DanovyOdpis1rok", _danovyOdpis1rok, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPohybMajetok), "EcoSunDataRes", "UctovnyOdpis1rok", "Účtovný odpis v 1.roku")>
    Public Property UctovnyOdpis1rok As eMajetokOdpis1rok
        Get
            Return _uctovnyOdpis1rok
        End Get
        Set(value As eMajetokOdpis1rok)
            SetPropertyValue(Of eMajetokOdpis1rok)("UctovnyOdpis1rok", _uctovnyOdpis1rok, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPohybMajetok), "EcoSunDataRes", "Zauct", "Zaúčtovaný"), Nekopirovat>
    Public Property Zauct As Boolean
        Get
            Return _Zauct
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("Zauct", _Zauct, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPohybMajetok), "EcoSunDataRes", "UplatnitDanOdpis", "Uplatniť daň. odpis"), Nekopirovat>
    Public Property UplatnitDanOdpis As Boolean
        Get
            Return _UplatnitDanOdpis
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("UplatnitDanOdpis", _UplatnitDanOdpis, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPohybMajetok), "EcoSunDataRes", "KorekciaZostavajucichMesiacov", "Korekcia zostávajúcich mesiacov"), Nekopirovat>
    Public Property KorekciaZostavajucichMesiacov As Integer
        Get
            Return _korekciaZostavajucichMesiacov
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("KorekciaZostavajucichMesiacov", _korekciaZostavajucichMesiacov, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPohybMajetok), "EcoSunDataRes", "DennikDokladOid", "Denník doklad Oid"), Indexed, Nekopirovat>
    Public Property DennikDokladOid As Guid
        Get
            Return _DennikDokladOid
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)("DennikDokladOid", _DennikDokladOid, value)
        End Set
    End Property

    ''' <summary>
    ''' NonPersistent, so the value lives only on this in-memory object and is lost on reload; the
    ''' grid shows it summed.
    ''' </summary>
    <NonPersistent, ShowInGrid(InGrid.Sum)>
    Public Property VstupnaCenaUctovna As Decimal
        Get
            Return _vstupnaCenaUctovna
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("VstupnaCenaUctovna", _vstupnaCenaUctovna, value)
        End Set
    End Property

    <NonPersistent, ShowInGrid(InGrid.Sum)>
    Public Property VstupnaCenaDanova As Decimal
        Get
            Return _vstupnaCenaDanova
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("VstupnaCenaDanova", _vstupnaCenaDanova, value)
        End Set
    End Property

    <DXDisplayName(GetType(tOdpisovanyMajetok), "EcoSunDataRes", "OidPolFS", "Oid sklad.položky")>
    Public Property OidPolFS As Guid
        Get
            Return _oidPolFS
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)("OidPolFS", _oidPolFS, value)
        End Set
    End Property

    <Size(100)>
    <DXDisplayName(GetType(tOdpisovanyMajetok), "EcoSunDataRes", "DokladFenrevel", "Číslo dokladu v OASIS")>
    Public Property DokladFenrevel As String
        Get
            Return _dokladFenrevel
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("DokladFenrevel", _dokladFenrevel, value)
        End Set
    End Property


    ''' <summary>
    ''' Also feeds DebuggerDisplay; the null-conditional returns Nothing when no DruhPohybu is set,
    ''' rather than throwing.
    ''' </summary>
    <DXDisplayName(GetType(tPohybMajetok), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return DruhPohybu?.Nazov
        End Get
    End Property

    Private _Kontacie As XPCollectionSun(Of tKontacia)
    Public ReadOnly Property Kontacie As XPCollectionSun(Of tKontacia)
        Get
            ' Created on first access and then reused, so entries pile up across calls until
            ' GetKontacie empties the collection.
            If _Kontacie Is Nothing Then _Kontacie = New XPCollectionSun(Of tKontacia)(Uow, False)
            Return _Kontacie
        End Get
    End Property


    ''' <summary>
    ''' Order matters: the movement pair comes first, then the removal pair. An ordinary movement
    ''' adds two entries. A removal adds two or four, the last two only when the card has a monthly
    ''' depreciation row for the year and month of Datum.
    ''' </summary>
    Public Sub VytvorKontaciu(gd As GeneratorDavky)
        KontaciaPohybu(gd, True)
        KontaciaPohybu(gd, False)
        If JeVyradenie Then
            KontaciaVyradenia(gd, True)
            KontaciaVyradenia(gd, False)
        End If
    End Sub

    ''' <summary>
    ''' Writes one side of the movement's double entry, so calling it with True and then False
    ''' yields two lines of equal amount on opposite sides. The amount is the absolute value of
    ''' CiastkaUctovna, and its sign only chooses the side.
    ''' </summary>
    Private Sub KontaciaPohybu(gd As GeneratorDavky, pohyb As Boolean)
        Dim ko As tKontacia = GetKontacia()
        ko.Datum = Datum
        ko.TypKontacie = eTypKontacie.Hlavicka
        ' The note is cut to the maximum size of tKontacia.Poznamka, so a long card name cannot
        ' overflow that column.
        ko.Poznamka = Left(DruhPohybu.Nazov & " " & Karta.EvidCislo.ToString & "-" & Karta.Nazov, oAplikaciaData.GetMaxPropertySize(GetType(tKontacia), NameOf(tKontacia.Poznamka), False))
        ' This local hides the Ciastka property inside the method, so below Ciastka means the
        ' absolute accounting amount, not the tax amount.
        Dim Ciastka As Decimal = Math.Abs(CiastkaUctovna)
        If pohyb Then
            ' For a full or partial removal the movement side goes to the card's UcetOpravok
            ' instead of this movement's Ucet.
            If JeVyradenie Then
                ko.Ucet = Karta.UcetOpravok
            Else
                ko.Ucet = Ucet
            End If
            ko.HS = DajHS(ko.Ucet, Karta.HS)
            ' Example: CiastkaUctovna -500 puts 500 on MaDat here and 500 on Dal of the card's
            ' UcetMajetku in the other branch; +500 reverses both sides.
            If CiastkaUctovna < 0 Then
                ko.MaDat = Ciastka
            Else
                ko.Dal = Ciastka
            End If
        Else
            ko.Ucet = Karta.UcetMajetku
            ko.HS = DajHS(ko.Ucet, Karta.HS)
            If CiastkaUctovna < 0 Then
                ko.Dal = Ciastka
            Else
                ko.MaDat = Ciastka
            End If
        End If
    End Sub

    ''' <summary>
    ''' Writes one side of the extra depreciation booked on removal. The amount is
    ''' KorekciaOpravkyVyradenieUctovne from the card's monthly row for the month of Datum. With
    ''' True it debits Ucet, with False it credits the card's UcetOpravok.
    ''' </summary>
    Private Sub KontaciaVyradenia(gd As GeneratorDavky, md As Boolean)
        Dim op As tOdpisMesacnyMajetok = (From o In Karta.OdpisyMesacne Where o.Rok = Datum.Year And o.Mesiac = Datum.Month Select o).FirstOrDefault
        ' Without a monthly row for that month nothing is added, so a removal then yields only the
        ' two movement lines.
        If op Is Nothing Then Exit Sub
        Dim ko As tKontacia = GetKontacia()
        ko.Datum = Datum
        ko.TypKontacie = eTypKontacie.Hlavicka
        ko.Poznamka = Left("Doodpisovanie pri vyradení " & Karta.EvidCislo.ToString & "-" & Karta.Nazov, oAplikaciaData.GetMaxPropertySize(GetType(tKontacia), NameOf(tKontacia.Poznamka), False))
        If md Then
            ko.Ucet = Ucet
            ko.HS = DajHS(ko.Ucet, Karta.HS)
            ko.MaDat = op.KorekciaOpravkyVyradenieUctovne
        Else
            ko.Ucet = Karta.UcetOpravok
            ko.HS = DajHS(ko.Ucet, Karta.HS)
            ko.Dal = op.KorekciaOpravkyVyradenieUctovne
        End If
    End Sub

    ''' <summary>
    ''' Every entry is created here and added to Kontacie at once. It copies the document kind and
    ''' number from this movement, so all entries of one movement share the same document.
    ''' </summary>
    Private Function GetKontacia() As tKontacia
        Dim ko As tKontacia = New tKontacia(Uow)
        Kontacie.Add(ko)
        ' For a calendar accounting year the period is simply the month of Datum, so a Datum in
        ' March gives 3.
        If CType(Uow.AplikaciaData, AplikaciaBase).ROT.AppRok.JeKalendarny Then
            ko.ObdobieMesiac = Datum.Month
        Else
            ' For a non-calendar year the period comes from the year that contains Datum; the
            ' period is 0 when no such year is found or the date cannot be mapped.
            Dim ro As AppRok = CType(Uow.AplikaciaData, AplikaciaBase).ROTDict.RokPreDatum(Datum)

            Dim o As Integer
            If ro IsNot Nothing AndAlso ro.TryObdobieZDatumu(Datum, o) Then
                ko.ObdobieMesiac = o
            Else
                ko.ObdobieMesiac = 0
            End If
        End If
        ko.CisloDokladu = CisloDokladu
        ko.DruhDokladu = DruhDokladu
        Return ko
    End Function

    ''' <summary>
    ''' Not a plain getter: every read empties Kontacie and builds it again, so any entries added
    ''' earlier are dropped and repeated reads return a fresh set.
    ''' </summary>
    Public ReadOnly Property GetKontacie As XPCollectionSun(Of tKontacia)
        Get
            Kontacie.RemoveAll()
            VytvorKontaciu(Nothing)
            Return Kontacie
        End Get
    End Property

    ''' <summary>
    ''' Every Je* property returns False when DruhPohybu is Nothing. Their kind sets overlap, so one
    ''' movement can satisfy several of them.
    ''' </summary>
    Public ReadOnly Property JeZaradenie As Boolean
        Get
            If DruhPohybu Is Nothing Then Return False
            Return DruhPohybu.Typ = eTypPohybuMajetok.Zaradenie Or DruhPohybu.Typ = eTypPohybuMajetok.ZaradenieOdpisovanehoMajetku
        End Get
    End Property

    Public ReadOnly Property JeZaradenieOdpisovaneho As Boolean
        Get
            If DruhPohybu Is Nothing Then Return False
            Return DruhPohybu.Typ = eTypPohybuMajetok.ZaradenieOdpisovanehoMajetku
        End Get
    End Property

    ''' <summary>
    ''' Partial removal counts as a removal too, so it also switches KontaciaPohybu to the card's
    ''' UcetOpravok and triggers the removal lines.
    ''' </summary>
    Public ReadOnly Property JeVyradenie As Boolean
        Get
            If DruhPohybu Is Nothing Then Return False
            Return DruhPohybu.Typ = eTypPohybuMajetok.Vyradenie Or DruhPohybu.Typ = eTypPohybuMajetok.CiastocneVyradenie
        End Get
    End Property

    Public ReadOnly Property JeNavysenieZnizenie As Boolean
        Get
            If DruhPohybu Is Nothing Then Return False
            Return DruhPohybu.Typ = eTypPohybuMajetok.ZvysenieCeny Or DruhPohybu.Typ = eTypPohybuMajetok.ZnizenieCeny
        End Get
    End Property

    ''' <summary>
    ''' Covers price increase plus both placement kinds, so everything that adds value to the card.
    ''' </summary>
    Public ReadOnly Property JeNavysenieZaradenie As Boolean
        Get
            If DruhPohybu Is Nothing Then Return False
            Return DruhPohybu.Typ = eTypPohybuMajetok.ZvysenieCeny Or DruhPohybu.Typ = eTypPohybuMajetok.Zaradenie Or DruhPohybu.Typ = eTypPohybuMajetok.ZaradenieOdpisovanehoMajetku
        End Get
    End Property

    ''' <summary>
    ''' Covers price decrease plus full and partial removal, so everything that takes value from the
    ''' card.
    ''' </summary>
    Public ReadOnly Property JeZnizenieVyradenie As Boolean
        Get
            If DruhPohybu Is Nothing Then Return False
            Return DruhPohybu.Typ = eTypPohybuMajetok.ZnizenieCeny Or DruhPohybu.Typ = eTypPohybuMajetok.Vyradenie Or DruhPohybu.Typ = eTypPohybuMajetok.CiastocneVyradenie
        End Get
    End Property

    <ShowInGrid(InGrid.Hidden)>
    <DXDisplayName(GetType(tPohybMajetok), "EcoSunDataRes", "TypSkupinaDanova", "Daň.odp.sk.")>
    Public ReadOnly Property TypSkupinaDanova As String
        Get
            ' Takes the first character of the enum member's name and appends the group name after
            ' a space. Example: eMajetokOdpis.Nezmenený with no group gives "N " with a trailing
            ' space, the usual case after saving, because OnSaving clears the group for that
            ' value.
            Dim typDanovyOdpis As String = Left(DanovyOdpis.ToString, 1)
            Dim skupinaDanova As String = ""
            If Me.DanovaSkupina IsNot Nothing Then
                skupinaDanova = Me.DanovaSkupina.OdpisovaSkupina
            End If

            Dim res As String = typDanovyOdpis & " " & skupinaDanova
            Return res
        End Get
    End Property

    <ShowInGrid(InGrid.Hidden)>
    <DXDisplayName(GetType(tPohybMajetok), "EcoSunDataRes", "TypSkupinaUctovna", "Účt.odp.sk.")>
    Public ReadOnly Property TypSkupinaUctovna As String
        Get
            ' Same format as TypSkupinaDanova, built from UctovnyOdpis and UctovnaSkupina.
            Dim typUctovnyOdpis As String = Left(UctovnyOdpis.ToString, 1)
            Dim skupinaUctovna As String = ""
            If Me.UctovnaSkupina IsNot Nothing Then
                skupinaUctovna = Me.UctovnaSkupina.OdpisovaSkupina
            End If

            Dim res As String = typUctovnyOdpis & " " & skupinaUctovna
            Return res
        End Get
    End Property


    ''' <summary>
    ''' Returns True only when the card has a monthly row for the month of Datum and that row's
    ''' previous row shows an accounting depreciation of 0. It returns False when either row is
    ''' missing.
    ''' </summary>
    Public Function UkonceneOdpisovaniePredPohybom() As Boolean
        ' SingleOrDefault throws when more than one monthly row matches, so the card must hold at
        ' most one row per year and month.
        Dim op As tOdpisMesacnyMajetok = (From o In Karta.OdpisyMesacne Where o.Rok = Datum.Year And o.Mesiac = Datum.Month Select o).SingleOrDefault
        If op IsNot Nothing Then
            If op.PredchadzajuciOdpis IsNot Nothing AndAlso op.PredchadzajuciOdpis.OdpisUctovny = 0 Then
                Return True
            End If
        End If
        Return False
    End Function

    Protected Overrides Sub OnSaving()
        ' With application logic switched off, the save goes straight to the base and none of the
        ' clearing or recalculation below runs.
        If AplikacnaLogikaVypnuta Then
            MyBase.OnSaving()
        Else
            ' A group has no meaning without a changed method, so it is cleared before the data is
            ' written.
            If DanovyOdpis = eMajetokOdpis.Nezmenený Then
                DanovaSkupina = Nothing
            End If
            If UctovnyOdpis = eMajetokOdpis.Nezmenený Then
                UctovnaSkupina = Nothing
            End If
            ' The card recalculates before the base save, while its depreciation recalculation
            ' waits until OnSaved, after this movement has been saved.
            If Karta IsNot Nothing Then Karta.Prepocet()
            MyBase.OnSaving()
        End If
    End Sub

    Protected Overrides Sub OnSaved()
        If AplikacnaLogikaVypnuta Then
            MyBase.OnSaved()
        Else
            If Karta IsNot Nothing Then
                ' Runs only after the save has finished, and again only when application logic is
                ' on and a card is set.
                Karta.PrepocetOdpisov(0, False)
            End If
            MyBase.OnSaved()
        End If
    End Sub
    ''' <summary>
    ''' XPO calls AfterConstruction only for newly created objects, not for loaded ones, so only new
    ''' movements get this default.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        ' Now includes the time of day, so a new movement's Datum is not a midnight date until the
        ' user changes it.
        Datum = Now
    End Sub


    Public ReadOnly Property MozemEvidovatUctovnuHodnotu As Boolean
        Get
            ' Accounting value can be recorded for every movement kind except creating or
            ' cancelling an opravna polozka.
            Return Not (DruhPohybu.Typ = eTypPohybuMajetok.TvorbaOpravnejPolozky Or DruhPohybu.Typ = eTypPohybuMajetok.ZrusenieOpravnejPolozky)
        End Get
    End Property
End Class
