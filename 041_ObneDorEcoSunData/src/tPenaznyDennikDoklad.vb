' Models a money-journal document persisted through DevExpress XPO. It owns its journal items in
' Polozky, rolls their receipt, expense, base and VAT amounts up into its own fields, and derives
' running balances within its journal agenda. On save, OnSaving takes the period from the first
' item and deletes a document that has no items. It then runs Prepocet (Sumcen,
' AktualizujDPHaSumar, the UI callback) and PohybClenenie, which rebuilds each item's S0xx
' movement columns, with DajCiastkaADPHKratene computing the proportional-deduction and
' coefficient reductions. OnChanged keeps currency, foreign-currency moves and document numbers on
' linked payments in step with header edits, while NastavDruhCislo and DajMaxCisloDokladu assign
' type and number from the agenda's number series.
Option Strict On
Option Explicit On
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports System.ComponentModel
Imports ObneDor.Fw.Win
Imports System.Linq

'''<summary>Peňažný denník doklad.</summary>
<VXOznac(VXOznacAttribute.TypOznacovaniaVX.VXAgenda)>
<Aplikacia(eAplikaciaTyp.EcoSunData)>
<NazovTabulky("Peňažný denník doklad", "Peňažný denník doklady")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Nie)> Public Class tPenaznyDennikDoklad
    Inherits XpoEcoSunObdobie

    <NonPersistent> Public Shared EditForm As Type
    ''' <summary>
    ''' When True, AktualizujDPHaSumar skips rebuilding the VAT summary lines and the per-item VAT
    ''' totals; Sumcen still runs in Prepocet.
    ''' </summary>
    <NonPersistent> Public LenSumar As Boolean = False
    <NonPersistent> Public CommitZInejAgendy As Boolean = False
    ''' <summary>
    ''' Optional callback invoked at the end of Prepocet, after totals and VAT lines are current;
    ''' its Boolean result is ignored, and FormFunctionsRelease sets it back to Nothing.
    ''' </summary>
    Public FuncAktualizujUI As Func(Of Boolean) = Nothing
    <NonPersistent> Public BolZluceny As Boolean = False 'Zistuje ktory doklad je vytvarany zo selecteho
    Private _AktualnaPolozka As tPenaznyDennik

    ''' <summary>Nastavit na true, aby programovo pripocitania a odpocitania prikazom Zaokruh boli prepocitane okamzite</summary>
    <NonPersistent> Public OkamzityPrepocet As Boolean = True

    ''' <summary>
    ''' Each instance registers a new tPenaznyDennikDokladValidator through
    ''' ValidatorGlobal.PridajValidator and passes the returned validator to InitValidator.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)

        Dim validator = ValidatorGlobal.PridajValidator(New tPenaznyDennikDokladValidator)
        InitValidator(validator)
    End Sub

    <NonPersistent> Public Property AktualnaPolozka As tPenaznyDennik
        Get
            Return _AktualnaPolozka
        End Get
        Set(value As tPenaznyDennik)
            _AktualnaPolozka = value
        End Set
    End Property

    ''' <summary>
    ''' Marked Nekopirovat; when CisloDokladu changes on a saved document, OnChanged writes the new
    ''' number into this document's CisloFa and into each of its Uhrady.
    ''' </summary>
    Private _dokladFS As tDokladFS
    ''' <summary>Doklad fakturovanie vazba na polozku doklad</summary>
    <Nekopirovat>
    Public Property DokladFS As tDokladFS
        Get
            Return _dokladFS
        End Get
        Set(value As tDokladFS)
            SetPropertyValue(Of tDokladFS)("DokladFS", _dokladFS, value)
        End Set
    End Property

    Private _zjednodusenyDoklad As Boolean
    ''' <summary>Zjednodušený doklad nastavuje sa ak chce užívateľ uvádzať count v množstve namiesto kg (zvyčajne - 1 kg je jedna fľaša)</summary>
    <DXDisplayName(GetType(tPokladnicnyDoklad), "EcoSunDataRes", "zjednodusenyDoklad", "Zjednodušený doklad")>
    Public Property ZjednodusenyDoklad As Boolean
        Get
            Return _zjednodusenyDoklad
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("ZjednodusenyDoklad", _zjednodusenyDoklad, value)
        End Set
    End Property

    Private _eRP As Boolean
    ''' <summary>Doklad pochádza z ERP </summary>
    <DXDisplayName(GetType(tDph), "EcoSunDataRes", "ERP", "Doklad z ERP")>
    Public Property ERP As Boolean
        Get
            Return _eRP
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("ERP", _eRP, value)
        End Set
    End Property

    Private _zaradeny As Boolean
    <DXDisplayName(GetType(tPenaznyDennikDoklad), "EcoSunDataRes", "Zaradeny", "Zaradený")> <Indexed()>
    Public Property Zaradeny As Boolean
        Get
            Return _zaradeny
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("Zaradeny", _zaradeny, value)
        End Set
    End Property

    Private _nezaradeny As Boolean
    <DXDisplayName(GetType(tPenaznyDennikDoklad), "EcoSunDataRes", "Nezaradeny", "Nezaradený")> <Indexed()>
    Public Property Nezaradeny As Boolean
        Get
            Return _nezaradeny
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("Nezaradeny", _nezaradeny, value)
        End Set
    End Property

    ''' <summary>
    ''' The journal agenda: running balances sum only documents of the same agenda, and it supplies
    ''' the currency, the document types and the number series used by NastavDruhCislo and
    ''' DajMaxCisloDokladu.
    ''' </summary>
    Private _agendaDennik As tAgendaPenaznyDennik
    <DXDisplayName(GetType(tPenaznyDennikDoklad), "EcoSunDataRes", "AgendaDennik", "Agenda peňažného denníka")> <Indexed()>
    Public Property AgendaDennik As tAgendaPenaznyDennik
        Get
            Return _agendaDennik
        End Get
        Set(value As tAgendaPenaznyDennik)
            SetPropertyValue(Of tAgendaPenaznyDennik)("AgendaDennik", _agendaDennik, value)
        End Set
    End Property

    ''' <summary>
    ''' Third key of the running-balance order; changing it on a saved document makes OnChanged
    ''' renumber linked payments, salda and documents.
    ''' </summary>
    Private _cisloDokladu As Long
    <DXDisplayName(GetType(tPenaznyDennikDoklad), "EcoSunDataRes", "CisloDokladu", "Číslo dokladu")> <Indexed()> <DevExpress.Utils.Filtering.FilterLookup()>
    Public Property CisloDokladu As Long
        Get
            Return _cisloDokladu
        End Get
        Set(value As Long)
            SetPropertyValue(Of Long)("CisloDokladu", _cisloDokladu, value)
        End Set
    End Property

    Private _druhDokladu As tDruhUctDokladu
    <DXDisplayName(GetType(tPenaznyDennikDoklad), "EcoSunDataRes", "DruhDokladu", "Druh dokladu")> <Indexed()> <Persistent("DruhDokladu")>
    Public Property DruhDokladu As tDruhUctDokladu
        Get
            Return _druhDokladu
        End Get
        Set(value As tDruhUctDokladu)
            SetPropertyValue(Of tDruhUctDokladu)("DruhDokladu", _druhDokladu, value)
        End Set
    End Property

    ''' <summary>
    ''' First key of the running-balance order; it also serves as the mask date for numbering and as
    ''' every date argument passed to the VAT rebuild.
    ''' </summary>
    Private _datum As Date
    <DXDisplayName(GetType(tPenaznyDennikDoklad), "EcoSunDataRes", "Datum", "Dátum")>
    Public Property Datum As Date
        Get
            Return _datum
        End Get
        Set(value As Date)
            SetPropertyValue(Of Date)("Datum", _datum, value)
        End Set
    End Property

    ''' <summary>
    ''' Direction of the document; NastavDruhCislo and DajMaxCisloDokladu choose type and number
    ''' series from it, and it is the second key of the balance order.
    ''' </summary>
    Private _pV As ePoklPohyb
    <DXDisplayName(GetType(tPenaznyDennikDoklad), "EcoSunDataRes", "PV", "PV")> <ShowInGrid(InGrid.Default)>
    Public Property PV As ePoklPohyb
        Get
            Return _pV
        End Get
        Set(value As ePoklPohyb)
            SetPropertyValue(Of ePoklPohyb)("PV", _pV, value)
        End Set
    End Property

    ''' <summary>
    ''' Overwritten by Sumcen and AktualizujSumy with the sum of the item receipts, so a value set
    ''' directly lasts only until the next recalculation.
    ''' </summary>
    Private _prijem As Decimal
    <DXDisplayName(GetType(tPenaznyDennikDoklad), "EcoSunDataRes", "Prijem", "Príjem")> <ShowInGrid(InGrid.Default)>
    Public Property Prijem As Decimal
        Get
            Return _prijem
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Prijem", _prijem, value)
        End Set
    End Property

    Private _vydaj As Decimal
    <DXDisplayName(GetType(tPenaznyDennikDoklad), "EcoSunDataRes", "Vydaj", "Výdaj")> <ShowInGrid(InGrid.Default)>
    Public Property Vydaj As Decimal
        Get
            Return _vydaj
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Vydaj", _vydaj, value)
        End Set
    End Property

    ''' <summary>
    ''' Sum of the items' PreplatokUhrady with nulls counted as 0, defined as a PersistentAlias so
    ''' the same expression is available to XPO criteria.
    ''' </summary>
    <PersistentAlias("Polozky.Sum(IsNull(PreplatokUhrady,0))")>
    <DXDisplayName(GetType(tPenaznyDennikDoklad), "EcoSunDataRes", "PreplatokUhrady", "Preplatky úhrad")>
    Public ReadOnly Property PreplatokUhrady As Decimal
        Get
            PreplatokUhrady = CType(EvaluateAlias("PreplatokUhrady"), Decimal)
        End Get
    End Property

    ''' <summary>
    ''' Celkom plus the summed overpayments; for example Zaklad 100, Dph 20 and overpayments 5 give
    ''' 125.
    ''' </summary>
    <PersistentAlias("Celkom + IsNull(PreplatokUhrady,0)")>
    <DXDisplayName(GetType(tPenaznyDennikDoklad), "EcoSunDataRes", "CelkomRozpisUhrady", "Celkom vrátane preplatkov")>
    Public ReadOnly Property CelkomRozpisUhrady As Decimal
        Get
            CelkomRozpisUhrady = CType(EvaluateAlias("CelkomRozpisUhrady"), Decimal)
        End Get
    End Property

    ''' <summary>
    ''' Filled by Sumcen from the items' Zaklad; together with Dph it forms the Celkom alias.
    ''' </summary>
    Private _zaklad As Decimal
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "Zaklad", "Základ")>
    Public Property Zaklad As Decimal
        Get
            Return _zaklad
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Zaklad", _zaklad, value)
        End Set
    End Property

    Private _dph As Decimal
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "DPH", "DPH")>
    Public Property Dph As Decimal
        Get
            Return _dph
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Dph", _dph, value)
        End Set
    End Property

    ''' <summary>
    ''' Evaluated from the alias Zaklad+Dph, so it reflects whatever Sumcen last wrote into those
    ''' two fields.
    ''' </summary>
    <ShowInGrid(InGrid.Default)> <PersistentAlias("Zaklad+Dph")> <DevExpress.Utils.Filtering.FilterLookup()>
    Public ReadOnly Property Celkom As Decimal
        Get
            Return CType(EvaluateAlias("Celkom"), Decimal)
        End Get
    End Property

    <ShowInGrid(InGrid.Default)> <DXDisplayName(GetType(tPenaznyDennikDoklad), "EcoSunDataRes", "SadzbyDPH", "Sadzby DPH")> <NonPersistent()>
    Public ReadOnly Property SadzbyDPH As String
        Get
            ' Lists the distinct VAT percentages of the data-carrying item VAT lines in ascending
            ' order, comma-joined; lines without a rate are ignored, so rates 20, 10, 20 give "10,
            ' 20" and no lines give an empty string.
            If PomocnePolozkyDPH Is Nothing OrElse PomocnePolozkyDPH.Count = 0 Then Return String.Empty
            Dim zoznam = PomocnePolozkyDPH.OfType(Of tPenaznyDennikDPH).Where(Function(p) p.DphSadzba IsNot Nothing).Select(Function(p) p.DphSadzba.Percento).Distinct.OrderBy(Function(p) p).ToList
            Return String.Join(", ", zoznam)
        End Get
    End Property

    Private _staryZostatok As Decimal
    Private _novyZostatok As Decimal
    <ShowInGrid(InGrid.Default)> <DXDisplayName(GetType(tPenaznyDennikDoklad), "EcoSunDataRes", "StaryZostatok", "Starý zostatok")>
    Public ReadOnly Property StaryZostatok As Decimal
        Get
            ' Opening balance is the agenda's PocStav plus receipts minus expenses of the agenda's
            ' documents that sort before this one by Datum, PV, CisloDokladu. For example PocStav
            ' 1000 with earlier documents of +200 and -50 gives 1150. A computed 0 is
            ' indistinguishable from "not yet computed", so a zero balance is recomputed on every
            ' read; a nonzero one is reused.
            If _staryZostatok = 0 Then
                Dim qdoklady = New DevExpress.Xpo.XPQuery(Of tPenaznyDennikDoklad)(Uow)
                Dim q2 = From d In qdoklady
                         Order By d.Datum, d.PV, d.CisloDokladu
                         Where d.AgendaDennik Is Me.AgendaDennik
                ' Only Oid and the two amounts are projected, and the list is materialized so the
                ' running sum is computed in memory.
                Dim aaa = q2.Select(Function(x) New With {x.Oid, x.Prijem, x.Vydaj}).ToList
                ' TakeWhile stops at this document's Oid; when it is not in the result, every
                ' document of the agenda is summed.
                Dim prepoctene = aaa.TakeWhile(Function(d) d.Oid <> Me.Oid)
                Dim zmena = prepoctene.Aggregate(0D, Function(zostatok, doklad) zostatok + doklad.Prijem - doklad.Vydaj)
                _staryZostatok = AgendaDennik.PocStav + zmena
            End If
            Return _staryZostatok
        End Get
    End Property

    <ShowInGrid(InGrid.Default)> <DXDisplayName(GetType(tPenaznyDennikDoklad), "EcoSunDataRes", "Zostatok", "Zostatok")>
    Public ReadOnly Property Zostatok As Decimal
        Get
            ' Closing balance after this document: StaryZostatok 1150 with Prijem 30 and Vydaj 0
            ' gives 1180.
            Return StaryZostatok + Prijem - Vydaj
        End Get
    End Property

    Private _prijemCM As Decimal
    <DXDisplayName(GetType(tPenaznyDennikDoklad), "EcoSunDataRes", "PrijemCM", "Príjem v CM")> <ShowInGrid(InGrid.Default)>
    Public Property PrijemCM As Decimal
        Get
            Return _prijemCM
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("PrijemCM", _prijemCM, value)
        End Set
    End Property

    Private _vydajCM As Decimal
    <DXDisplayName(GetType(tPenaznyDennikDoklad), "EcoSunDataRes", "VydajCM", "Výdaj v CM")> <ShowInGrid(InGrid.Default)>
    Public Property VydajCM As Decimal
        Get
            Return _vydajCM
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("VydajCM", _vydajCM, value)
        End Set
    End Property

    Private _staryZostatokCM As Decimal
    Private _novyZostatokCM As Decimal
    <ShowInGrid(InGrid.Default)> <DXDisplayName(GetType(tPenaznyDennikDoklad), "EcoSunDataRes", "StaryZostatokCM", "Starý zostatok v CM")>
    Public ReadOnly Property StaryZostatokCM As Decimal
        Get
            ' Same running-balance computation as StaryZostatok, but over PrijemCM and VydajCM
            ' starting from the agenda's PocStavCM; a zero result is likewise recomputed on every
            ' read.
            If _staryZostatokCM = 0 Then
                Dim qdoklady = New DevExpress.Xpo.XPQuery(Of tPenaznyDennikDoklad)(Uow)
                Dim q2 = From d In qdoklady
                         Order By d.Datum, d.PV, d.CisloDokladu
                         Where d.AgendaDennik Is Me.AgendaDennik
                Dim aaa = q2.Select(Function(x) New With {x.Oid, x.PrijemCM, x.VydajCM}).ToList
                Dim prepoctene = aaa.TakeWhile(Function(d) d.Oid <> Me.Oid)
                Dim zmena = prepoctene.Aggregate(0D, Function(zostatok, doklad) zostatok + doklad.PrijemCM - doklad.VydajCM)
                _staryZostatokCM = AgendaDennik.PocStavCM + zmena
            End If
            Return _staryZostatokCM
        End Get
    End Property

    <ShowInGrid(InGrid.Default)> <DXDisplayName(GetType(tPenaznyDennikDoklad), "EcoSunDataRes", "ZostatokCM", "Zostatok v CM")>
    Public ReadOnly Property ZostatokCM As Decimal
        Get
            Return StaryZostatokCM + PrijemCM - VydajCM
        End Get
    End Property

    Private _cudziaMena As Boolean
    <ShowInGrid(InGrid.Default)> <DXDisplayName(GetType(tPenaznyDennikDoklad), "EcoSunDataRes", "CudziaMena", "Cudzia mena")>
    Public Property CudziaMena As Boolean
        Get
            Return _cudziaMena
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("CudziaMena", _cudziaMena, value)
        End Set
    End Property

    Private _Mena As tMena
    <ShowInGrid(InGrid.Default)> <DXDisplayName(GetType(tPenaznyDennikDoklad), "EcoSunDataRes", "Mena", "Mena")>
    Public Property Mena As tMena
        Get
            Return _Mena
        End Get
        Set(value As tMena)
            SetPropertyValue(Of tMena)("Mena", _Mena, value)
        End Set
    End Property

    ''' <summary>
    ''' Stored in column KurzCM; a change makes OnChanged recompute every item's foreign-currency
    ''' moves.
    ''' </summary>
    Private _kurz As Decimal
    <DXDisplayName(GetType(tPenaznyDennikDoklad), "EcoSunDataRes", "Kurz", "Kurz")>
    <Persistent("KurzCM")>
    Public Property Kurz As Decimal
        Get
            Return _kurz
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Kurz", _kurz, value)
        End Set
    End Property

    Private _idBlocku As String
    ''' <summary>ID bločku - pri káve je to oid k appkl</summary>
    <Nekopirovat>
    <DXDisplayName(GetType(tPokladnicnyDoklad), "EcoSunDataRes", "IdBlocku", "ID bločku")>
    Public Property IdBlocku As String
        Get
            Return _idBlocku
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("IdBlocku", _idBlocku, value)
        End Set
    End Property

    Private _poradoveCisloBlocku As Integer
    ''' <summary>Poradové číslo bločku (vydané ekokasou alebo iným zariadením)</summary>
    <Nekopirovat>
    <DXDisplayName(GetType(tPokladnicnyDoklad), "EcoSunDataRes", "PoradoveCisloBlocku", "Poradové čislo bločku")>
    Public Property PoradoveCisloBlocku As Integer
        Get
            Return _poradoveCisloBlocku
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("PoradoveCisloBlocku", _poradoveCisloBlocku, value)
        End Set
    End Property

    Private _dkpBlocku As String
    <Nekopirovat>
    <DXDisplayName(GetType(tPokladnicnyDoklad), "EcoSunDataRes", "DkpBlocku", "DKP bločku")>
    Public Property DkpBlocku As String
        Get
            Return _dkpBlocku
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("DkpBlocku", _dkpBlocku, value)
        End Set
    End Property

    ''' <summary>
    ''' Delayed-loaded rich text; besides storing the value, the setter calls SetRtfText with the
    ''' name PoznamkaText.
    ''' </summary>
    <Delayed("PoznamkaData"), Size(-1), RtfObsah()> <DXDisplayName(GetType(tPenaznyDennikDoklad), "EcoSunDataRes", "Poznamka", "Poznámka")>
    Public Property Poznamka As String
        Get
            Return CStr(PoznamkaData.Value)
        End Get
        Set(value As String)
            PoznamkaData.Value = value
            SetRtfText("PoznamkaText", value)
        End Set
    End Property
    <Delayed("PoznamkaDataText"), Size(-1)> <DXDisplayName(GetType(tPenaznyDennikDoklad), "EcoSunDataRes", "PoznamkaText", "Poznámka text")>
    Public Property PoznamkaText As String
        Get
            Return CStr(PoznamkaDataText.Value)
        End Get
        Set(value As String)
            PoznamkaDataText.Value = value
        End Set
    End Property
    ''' <summary>
    ''' Holders for the two delayed properties; XPO fetches their contents only when Poznamka or
    ''' PoznamkaText is read.
    ''' </summary>
    Private PoznamkaData As New XPDelayedProperty
    Private PoznamkaDataText As New XPDelayedProperty

    Private _oznacX As String
    <ShowInGrid(InGrid.Default)> <Size(1)> <DXDisplayName(GetType(tPenaznyDennikDoklad), "EcoSunDataRes", "OznacX", "X")> <Indexed()> <GroupField("Príznaky")>
    Public Property OznacX As String
        Get
            Return _oznacX
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("OznacX", _oznacX, value)
        End Set
    End Property

    Private _OznacVx As String
    <ShowInGrid(InGrid.Default)> <Size(100)> <DXDisplayName(GetType(tOrganizaciaBase), "EcoSunDataRes", "OznacVx", "Označ V")> <Indexed()> <GroupField("Príznaky")>
    Public Property OznacVx As String
        Get
            Return _OznacVx
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("OznacVx", _OznacVx, value)
        End Set
    End Property

    Private _zaznam As String
    <ShowInGrid(InGrid.Default)> <Size(8)> <DXDisplayName(GetType(tPenaznyDennikDoklad), "EcoSunDataRes", "Zaznam", "Záznam")> <Indexed()> <GroupField("Príznaky")>
    Public Property Zaznam As String
        Get
            Return _zaznam
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Zaznam", _zaznam, value)
        End Set
    End Property

#Region "Kolekcie"
    ''' <summary>
    ''' Aggregated association, so the items are owned by the document and deleted with it; OnSaving
    ''' deletes the document itself when this collection is empty.
    ''' </summary>
    <Aggregated(), Association("PenaznyDennik-Doklad", GetType(tPenaznyDennik))>
    Public ReadOnly Property Polozky() As XPCollectionSun
        Get
            Polozky = CType(GetCollection("Polozky"), XPCollectionSun)
        End Get
    End Property

    ''' <summary>
    ''' Document-level VAT summary lines that AktualizujDPHaSumar rebuilds from PomocnePolozkyDPH
    ''' and then rounds.
    ''' </summary>
    <Aggregated, Association("PenaznyDennik-DphPolozka", GetType(tDph)), Nekopirovat>
    Public Overridable ReadOnly Property DphPolozky As XPCollectionSun
        Get
            Return CType(GetCollection("DphPolozky"), XPCollectionSun)
        End Get
    End Property

    Public ReadOnly Property PomocnePolozkyDPH As XPCollectionSun
        Get
            ' Rebuilt on every read: a fresh collection gathering each item's VAT lines whose
            ' ObsahujeData is True; SadzbyDPH and AktualizujDPHaSumar depend on it.
            Dim kolekcia As New XPCollectionSun(Uow, GetType(tPenaznyDennikDPH), False)
            For Each pol As tPenaznyDennik In Polozky
                For Each dphPol As tPenaznyDennikDPH In pol.PolozkyDPH
                    If dphPol.ObsahujeData Then kolekcia.Add(dphPol)
                Next
            Next
            Return kolekcia
        End Get
    End Property

#End Region

    Public Function ZadavatVCudzejMene() As Boolean
        Return CudziaMena
    End Function

    ''' <summary>V tomto pripade rruta periodicita sa ziskava z periodicity citazenej agendy</summary>
    Public Overrides Sub NastavDatumPreMaxCislo(ByRef obdobie As Integer)
        ' Reports -1 as the period when Datum is unset (the Date default), otherwise the
        ' document's ObdobieMesiac, which OnSaving takes from the first item.
        If Datum = Nothing Then
            obdobie = -1
        Else
            obdobie = ObdobieMesiac
        End If
    End Sub

    Public Overrides Sub Prepocet()
        'V prípade volania prepocetu po save to netreba lebo ma tam iné zaokruhlovanie ako obvykle
        If BolPrepocetZEditFormSave Then
            BolPrepocetZEditFormSave = False
            Return
        End If

        ' Order matters: the item totals are summed first, the VAT lines are rebuilt from the
        ' items next, and only then is the UI callback asked to refresh.
        Sumcen()

        'DPH a Sumare
        AktualizujDPHaSumar()

        'Okamziy prepocet Zaokruhovanie do funkcie pri vstpne dokladu nakup zasobu
        If FuncAktualizujUI IsNot Nothing Then
            FuncAktualizujUI.Invoke()
        End If

    End Sub

    ''' <summary>
    ''' Resets all six header totals and re-adds them from every item, so a document without items
    ''' ends with all of them at 0; each intermediate assignment goes through SetPropertyValue.
    ''' </summary>
    Public Sub Sumcen()
        Me.Prijem = 0
        Me.Vydaj = 0
        Me.PrijemCM = 0
        Me.VydajCM = 0
        Me.Zaklad = 0
        Me.Dph = 0
        For Each oPolozka As tPenaznyDennik In Me.Polozky
            Me.Prijem = Me.Prijem + oPolozka.Prijem
            Me.Vydaj = Me.Vydaj + oPolozka.Vydaj
            Me.Zaklad = Me.Zaklad + oPolozka.Zaklad
            Me.Dph = Me.Dph + oPolozka.Dph
            Me.PrijemCM = Me.PrijemCM + oPolozka.PrijemCM
            Me.VydajCM = Me.VydajCM + oPolozka.VydajCM
        Next

    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

    ''' <summary>Vraci prvou polozku dennika doklad</summary>
    Public ReadOnly Property PrvaPolozka As tPenaznyDennik
        Get
            ' First item in the collection's current order, or Nothing when there are none;
            ' Organizacia and the period set in OnSaving both depend on it.
            If Me.Polozky.Count > 0 Then
                Return CType(Me.Polozky(0), tPenaznyDennik)
            Else
                Return Nothing
            End If
        End Get
    End Property

    <VisibleForReport()>
    Public ReadOnly Property Organizacia As tOrganizacia
        Get
            If PrvaPolozka Is Nothing Then Return Nothing
            Return PrvaPolozka.Organizacia
        End Get
    End Property

    Protected Overrides Sub OnSaving()
        ' With application logic switched off, only the base save runs, with no recalculation or
        ' movement rebuild.
        If AplikacnaLogikaVypnuta Then
            MyBase.OnSaving()
            Return
        End If

        MyBase.OnSaving()

        If Not IsDeleted Then
            ' The document's period is copied from the first item, or 0 when there is none.
            Me.ObdobieMesiac = If(PrvaPolozka Is Nothing, 0, PrvaPolozka.ObdobieMesiac)
            ' A document left without items deletes itself; Prepocet and PohybClenenie below run
            ' regardless of IsDeleted.
            If Me.Polozky.Count = 0 Then
                Me.Delete()
            End If
        End If
        Prepocet()
        PohybClenenie()
    End Sub

    Public Sub PohybClenenie()

        ' Settings read once per call: the movement columns that receive the non-deductible part
        ' of the base, the VAT reduction and the coefficient part; a Nothing setting means that
        ' share is not posted anywhere.
        Dim KrateniePohybZaklad = AplikaciaDataEcoSun.Nastavenia(AplikaciaDataEcoSun).KrateniePohybZaklad 'A28
        Dim KrateniePohybDPH = AplikaciaDataEcoSun.Nastavenia(AplikaciaDataEcoSun).KrateniePohybDPH '141
        Dim KratenieBezZakladuPohyb = AplikaciaDataEcoSun.Nastavenia(AplikaciaDataEcoSun).KratenieBezZakladuPohyb '142
        Dim KoeficientPohybDPH = AplikaciaDataEcoSun.Nastavenia(AplikaciaDataEcoSun).KoeficientPohybDPH ' 42
        Dim KoeficientPriebezny = AplikaciaDataEcoSun.Nastavenia(AplikaciaDataEcoSun).KoeficientPriebezny

        For Each oPolozka As tPenaznyDennik In Me.Polozky

            ' Default post-reduction base for every item, including items without PohybClenenie,
            ' which are otherwise left untouched.
            oPolozka.ZakladPoKrateni = oPolozka.Zaklad

            If oPolozka.PohybClenenie IsNot Nothing Then

                ' Items with a movement are rebuilt from zero: every column and both Xsf totals
                ' are cleared before PohybCleneniePolozka adds into them, so repeated saves do not
                ' accumulate.
                oPolozka.S014 = 0
                oPolozka.S015 = 0
                oPolozka.S016 = 0
                oPolozka.S018 = 0
                oPolozka.S019 = 0
                oPolozka.S020 = 0
                oPolozka.S021 = 0
                oPolozka.S022 = 0
                oPolozka.S023 = 0
                oPolozka.S024 = 0
                oPolozka.S025 = 0
                oPolozka.S026 = 0
                oPolozka.S027 = 0
                oPolozka.S028 = 0
                oPolozka.S029 = 0
                oPolozka.S030 = 0
                oPolozka.S031 = 0
                oPolozka.S032 = 0
                oPolozka.XsfPrijem = 0
                oPolozka.XsfVydaj = 0


                Dim ZakladPoKrateni As Decimal = 0
                Dim DphKrateniePohybZaklad As Decimal = 0
                Dim DphKrateniePohybDPH As Decimal = 0
                Dim DphKrateniePohybBezZakladu As Decimal = 0

                ' Each split starts with its full Ciastka as its post-reduction base; the
                ' reduction branch may overwrite it with a reduced share.
                For Each wRozuctovanie As tPenaznyDennikRozuctovanie In oPolozka.Rozuctovanie
                    wRozuctovanie.ZakladPoKrateni = wRozuctovanie.Ciastka
                Next

                ' New-style payment splits: each split is posted at its full Ciastka to its own
                ' movement column, and the rest of the item's processing, including S025/S030 and
                ' the NieJeDPH base, is skipped. A split without a movement stops the save with
                ' ExceptionValidaciaCommit.
                If oPolozka.VerziaRozuctovaniaUhrady = eJuVypocetRozuctovaniaUhrad.Novy Then
                    For Each nRozuctovanie As tPenaznyDennikRozuctovanie In oPolozka.Rozuctovanie
                        If nRozuctovanie.PohybClenenie Is Nothing Then
                            Throw New ExceptionValidaciaCommit("Rozúčtovanie úhrady nemá vyplnený pohyb.")
                        End If

                        PohybCleneniePolozka(oPolozka, nRozuctovanie.PohybClenenie.StlpecPohybu, nRozuctovanie.Ciastka)
                    Next
                    Continue For
                End If

                'Podmienky ked nastane krátenie na pohybe alebo koeficient
                If oPolozka.Uhrada?.Saldo?.Doklad Is Nothing AndAlso JeKratenieAleboKoeficient(oPolozka) Then

                    If oPolozka.PohybClenenie.PrijemVydaj = eJUprijmyVydavky.Rozuctovanie Then
                        ' Passed ByRef; after the first split DajCiastkaADPHKratene sets it True,
                        ' so the VAT-reduction columns are posted once per item rather than once
                        ' per split.
                        Dim boloPredtym As Boolean = False

                        For Each Rozuctovanie As tPenaznyDennikRozuctovanie In oPolozka.Rozuctovanie
                            DphKrateniePohybZaklad = 0
                            Dim hodnoty = DajCiastkaADPHKratene(oPolozka, boloPredtym)
                            Dim CiastkaADphKratene = hodnoty.Item1
                            DphKrateniePohybDPH = hodnoty.Item2
                            ' Each split takes the reduced base in proportion to its share of
                            ' Zaklad: split 40 of Zaklad 100 with a reduced total of 70 gives 28,
                            ' so 12 goes to the KrateniePohybZaklad column and 28 to the split's
                            ' own column. A Zaklad of 0 makes this Decimal division throw.
                            Dim ZakladKrateny = Rozuctovanie.Ciastka / oPolozka.Zaklad * CiastkaADphKratene
                            DphKrateniePohybZaklad = ZakladKrateny

                            'Ak nie je oznaceny pohyb

                            If KrateniePohybZaklad IsNot Nothing Then
                                PohybCleneniePolozka(oPolozka, KrateniePohybZaklad.StlpecPohybu, Rozuctovanie.Ciastka - ZakladKrateny)
                            End If

                            If Rozuctovanie.PohybClenenie IsNot Nothing Then
                                PohybCleneniePolozka(oPolozka, Rozuctovanie.PohybClenenie.StlpecPohybu, DphKrateniePohybZaklad)
                            End If

                            Rozuctovanie.ZakladPoKrateni = DphKrateniePohybZaklad

                        Next

                    Else
                        ' Single-movement item: with Zaklad 100 and a 30 % deduction the reduced
                        ' base is 70, so 30 goes to the KrateniePohybZaklad column and 70 to the
                        ' item's own movement column and to ZakladPoKrateni.
                        Dim hodnoty = DajCiastkaADPHKratene(oPolozka)
                        DphKrateniePohybZaklad = hodnoty.Item1
                        DphKrateniePohybDPH = hodnoty.Item2

                        'Ak nie je oznaceny pohyb
                        If KrateniePohybZaklad IsNot Nothing Then
                            PohybCleneniePolozka(oPolozka, KrateniePohybZaklad.StlpecPohybu, oPolozka.Zaklad - DphKrateniePohybZaklad)
                        End If

                        PohybCleneniePolozka(oPolozka, oPolozka.PohybClenenie.StlpecPohybu, DphKrateniePohybZaklad)
                        oPolozka.ZakladPoKrateni = DphKrateniePohybZaklad
                    End If


                    ' Only the deductible part of the VAT goes to S025 for receipts or S030 for
                    ' expenses: Dph 20 with a reduction of 6 leaves 14, and with no reduction the
                    ' whole Dph is used.
                    If oPolozka.Prijem <> 0 And oPolozka.Dph <> 0 Then
                        If DphKrateniePohybDPH <> 0 Then
                            oPolozka.S025 = oPolozka.Dph - DphKrateniePohybDPH
                        Else
                            oPolozka.S025 = oPolozka.Dph
                        End If
                    End If

                    If oPolozka.Vydaj <> 0 And oPolozka.Dph <> 0 Then
                        If DphKrateniePohybDPH <> 0 Then
                            oPolozka.S030 = oPolozka.Dph - DphKrateniePohybDPH
                        Else
                            oPolozka.S030 = oPolozka.Dph
                        End If
                    End If

                Else

                    ' No reduction: amounts go to their movement columns unchanged, and
                    ' rozuctovanieBoloZapDPH records whether one of them was already a VAT column,
                    ' so Dph is not added a second time below.
                    Dim rozuctovanieBoloZapDPH As Boolean = False

                    If oPolozka.PohybClenenie.PrijemVydaj = eJUprijmyVydavky.Rozuctovanie Then

                        ' Every split must carry a movement; a missing one aborts with a plain
                        ' Exception.
                        For Each r As tPenaznyDennikRozuctovanie In oPolozka.Rozuctovanie
                            If r.PohybClenenie Is Nothing Then
                                Throw New Exception("Chyba - nie je vyplnený pohyb členenia na rozúčtovaní peňažného denníka!")
                            End If
                            PohybCleneniePolozka(oPolozka, r.PohybClenenie.StlpecPohybu, r.Ciastka)
                            If r.PohybClenenie.StlpecPohybu = eJUpohyb.DPH_25 Or r.PohybClenenie.StlpecPohybu = eJUpohyb.PlatbaDPH_30 Then rozuctovanieBoloZapDPH = True
                        Next

                    Else

                        ' With Zaklad 0 the cash amount Prijem+Vydaj is posted instead; for
                        ' example Zaklad 100 on PredajTovaru_14 adds 100 to S014, while Zaklad 0
                        ' with Prijem 50 adds 50.
                        PohybCleneniePolozka(oPolozka, oPolozka.PohybClenenie.StlpecPohybu, If(oPolozka.Zaklad = 0, oPolozka.Prijem + oPolozka.Vydaj, oPolozka.Zaklad))
                        If oPolozka.PohybClenenie.StlpecPohybu = eJUpohyb.DPH_25 Or oPolozka.PohybClenenie.StlpecPohybu = eJUpohyb.PlatbaDPH_30 Then rozuctovanieBoloZapDPH = True
                    End If

                    ' Dph goes to S025 when Prijem is nonzero and to S030 when Vydaj is nonzero;
                    ' an item with both nonzero fills both.
                    If rozuctovanieBoloZapDPH = False Then
                        If oPolozka.Prijem <> 0 And oPolozka.Dph <> 0 Then
                            oPolozka.S025 = oPolozka.Dph
                        End If

                        If oPolozka.Vydaj <> 0 And oPolozka.Dph <> 0 Then
                            oPolozka.S030 = oPolozka.Dph
                        End If
                    End If
                End If

                ' Items marked NieJeDPH keep the whole cash amount as the post-reduction base,
                ' replacing any value set above.
                If oPolozka.UplatnenieDPH = eJuUplatnenieDPH.NieJeDPH Then
                    oPolozka.ZakladPoKrateni = oPolozka.Prijem + oPolozka.Vydaj
                End If


            End If
        Next

    End Sub

    ''' <summary>
    ''' True when any of the four deduction percentages is nonzero or any of the three coefficient
    ''' flags is set.
    ''' </summary>
    Private Function JeKratenieAleboKoeficient(polpol As tPenaznyDennik) As Boolean
        If polpol.PomernyOdpocetNulova <> 0 Or polpol.PomernyOdpocetZakladna <> 0 Or polpol.PomernyOdpocetZnizena <> 0 Or polpol.PomernyOdpocetZnizena2 <> 0 Or polpol.KoeficientZakladna Or polpol.KoeficientZnizena Or polpol.KoeficientZnizena2 Then
            Return True
        End If

        Return False
    End Function

    ''' <summary>
    ''' Returns the pair (reduced base total, VAT reduction total) over the standard, reduced and
    ''' second reduced rates plus the zero-rate base. As a side effect it adds VAT reductions into
    ''' the columns named by KrateniePohybDPH and KoeficientPohybDPH. While Rozuctovanie is not
    ''' Nothing, those postings happen only while the ByRef flag is False, and the call then sets
    ''' the flag True.
    ''' </summary>
    Public Function DajCiastkaADPHKratene(polpol As tPenaznyDennik, Optional ByRef rozuctovanieBoloZapDPH As Boolean = False) As (Decimal, Decimal)
        Dim KoeficientPriebezny = AplikaciaDataEcoSun.Nastavenia(AplikaciaDataEcoSun).KoeficientPriebezny
        Dim KrateniePohybZaklad = AplikaciaDataEcoSun.Nastavenia(AplikaciaDataEcoSun).KrateniePohybZaklad 'A28
        Dim KrateniePohybDPH = AplikaciaDataEcoSun.Nastavenia(AplikaciaDataEcoSun).KrateniePohybDPH '141
        Dim KratenieBezZakladuPohyb = AplikaciaDataEcoSun.Nastavenia(AplikaciaDataEcoSun).KratenieBezZakladuPohyb '142
        Dim KoeficientPohybDPH = AplikaciaDataEcoSun.Nastavenia(AplikaciaDataEcoSun).KoeficientPohybDPH ' 42
        Dim JeRozuctovanie = polpol.Rozuctovanie IsNot Nothing

        Dim ZakladKratenySpolu As Decimal = 0
        Dim DphKrateniePohybDPH As Decimal = 0
        Dim DphKrateniePohybBezZakladu As Decimal = 0
        ' Without any deduction the standard-rate base passes through unreduced.
        Dim ZakladZaokruhleny = polpol.ZakladZakladna
        Dim DphKrateniePohybZaklad As Decimal = 0

        ' Deduction without coefficient: the base is reduced by the percentage and rounded to
        ' cents unless BezKrateniaZakladuZakladna keeps it whole, and the VAT reduction is Dph
        ' times the percentage truncated to cents. Base 100, Dph 20 at 30 % gives base 70 and
        ' reduction 6; Dph 20.05 at 33 % gives Fix(661.65)/100 = 6.61.
        If polpol.PomernyOdpocetZakladna <> 0 AndAlso polpol.KoeficientZakladna = False Then
            If polpol.BezKrateniaZakladuZakladna Then
                ZakladZaokruhleny = polpol.ZakladZakladna
            Else
                ZakladZaokruhleny = polpol.ZakladZakladna * (100 - polpol.PomernyOdpocetZakladna) / 100
                ZakladZaokruhleny = Math.Round(polpol.ZakladZakladna * (100 - polpol.PomernyOdpocetZakladna) / 100, 2, MidpointRounding.AwayFromZero)
                ZakladZaokruhleny = Math.Round(polpol.ZakladZakladna * (100 - polpol.PomernyOdpocetZakladna) / 100, 2, MidpointRounding.ToEven)
                ' Each line overwrites the previous one, so the base kept is Math.Round to 2
                ' places with the default to-even midpoint rule, where 100.005 becomes 100.00.
                ZakladZaokruhleny = Math.Round(polpol.ZakladZakladna * (100 - polpol.PomernyOdpocetZakladna) / 100, 2)
            End If
            DphKrateniePohybZaklad = polpol.DphZakladna * polpol.PomernyOdpocetZakladna / 100
            ' Only this second assignment counts; Fix truncates toward zero, so the VAT reduction
            ' is never rounded up.
            DphKrateniePohybZaklad = Fix(polpol.DphZakladna * polpol.PomernyOdpocetZakladna) / 100

            If KrateniePohybDPH IsNot Nothing AndAlso (JeRozuctovanie = False OrElse rozuctovanieBoloZapDPH = False) Then

                PohybCleneniePolozka(polpol, KrateniePohybDPH.StlpecPohybu, DphKrateniePohybZaklad)
            End If

        End If


        'Koeficient sa určí len ak nie je odpočet
        If polpol.KoeficientZakladna AndAlso KoeficientPriebezny <> 0 AndAlso polpol.PomernyOdpocetZakladna = 0 Then
            DphKrateniePohybBezZakladu = polpol.DphZakladna * (1 - KoeficientPriebezny)
            DphKrateniePohybBezZakladu = Fix(polpol.DphZakladna * (1 - KoeficientPriebezny) * 100) / 100

            If KoeficientPohybDPH IsNot Nothing AndAlso (JeRozuctovanie = False OrElse rozuctovanieBoloZapDPH = False) Then
                PohybCleneniePolozka(polpol, KoeficientPohybDPH.StlpecPohybu, DphKrateniePohybBezZakladu)
            End If

        End If

        ' Deduction and coefficient together: proportional part a = Fix(Dph × percent)/100, then
        ' coefficient part b = Round((Dph − a) × (1 − K), 2) away from zero, and the two are
        ' posted to separate columns. Dph 20 at 30 % with K 0.75 gives a = 6 and b = 3.50.
        If polpol.PomernyOdpocetZakladna <> 0 AndAlso polpol.KoeficientZakladna AndAlso KoeficientPriebezny <> 0 Then
            If polpol.BezKrateniaZakladuZakladna Then
                ZakladZaokruhleny = polpol.ZakladZakladna
            Else
                ZakladZaokruhleny = polpol.ZakladZakladna * (100 - polpol.PomernyOdpocetZakladna) / 100
                ZakladZaokruhleny = Math.Round(polpol.ZakladZakladna * (100 - polpol.PomernyOdpocetZakladna) / 100, 2, MidpointRounding.AwayFromZero)
            End If
            Dim DphKrateniePohybZakladx As Decimal = polpol.DphZakladna * (100 - polpol.PomernyOdpocetZakladna) / 100 * KoeficientPriebezny

            DphKrateniePohybZaklad = polpol.DphZakladna - DphKrateniePohybZakladx
            Dim pohybkrateniezaklpridnitiNaZakladDPH As Decimal = Fix((polpol.DphZakladna * polpol.PomernyOdpocetZakladna)) / 100
            Dim pohybbezkrateniezaklpridnitiNaDph As Decimal = Math.Round((polpol.DphZakladna - pohybkrateniezaklpridnitiNaZakladDPH) * (1 - KoeficientPriebezny), 2, MidpointRounding.AwayFromZero)

            ' Rebuilt from the rounded parts so the deductible amount and the reduction add back
            ' to Dph exactly: 20 − 6 − 3.50 = 10.50 deductible, and a reduction of 9.50.
            DphKrateniePohybZakladx = polpol.DphZakladna - pohybkrateniezaklpridnitiNaZakladDPH - pohybbezkrateniezaklpridnitiNaDph
            DphKrateniePohybZaklad = polpol.DphZakladna - DphKrateniePohybZakladx

            If KrateniePohybDPH IsNot Nothing AndAlso (JeRozuctovanie = False OrElse rozuctovanieBoloZapDPH = False) Then
                PohybCleneniePolozka(polpol, KrateniePohybDPH.StlpecPohybu, pohybkrateniezaklpridnitiNaZakladDPH)
            End If

            If KoeficientPohybDPH IsNot Nothing AndAlso (JeRozuctovanie = False OrElse rozuctovanieBoloZapDPH = False) Then
                PohybCleneniePolozka(polpol, KoeficientPohybDPH.StlpecPohybu, pohybbezkrateniezaklpridnitiNaDph)
            End If

        End If

        ' A separate base-only percentage replaces the base computed above, without rounding: base
        ' 100 at 25 % gives 75.
        If polpol.PomernyOdpocetZakladZakladna <> 0 Then
            ZakladZaokruhleny = polpol.ZakladZakladna * (100 - polpol.PomernyOdpocetZakladZakladna) / 100
        End If

        ' Accumulates this rate. In the deduction-plus-coefficient case DphKrateniePohybBezZakladu
        ' is still 0, since the coefficient-only branch requires a zero percentage, so only
        ' DphKrateniePohybZaklad is added.
        ZakladKratenySpolu = ZakladKratenySpolu + ZakladZaokruhleny
        DphKrateniePohybDPH = DphKrateniePohybDPH + (DphKrateniePohybZaklad + DphKrateniePohybBezZakladu)


        'zaklad
        ZakladZaokruhleny = polpol.ZakladZnizena
        DphKrateniePohybBezZakladu = 0
        DphKrateniePohybZaklad = 0
        If polpol.PomernyOdpocetZnizena <> 0 AndAlso polpol.KoeficientZnizena = False Then
            If polpol.BezKrateniaZakladuZnizena Then
                ZakladZaokruhleny = polpol.ZakladZnizena
            Else
                ZakladZaokruhleny = polpol.ZakladZnizena * (100 - polpol.PomernyOdpocetZnizena) / 100
                ZakladZaokruhleny = Math.Round(polpol.ZakladZnizena * (100 - polpol.PomernyOdpocetZnizena) / 100, 2, MidpointRounding.AwayFromZero)
            End If
            DphKrateniePohybZaklad = polpol.DphZnizena * polpol.PomernyOdpocetZnizena / 100
            DphKrateniePohybZaklad = Fix(polpol.DphZnizena * polpol.PomernyOdpocetZnizena) / 100

            If KrateniePohybDPH IsNot Nothing AndAlso (JeRozuctovanie = False OrElse rozuctovanieBoloZapDPH = False) Then
                PohybCleneniePolozka(polpol, KrateniePohybDPH.StlpecPohybu, DphKrateniePohybZaklad)
            End If

        End If

        'Koeficient sa určí len ak nie je odpočet
        If polpol.KoeficientZnizena AndAlso KoeficientPriebezny <> 0 AndAlso polpol.PomernyOdpocetZnizena = 0 Then
            DphKrateniePohybBezZakladu = polpol.DphZnizena * (1 - KoeficientPriebezny)
            DphKrateniePohybBezZakladu = Fix(polpol.DphZnizena * (1 - KoeficientPriebezny) * 100) / 100

            If KoeficientPohybDPH IsNot Nothing AndAlso (JeRozuctovanie = False OrElse rozuctovanieBoloZapDPH = False) Then
                PohybCleneniePolozka(polpol, KoeficientPohybDPH.StlpecPohybu, DphKrateniePohybBezZakladu)
            End If

        End If

        If polpol.PomernyOdpocetZnizena <> 0 AndAlso polpol.KoeficientZnizena AndAlso KoeficientPriebezny <> 0 Then
            If polpol.BezKrateniaZakladuZnizena Then
                ZakladZaokruhleny = polpol.ZakladZnizena
            Else
                ZakladZaokruhleny = polpol.ZakladZnizena * (100 - polpol.PomernyOdpocetZnizena) / 100
                ZakladZaokruhleny = Math.Round(polpol.ZakladZnizena * (100 - polpol.PomernyOdpocetZnizena) / 100, 2, MidpointRounding.AwayFromZero)
            End If
            Dim DphKrateniePohybZakladx As Decimal = polpol.DphZnizena * (100 - polpol.PomernyOdpocetZnizena) / 100 * KoeficientPriebezny

            DphKrateniePohybZaklad = polpol.DphZnizena - DphKrateniePohybZakladx
            Dim pohybkrateniezaklpridnitiNaZakladDPH As Decimal = Fix((polpol.DphZnizena * polpol.PomernyOdpocetZnizena)) / 100
            Dim pohybbezkrateniezaklpridnitiNaDph As Decimal = Math.Round((polpol.DphZnizena - pohybkrateniezaklpridnitiNaZakladDPH) * (1 - KoeficientPriebezny), 2, MidpointRounding.AwayFromZero)

            DphKrateniePohybZakladx = polpol.DphZnizena - pohybkrateniezaklpridnitiNaZakladDPH - pohybbezkrateniezaklpridnitiNaDph
            DphKrateniePohybZaklad = polpol.DphZnizena - DphKrateniePohybZakladx

            If KrateniePohybDPH IsNot Nothing AndAlso (JeRozuctovanie = False OrElse rozuctovanieBoloZapDPH = False) Then
                PohybCleneniePolozka(polpol, KrateniePohybDPH.StlpecPohybu, pohybkrateniezaklpridnitiNaZakladDPH)
            End If

            If KoeficientPohybDPH IsNot Nothing AndAlso (JeRozuctovanie = False OrElse rozuctovanieBoloZapDPH = False) Then
                PohybCleneniePolozka(polpol, KoeficientPohybDPH.StlpecPohybu, pohybbezkrateniezaklpridnitiNaDph)
            End If

        End If

        If polpol.PomernyOdpocetZakladZnizena <> 0 Then
            ZakladZaokruhleny = polpol.ZakladZnizena * (100 - polpol.PomernyOdpocetZakladZnizena) / 100
        End If

        ZakladKratenySpolu = ZakladKratenySpolu + ZakladZaokruhleny
        DphKrateniePohybDPH = DphKrateniePohybDPH + (DphKrateniePohybZaklad + DphKrateniePohybBezZakladu)

        'zaklad
        ZakladZaokruhleny = polpol.ZakladZnizena2
        DphKrateniePohybBezZakladu = 0
        DphKrateniePohybZaklad = 0
        If polpol.PomernyOdpocetZnizena2 <> 0 AndAlso polpol.KoeficientZnizena2 = False Then
            If polpol.BezKrateniaZakladuZnizena2 Then
                ZakladZaokruhleny = polpol.ZakladZnizena2
            Else
                ZakladZaokruhleny = polpol.ZakladZnizena2 * (100 - polpol.PomernyOdpocetZnizena2) / 100
                ZakladZaokruhleny = Math.Round(polpol.ZakladZnizena2 * (100 - polpol.PomernyOdpocetZnizena2) / 100, 2, MidpointRounding.AwayFromZero)
            End If
            DphKrateniePohybZaklad = polpol.DphZnizena2 * polpol.PomernyOdpocetZnizena2 / 100
            DphKrateniePohybZaklad = Fix(polpol.DphZnizena2 * polpol.PomernyOdpocetZnizena2) / 100

            If KrateniePohybDPH IsNot Nothing AndAlso (JeRozuctovanie = False OrElse rozuctovanieBoloZapDPH = False) Then
                PohybCleneniePolozka(polpol, KrateniePohybDPH.StlpecPohybu, DphKrateniePohybZaklad)
            End If

        End If

        'Koeficient sa určí len ak nie je odpočet
        If polpol.KoeficientZnizena2 AndAlso KoeficientPriebezny <> 0 AndAlso polpol.PomernyOdpocetZnizena2 = 0 Then
            DphKrateniePohybBezZakladu = polpol.DphZnizena2 * (1 - KoeficientPriebezny)
            DphKrateniePohybBezZakladu = Fix(polpol.DphZnizena2 * (1 - KoeficientPriebezny) * 100) / 100

            If KoeficientPohybDPH IsNot Nothing AndAlso (JeRozuctovanie = False OrElse rozuctovanieBoloZapDPH = False) Then
                PohybCleneniePolozka(polpol, KoeficientPohybDPH.StlpecPohybu, DphKrateniePohybBezZakladu)
            End If

        End If

        If polpol.PomernyOdpocetZnizena2 <> 0 AndAlso polpol.KoeficientZnizena2 AndAlso KoeficientPriebezny <> 0 Then
            If polpol.BezKrateniaZakladuZnizena2 Then
                ZakladZaokruhleny = polpol.ZakladZnizena2
            Else
                ZakladZaokruhleny = polpol.ZakladZnizena2 * (100 - polpol.PomernyOdpocetZnizena2) / 100
                ZakladZaokruhleny = Math.Round(polpol.ZakladZnizena2 * (100 - polpol.PomernyOdpocetZnizena2) / 100, 2, MidpointRounding.AwayFromZero)
            End If
            Dim DphKrateniePohybZakladx As Decimal = polpol.DphZnizena2 * (100 - polpol.PomernyOdpocetZnizena2) / 100 * KoeficientPriebezny

            DphKrateniePohybZaklad = polpol.DphZnizena2 - DphKrateniePohybZakladx
            Dim pohybkrateniezaklpridnitiNaZakladDPH As Decimal = Fix((polpol.DphZnizena2 * polpol.PomernyOdpocetZnizena2)) / 100
            Dim pohybbezkrateniezaklpridnitiNaDph As Decimal = Math.Round((polpol.DphZnizena2 - pohybkrateniezaklpridnitiNaZakladDPH) * (1 - KoeficientPriebezny), 2, MidpointRounding.AwayFromZero)

            DphKrateniePohybZakladx = polpol.DphZnizena2 - pohybkrateniezaklpridnitiNaZakladDPH - pohybbezkrateniezaklpridnitiNaDph
            DphKrateniePohybZaklad = polpol.DphZnizena2 - DphKrateniePohybZakladx

            If KrateniePohybDPH IsNot Nothing AndAlso (JeRozuctovanie = False OrElse rozuctovanieBoloZapDPH = False) Then
                PohybCleneniePolozka(polpol, KrateniePohybDPH.StlpecPohybu, pohybkrateniezaklpridnitiNaZakladDPH)
            End If

            If KoeficientPohybDPH IsNot Nothing AndAlso (JeRozuctovanie = False OrElse rozuctovanieBoloZapDPH = False) Then
                PohybCleneniePolozka(polpol, KoeficientPohybDPH.StlpecPohybu, pohybbezkrateniezaklpridnitiNaDph)
            End If

        End If

        If polpol.PomernyOdpocetZakladZnizena2 <> 0 Then
            ZakladZaokruhleny = polpol.ZakladZnizena2 * (100 - polpol.PomernyOdpocetZakladZnizena2) / 100
        End If

        ZakladKratenySpolu = ZakladKratenySpolu + ZakladZaokruhleny
        DphKrateniePohybDPH = DphKrateniePohybDPH + (DphKrateniePohybZaklad + DphKrateniePohybBezZakladu)

        'oslobodena tovar bez dph
        If polpol.PomernyOdpocetNulova <> 0 Then
            If polpol.BezKrateniaZakladuNulova Then
                ZakladKratenySpolu = ZakladKratenySpolu + polpol.ZakladNulova
            Else
                ZakladKratenySpolu = ZakladKratenySpolu + polpol.ZakladNulova * (100 - polpol.PomernyOdpocetNulova) / 100
            End If
        Else
            ZakladKratenySpolu = ZakladKratenySpolu + polpol.ZakladNulova
        End If

        ' Marks this item's VAT postings as done, so later calls for the other splits of the same
        ' item skip them.
        If JeRozuctovanie = True Then
            rozuctovanieBoloZapDPH = True
        End If

        Return (ZakladKratenySpolu, DphKrateniePohybDPH)

    End Function

    ''' <summary>
    ''' Adds ciastka into the item column matching the movement, e.g. Sluzby_19 into S019.
    ''' SocialnyFondNevykazovany goes to XsfPrijem when Prijem is nonzero, otherwise to XsfVydaj
    ''' when Vydaj is nonzero, and is dropped when both are zero; PriebeznaPolozka, Rozuctovanie and
    ''' unlisted values add nothing.
    ''' </summary>
    Private Sub PohybCleneniePolozka(lpolpol As tPenaznyDennik, lPohybClenenie As eJUpohyb, ciastka As Decimal)
        Select Case lPohybClenenie
            'Prehlad(1)
            Case eJUpohyb.PredajTovaru_14 : lpolpol.S014 += ciastka
            Case eJUpohyb.PredajVyrobkovAsluzieb_15 : lpolpol.S015 += ciastka
            Case eJUpohyb.InePovysujuce_16 : lpolpol.S016 += ciastka
            Case eJUpohyb.Zasoby_18 : lpolpol.S018 += ciastka
            Case eJUpohyb.Sluzby_19 : lpolpol.S019 += ciastka
            Case eJUpohyb.Mzdy_20 : lpolpol.S020 += ciastka
            Case eJUpohyb.PlatbyDoFondov_21 : lpolpol.S021 += ciastka
            Case eJUpohyb.OstatneVydavky_22 : lpolpol.S022 += ciastka
            Case eJUpohyb.TvorbaSocialnehoFondu_23 : lpolpol.S023 += ciastka
            Case eJUpohyb.ZdanenePriZdrojiZrazkou_24 : lpolpol.S024 += ciastka
            Case eJUpohyb.DPH_25 : lpolpol.S025 += ciastka
            Case eJUpohyb.UveryDotacieDaryVklady_26 : lpolpol.S026 += ciastka
            Case eJUpohyb.SocialnyFondTvorba_27 : lpolpol.S027 += ciastka
            Case eJUpohyb.NakupInvesticFinancMajetku_28 : lpolpol.S028 += ciastka
            Case eJUpohyb.PlatbaDaneZprijmu_29 : lpolpol.S029 += ciastka
            Case eJUpohyb.PlatbaDPH_30 : lpolpol.S030 += ciastka
            Case eJUpohyb.SpotrebaDaryRezerva_31 : lpolpol.S031 += ciastka
            Case eJUpohyb.SocialnyFondCerpanie_32 : lpolpol.S032 += ciastka
            Case eJUpohyb.SocialnyFondNevykazovany
                If lpolpol.Prijem <> 0 Then
                    lpolpol.XsfPrijem += ciastka
                ElseIf lpolpol.Vydaj <> 0 Then
                    lpolpol.XsfVydaj += ciastka
                End If
            Case eJUpohyb.PriebeznaPolozka
            Case eJUpohyb.Rozuctovanie

        End Select

    End Sub

    ''' <summary>Pred vymazanim celeho dokladu (dennika) - ale pred deletovanim jednotlivych poloziek</summary>
    Protected Overrides Sub OnDeleting()
        MyBase.OnDeleting()
    End Sub

    Public Overrides Sub Delete()
        MyBase.Delete()
    End Sub

    Protected Overrides Sub OnChanged(propertyName As String, oldValue As Object, newValue As Object)
        MyBase.OnChanged(propertyName, oldValue, newValue)

        ' The reactions below run only when application logic is on; the base handling above
        ' always runs.
        If AplikacnaLogikaVypnuta Then Return

        ' Selecting an agenda adopts its currency; the agenda must not be Nothing at this point.
        If propertyName = NameOf(AgendaDennik) Then
            Me.Mena = Me.AgendaDennik.Mena
        End If

        ' A new exchange rate re-derives each item's foreign-currency moves: items with a nonzero
        ' Prijem use the receipt variant, and all others, including items with zero amounts, use
        ' the expense variant.
        If propertyName = NameOf(Kurz) Then
            For Each pol As tPenaznyDennik In Polozky
                If pol.Prijem <> 0 Then
                    pol.NastavPohybyPrijemCM()
                Else
                    pol.NastavPohybyVydajCM()
                End If
            Next
        End If

        If propertyName = NameOf(Me.CisloDokladu) Then
            ' Renumbering propagates only from saved documents; a new record skips the whole
            ' block.
            If Not NovyZaznam Then


                If DokladFS IsNot Nothing Then
                    'Da sa vratit dalsou uhradou pomocou prikazu Vrat
                    DokladFS.AplikacnaLogikaVypnuta = True
                    ' DokladFS takes the new number as its CisloFa, with application logic
                    ' switched off beforehand, and each of its payments takes the new number and
                    ' document type.
                    DokladFS.CisloFa = Me.CisloDokladu
                    For Each u In DokladFS.Uhrady
                        u.CisloDokladu = Me.CisloDokladu
                        u.DruhDokladu = Me.DruhDokladu
                    Next
                End If

                For Each doklEc As tPenaznyDennik In Polozky
                    If doklEc.Uhrada IsNot Nothing Then

                        'Da sa vratit dalsou uhradou pomocou prikazu Vrat
                        'Nastavit cislo pohybu na rovnake ako ma dennik

                        'Dokladam plusovu uhradu
                        'Ak bola primo medzi doklady (bez saldokonta)


                        doklEc.Uhrada.CisloDokladu = Me.CisloDokladu
                        doklEc.Uhrada.DruhDokladu = Me.DruhDokladu

                        ' Only a saldo still carrying the previous number (oldValue) is
                        ' renumbered; every payment that reaches this check must have a Saldo.
                        If doklEc.Uhrada.Saldo.CisloDokladu = CType(oldValue, Long) Then

                            doklEc.Uhrada.Saldo.CisloDokladu = Me.CisloDokladu

                            'Pokial uhrada nie je saldom medzi doklady ale je medzi pokladnicnym dokladom - napr. prijem od zakaznika
                            'Upravi sa cislo dokladu v pokladnicnom doklade

                            If doklEc.Uhrada.Saldo.Doklad IsNot Nothing Then

                                'Nastavi sa cislo dokladu v pokladnicnom doklade upravi sa cislo dokladu

                                If TypeOf doklEc.Uhrada.Saldo.Doklad Is tDokladPEVE Then
                                    ' A linked tDokladPEVE that still has the old number and whose
                                    ' movement type code is 202, 203, 204 or 102 is renumbered
                                    ' together with its payments and the saldo's Predpisy;
                                    ' VarSymbol is rewritten only for codes 202 and 204.
                                    Dim pdokl As tDokladPEVE = CType(doklEc.Uhrada.Saldo.Doklad, tDokladPEVE)
                                    If pdokl.CisloFa = CType(oldValue, Long) AndAlso (pdokl.Typ.TypPohybu.Kod = 202 Or
                                                                                      pdokl.Typ.TypPohybu.Kod = 203 Or
                                                                                      pdokl.Typ.TypPohybu.Kod = 204 Or
                                                                                      pdokl.Typ.TypPohybu.Kod = 102) Then
                                        doklEc.Uhrada.Saldo.Doklad.AplikacnaLogikaVypnuta = True
                                        pdokl.CisloFa = Me.CisloDokladu
                                        If pdokl.Typ.TypPohybu.Kod = 202 OrElse pdokl.Typ.TypPohybu.Kod = 204 Then
                                            doklEc.Uhrada.Saldo.VarSymbol = Me.CisloDokladu.ToString
                                        End If


                                        'Dokladam plusovu uhradu
                                        For Each ouhrada In pdokl.Uhrady
                                            ouhrada.CisloDokladu = Me.CisloDokladu
                                            ouhrada.DruhDokladu = Me.DruhDokladu
                                        Next

                                        For Each opredpis In doklEc.Uhrada.Saldo.Predpisy
                                            opredpis.CisloDokladu = Me.CisloDokladu
                                            opredpis.DruhDokladu = Me.DruhDokladu
                                        Next

                                    End If

                                End If

                            End If

                        End If

                    End If
                Next

                Me.EndEdit()

            End If
        End If


        If propertyName = NameOf(Datum) Then
        End If


    End Sub

    ''' <summary>
    ''' Reacts only to an AfterAdd of a tPenaznyDennik. The new item is numbered one past the
    ''' highest Polozka, so items 1, 2, 3 give 4. An item without a date copies Datum from the
    ''' previous item, and also Organizacia and VS unless the agenda is a bank.
    ''' </summary>
    Private Sub tDennikDoklad_ZmenaZretazenejKolekcie(sender As Object, e As XPCollectionChangedEventArgs) Handles MyBase.ZmenaZretazenejKolekcie
        If AplikacnaLogikaVypnuta Then Return

        Dim t = e.ChangedObject.GetType
        If e.ChangedObject.GetType Is GetType(tPenaznyDennik) And e.CollectionChangedType = DevExpress.Xpo.XPCollectionChangedType.AfterAdd Then
            Dim c = New XPCollection(Of tPenaznyDennik)(Polozky)
            ' The new item is already in Polozky, so Count is at least 1 and Max includes the new
            ' item's current number.
            CType(e.ChangedObject, tPenaznyDennik).Polozka = If(Polozky.Count = 0, 0, c.Max(Function(x) x.Polozka)) + 1
            If CType(e.ChangedObject, tPenaznyDennik).Datum = Nothing Then
                If Polozky.Count > 1 Then
                    ' Index Count−2 is the item just before the new one, which sits last in the
                    ' collection.
                    CType(e.ChangedObject, tPenaznyDennik).Datum = CType(Polozky(Polozky.Count - 2), tPenaznyDennik).Datum
                    If AgendaDennik.Kod = eJUagenda.Banka Then
                    Else
                        CType(e.ChangedObject, tPenaznyDennik).Organizacia = CType(Polozky(Polozky.Count - 2), tPenaznyDennik).Organizacia
                        CType(e.ChangedObject, tPenaznyDennik).VS = CType(Polozky(Polozky.Count - 2), tPenaznyDennik).VS

                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Renumbers the items 1..n in order of Datum, GroupOid, then the old Polozka. Numbers go into
    ''' PolozkaNova while the sort is active, and Polozka is written only after Sorting is cleared,
    ''' so the loop never changes the key the collection is sorted by.
    ''' </summary>
    Public Sub PrecislujPolozky()
        Polozky.Sorting = New SortingCollection(
                                                     New SortProperty("Datum", DevExpress.Xpo.DB.SortingDirection.Ascending),
                                                     New SortProperty("GroupOid", DevExpress.Xpo.DB.SortingDirection.Ascending),
                                                     New SortProperty("Polozka", DevExpress.Xpo.DB.SortingDirection.Ascending)
                                                     )


        Dim poln As tDennik = Nothing
        ' With Datum order 2, 1, 1, equal GroupOid and old numbers 1, 2, 3, the items become 3, 1,
        ' 2.
        For lpol As Integer = 1 To Me.Polozky.Count
            poln = CType(Me.Polozky(lpol - 1), tDennik)
            poln.PolozkaNova = lpol
        Next
        Polozky.Sorting = Nothing

        For Each polk As tDennik In Me.Polozky
            polk.Polozka = polk.PolozkaNova
        Next

    End Sub

    ' Uvolní referencie na formulár
    Public Overrides Sub FormFunctionsRelease()
        MyBase.FormFunctionsRelease()
        Me.FuncAktualizujUI = Nothing
    End Sub

    Public Overrides ReadOnly Property LogString As String
        Get
            ' Log text made of document type, number and period, e.g. "<Druh> 15 Obd: 3"; a
            ' missing DruhDokladu leaves the first part empty.
            Return $"{Me.DruhDokladu?.Druh} {Me.CisloDokladu.ToString} Obd: {Me.ObdobieMesiac.ToString}"
        End Get
    End Property

    ''' <summary>
    ''' Fixed settings for the VAT rebuild: TpohDPH is always True and DphVypocet always returns
    ''' ZachovanieCien.
    ''' </summary>
    Public ReadOnly Property TpohDPH() As Boolean
        Get
            Return True
        End Get
    End Property


    Public Function DphVypocet() As eDphVypocet
        Return eDphVypocet.ZachovanieCien
    End Function

    ''' <summary>
    ''' Rebuilds DphPolozky from PomocnePolozkyDPH, using the document date for all three date
    ''' arguments, Kurz for both rate arguments, and the first item's organization (Nothing without
    ''' items). It then rounds each summary line and copies each item's sums of
    ''' NeuplatnenaDphKratenie, NeuplatnenyZakladKratenie and NeuplatnenaDphKoeficient from its VAT
    ''' lines.
    ''' </summary>
    Public Sub AktualizujDPHaSumar()
        Dim pDatum = Me.Datum
        Dim pDatumSplat = Me.Datum
        Dim pKurzCM = Me.Kurz
        Dim oOrganizacia = If(Polozky.Count > 0, CType(Polozky(0), tPenaznyDennik).Organizacia, Nothing)

        If LenSumar = False Then
            tDph.AktualizujDphPolozky(Me.DphPolozky, Me.PomocnePolozkyDPH, Me.TpohDPH(), Me.DphVypocet(), Me.Datum, pDatum, pDatumSplat, Me.Kurz, pKurzCM, False, False, True, Nothing, 0, oOrganizacia, False, Nothing, False, String.Empty, False, Date.MinValue)
            For Each DPHpolozka As tDphBase In Me.DphPolozky
                DPHpolozka.ZaokruhliSumare(False, Me.DphVypocet)
            Next

            For Each Pol As tPenaznyDennik In Polozky
                Pol.NeuplatnenaDphKratenie = CType(Pol.PolozkyDPH.Cast(Of tPenaznyDennikDPH).Sum(Function(x) x.NeuplatnenaDphKratenie), Decimal)
                Pol.NeuplatnenyZakladKratenie = CType(Pol.PolozkyDPH.Cast(Of tPenaznyDennikDPH).Sum(Function(x) x.NeuplatnenyZakladKratenie), Decimal)
                Pol.NeuplatnenaDphKoeficient = CType(Pol.PolozkyDPH.Cast(Of tPenaznyDennikDPH).Sum(Function(x) x.NeuplatnenaDphKoeficient), Decimal)
            Next

        End If

    End Sub

    ''' <summary>
    ''' Recomputes only the four cash totals from the items and leaves Zaklad and Dph as they are,
    ''' unlike Sumcen, which also recomputes those two.
    ''' </summary>
    Public Sub AktualizujSumy()
        Me.Prijem = 0
        Me.Vydaj = 0
        Me.PrijemCM = 0
        Me.VydajCM = 0

        For Each Pol As tPenaznyDennik In Polozky
            Me.Prijem += Pol.Prijem
            Me.PrijemCM += Pol.PrijemCM
            Me.Vydaj += Pol.Vydaj
            Me.VydajCM += Pol.VydajCM
        Next

    End Sub

    ''' <summary>
    ''' Picks the document type from the agenda by direction, then the number. A saved document gets
    ''' back the number it had before the current edit through GetOldValue, and a new one asks
    ''' DajMaxCisloDokladu when the matching number series exists. PV Nič leaves everything
    ''' unchanged.
    ''' </summary>
    Public Sub NastavDruhCislo()
        If Me.PV = ePoklPohyb.Nič Then Return
        If Me.PV = ePoklPohyb.Príjem Then
            Me.DruhDokladu = Me.AgendaDennik.PrijemDruhDokladu
        Else
            Me.DruhDokladu = Me.AgendaDennik.VydajDruhDokladu
        End If

        ' A bank agenda overrides the direction choice and always uses the receipt type.
        If AgendaDennik.Kod = eJUagenda.Banka Then Me.DruhDokladu = Me.AgendaDennik.PrijemDruhDokladu

        If Not Me.NovyZaznam Then
            Me.CisloDokladu = CType(Me.GetOldValue(NameOf(Me.CisloDokladu), Nothing), Long)
        Else
            ' Receipts and bank documents need PrijemCiselnyRad, and expenses need
            ' VydajCiselnyRad; without the series, CisloDokladu keeps its current value.
            If (Me.PV = ePoklPohyb.Príjem Or Me.AgendaDennik.Kod = eJUagenda.Banka) AndAlso Me.AgendaDennik.PrijemCiselnyRad IsNot Nothing Then
                Me.CisloDokladu = DajMaxCisloDokladu(Me.PV)
            End If
            If Me.PV = ePoklPohyb.Výdaj AndAlso Me.AgendaDennik.VydajCiselnyRad IsNot Nothing Then
                Me.CisloDokladu = DajMaxCisloDokladu(Me.PV)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns 0 when there is no document type or number series. Otherwise the search covers this
    ''' agenda and type within the series range, taken from MinCislo/MaxCislo or, for a masked
    ''' series, from the mask bounds for Datum. The number comes from
    ''' DataSpolfunEcoSun.DajDieruAleboMaxCislo, run in a separate unit of work disposed afterwards.
    ''' </summary>
    Public Function DajMaxCisloDokladu(lpv As ePoklPohyb) As Long
        If Me.DruhDokladu Is Nothing Then Return 0
        'musíme tu načítať číslo a cielovú masku
        Dim CR As tCiselnyRad = Nothing

        Dim ProjektOrMaska As String = ""

        ' The zero value of lpv or a bank agenda selects the receipt series and mask; any other
        ' direction selects the expense series.
        If lpv = 0 OrElse AgendaDennik.Kod = eJUagenda.Banka Then
            ProjektOrMaska = Me.AgendaDennik.PrijemDruhDokladu.Maska
            CR = AgendaDennik.PrijemCiselnyRad
        Else
            ProjektOrMaska = Me.AgendaDennik.VydajDruhDokladu.Maska
            CR = AgendaDennik.VydajCiselnyRad
        End If

        If CR Is Nothing Then Return 0

        If ProjektOrMaska.IsEmpty Then
        Else
        End If

        Dim be As CriteriaOperator
        If CR.Maska.IsEmpty Then
            be = CriteriaOperator.Parse($"{NameOf(CisloDokladu)}>=? and {NameOf(CisloDokladu)}<=? and AgendaDennik.Oid=? and DruhDokladu.Oid=?", CR.MinCislo, CR.MaxCislo, Me.AgendaDennik.Oid, Me.DruhDokladu.Oid)
        Else
            be = CriteriaOperator.Parse($"{NameOf(CisloDokladu)}>=? and {NameOf(CisloDokladu)}<=? and AgendaDennik.Oid=? and DruhDokladu.Oid=?", CR.MinCisloPodlaMasky(Me.Datum), CR.MaxCisloPodlaMasky(Me.Datum), Me.AgendaDennik.Oid, Me.DruhDokladu.Oid)
        End If

        Dim maxcc As Long = 0
        Using session = New UnitOfWorkEcoSun(Me.oAplikaciaData)
            maxcc = DataSpolfunEcoSun.DajDieruAleboMaxCislo(Me, NameOf(tPenaznyDennikDoklad.CisloDokladu), NameOf(tPenaznyDennikDoklad.Datum), session, CR, be)
        End Using

        Return maxcc
    End Function

    ''' <summary>
    ''' For each item with a matching bank rule, applies the rule's PredkontaciaJU and calls
    ''' NastavPodlaPredkontacie. When the rule has ZlucitPolozky and an earlier kept item resolves
    ''' to an equal rule, the item's amounts are added to that item and the item is queued for
    ''' deletion, so expenses 10 and 15 under one merging rule leave a single item of 25.
    ''' </summary>
    Public Sub PredkontujHB()
        Dim lnewpolozky As New List(Of tPenaznyDennik)
        Dim lzmazanepolozky As New List(Of tPenaznyDennik)
        For Each polpol As tPenaznyDennik In Polozky
            Dim predkont = GetPredkontHB(polpol)
            If predkont IsNot Nothing Then
                polpol.PredkontaciaJU = predkont.PredkontaciaJU
                polpol.NastavPodlaPredkontacie()
                For Each l In lnewpolozky
                    If predkont.ZlucitPolozky AndAlso predkont.Equals(GetPredkontHB(l)) Then
                        l.Vydaj = l.Vydaj + polpol.Vydaj
                        l.Prijem = l.Prijem + polpol.Prijem
                        lzmazanepolozky.Add(polpol)
                    End If
                Next
                If Not lzmazanepolozky.Contains(polpol) Then lnewpolozky.Add(polpol)
            End If
        Next
        ' Deletion waits until the loop ends, so Polozky is not changed while it is being
        ' enumerated.
        Uow.Delete(lzmazanepolozky)
    End Sub

    ''' <summary>
    ''' Only items with a Poznamka get a rule. Items with a positive Vydaj or Prijem accept
    ''' KreditDebet 1 or 0, others 2 or 0. Rules for this item's bank agenda are tried first, then
    ''' any rule with a fitting KreditDebet, and finally any rule of this bank regardless of
    ''' KreditDebet; each step takes the first match, and the result is Nothing when none match.
    ''' </summary>
    Private Function GetPredkontHB(pol As tPenaznyDennik) As tPredkontaciaHB
        If String.IsNullOrEmpty(pol.Poznamka) Then Return Nothing

        Dim q As tPredkontaciaHB
        'Pre banku
        If pol.Vydaj > 0 OrElse pol.Prijem > 0 Then
            q = GetQueryTextHB(pol).Where(Function(x) pol.DennikDoklad.AgendaDennik Is x.PreBanku And (x.KreditDebet = 1 Or x.KreditDebet = 0)).FirstOrDefault
        Else
            q = GetQueryTextHB(pol).Where(Function(x) pol.DennikDoklad.AgendaDennik Is x.PreBanku And (x.KreditDebet = 2 Or x.KreditDebet = 0)).FirstOrDefault
        End If
        If q IsNot Nothing Then Return q
        'Pre vsetko ostatne
        If pol.Vydaj > 0 OrElse pol.Prijem > 0 Then
            q = GetQueryTextHB(pol).
                Where(Function(x) x.KreditDebet = 1 Or
                                  x.KreditDebet = 0).FirstOrDefault

            If q IsNot Nothing Then Return q
        Else
            q = GetQueryTextHB(pol).Where(Function(x) x.KreditDebet = 2 Or
                                                      x.KreditDebet = 0).FirstOrDefault

            If q IsNot Nothing Then Return q

        End If

        q = GetQueryTextHB(pol).Where(Function(x) pol.DennikDoklad.AgendaDennik Is x.PreBanku).FirstOrDefault

        Return q

    End Function

    ''' <summary>
    ''' Loads every rule with a non-empty TextNaVypise into memory and returns it as an IQueryable,
    ''' so callers' Where clauses run in memory; the rules are reloaded on every call.
    ''' </summary>
    Private Function GetQueryTextHB(pol As tPenaznyDennik) As IQueryable(Of tPredkontaciaHB)
        Dim list = (From p In New XPQuery(Of tPredkontaciaHB)(Uow)
                    Where Not String.IsNullOrEmpty(p.TextNaVypise)).ToList
        Dim pocet = list.Count
        Dim linq = list.AsQueryable()
        Return linq
    End Function
End Class
