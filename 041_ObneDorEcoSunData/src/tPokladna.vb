' Describes a persisted cash register: its code and name, currency, posting accounts, document
' kinds and number series for receipts and expenditures, VAT fulfilment references, opening
' balances, and the settings used for the closing exchange-rate difference. New instances and any
' change of Devizova fill the four VAT fulfilment references by looking up fixed codes through
' DajPlnenie. GenerujZavierkovyKR adds up the included cash documents of this register and
' converts the foreign-currency balance at the rate of the following day. It compares the result
' with the PocStav/Prijem/Vydaj balance and, when they differ, creates a closing document with one
' item on the gain or loss account. The two GenerujZavierkovyKR overloads share the same
' computation and differ only in how the closing moment is formed.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports System.ComponentModel

''' <summary>
''' Trieda Pokladna.
''' Pokladna a jej udaje pre ucely evidencie hotovostnych tokov.
''' </summary>
<Aplikacia(eAplikaciaTyp.ESUcto)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.JednoduchyCastychZmienMalo)>
<NazovTabulky("Pokladňa", "Pokladne")>
<ZachovatPriCisteni(eZachovat.KodNazov)>
<KeyPropertyForImport("Cislo")>
Public Class tPokladna
    Inherits XpoEcoSunRocna
    Implements IPokladnaBankaZKR

    ''' <summary>
    ''' Shared by every tPokladna instance, so it holds one form type for the whole class;
    ''' NonPersistent keeps XPO from trying to map it to a column.
    ''' </summary>
    <NonPersistent()>
    Public Shared EditForm As Type

    ''' <summary>
    ''' Every instance created with a session runs the same setup: a new tPokladnaValidator goes
    ''' through ValidatorGlobal.PridajValidator, and the result is handed to InitValidator.
    ''' </summary>
    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
        InitValidator(ValidatorGlobal.PridajValidator(New tPokladnaValidator))
    End Sub

    ''' <summary>
    ''' Backing fields are written only through SetPropertyValue in the setters, so XPO change
    ''' tracking and OnChanged run; assigning a field directly would bypass both, including the VAT
    ''' reset tied to Devizova.
    ''' </summary>
    Private _cislo As String
    Private _nazov As String
    Private _mena As tMena
    Private _devizova As Boolean
    Private _ucet As tUcetAnalytika
    Private _hS As tHS
    Private _prijemDruhDokladu As tDruhUctDokladu
    Private _prijemCiselnyRad As tCiselnyRad
    Private _vydajDruhDokladu As tDruhUctDokladu
    Private _vydajCiselnyRad As tCiselnyRad
    Private _DphPlnenieNulovaPrijem As tDphPlnenie
    Private _DphPlneniePrijem As tDphPlnenie
    Private _DphPlnenieNulovaVydaj As tDphPlnenie
    Private _DphPlnenieVydaj As tDphPlnenie
    Private _pocstavDatum As Date
    Private _pocstav As Decimal
    Private _pocstavCM As Decimal
    Private _zavKurzDatum As Date
    Private _zavKurzEur As Decimal
    Private _zavKurzUcetZisk As tUcetAnalytika
    Private _zavKurzUcetStrata As tUcetAnalytika
    Private _ucetNakladovy As tUcetAnalytika
    Private _ucetVynosovy As tUcetAnalytika
    Private _zavKurzDruhDokladu As tDruhUctDokladu

    ''' <summary>
    ''' Nulls are turned into empty strings before concatenating, so Cislo "P1" with no Nazov gives
    ''' "P1 " with a trailing space. Because it is a persistent alias, the same expression can be
    ''' used in criteria and sorting, and the getter reads it through EvaluateAlias.
    ''' </summary>
    <PersistentAlias("Concat(IIf(IsNullOrEmpty(Cislo),'',Cislo),' ',IIf(IsNullOrEmpty(Nazov),'',Nazov))"), DXDisplayName(GetType(tSklad), "EcoSunDataRes", "CisloNazov", "Číslo+Názov"), ShowInGridAttribute(InGrid.Vzdy)>
    Public ReadOnly Property CisloNazov() As String
        Get
            Return EvaluateAlias("CisloNazov")
        End Get
    End Property

    <DevExpress.Xpo.DisplayName("Cislo")>
    <DXDisplayName(GetType(tPokladna), "EcoSunDataRes", "Cislo", "Číslo"), ShowInGridAttribute(InGrid.Vzdy)>
    <Persistent("CisloPokladne")>
    Public Property Cislo() As String Implements IPokladnaBankaZKR.Cislo
        Get
            Return _cislo
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Cislo", _cislo, value)
        End Set
    End Property

    <DevExpress.Xpo.DisplayName("Nazov")>
    <DXDisplayName(GetType(tPokladna), "EcoSunDataRes", "Nazov", "Názov"), ShowInGridAttribute(InGrid.Vzdy)>
    Public Property Nazov() As String
        Get
            Return _nazov
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Nazov", _nazov, value)
        End Set
    End Property

    ''' <summary>
    ''' Required by GenerujZavierkovyKR, which reads the closing rate from this currency without
    ''' checking for Nothing.
    ''' </summary>
    <DXDisplayName(GetType(tPokladna), "EcoSunDataRes", "Mena", "Mena")>
    Public Property Mena() As tMena Implements IPokladnaBankaZKR.Mena
        Get
            Return _mena
        End Get
        Set(ByVal value As tMena)
            SetPropertyValue(Of tMena)("Mena", _mena, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPokladna), "EcoSunDataRes", "Devizova", "Devízová")>
    Public Property Devizova() As Boolean
        Get
            Return _devizova
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("Devizova", _devizova, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPokladna), "EcoSunDataRes", "Ucet", "Účet")>
    Public Property Ucet() As tUcetAnalytika
        Get
            Return _ucet
        End Get
        Set(ByVal value As tUcetAnalytika)
            SetPropertyValue(Of tUcetAnalytika)("Ucet", _ucet, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPokladna), "EcoSunDataRes", "HS", "HS")>
    Public Property HS() As tHS Implements IPokladnaBankaZKR.HS
        Get
            Return _hS
        End Get
        Set(ByVal value As tHS)
            SetPropertyValue(Of tHS)("HS", _hS, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPokladna), "EcoSunDataRes", "PrijemDruhDokladu", "Príjem - druh dokladu")>
    <Persistent("PrijemDruhUctDokladu")>
    Public Property PrijemDruhDokladu() As tDruhUctDokladu
        Get
            Return _prijemDruhDokladu
        End Get
        Set(ByVal value As tDruhUctDokladu)
            SetPropertyValue(Of tDruhUctDokladu)("PrijemDruhDokladu", _prijemDruhDokladu, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPokladna), "EcoSunDataRes", "PrijemCiselnyRad", "Príjem - číselný rad")>
    Public Property PrijemCiselnyRad() As tCiselnyRad
        Get
            Return _prijemCiselnyRad
        End Get
        Set(ByVal value As tCiselnyRad)
            SetPropertyValue(Of tCiselnyRad)("PrijemCiselnyRad", _prijemCiselnyRad, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPokladna), "EcoSunDataRes", "VydajDruhDokladu", "Výdaj - druh dokladu")>
    <Persistent("VydajDruhUctDokladu")>
    Public Property VydajDruhDokladu() As tDruhUctDokladu
        Get
            Return _vydajDruhDokladu
        End Get
        Set(ByVal value As tDruhUctDokladu)
            SetPropertyValue(Of tDruhUctDokladu)("VydajDruhDokladu", _vydajDruhDokladu, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPokladna), "EcoSunDataRes", "VydajCiselnyRad", "Výdaj - číselný rad")>
    Public Property VydajCiselnyRad() As tCiselnyRad
        Get
            Return _vydajCiselnyRad
        End Get
        Set(ByVal value As tCiselnyRad)
            SetPropertyValue(Of tCiselnyRad)("VydajCiselnyRad", _vydajCiselnyRad, value)
        End Set
    End Property

    ''' <summary>
    ''' This and the three following VAT fulfilment references are overwritten by NastavPlneniaDPH
    ''' on construction and whenever Devizova changes, so a manual choice is lost when the flag is
    ''' toggled.
    ''' </summary>
    <DXDisplayName(GetType(tDokladTyp), "EcoSunDataRes", "DphPlnenieNulovaPrijem", "DPH plnenie nulová príjem")>
    Public Property DphPlnenieNulovaPrijem() As tDphPlnenie
        Get
            Return _DphPlnenieNulovaPrijem
        End Get
        Set(ByVal value As tDphPlnenie)
            SetPropertyValue(Of tDphPlnenie)("DphPlnenieNulovaPrijem", _DphPlnenieNulovaPrijem, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDokladTyp), "EcoSunDataRes", "DphPlneniePrijem", "DPH plnenie príjem")>
    Public Property DphPlneniePrijem() As tDphPlnenie
        Get
            Return _DphPlneniePrijem
        End Get
        Set(ByVal value As tDphPlnenie)
            SetPropertyValue(Of tDphPlnenie)("DphPlneniePrijem", _DphPlneniePrijem, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDokladTyp), "EcoSunDataRes", "DphPlnenieNulovaVydaj", "DPH plnenie nulová výdaj")>
    Public Property DphPlnenieNulovaVydaj() As tDphPlnenie
        Get
            Return _DphPlnenieNulovaVydaj
        End Get
        Set(ByVal value As tDphPlnenie)
            SetPropertyValue(Of tDphPlnenie)("DphPlnenieNulovaVydaj", _DphPlnenieNulovaVydaj, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDokladTyp), "EcoSunDataRes", "DphPlnenieVydaj", "DPH plnenie výdaj")>
    Public Property DphPlnenieVydaj() As tDphPlnenie
        Get
            Return _DphPlnenieVydaj
        End Get
        Set(ByVal value As tDphPlnenie)
            SetPropertyValue(Of tDphPlnenie)("DphPlnenieVydaj", _DphPlnenieVydaj, value)
        End Set
    End Property

    ''' <summary>
    ''' Not read by the closing computation, which starts from PocStav and PocStavCM regardless of
    ''' this date.
    ''' </summary>
    <DXDisplayName(GetType(tPokladna), "EcoSunDataRes", "PocStavDatum", "Poč.stav dátum")>
    Public Property PocStavDatum() As Date
        Get
            Return _pocstavDatum
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(Of Date)("PocStavDatum", _pocstavDatum, value)
        End Set
    End Property

    ''' <summary>
    ''' Starting value of the Prijem/Vydaj balance; GenerujZavierkovyKR adds all included receipts
    ''' to it and subtracts all included expenditures.
    ''' </summary>
    <DXDisplayName(GetType(tPokladna), "EcoSunDataRes", "PocStav", "Poč.stav")>
    Public Property PocStav() As Decimal
        Get
            Return _pocstav
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("PocStav", _pocstav, value)
        End Set
    End Property

    ''' <summary>
    ''' Starting value of the PrijemCM/VydajCM balance, which GenerujZavierkovyKR divides by the
    ''' closing rate.
    ''' </summary>
    <DXDisplayName(GetType(tPokladna), "EcoSunDataRes", "PocStavCM", "Poč.stav CM")>
    Public Property PocStavCM() As Decimal
        Get
            Return _pocstavCM
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("PocStavCM", _pocstavCM, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPokladna), "EcoSunDataRes", "ZavKurzDatum", "Záv.kurz dátum")>
    Public Property ZavKurzDatum() As Date
        Get
            Return _zavKurzDatum
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(Of Date)("ZavKurzDatum", _zavKurzDatum, value)
        End Set
    End Property

    ''' <summary>
    ''' Not used in the rate computation; MaZavierkovyKR only tests it against the value 999.
    ''' </summary>
    <DXDisplayName(GetType(tPokladna), "EcoSunDataRes", "ZavKurzEur", "Záv.kurz EUR")>
    Public Property ZavKurzEur() As Decimal
        Get
            Return _zavKurzEur
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("ZavKurzEur", _zavKurzEur, value)
        End Set
    End Property

    ''' <summary>
    ''' Account given to the closing item when the rounded difference is positive.
    ''' </summary>
    <DXDisplayName(GetType(tPokladna), "EcoSunDataRes", "ZavKurzUcetZisk", "Záv.kurz účet zisku")>
    Public Property ZavKurzUcetZisk() As tUcetAnalytika Implements IPokladnaBankaZKR.ZavKurzUcetZisk
        Get
            Return _zavKurzUcetZisk
        End Get
        Set(ByVal value As tUcetAnalytika)
            SetPropertyValue(Of tUcetAnalytika)("ZavKurzUcetZisk", _zavKurzUcetZisk, value)
        End Set
    End Property

    ''' <summary>
    ''' Account given to the closing item when the rounded difference is negative.
    ''' </summary>
    <DXDisplayName(GetType(tPokladna), "EcoSunDataRes", "ZavKurzUcetStrata", "Záv.kurz účet straty")>
    Public Property ZavKurzUcetStrata() As tUcetAnalytika Implements IPokladnaBankaZKR.ZavKurzUcetStrata
        Get
            Return _zavKurzUcetStrata
        End Get
        Set(ByVal value As tUcetAnalytika)
            SetPropertyValue(Of tUcetAnalytika)("ZavKurzUcetStrata", _zavKurzUcetStrata, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPokladna), "EcoSunDataRes", "UcetNakladovy", "Účet nákladový")>
    Public Property UcetNakladovy() As tUcetAnalytika
        Get
            Return _ucetNakladovy
        End Get
        Set(ByVal value As tUcetAnalytika)
            SetPropertyValue(Of tUcetAnalytika)("UcetNakladovy", _ucetNakladovy, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPokladna), "EcoSunDataRes", "UcetVynosovy", "Účet výnosový")>
    Public Property UcetVynosovy() As tUcetAnalytika
        Get
            Return _ucetVynosovy
        End Get
        Set(ByVal value As tUcetAnalytika)
            SetPropertyValue(Of tUcetAnalytika)("UcetVynosovy", _ucetVynosovy, value)
        End Set
    End Property

    ''' <summary>
    ''' Gives both the document kind and the next document number for the closing document;
    ''' GenerujZavierkovyKR dereferences it without a Nothing check, so it must be set first.
    ''' </summary>
    <DXDisplayName(GetType(tPokladna), "EcoSunDataRes", "ZavKurzDruhDokladu", "Záv.kurz druh dokladu")>
    Public Property ZavKurzDruhDokladu() As tDruhUctDokladu Implements IPokladnaBankaZKR.ZavKurzDruhDokladu
        Get
            Return _zavKurzDruhDokladu
        End Get
        Set(ByVal value As tDruhUctDokladu)
            SetPropertyValue(Of tDruhUctDokladu)("ZavKurzDruhDokladu", _zavKurzDruhDokladu, value)
        End Set
    End Property

    ''' <summary>
    ''' Constant label returned for every register, independent of Cislo or Nazov.
    ''' </summary>
    Public ReadOnly Property Text As String Implements IPokladnaBankaZKR.Text
        Get
            Return "Pokladňa"
        End Get
    End Property

    ''' <summary>
    ''' The base handler runs first; when AplikacnaLogikaVypnuta is set, the VAT reset is skipped
    ''' entirely.
    ''' </summary>
    Protected Overrides Sub OnChanged(propertyName As String, oldValue As Object, newValue As Object)
        MyBase.OnChanged(propertyName, oldValue, newValue)
        If (AplikacnaLogikaVypnuta) Then Return

        ' Only Devizova triggers the reset. The four VAT setters raise OnChanged again, but with
        ' other property names, so there is no recursion.
        If (propertyName = "Devizova") Then
            NastavPlneniaDPH()
            EndEdit()
        End If
    End Sub

    ''' <summary>
    ''' Nazov pre pouzitie ako popis v menu, spravach atd.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            ' Returns only Cislo, so a register without a number logs as Nothing.
            Return Cislo
        End Get
    End Property

    ''' <summary>
    ''' XPO calls AfterConstruction for newly created objects, not for ones loaded from the
    ''' database; Devizova is still False here, so a new register starts with the domestic codes.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        NastavPlneniaDPH()
    End Sub

    ''' <summary>
    ''' The zero-rate codes N01 and N02 are the same in both branches; only the standard receipt and
    ''' expenditure codes depend on Devizova. A code with no matching record sets its property to
    ''' Nothing.
    ''' </summary>
    Public Sub NastavPlneniaDPH()
        If (Not Devizova) Then
            DphPlnenieNulovaPrijem = DajPlnenie("N01")
            DphPlneniePrijem = DajPlnenie("VT04")
            DphPlnenieNulovaVydaj = DajPlnenie("N02")
            DphPlnenieVydaj = DajPlnenie("PT02")
        Else
            DphPlnenieNulovaPrijem = DajPlnenie("N01")
            DphPlneniePrijem = DajPlnenie("PEU001")
            DphPlnenieNulovaVydaj = DajPlnenie("N02")
            DphPlnenieVydaj = DajPlnenie("PEU01")
        End If
    End Sub
    ''' <summary>
    ''' Looks up the fulfilment by its Kod through a parameterised criterion in this object's unit
    ''' of work, and returns Nothing when no record has that code.
    ''' </summary>
    Private Function DajPlnenie(kod As String) As tDphPlnenie
        Return Uow.FindObject(Of tDphPlnenie)(CriteriaOperator.Parse($"{NameOf(tDphPlnenie.Kod)} = ? ", kod))
    End Function

    ''' <summary>
    ''' Year variant: the closing moment is 31 December of rok at 23:59.
    ''' </summary>
    Public Sub GenerujZavierkovyKR(rok As Integer, Optional CisloDokladu As Long = 0)
        Dim datum As New Date(rok, 12, 31, 23, 59, 0, 0)
        Dim cisloDokZKR As Long
        Dim zavKurz As Decimal
        Dim zaverkovyKR As Decimal

        ' Takes the next number for that moment from the closing document kind; a positive
        ' CisloDokladu replaces it, and zero or a negative value keeps the generated one.
        cisloDokZKR = ZavKurzDruhDokladu.DajDalsieCislo(datum, -1)
        If (CisloDokladu > 0) Then cisloDokZKR = CisloDokladu

        ' The rate is taken for the day after the closing moment, that is 1 January of the
        ' following year. A zero rate means none is entered, and the method exits without creating
        ' anything.
        zavKurz = Mena.DajKurzPreDatum(datum.AddDays(1))
        If (zavKurz = 0) Then
            Return 'kurz neni zadany
        End If

        'vypocet zaverkovy kurzovy rozdiel
        'prevedie stav pokladne v cudzej mene na euro podla kurzu
        Dim stavPokladneVoEuro = (From doklady In Uow.Query(Of tPokladnicnyDoklad)()
                                  Where doklady.Pokladna.Oid = Oid And doklady.Zaradeny
                                  Group doklady By doklady.Pokladna Into prijem = Sum(doklady.Prijem), vydaj = Sum(doklady.Vydaj), prijemcm = Sum(doklady.PrijemCM), vydajcm = Sum(doklady.VydajCM)
                                  Select prijem, vydaj, prijemcm, vydajcm).FirstOrDefault
        Dim PocatocnyStavEUR, PocatocnyStavCM, zaverkovyStavCM As Decimal
        ' The query sums every included (Zaradeny) document of this register with no date filter.
        ' Grouping by Pokladna yields at most one row, and FirstOrDefault gives Nothing when there
        ' are no such documents, in which case only the opening balances count.
        If (stavPokladneVoEuro IsNot Nothing) Then
            PocatocnyStavEUR = PocStav + stavPokladneVoEuro.prijem - stavPokladneVoEuro.vydaj
            PocatocnyStavCM = PocStavCM + stavPokladneVoEuro.prijemcm - stavPokladneVoEuro.vydajcm
        Else
            PocatocnyStavEUR = PocStav
            PocatocnyStavCM = PocStavCM
        End If

        'prevedie stav pokladne na menu Euro
        zaverkovyStavCM = PocatocnyStavCM / zavKurz
        'rozdiel medzi tymto stavom a fakticky zostatok v CM (alebo v pokladni) je zavereckovy kurzovy rozdiel
        zaverkovyKR = Math.Round(zaverkovyStavCM - PocatocnyStavEUR, 2)

        ' Worked example: the PrijemCM/VydajCM balance is 1100 and the Prijem/Vydaj balance is
        ' 1020. At a rate of 1.1, 1100 / 1.1 = 1000.00 and 1000.00 − 1020 = −20.00, a loss.
        ' Math.Round uses banker's rounding to two decimals, so a difference below half a cent
        ' becomes 0 and no document is created.
        If (zaverkovyKR = 0) Then
            Return
        End If

        'vytvori doklad a polozky na zaverecny kurzovy rozdiel.
        'ak je zaverkovy kurzovy rozdiel kladny znamena to ze suma na konte pokladna v cm je mensia ako je suma v kurzovom listku za kurz.
        'preto vznika zisk
        'ak je zaverekovy KR zaporny znamena to ze suma na konte v cm je vacsia ako kurz v kurzovom listku.
        'vznika strata
        Dim zaveroveDoklad As New tPokladnicnyDoklad(Uow)
        ' The new document is linked to this register, flagged ZavierkovyKurzovyRozdiel, keeps the
        ' rate used, and is dated at the closing moment. Nothing is committed here; the document
        ' and its item remain in Uow until the caller commits.
        zaveroveDoklad.Pokladna = Me
        zaveroveDoklad.ZavierkovyKurzovyRozdiel = True
        zaveroveDoklad.Kurz = zavKurz
        zaveroveDoklad.Datum = datum
        zaveroveDoklad.DruhDokladu = ZavKurzDruhDokladu
        zaveroveDoklad.CisloDokladu = cisloDokZKR
        ' A single item carries the whole difference. A positive amount goes to Prijem on the gain
        ' account; a negative one is negated into Vydaj on the loss account, so the stored amount
        ' is never negative. In the example above, Vydaj 20.00 on ZavKurzUcetStrata.
        Dim zavPolozka As New tPokladnicnyDokladPol(Uow)
        zavPolozka.PokladnaDoklad = zaveroveDoklad
        If (zaverkovyKR > 0) Then
            zavPolozka.Prijem = zaverkovyKR
            zavPolozka.Ucet = ZavKurzUcetZisk
        Else
            zavPolozka.Vydaj = -zaverkovyKR
            zavPolozka.Ucet = ZavKurzUcetStrata
        End If
        ' The note names the currency code and register number; the null-conditional only shields
        ' this line, since Mena has already been used for the rate.
        zavPolozka.Poznamka = $"Závierkový kurzový rozdiel {Mena?.KodMeny} pokladne {Cislo}"

    End Sub

    ''' <summary>
    ''' Date variant: the closing moment is the last minute of the given day, whatever its time
    ''' part, so D at 14:30 becomes D at 00:00, plus one day, minus one minute, which is D at 23:59.
    ''' From there the steps match the year overload, so a change to the computation must be made in
    ''' both.
    ''' </summary>
    Public Sub GenerujZavierkovyKR(datumUzavierky As Date, Optional CisloDokladu As Long = 0)
        Dim datum As Date = datumUzavierky.Date.AddDays(1).AddMinutes(-1)
        Dim cisloDokZKR As Long
        Dim zavKurz As Decimal
        Dim zaverkovyKR As Decimal

        cisloDokZKR = ZavKurzDruhDokladu.DajDalsieCislo(datum, -1)
        If (CisloDokladu > 0) Then cisloDokZKR = CisloDokladu

        ' The rate comes from the day after the closing day; as in the year variant, zero ends the
        ' method with nothing created.
        zavKurz = Mena.DajKurzPreDatum(datum.AddDays(1))
        If (zavKurz = 0) Then
            Return 'kurz neni zadany
        End If

        'vypocet zaverkovy kurzovy rozdiel
        'prevedie stav pokladne v cudzej mene na euro podla kurzu
        Dim stavPokladneVoEuro = (From doklady In Uow.Query(Of tPokladnicnyDoklad)()
                                  Where doklady.Pokladna.Oid = Oid And doklady.Zaradeny
                                  Group doklady By doklady.Pokladna Into prijem = Sum(doklady.Prijem), vydaj = Sum(doklady.Vydaj), prijemcm = Sum(doklady.PrijemCM), vydajcm = Sum(doklady.VydajCM)
                                  Select prijem, vydaj, prijemcm, vydajcm).FirstOrDefault
        Dim PocatocnyStavEUR, PocatocnyStavCM, zaverkovyStavCM As Decimal
        ' Same aggregate as the year variant, again over all included documents of this register
        ' regardless of their date relative to datumUzavierky.
        If (stavPokladneVoEuro IsNot Nothing) Then
            PocatocnyStavEUR = PocStav + stavPokladneVoEuro.prijem - stavPokladneVoEuro.vydaj
            PocatocnyStavCM = PocStavCM + stavPokladneVoEuro.prijemcm - stavPokladneVoEuro.vydajcm
        Else
            PocatocnyStavEUR = PocStav
            PocatocnyStavCM = PocStavCM
        End If

        'prevedie stav pokladne na menu Euro
        zaverkovyStavCM = PocatocnyStavCM / zavKurz
        'rozdiel medzi tymto stavom a fakticky zostatok v CM (alebo v pokladni) je zavereckovy kurzovy rozdiel
        zaverkovyKR = Math.Round(zaverkovyStavCM - PocatocnyStavEUR, 2)

        ' An amount that rounds to zero produces no document, but the document number has already
        ' been requested above.
        If (zaverkovyKR = 0) Then
            Return
        End If

        'vytvori doklad a polozky na zaverecny kurzovy rozdiel.
        'ak je zaverkovy kurzovy rozdiel kladny znamena to ze suma na konte pokladna v cm je mensia ako je suma v kurzovom listku za kurz.
        'preto vznika zisk
        'ak je zaverekovy KR zaporny znamena to ze suma na konte v cm je vacsia ako kurz v kurzovom listku.
        'vznika strata
        Dim zaveroveDoklad As New tPokladnicnyDoklad(Uow)
        ' Same document setup as the year variant, with the date set to the last minute of
        ' datumUzavierky.
        zaveroveDoklad.Pokladna = Me
        zaveroveDoklad.ZavierkovyKurzovyRozdiel = True
        zaveroveDoklad.Kurz = zavKurz
        zaveroveDoklad.Datum = datum
        zaveroveDoklad.DruhDokladu = ZavKurzDruhDokladu
        zaveroveDoklad.CisloDokladu = cisloDokZKR
        Dim zavPolozka As New tPokladnicnyDokladPol(Uow)
        zavPolozka.PokladnaDoklad = zaveroveDoklad
        ' The sign rule and accounts are identical to the year variant: a gain goes to Prijem, a
        ' loss goes as a positive Vydaj.
        If (zaverkovyKR > 0) Then
            zavPolozka.Prijem = zaverkovyKR
            zavPolozka.Ucet = ZavKurzUcetZisk
        Else
            zavPolozka.Vydaj = -zaverkovyKR
            zavPolozka.Ucet = ZavKurzUcetStrata
        End If
        zavPolozka.Poznamka = $"Závierkový kurzový rozdiel {Mena?.KodMeny} pokladne {Cislo}"

    End Sub
    ''' <summary>
    ''' True only when ZavKurzEur is exactly 999; any other value, including 0, gives False.
    ''' </summary>
    Public Function MaZavierkovyKR() As Boolean
        Return ZavKurzEur = 999
    End Function

End Class
