' Holds one general-ledger row for an account, with optional HS, Zakazka and currency references.
' It keeps debit (MaDat), credit (Dal), starting-state, running-state and difference amounts for
' an opening column 00 and for period columns 01 to 12, plus prior-year figures. Totals come two
' ways: persistent aliases that XPO evaluates over the thirteen debit or credit columns, and
' range-dependent properties that build member names such as "MaDat03" from the period range in
' the unit of work's parameter object and add them through GetMemberValue. That range must be set
' on the UnitOfWorkEcoSun before those totals are read. Saving runs the base logic and then
' recalculates differences unless application logic is switched off.
Option Explicit On
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports DevExpress.Xpo
Imports System.ComponentModel

<Aplikacia(eAplikaciaTyp.EcoSun)> <NazovTabulky("Hlavná kniha", "Hlavná kniha")> Partial Public Class tHlavnaKniha
    Inherits XpoEcoSunRocna

    ''' <summary>
    ''' Grid group captions passed to GroupField: STR_Akt gathers the range-dependent totals,
    ''' STR_PocStav the opening column 00, STR_MinRok the prior-year values, and STR_HKo01 to
    ''' STR_HKo12 the five stored values of each period, so the grid shows one band per period.
    ''' </summary>
    Private Const STR_Akt As String = "Aktuálne údaje"
    Private Const STR_PocStav As String = "Aktuálny stav"
    Private Const STR_MinRok As String = "Minulý rok"
    Private Const STR_HKo01 As String = "Údaje 01"
    Private Const STR_HKo02 As String = "Údaje 02"
    Private Const STR_HKo03 As String = "Údaje 03"
    Private Const STR_HKo04 As String = "Údaje 04"
    Private Const STR_HKo05 As String = "Údaje 05"
    Private Const STR_HKo06 As String = "Údaje 06"
    Private Const STR_HKo07 As String = "Údaje 07"
    Private Const STR_HKo08 As String = "Údaje 08"
    Private Const STR_HKo09 As String = "Údaje 09"
    Private Const STR_HKo10 As String = "Údaje 10"
    Private Const STR_HKo11 As String = "Údaje 11"
    Private Const STR_HKo12 As String = "Údaje 12"

    ''' <summary>
    ''' The session must be a UnitOfWorkEcoSun because ParamObjekt later casts Session back to that
    ''' type with DirectCast, which would throw for any other unit of work.
    ''' </summary>
    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Shared by every instance and marked NonPersistent, so it is never stored with a row; it only
    ''' carries a form type that callers assign and read.
    ''' </summary>
    <NonPersistent()> Public Shared EditForm As Type

    Public ReadOnly Property Dennik As XPCollection
        Get
            ' Fetches the association collection named "Polozky" and exposes it through the base
            ' XPCollection type; the cast expects the collection created for this class to be an
            ' XPCollectionSun.
            Return CType(GetCollection("Polozky"), XPCollectionSun)
        End Get
    End Property

    ''' <summary>
    ''' The account reference drives MD_DL, which reads Ucet.Typ directly, and LogString; rows
    ''' without an account can be logged but not classified.
    ''' </summary>
    Private _ucet As tUcetAnalytika
    <DXDisplayName(GetType(tHlavnaKniha), "EcoSunDataRes", "Ucet", "Účet")>
    Public Property Ucet As tUcetAnalytika
        Get
            Return _ucet
        End Get
        Set(ByVal value As tUcetAnalytika)
            ' SetPropertyValue assigns the backing field and raises the XPO change notification,
            ' so the unit of work sees the row as modified and saves it; the other stored
            ' properties in this class follow the same pattern.
            SetPropertyValue(NameOf(Ucet), _ucet, value)
        End Set
    End Property

    ''' <summary>
    ''' Stored reference to an HS object; its Cislo appears in LogString next to the account number.
    ''' </summary>
    Private _hS As tHS
    <DXDisplayName(GetType(tHlavnaKniha), "EcoSunDataRes", "HS", "HS")>
    Public Property HS As tHS
        Get
            Return _hS
        End Get
        Set(ByVal value As tHS)
            SetPropertyValue(NameOf(HS), _hS, value)
        End Set
    End Property

    ''' <summary>
    ''' Stored reference to the related case object, kept alongside the account so one account can
    ''' have separate ledger rows per case.
    ''' </summary>
    Private _zakazka As tPripad
    <DXDisplayName(GetType(tHlavnaKniha), "EcoSunDataRes", "Zakazka", "Zákazka")>
    Public Property Zakazka As tPripad
        Get
            Return _zakazka
        End Get
        Set(ByVal value As tPripad)
            SetPropertyValue(NameOf(Zakazka), _zakazka, value)
        End Set
    End Property

    ''' <summary>
    ''' Stored currency reference for the row; nothing in this class converts amounts between
    ''' currencies.
    ''' </summary>
    Private _mena As tMena
    <DXDisplayName(GetType(tHlavnaKniha), "EcoSunDataRes", "Mena", "Mena")>
    Public Property Mena As tMena
        Get
            Return _mena
        End Get
        Set(ByVal value As tMena)
            SetPropertyValue(NameOf(Mena), _mena, value)
        End Set
    End Property

    ''' <summary>
    ''' Stored yearly turnover value, set from outside; it is independent of RokObratAktObd, which
    ''' is computed on read from the Rozdiel columns.
    ''' </summary>
    Private _RokObrat As Decimal
    <ShowInGrid(InGrid.Zobrazit)> <DXDisplayName(GetType(tHlavnaKniha), "EcoSunDataRes", "RokObrat", "Rok obrat")>
    Public Property RokObrat As Decimal
        Get
            Return _RokObrat
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(RokObrat), _RokObrat, value)
        End Set
    End Property

    ''' <summary>
    ''' The alias adds all thirteen debit columns, the opening column 00 included; for example
    ''' MaDat00 = 100 and MaDat01 = 50 with the rest zero gives 150.
    ''' </summary>
    <ShowInGrid(InGrid.Zobrazit)>
    <PersistentAlias("MaDat00+MaDat01+MaDat02+MaDat03+MaDat04+MaDat05+MaDat06+MaDat07+MaDat08+MaDat09+MaDat10+MaDat11+MaDat12")>
    Public ReadOnly Property MaDatRok As Decimal
        Get
            ' EvaluateAlias evaluates the same expression on this object in memory, while the
            ' PersistentAlias lets XPO use the sum in criteria and sorting.
            Return EvaluateAlias(NameOf(MaDatRok))
        End Get
    End Property

    ''' <summary>
    ''' Same pattern as MaDatRok for the credit side: Dal00 through Dal12 are summed, so the opening
    ''' credit counts toward the yearly credit total.
    ''' </summary>
    <ShowInGrid(InGrid.Zobrazit)>
    <PersistentAlias("Dal00+Dal01+Dal02+Dal03+Dal04+Dal05+Dal06+Dal07+Dal08+Dal09+Dal10+Dal11+Dal12")>
    Public ReadOnly Property DalRok As Decimal
        Get
            ' Evaluated in memory from the alias expression; changing the expression changes both
            ' this value and any query that filters on DalRok.
            Return EvaluateAlias(NameOf(DalRok))
        End Get
    End Property

    ''' <summary>
    ''' Column 00 is the opening set: it has MaDat00, Dal00, Rozdiel00 and OkStav00 but no
    ''' Pocstav00, which is why PocstavAktObd treats period 0 separately.
    ''' </summary>
    Private _maDat00 As Decimal
    <ShowInGrid(InGrid.Zobrazit)> <GroupField(STR_PocStav)> <DXDisplayName(GetType(tHlavnaKniha), "EcoSunDataRes", "MaDat00", "Má dať PS")>
    Public Property MaDat00 As Decimal
        Get
            Return _maDat00
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(MaDat00), _maDat00, value)
        End Set
    End Property

    ''' <summary>
    ''' Opening credit amount; VratHodnotu("Dal") includes it only when the period range starts at
    ''' 0.
    ''' </summary>
    Private _dal00 As Decimal
    <ShowInGrid(InGrid.Zobrazit)> <GroupField(STR_PocStav)> <DXDisplayName(GetType(tHlavnaKniha), "EcoSunDataRes", "Dal00", "Dal PS")>
    Public Property Dal00 As Decimal
        Get
            Return _dal00
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(Dal00), _dal00, value)
        End Set
    End Property

    ''' <summary>
    ''' Opening difference; RozdielAktObd includes it only when ObdobieOd is 0, and RokObratAktObd
    ''' never does because its loop starts at 1.
    ''' </summary>
    Private _Rozdiel00 As Decimal
    <ShowInGrid(InGrid.Zobrazit)> <GroupField(STR_PocStav)> <DXDisplayName(GetType(tHlavnaKniha), "EcoSunDataRes", "Rozdiel00", "Rozdiel PS")>
    Public Property Rozdiel00 As Decimal
        Get
            Return _Rozdiel00
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(Rozdiel00), _Rozdiel00, value)
        End Set
    End Property

    ''' <summary>
    ''' Opening running state; OkStavAktObd returns this value when ObdobieDo is 0, because the
    ''' member name then becomes "OkStav00".
    ''' </summary>
    Private _OkStav00 As Decimal
    <ShowInGrid(InGrid.Zobrazit)> <GroupField(STR_PocStav)> <DXDisplayName(GetType(tHlavnaKniha), "EcoSunDataRes", "OkStav00", "Okamž stav PS")>
    Public Property OkStav00 As Decimal
        Get
            Return _OkStav00
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(OkStav00), _OkStav00, value)
        End Set
    End Property

    ''' <summary>
    ''' Prior-year debit figure, stored and shown under the STR_MinRok band; none of the sums in
    ''' this class read it.
    ''' </summary>
    Private _MinRokMD As Decimal
    <ShowInGrid(InGrid.Zobrazit)> <GroupField(STR_MinRok)> <DXDisplayName(GetType(tHlavnaKniha), "EcoSunDataRes", "MinRokMD", "Min.Rok MD")>
    Public Property MinRokMD As Decimal
        Get
            Return _MinRokMD
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(MinRokMD), _MinRokMD, value)
        End Set
    End Property

    Private _MinRokDL As Decimal
    ''' <summary>
    ''' Prior-year credit figure, grouped with MinRokMD and MinRokRozdiel in the grid.
    ''' </summary>
    <ShowInGrid(InGrid.Zobrazit)> <GroupField(STR_MinRok)> <DXDisplayName(GetType(tHlavnaKniha), "EcoSunDataRes", "MinRokDL", "Min.Rok DL")>
    Public Property MinRokDL As Decimal
        Get
            Return _MinRokDL
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(MinRokDL), _MinRokDL, value)
        End Set
    End Property

    Private _MinRokRozdiel As Decimal
    ''' <summary>
    ''' Prior-year difference, stored as given rather than derived here from MinRokMD and MinRokDL.
    ''' </summary>
    <ShowInGrid(InGrid.Zobrazit)> <GroupField(STR_MinRok)> <DXDisplayName(GetType(tHlavnaKniha), "EcoSunDataRes", "MinRokRozdiel", "Min.rok rozdiel")>
    Public Property MinRokRozdiel As Decimal
        Get
            Return _MinRokRozdiel
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(MinRokRozdiel), _MinRokRozdiel, value)
        End Set
    End Property

    Private _MaDatAktObd As Decimal
    Private _DalAktObd As Decimal
    Private _OkStavAktObd As Decimal
    Private _RozdielAktObd As Decimal
    Private _RokMaDatAktObd As Decimal
    Private _RokDalAktObd As Decimal
    Private _RokObratAktObd As Decimal

    <ShowInGrid(InGrid.Zobrazit)> <GroupField(STR_Akt)> <DXDisplayName(GetType(tHlavnaKniha), "EcoSunDataRes", "PocstavAktObd", "Poc.stav akt.obd")>
    Public ReadOnly Property PocstavAktObd As Decimal
        Get
            ' There is no Pocstav00 member, so a range starting at 0 would build a name that does
            ' not exist; the guard returns 0 instead. With ObdobieOd = 4 the getter reads
            ' Pocstav04. Unlike the other range properties this one reads Uow.ParamObjekt directly
            ' instead of the cached ParamObjekt, and ObdobieOdStr must yield the same two-digit
            ' suffix the member names use.
            If Uow.ParamObjekt.ObdobieOd = 0 Then
                Return 0
            Else
                Return GetMemberValue("Pocstav" & Uow.ParamObjekt.ObdobieOdStr)
            End If
        End Get
    End Property

    <ShowInGrid(InGrid.Zobrazit)> <GroupField(STR_Akt)> <DXDisplayName(GetType(tHlavnaKniha), "EcoSunDataRes", "MaDatAktObd", "MaDat akt.obd")>
    Public ReadOnly Property MaDatAktObd As Decimal
        Get
            ' Debit over the selected range: with ObdobieOd = 3 and ObdobieDo = 5 this is MaDat03
            ' + MaDat04 + MaDat05; with ObdobieOd = 0 the opening MaDat00 is added as well.
            Return VratHodnotu("MaDat")
        End Get
    End Property

    <ShowInGrid(InGrid.Zobrazit)> <GroupField(STR_Akt)> <DXDisplayName(GetType(tHlavnaKniha), "EcoSunDataRes", "DalAktObd", "Dal akt.obd")>
    Public ReadOnly Property DalAktObd As Decimal
        Get
            ' Credit over the selected range, built the same way from the Dal columns.
            Return VratHodnotu("Dal")
        End Get
    End Property

    <ShowInGrid(InGrid.Zobrazit)> <GroupField(STR_Akt)> <DXDisplayName(GetType(tHlavnaKniha), "EcoSunDataRes", "OkStavAktObd", "Ok.stav akt.obd")>
    Public ReadOnly Property OkStavAktObd As Decimal
        Get
            ' Reads the running state of the last period in the range only, not a sum: ObdobieDo =
            ' 6 reads OkStav06. ObdobieDoStr has to produce the two-digit suffix, since
            ' GetMemberValue is looked up by name.
            Return GetMemberValue("OkStav" & Uow.ParamObjekt.ObdobieDoStr)
        End Get
    End Property

    <ShowInGrid(InGrid.Zobrazit)> <GroupField(STR_Akt)> <DXDisplayName(GetType(tHlavnaKniha), "EcoSunDataRes", "RozdielAktObd", "Rozdiel akt.obd")>
    Public ReadOnly Property RozdielAktObd As Decimal
        Get
            ' Adds the stored Rozdiel columns of the range; it does not recompute them from debit
            ' and credit, so it is only as current as the last save that filled them.
            Return VratHodnotu("Rozdiel")
        End Get
    End Property

    <ShowInGrid(InGrid.Zobrazit)> <GroupField(STR_Akt)> <DXDisplayName(GetType(tHlavnaKniha), "EcoSunDataRes", "RokMaDatAktObd", "Rok MaDat akt.obd")>
    Public ReadOnly Property RokMaDatAktObd As Decimal
        Get
            ' Year-to-date debit from period 01 up to ObdobieDo, ignoring ObdobieOd and the
            ' opening column: ObdobieDo = 5 adds MaDat01 to MaDat05.
            Return VratHodnotuRoku("MaDat")
        End Get
    End Property

    <ShowInGrid(InGrid.Zobrazit)> <GroupField(STR_Akt)> <DXDisplayName(GetType(tHlavnaKniha), "EcoSunDataRes", "RokDalAktObd", "Rok Dal akt.obd")>
    Public ReadOnly Property RokDalAktObd As Decimal
        Get
            ' Year-to-date credit from Dal01 up to the end of the selected range, excluding Dal00.
            Return VratHodnotuRoku("Dal")
        End Get
    End Property

    <ShowInGrid(InGrid.Zobrazit)> <GroupField(STR_Akt)> <DXDisplayName(GetType(tHlavnaKniha), "EcoSunDataRes", "RokObratAktObd", "Rok obrat akt.obd")>
    Public ReadOnly Property RokObratAktObd As Decimal
        Get
            ' Year-to-date turnover as the sum of Rozdiel01 up to ObdobieDo, so it depends on the
            ' Rozdiel columns having been filled on saving.
            Return VratHodnotuRoku("Rozdiel")
        End Get
    End Property

    ''' <summary>
    ''' From here each period 01 to 12 has five stored values (MaDat, Dal, Pocstav, OkStav,
    ''' Rozdiel); their names end in the two-digit period so VratHodnotu, VratHodnotuRoku, MD and DL
    ''' can reach them by building strings.
    ''' </summary>
    Private _maDat01 As Decimal
    <ShowInGrid(InGrid.Zobrazit)> <GroupField(STR_HKo01)> <DXDisplayName(GetType(tHlavnaKniha), "EcoSunDataRes", "MaDat01", "Má dať 01")>
    Public Property MaDat01 As Decimal
        Get
            Return _maDat01
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(MaDat01), _maDat01, value)
        End Set
    End Property

    Private _dal01 As Decimal
    <ShowInGrid(InGrid.Zobrazit)> <GroupField(STR_HKo01)> <DXDisplayName(GetType(tHlavnaKniha), "EcoSunDataRes", "Dal01", "Dal 01")>
    Public Property Dal01 As Decimal
        Get
            Return _dal01
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(Dal01), _dal01, value)
        End Set
    End Property

    ''' <summary>
    ''' Starting state of period 01; PocstavAktObd reads the Pocstav column of the first period in
    ''' the range.
    ''' </summary>
    Private _Pocstav01 As Decimal
    <ShowInGrid(InGrid.Zobrazit)> <GroupField(STR_HKo01)> <DXDisplayName(GetType(tHlavnaKniha), "EcoSunDataRes", "Pocstav01", "Poč.stav 01")>
    Public Property Pocstav01 As Decimal
        Get
            Return _Pocstav01
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(Pocstav01), _Pocstav01, value)
        End Set
    End Property

    ''' <summary>
    ''' Running state at the end of period 01; OkStavAktObd picks the OkStav column of the last
    ''' period in the range.
    ''' </summary>
    Private _OkStav01 As Decimal
    <ShowInGrid(InGrid.Zobrazit)> <GroupField(STR_HKo01)> <DXDisplayName(GetType(tHlavnaKniha), "EcoSunDataRes", "OkStav01", "Ok.stav 01")>
    Public Property OkStav01 As Decimal
        Get
            Return _OkStav01
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(OkStav01), _OkStav01, value)
        End Set
    End Property

    ''' <summary>
    ''' Difference for period 01; summed by RozdielAktObd when inside the range and always by
    ''' RokObratAktObd once ObdobieDo reaches 1.
    ''' </summary>
    Private _Rozdiel01 As Decimal
    <ShowInGrid(InGrid.Zobrazit)> <GroupField(STR_HKo01)> <DXDisplayName(GetType(tHlavnaKniha), "EcoSunDataRes", "Rozdiel01", "Rozdiel 01")>
    Public Property Rozdiel01 As Decimal
        Get
            Return _Rozdiel01
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(Rozdiel01), _Rozdiel01, value)
        End Set
    End Property

    Private _maDat02 As Decimal
    <ShowInGrid(InGrid.Zobrazit)> <GroupField(STR_HKo02)> <DXDisplayName(GetType(tHlavnaKniha), "EcoSunDataRes", "MaDat02", "Má dať 02")>
    Public Property MaDat02 As Decimal
        Get
            Return _maDat02
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(MaDat02), _maDat02, value)
        End Set
    End Property

    Private _dal02 As Decimal
    <ShowInGrid(InGrid.Zobrazit)> <GroupField(STR_HKo02)> <DXDisplayName(GetType(tHlavnaKniha), "EcoSunDataRes", "Dal02", "Dal 02")>
    Public Property Dal02 As Decimal
        Get
            Return _dal02
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(Dal02), _dal02, value)
        End Set
    End Property

    Private _Pocstav02 As Decimal
    <ShowInGrid(InGrid.Zobrazit)> <GroupField(STR_HKo02)> <DXDisplayName(GetType(tHlavnaKniha), "EcoSunDataRes", "Pocstav02", "Poč.stav 02")>
    Public Property Pocstav02 As Decimal
        Get
            Return _Pocstav02
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(Pocstav02), _Pocstav02, value)
        End Set
    End Property

    Private _OkStav02 As Decimal
    <ShowInGrid(InGrid.Zobrazit)> <GroupField(STR_HKo02)> <DXDisplayName(GetType(tHlavnaKniha), "EcoSunDataRes", "OkStav02", "Ok.stav 02")>
    Public Property OkStav02 As Decimal
        Get
            Return _OkStav02
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(OkStav02), _OkStav02, value)
        End Set
    End Property

    Private _Rozdiel02 As Decimal
    <ShowInGrid(InGrid.Zobrazit)> <GroupField(STR_HKo02)> <DXDisplayName(GetType(tHlavnaKniha), "EcoSunDataRes", "Rozdiel02", "Rozdiel 02")>
    Public Property Rozdiel02 As Decimal
        Get
            Return _Rozdiel02
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(Rozdiel02), _Rozdiel02, value)
        End Set
    End Property

    Private _maDat03 As Decimal
    <ShowInGrid(InGrid.Zobrazit)> <GroupField(STR_HKo03)> <DXDisplayName(GetType(tHlavnaKniha), "EcoSunDataRes", "MaDat03", "Má dať 03")>
    Public Property MaDat03 As Decimal
        Get
            Return _maDat03
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(MaDat03), _maDat03, value)
        End Set
    End Property

    Private _dal03 As Decimal
    <ShowInGrid(InGrid.Zobrazit)> <GroupField(STR_HKo03)> <DXDisplayName(GetType(tHlavnaKniha), "EcoSunDataRes", "Dal03", "Dal 03")>
    Public Property Dal03 As Decimal
        Get
            Return _dal03
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(Dal03), _dal03, value)
        End Set
    End Property

    Private _Pocstav03 As Decimal
    <ShowInGrid(InGrid.Zobrazit)> <GroupField(STR_HKo03)> <DXDisplayName(GetType(tHlavnaKniha), "EcoSunDataRes", "Pocstav03", "Poč.stav 03")>
    Public Property Pocstav03 As Decimal
        Get
            Return _Pocstav03
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(Pocstav03), _Pocstav03, value)
        End Set
    End Property

    Private _OkStav03 As Decimal
    <ShowInGrid(InGrid.Zobrazit)> <GroupField(STR_HKo03)> <DXDisplayName(GetType(tHlavnaKniha), "EcoSunDataRes", "OkStav03", "Ok.stav 03")>
    Public Property OkStav03 As Decimal
        Get
            Return _OkStav03
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(OkStav03), _OkStav03, value)
        End Set
    End Property

    Private _Rozdiel03 As Decimal
    <ShowInGrid(InGrid.Zobrazit)> <GroupField(STR_HKo03)> <DXDisplayName(GetType(tHlavnaKniha), "EcoSunDataRes", "Rozdiel03", "Rozdiel 03")>
    Public Property Rozdiel03 As Decimal
        Get
            Return _Rozdiel03
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(Rozdiel03), _Rozdiel03, value)
        End Set
    End Property

    Private _maDat04 As Decimal
    <ShowInGrid(InGrid.Zobrazit)> <GroupField(STR_HKo04)> <DXDisplayName(GetType(tHlavnaKniha), "EcoSunDataRes", "MaDat04", "Má dať 04")>
    Public Property MaDat04 As Decimal
        Get
            Return _maDat04
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(MaDat04), _maDat04, value)
        End Set
    End Property

    Private _dal04 As Decimal
    <ShowInGrid(InGrid.Zobrazit)> <GroupField(STR_HKo04)> <DXDisplayName(GetType(tHlavnaKniha), "EcoSunDataRes", "Dal04", "Dal 04")>
    Public Property Dal04 As Decimal
        Get
            Return _dal04
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(Dal04), _dal04, value)
        End Set
    End Property

    Private _Pocstav04 As Decimal
    <ShowInGrid(InGrid.Zobrazit)> <GroupField(STR_HKo04)> <DXDisplayName(GetType(tHlavnaKniha), "EcoSunDataRes", "Pocstav04", "Poč.stav 04")>
    Public Property Pocstav04 As Decimal
        Get
            Return _Pocstav04
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(Pocstav04), _Pocstav04, value)
        End Set
    End Property

    Private _OkStav04 As Decimal
    <ShowInGrid(InGrid.Zobrazit)> <GroupField(STR_HKo04)> <DXDisplayName(GetType(tHlavnaKniha), "EcoSunDataRes", "OkStav04", "Ok.stav 04")>
    Public Property OkStav04 As Decimal
        Get
            Return _OkStav04
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(OkStav04), _OkStav04, value)
        End Set
    End Property

    Private _Rozdiel04 As Decimal
    <ShowInGrid(InGrid.Zobrazit)> <GroupField(STR_HKo04)> <DXDisplayName(GetType(tHlavnaKniha), "EcoSunDataRes", "Rozdiel04", "Rozdiel 04")>
    Public Property Rozdiel04 As Decimal
        Get
            Return _Rozdiel04
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(Rozdiel04), _Rozdiel04, value)
        End Set
    End Property

    Private _maDat05 As Decimal
    <ShowInGrid(InGrid.Zobrazit)> <GroupField(STR_HKo05)> <DXDisplayName(GetType(tHlavnaKniha), "EcoSunDataRes", "MaDat05", "Má dať 05")>
    Public Property MaDat05 As Decimal
        Get
            Return _maDat05
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(MaDat05), _maDat05, value)
        End Set
    End Property

    Private _dal05 As Decimal
    <ShowInGrid(InGrid.Zobrazit)> <GroupField(STR_HKo05)> <DXDisplayName(GetType(tHlavnaKniha), "EcoSunDataRes", "Dal05", "Dal 05")>
    Public Property Dal05 As Decimal
        Get
            Return _dal05
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(Dal05), _dal05, value)
        End Set
    End Property

    Private _Pocstav05 As Decimal
    <ShowInGrid(InGrid.Zobrazit)> <GroupField(STR_HKo05)> <DXDisplayName(GetType(tHlavnaKniha), "EcoSunDataRes", "Pocstav05", "Poč.stav 05")>
    Public Property Pocstav05 As Decimal
        Get
            Return _Pocstav05
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(Pocstav05), _Pocstav05, value)
        End Set
    End Property

    Private _OkStav05 As Decimal
    <ShowInGrid(InGrid.Zobrazit)> <GroupField(STR_HKo05)> <DXDisplayName(GetType(tHlavnaKniha), "EcoSunDataRes", "OkStav05", "Ok.stav 05")>
    Public Property OkStav05 As Decimal
        Get
            Return _OkStav05
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(OkStav05), _OkStav05, value)
        End Set
    End Property

    Private _Rozdiel05 As Decimal
    <ShowInGrid(InGrid.Zobrazit)> <GroupField(STR_HKo05)> <DXDisplayName(GetType(tHlavnaKniha), "EcoSunDataRes", "Rozdiel05", "Rozdiel 05")>
    Public Property Rozdiel05 As Decimal
        Get
            Return _Rozdiel05
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(Rozdiel05), _Rozdiel05, value)
        End Set
    End Property

    Private _maDat06 As Decimal
    <ShowInGrid(InGrid.Zobrazit)> <GroupField(STR_HKo06)> <DXDisplayName(GetType(tHlavnaKniha), "EcoSunDataRes", "MaDat06", "Má dať 06")>
    Public Property MaDat06 As Decimal
        Get
            Return _maDat06
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(MaDat06), _maDat06, value)
        End Set
    End Property

    Private _dal06 As Decimal
    <ShowInGrid(InGrid.Zobrazit)> <GroupField(STR_HKo06)> <DXDisplayName(GetType(tHlavnaKniha), "EcoSunDataRes", "Dal06", "Dal 06")>
    Public Property Dal06 As Decimal
        Get
            Return _dal06
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(Dal06), _dal06, value)
        End Set
    End Property

    Private _Pocstav06 As Decimal
    <ShowInGrid(InGrid.Zobrazit)> <GroupField(STR_HKo06)> <DXDisplayName(GetType(tHlavnaKniha), "EcoSunDataRes", "Pocstav06", "Poč.stav 06")>
    Public Property Pocstav06 As Decimal
        Get
            Return _Pocstav06
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(Pocstav06), _Pocstav06, value)
        End Set
    End Property

    Private _OkStav06 As Decimal
    <ShowInGrid(InGrid.Zobrazit)> <GroupField(STR_HKo06)> <DXDisplayName(GetType(tHlavnaKniha), "EcoSunDataRes", "OkStav06", "Ok.stav 06")>
    Public Property OkStav06 As Decimal
        Get
            Return _OkStav06
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(OkStav06), _OkStav06, value)
        End Set
    End Property

    Private _Rozdiel06 As Decimal
    <ShowInGrid(InGrid.Zobrazit)> <GroupField(STR_HKo06)> <DXDisplayName(GetType(tHlavnaKniha), "EcoSunDataRes", "Rozdiel06", "Rozdiel 06")>
    Public Property Rozdiel06 As Decimal
        Get
            Return _Rozdiel06
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(Rozdiel06), _Rozdiel06, value)
        End Set
    End Property

    Private _maDat07 As Decimal
    <ShowInGrid(InGrid.Zobrazit)> <GroupField(STR_HKo07)> <DXDisplayName(GetType(tHlavnaKniha), "EcoSunDataRes", "MaDat07", "Má dať 07")>
    Public Property MaDat07 As Decimal
        Get
            Return _maDat07
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(MaDat07), _maDat07, value)
        End Set
    End Property

    Private _dal07 As Decimal
    <ShowInGrid(InGrid.Zobrazit)> <GroupField(STR_HKo07)> <DXDisplayName(GetType(tHlavnaKniha), "EcoSunDataRes", "Dal07", "Dal 07")>
    Public Property Dal07 As Decimal
        Get
            Return _dal07
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(Dal07), _dal07, value)
        End Set
    End Property

    Private _Pocstav07 As Decimal
    <ShowInGrid(InGrid.Zobrazit)> <GroupField(STR_HKo07)> <DXDisplayName(GetType(tHlavnaKniha), "EcoSunDataRes", "Pocstav07", "Poč.stav 07")>
    Public Property Pocstav07 As Decimal
        Get
            Return _Pocstav07
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(Pocstav07), _Pocstav07, value)
        End Set
    End Property

    Private _OkStav07 As Decimal
    <ShowInGrid(InGrid.Zobrazit)> <GroupField(STR_HKo07)> <DXDisplayName(GetType(tHlavnaKniha), "EcoSunDataRes", "OkStav07", "Ok.stav 07")>
    Public Property OkStav07 As Decimal
        Get
            Return _OkStav07
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(OkStav07), _OkStav07, value)
        End Set
    End Property

    Private _Rozdiel07 As Decimal
    <ShowInGrid(InGrid.Zobrazit)> <GroupField(STR_HKo07)> <DXDisplayName(GetType(tHlavnaKniha), "EcoSunDataRes", "Rozdiel07", "Rozdiel 07")>
    Public Property Rozdiel07 As Decimal
        Get
            Return _Rozdiel07
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(Rozdiel07), _Rozdiel07, value)
        End Set
    End Property

    Private _maDat08 As Decimal
    <ShowInGrid(InGrid.Zobrazit)> <GroupField(STR_HKo08)> <DXDisplayName(GetType(tHlavnaKniha), "EcoSunDataRes", "MaDat08", "Má dať 08")>
    Public Property MaDat08 As Decimal
        Get
            Return _maDat08
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(MaDat08), _maDat08, value)
        End Set
    End Property

    Private _dal08 As Decimal
    <ShowInGrid(InGrid.Zobrazit)> <GroupField(STR_HKo08)> <DXDisplayName(GetType(tHlavnaKniha), "EcoSunDataRes", "Dal08", "Dal 08")>
    Public Property Dal08 As Decimal
        Get
            Return _dal08
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(Dal08), _dal08, value)
        End Set
    End Property

    Private _Pocstav08 As Decimal
    <ShowInGrid(InGrid.Zobrazit)> <GroupField(STR_HKo08)> <DXDisplayName(GetType(tHlavnaKniha), "EcoSunDataRes", "Pocstav08", "Poč.stav 08")>
    Public Property Pocstav08 As Decimal
        Get
            Return _Pocstav08
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(Pocstav08), _Pocstav08, value)
        End Set
    End Property

    Private _OkStav08 As Decimal
    <ShowInGrid(InGrid.Zobrazit)> <GroupField(STR_HKo08)> <DXDisplayName(GetType(tHlavnaKniha), "EcoSunDataRes", "OkStav08", "Ok.stav 08")>
    Public Property OkStav08 As Decimal
        Get
            Return _OkStav08
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(OkStav08), _OkStav08, value)
        End Set
    End Property

    Private _Rozdiel08 As Decimal
    <ShowInGrid(InGrid.Zobrazit)> <GroupField(STR_HKo08)> <DXDisplayName(GetType(tHlavnaKniha), "EcoSunDataRes", "Rozdiel08", "Rozdiel 08")>
    Public Property Rozdiel08 As Decimal
        Get
            Return _Rozdiel08
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(Rozdiel08), _Rozdiel08, value)
        End Set
    End Property

    Private _maDat09 As Decimal
    <ShowInGrid(InGrid.Zobrazit)> <GroupField(STR_HKo09)> <DXDisplayName(GetType(tHlavnaKniha), "EcoSunDataRes", "MaDat09", "Má dať 09")>
    Public Property MaDat09 As Decimal
        Get
            Return _maDat09
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(MaDat09), _maDat09, value)
        End Set
    End Property

    Private _dal09 As Decimal
    <ShowInGrid(InGrid.Zobrazit)> <GroupField(STR_HKo09)> <DXDisplayName(GetType(tHlavnaKniha), "EcoSunDataRes", "Dal09", "Dal 09")>
    Public Property Dal09 As Decimal
        Get
            Return _dal09
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(Dal09), _dal09, value)
        End Set
    End Property

    Private _Pocstav09 As Decimal
    <ShowInGrid(InGrid.Zobrazit)> <GroupField(STR_HKo09)> <DXDisplayName(GetType(tHlavnaKniha), "EcoSunDataRes", "Pocstav09", "Poč.stav 09")>
    Public Property Pocstav09 As Decimal
        Get
            Return _Pocstav09
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(Pocstav09), _Pocstav09, value)
        End Set
    End Property

    Private _OkStav09 As Decimal
    <ShowInGrid(InGrid.Zobrazit)> <GroupField(STR_HKo09)> <DXDisplayName(GetType(tHlavnaKniha), "EcoSunDataRes", "OkStav09", "Ok.stav 09")>
    Public Property OkStav09 As Decimal
        Get
            Return _OkStav09
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(OkStav09), _OkStav09, value)
        End Set
    End Property

    Private _Rozdiel09 As Decimal
    <ShowInGrid(InGrid.Zobrazit)> <GroupField(STR_HKo09)> <DXDisplayName(GetType(tHlavnaKniha), "EcoSunDataRes", "Rozdiel09", "Rozdiel 09")>
    Public Property Rozdiel09 As Decimal
        Get
            Return _Rozdiel09
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(Rozdiel09), _Rozdiel09, value)
        End Set
    End Property

    Private _maDat10 As Decimal
    <ShowInGrid(InGrid.Zobrazit)> <GroupField(STR_HKo10)> <DXDisplayName(GetType(tHlavnaKniha), "EcoSunDataRes", "MaDat10", "Má dať 10")>
    Public Property MaDat10 As Decimal
        Get
            Return _maDat10
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(MaDat10), _maDat10, value)
        End Set
    End Property

    Private _dal10 As Decimal
    <ShowInGrid(InGrid.Zobrazit)> <GroupField(STR_HKo10)> <DXDisplayName(GetType(tHlavnaKniha), "EcoSunDataRes", "Dal10", "Dal 10")>
    Public Property Dal10 As Decimal
        Get
            Return _dal10
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(Dal10), _dal10, value)
        End Set
    End Property

    Private _Pocstav10 As Decimal
    <ShowInGrid(InGrid.Zobrazit)> <GroupField(STR_HKo10)> <DXDisplayName(GetType(tHlavnaKniha), "EcoSunDataRes", "Pocstav10", "Poč.stav 10")>
    Public Property Pocstav10 As Decimal
        Get
            Return _Pocstav10
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(Pocstav10), _Pocstav10, value)
        End Set
    End Property

    Private _OkStav10 As Decimal
    <ShowInGrid(InGrid.Zobrazit)> <GroupField(STR_HKo10)> <DXDisplayName(GetType(tHlavnaKniha), "EcoSunDataRes", "OkStav10", "Ok.stav 10")>
    Public Property OkStav10 As Decimal
        Get
            Return _OkStav10
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(OkStav10), _OkStav10, value)
        End Set
    End Property

    Private _Rozdiel10 As Decimal
    <ShowInGrid(InGrid.Zobrazit)> <GroupField(STR_HKo10)> <DXDisplayName(GetType(tHlavnaKniha), "EcoSunDataRes", "Rozdiel10", "Rozdiel 10")>
    Public Property Rozdiel10 As Decimal
        Get
            Return _Rozdiel10
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(Rozdiel10), _Rozdiel10, value)
        End Set
    End Property

    Private _maDat11 As Decimal
    <ShowInGrid(InGrid.Zobrazit)> <GroupField(STR_HKo11)> <DXDisplayName(GetType(tHlavnaKniha), "EcoSunDataRes", "MaDat11", "Má dať 11")>
    Public Property MaDat11 As Decimal
        Get
            Return _maDat11
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(MaDat11), _maDat11, value)
        End Set
    End Property

    Private _dal11 As Decimal
    <ShowInGrid(InGrid.Zobrazit)> <GroupField(STR_HKo11)> <DXDisplayName(GetType(tHlavnaKniha), "EcoSunDataRes", "Dal11", "Dal 11")>
    Public Property Dal11 As Decimal
        Get
            Return _dal11
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(Dal11), _dal11, value)
        End Set
    End Property

    Private _Pocstav11 As Decimal
    <ShowInGrid(InGrid.Zobrazit)> <GroupField(STR_HKo11)> <DXDisplayName(GetType(tHlavnaKniha), "EcoSunDataRes", "Pocstav11", "Poč.stav 11")>
    Public Property Pocstav11 As Decimal
        Get
            Return _Pocstav11
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(Pocstav11), _Pocstav11, value)
        End Set
    End Property

    Private _OkStav11 As Decimal
    <ShowInGrid(InGrid.Zobrazit)> <GroupField(STR_HKo11)> <DXDisplayName(GetType(tHlavnaKniha), "EcoSunDataRes", "OkStav11", "Ok.stav 11")>
    Public Property OkStav11 As Decimal
        Get
            Return _OkStav11
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(OkStav11), _OkStav11, value)
        End Set
    End Property

    Private _Rozdiel11 As Decimal
    <ShowInGrid(InGrid.Zobrazit)> <GroupField(STR_HKo11)> <DXDisplayName(GetType(tHlavnaKniha), "EcoSunDataRes", "Rozdiel11", "Rozdiel 11")>
    Public Property Rozdiel11 As Decimal
        Get
            Return _Rozdiel11
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(Rozdiel11), _Rozdiel11, value)
        End Set
    End Property

    ''' <summary>
    ''' Last period column; a range ending at 12 reaches these values, and a larger ObdobieDo would
    ''' build names such as "MaDat13" that no member has.
    ''' </summary>
    Private _maDat12 As Decimal
    <ShowInGrid(InGrid.Zobrazit)> <GroupField(STR_HKo12)> <DXDisplayName(GetType(tHlavnaKniha), "EcoSunDataRes", "MaDat12", "Má dať 12")>
    Public Property MaDat12 As Decimal
        Get
            Return _maDat12
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(MaDat12), _maDat12, value)
        End Set
    End Property

    Private _dal12 As Decimal
    <ShowInGrid(InGrid.Zobrazit)> <GroupField(STR_HKo12)> <DXDisplayName(GetType(tHlavnaKniha), "EcoSunDataRes", "Dal12", "Dal 12")>
    Public Property Dal12 As Decimal
        Get
            Return _dal12
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(Dal12), _dal12, value)
        End Set
    End Property

    Private _Pocstav12 As Decimal
    <ShowInGrid(InGrid.Zobrazit)> <GroupField(STR_HKo12)> <DXDisplayName(GetType(tHlavnaKniha), "EcoSunDataRes", "Pocstav12", "Poč.stav 12")>
    Public Property Pocstav12 As Decimal
        Get
            Return _Pocstav12
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(Pocstav12), _Pocstav12, value)
        End Set
    End Property

    Private _OkStav12 As Decimal
    <ShowInGrid(InGrid.Zobrazit)> <GroupField(STR_HKo12)> <DXDisplayName(GetType(tHlavnaKniha), "EcoSunDataRes", "OkStav12", "Ok.stav 12")>
    Public Property OkStav12 As Decimal
        Get
            Return _OkStav12
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(OkStav12), _OkStav12, value)
        End Set
    End Property

    Private _Rozdiel12 As Decimal
    <ShowInGrid(InGrid.Zobrazit)> <GroupField(STR_HKo12)> <DXDisplayName(GetType(tHlavnaKniha), "EcoSunDataRes", "Rozdiel12", "Rozdiel 12")>
    Public Property Rozdiel12 As Decimal
        Get
            Return _Rozdiel12
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(Rozdiel12), _Rozdiel12, value)
        End Set
    End Property

    ''' <summary>
    ''' Processing flag, shown in the second grid group instead of among the amount columns.
    ''' </summary>
    Private _spracovane As Boolean
    <ShowInGrid(InGrid.ZobrazitVGridSkupine2)>
    Public Property Spracovane As Boolean
        Get
            Return _spracovane
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(NameOf(Spracovane), _spracovane, value)
        End Set
    End Property

    Private _poznamka As String
    ''' <summary>
    ''' Unlimited size lets XPO map the note to an unbounded text column instead of a fixed-length
    ''' string.
    ''' </summary>
    <DevExpress.Xpo.Size(SizeAttribute.Unlimited)>
    Public Property Poznamka As String
        Get
            Return _poznamka
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Poznamka), _poznamka, value)
        End Set
    End Property

    ''' <summary>
    ''' Pri načítaní pri aktuálnom stave tu budem mať posledný stav, ktorý sa do účtu prepočítal. Berie sa teda stav z posledného obdobia
    ''' </summary>
    Private _skutocnyStav As Decimal
    Public Property SkutocnyStav As Decimal
        Get
            Return _skutocnyStav
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(SkutocnyStav), _skutocnyStav, value)
        End Set
    End Property

    ''' <summary>
    ''' Vrátim, či už bol dokument na frmNacitanie načítaný, alebo iba jeho hlavička Ucet
    ''' </summary>
    Private _nacitane As Boolean
    Public Property Nacitane As Boolean
        Get
            Return _nacitane
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(NameOf(Nacitane), _nacitane, value)
        End Set
    End Property

    ''' <summary>
    ''' When application logic is off only the base saving runs, so no differences are recalculated
    ''' and stored amounts are saved as they are.
    ''' </summary>
    Protected Overrides Sub OnSaving()
        If AplikacnaLogikaVypnuta Then
            MyBase.OnSaving()
            Exit Sub
        End If
        MyBase.OnSaving()
        ' Runs after the base OnSaving, so the recalculation works on the state the base class
        ' leaves before the row is written.
        NapocetObdobia()
    End Sub

    ''' <summary>
    ''' Single entry point for period recalculation on saving; it currently only delegates to
    ''' NapocitajRozdiely.
    ''' </summary>
    Private Sub NapocetObdobia()
        NapocitajRozdiely()
    End Sub

    ''' <summary>
    ''' Parametre obdobia prehodím z UOW, tak odpadne odkazovanie sa na tento parameter v kóde nižšie
    ''' </summary>
    Private _ParamObjekt As ParametreObdobiaPreUow
    ''' <summary>
    ''' Caches the parameter object of the owning unit of work on first read; later reads reuse the
    ''' same reference, so a new parameter object assigned to the session afterwards is not seen by
    ''' this instance.
    ''' </summary>
    Private ReadOnly Property ParamObjekt As ParametreObdobiaPreUow
        Get
            ' While the session has no parameter object the cache stays Nothing and the lookup
            ' repeats on the next read.
            If _ParamObjekt Is Nothing Then
                _ParamObjekt = DirectCast(Session, UnitOfWorkEcoSun).ParamObjekt
            End If
            Return _ParamObjekt
        End Get
    End Property

    ''' <summary>
    ''' Sums one column family from period 01 through ObdobieDo, the basis of the year-to-date
    ''' properties.
    ''' </summary>
    Private Function VratHodnotuRoku(ByVal aky_stlpec As String) As Decimal
        VratHodnotuRoku = 0
        ' The result was set to 0 above, so leaving early returns 0 when no period parameters
        ' exist.
        If ParamObjekt Is Nothing Then Exit Function
        ' ObdobieDo = 0 means the loop body never runs and the result is 0; ObdobieDo must stay
        ' within 0 to 12 because only those columns exist.
        For i = 1 To ParamObjekt.ObdobieDo
            ' Builds the member name by padding the period to two digits, e.g. "Dal" and 7 give
            ' "Dal07", then adds that value through XPO member lookup.
            VratHodnotuRoku += GetMemberValue(aky_stlpec & i.ToString.PadLeft(2, "0"))
        Next
    End Function

    ''' <summary>
    ''' Sums one column family over ObdobieOd through ObdobieDo, both inclusive, the basis of the
    ''' range properties.
    ''' </summary>
    Private Function VratHodnotu(ByVal aky_stlpec As String) As Decimal
        VratHodnotu = 0
        If ParamObjekt Is Nothing Then Exit Function
        ' If ObdobieOd is greater than ObdobieDo the loop does not run and the result is 0;
        ' ObdobieOd = 0 pulls in the 00 column.
        For i = ParamObjekt.ObdobieOd To ParamObjekt.ObdobieDo
            VratHodnotu += GetMemberValue(aky_stlpec & i.ToString.PadLeft(2, "0"))
        Next
    End Function

    ''' <summary>
    ''' Two-digit period suffix used in member names: 3 gives "03", 12 stays "12".
    ''' </summary>
    Private Function GetObd(ByVal i As Integer) As String
        Return i.ToString.PadLeft(2, "0")
    End Function

    ''' <summary>
    ''' Debit value of one period by index: MD(3) reads MaDat03 and MD(0) reads MaDat00.
    ''' </summary>
    Private Function MD(ByVal i As Integer) As Decimal
        Return GetMemberValue("MaDat" & GetObd(i))
    End Function

    ''' <summary>
    ''' Credit value of one period by index: DL(11) reads Dal11.
    ''' </summary>
    Private Function DL(ByVal i As Integer) As Decimal
        Return GetMemberValue("Dal" & GetObd(i))
    End Function

    ''' <summary>
    ''' V pase je niekedy inak to, čo stĺpce vo väznánto formulári. ot tu to kontrolujem.
    ''' </summary>
    Private Function MD_DL() As Boolean
        ' When the shared PBS setting is on, off-balance-sheet accounts also count as debit-side
        ' accounts; with it off they fall through to the check below and yield False.
        If AplikaciaDataEcoSun.SpolocneAppData.PBS Then
            If Ucet.Typ = eTypUctu.Podsúvahový Then Return True
        End If
        ' Returns True for asset and cost accounts and False for the other account types; Ucet
        ' must be assigned because its Typ is read without a null check.
        Return (Ucet.Typ = eTypUctu.Aktívny Or Ucet.Typ = eTypUctu.Nákladový)
    End Function

    Public Overrides ReadOnly Property LogString As String
        Get
            ' The null-conditional accessors let a row without an account or HS still produce a
            ' log line instead of throwing.
            Return Ucet?.Ucet + " HS:" & HS?.Cislo
        End Get
    End Property

End Class
