' Stores a wedding record as an XPO object, using the groom and bride labels from its display
' names. The record links the groom and bride, their parents and two witnesses, and holds baptism,
' confirmation, civil-wedding and dispensation dates and places. ZapisPriNovom copies baptism and
' confirmation data from the linked persons onto the record. It then builds a snapshot object for
' each role, with address snapshots under it, and collects the snapshots in the aggregated
' OsobyInfo collection. On save, UpravPriezviska applies new surnames and links the spouses once,
' guarded by the persisted MenilPriezviska flag, and dates that are set and places that are not
' Nothing are pushed back onto the groom and bride. On delete, each snapshot is handed to
' PomazInfoVeci and unlinked; the save and delete logic is skipped while AplikacnaLogikaVypnuta is
' True.
Imports DevExpress.Xpo
Imports System.ComponentModel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' Stored in the table of the base class tMelvavelKazualia, as MapInheritanceType.ParentTable gives in
''' XPO.
''' </summary>
<Aplikacia(eAplikaciaTyp.MelvavelSobasy)> _
<MapInheritance(MapInheritanceType.ParentTable)> _
Public Class tMelvavelSobas
    Inherits tMelvavelKazualia
    ''' <summary>
    ''' Registers a tMelvavelSobasValidator through ValidatorGlobal.PridajValidator and passes the
    ''' result to InitValidator. The validator receives AplikaciaData from the session, so the
    ''' session must be a UnitOfWorkSun; otherwise the CType cast throws InvalidCastException while
    ''' the object is being constructed.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        InitValidator(ValidatorGlobal.PridajValidator(New tMelvavelSobasValidator(CType(session, UnitOfWorkSun).AplikaciaData)))
    End Sub

#Region "Vlastnosti Zenícha"
    ''' <summary>
    ''' Groom reference. Every setter in this class goes through SetPropertyValue, so XPO tracks
    ''' each change and writes the new value on the next commit. A plain field assignment would
    ''' change the value in memory only.
    ''' </summary>
    <DXDisplayName(GetType(tMelvavelSobas), "EcoSunDataRes", "Zenich", "Ženích")> _
    Public Property Zenich() As tMelvavelOsoba
        Get
            Return _Zenich
        End Get
        Set(ByVal value As tMelvavelOsoba)
            SetPropertyValue(Of tMelvavelOsoba)("Zenich", _Zenich, value)
        End Set
    End Property

    ''' <summary>
    ''' Unlimited size maps the note to a column with no length limit, unlike the 30-character
    ''' surname fields further down.
    ''' </summary>
    <Size(SizeAttribute.Unlimited)> _
    <DXDisplayName(GetType(tMelvavelKazualia), "EcoSunDataRes", "PoznamkaZenich", "Poznámka ženícha")> _
    Public Property PoznamkaZenich() As String
        Get
            Return _PoznamkaZenich
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("PoznamkaZenich", _PoznamkaZenich, value)
        End Set
    End Property

    ''' <summary>
    ''' Groom snapshot, created and refreshed by ZapisZenicha. It is also a member of OsobyInfo, and
    ''' OnDeleting passes it to PomazInfoVeci before clearing this reference.
    ''' </summary>
    <DXDisplayName(GetType(tMelvavelSobas), "EcoSunDataRes", "ZenichInfo", "Ženích info")> _
    Public Property ZenichInfo() As tMelvavelInfoOsoba
        Get
            Return _ZenichInfo
        End Get
        Set(ByVal value As tMelvavelInfoOsoba)
            SetPropertyValue(Of tMelvavelInfoOsoba)("ZenichInfo", _ZenichInfo, value)
        End Set
    End Property

    ''' <summary>
    ''' OnSaving reads this persisted flag. While it is False, each save with application logic on
    ''' calls UpravPriezviska, which sets it to True. After that first save, surnames and spouse
    ''' links are no longer rewritten automatically.
    ''' </summary>
    Public Property MenilPriezviska() As Boolean
        Get
            Return _menilPriezviska
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("MenilPriezviska", _menilPriezviska, value)
        End Set
    End Property

    ''' <summary>
    ''' Size(30) limits the stored text to 30 characters. When this is null or empty,
    ''' UpravPriezviska leaves Zenich.Priezvisko unchanged but still links the spouses.
    ''' </summary>
    <Size(30)>
    <ShowInGrid(InGrid.viditelnyVsetky)>
    <DXDisplayName(GetType(tOsoba), "EcoSunDataRes", "NovePriezviskoZenicha", "Nové priezvisko ženícha")>
    Public Property NovePriezviskoZenicha() As String
        Get
            Return _NovePriezviskoZenicha
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("NovePriezviskoZenicha", _NovePriezviskoZenicha, value)
        End Set
    End Property
    Private _NovePriezviskoZenicha As String

    ''' <summary>
    ''' When non-empty, UpravPriezviska moves this value into Nevesta.Priezvisko, after first saving
    ''' the old surname as RodnePriezvisko if that is still empty.
    ''' </summary>
    <Size(30)>
    <ShowInGrid(InGrid.viditelnyVsetky)>
    <DXDisplayName(GetType(tOsoba), "EcoSunDataRes", "NovePriezviskoNevesty", "Nové priezvisko nevesty")>
    Public Property NovePriezviskoNevesty() As String
        Get
            Return _NovePriezviskoNevesty
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("NovePriezviskoNevesty", _NovePriezviskoNevesty, value)
        End Set
    End Property
    Private _NovePriezviskoNevesty As String

    ''' <summary>
    ''' For Date, Nothing means Date.MinValue, so a date that was never set compares equal to
    ''' Nothing. OnSaving then skips it instead of overwriting Zenich.DatumKrstu. ZapisPriNovom
    ''' fills this value from Zenich.DatumKrstu.
    ''' </summary>
    <ShowInGrid(InGrid.viditelnyVsetky)>
    <DXDisplayName(GetType(tMelvavelSobas), "EcoSunDataRes", "DatumKrstuZenicha", "Dátum krstu ženícha")> _
    Public Property DatumKrstuZenicha() As DateTime
        Get
            Return _datumKrstuZenicha
        End Get
        Set(ByVal value As DateTime)
            SetPropertyValue(Of DateTime)("DatumKrstuZenicha", _datumKrstuZenicha, value)
        End Set
    End Property

    ''' <summary>
    ''' OnSaving copies this onto Zenich.MiestoKrstu only when it is not Nothing. Clearing it here
    ''' therefore never clears the place stored on the person.
    ''' </summary>
    <DXDisplayName(GetType(tMelvavelSobas), "EcoSunDataRes", "MiestoKrstuZenicha", "Miesto krstu ženícha")> _
    Public Property MiestoKrstuZenicha() As tObce
        Get
            Return _MiestoKrstuZenicha
        End Get
        Set(ByVal value As tObce)
            SetPropertyValue(Of tObce)("MiestoKrstuZenicha", _MiestoKrstuZenicha, value)
        End Set
    End Property

    ''' <summary>
    ''' Pushed to Zenich.DatumKonfirmacie on save, under the same rule that skips the default date.
    ''' </summary>
    <ShowInGrid(InGrid.viditelnyVsetky)>
    <DXDisplayName(GetType(tMelvavelSobas), "EcoSunDataRes", "DatumKonfirmacieZenicha", "Dátum konfirmácie ženícha")> _
    Public Property DatumKonfirmacieZenicha() As DateTime
        Get
            Return _DatumKonfirmacieZenicha
        End Get
        Set(ByVal value As DateTime)
            SetPropertyValue(Of DateTime)("DatumKonfirmacieZenicha", _DatumKonfirmacieZenicha, value)
        End Set
    End Property
    ''' <summary>
    ''' Copied to Zenich.MiestoKonfirmacie on save only when it is not Nothing.
    ''' </summary>
    <DXDisplayName(GetType(tMelvavelSobas), "EcoSunDataRes", "MiestoKonfirmacieZenicha", "Mesto Konfirmácie ženícha")> _
    Public Property MiestoKonfirmacieZenicha() As tObce
        Get
            Return _MiestoKonfirmacieZenicha
        End Get
        Set(ByVal value As tObce)
            SetPropertyValue(Of tObce)("MiestoKonfirmacieZenicha", _MiestoKonfirmacieZenicha, value)
        End Set
    End Property

    ''' <summary>
    ''' Kept only on this record: no code in this class copies the civil-wedding date or place to
    ''' either person.
    ''' </summary>
    <ShowInGrid(InGrid.viditelnyVsetky)>
    <DXDisplayName(GetType(tMelvavelSobas), "EcoSunDataRes", "DatumStatnehoSobasa", "Dátum štátneho sobáša")> _
    Public Property DatumStatnehoSobasa() As DateTime
        Get
            Return _DatumStatnehoSobasa
        End Get
        Set(ByVal value As DateTime)
            SetPropertyValue(Of DateTime)("DatumStatnehoSobasa", _DatumStatnehoSobasa, value)
        End Set
    End Property

    <DXDisplayName(GetType(tMelvavelSobas), "EcoSunDataRes", "MiestoStatnehoSobasa", "Mesto štátného sobáša")> _
    Public Property MiestoStatnehoSobasa() As tObce
        Get
            Return _MiestoStatnehoSobasa
        End Get
        Set(ByVal value As tObce)
            SetPropertyValue(Of tObce)("MiestoStatnehoSobasa", _MiestoStatnehoSobasa, value)
        End Set
    End Property

    ''' <summary>
    ''' Both dispensation dates are kept only on this record and are never pushed to the persons,
    ''' unlike the baptism and confirmation dates.
    ''' </summary>
    <ShowInGrid(InGrid.viditelnyVsetky)>
    <DXDisplayName(GetType(tMelvavelSobas), "EcoSunDataRes", "DatumUdeleniaDispezuNevesty", "Dátum udelenia dišpézu nevesty")> _
    Public Property DatumUdeleniaDispezuNevesty() As DateTime
        Get
            Return _DatumUdeleniaDispezuNevesty
        End Get
        Set(ByVal value As DateTime)
            SetPropertyValue(Of DateTime)("DatumUdeleniaDispezuNevesty", _DatumUdeleniaDispezuNevesty, value)
        End Set
    End Property

    <ShowInGrid(InGrid.viditelnyVsetky)>
    <DXDisplayName(GetType(tMelvavelSobas), "EcoSunDataRes", "DatumUdeleniaDispezu", "Dátum udelenia dišpézu ženicha")> _
    Public Property DatumUdeleniaDispezuZenicha() As DateTime
        Get
            Return _DatumUdeleniaDispezuZenicha
        End Get
        Set(ByVal value As DateTime)
            SetPropertyValue(Of DateTime)("DatumUdeleniaDispezuZenicha", _DatumUdeleniaDispezuZenicha, value)
        End Set
    End Property
#End Region

#Region "Kazulaita Nevesty"


    ''' <summary>
    ''' Bride reference. UpravPriezviska and ZapisPriNovom use it without a null check, so it must
    ''' be assigned before either of them runs.
    ''' </summary>
    <DXDisplayName(GetType(tMelvavelSobas), "EcoSunDataRes", "Nevesta", "Nevesta")> _
    Public Property Nevesta() As tMelvavelOsoba
        Get
            Return _Nevesta
        End Get
        Set(ByVal value As tMelvavelOsoba)
            SetPropertyValue(Of tMelvavelOsoba)("Nevesta", _Nevesta, value)
        End Set
    End Property

    ''' <summary>
    ''' Unlimited-length note, mirroring PoznamkaZenich.
    ''' </summary>
    <Size(SizeAttribute.Unlimited)> _
    <DXDisplayName(GetType(tMelvavelKazualia), "EcoSunDataRes", "PoznamkaNevesta", "Poznámka nevesta")> _
    Public Property PoznamkaNevesta() As String
        Get
            Return _PoznamkaNevesta
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("PoznamkaNevesta", _PoznamkaNevesta, value)
        End Set
    End Property

    ''' <summary>
    ''' Bride snapshot, created by ZapisNevestu and tagged EnumTypOsobyInfo.Nevesta.
    ''' </summary>
    <DXDisplayName(GetType(tMelvavelSobas), "EcoSunDataRes", "NevestaInfo", "Nevesta info")> _
    Public Property NevestaInfo() As tMelvavelInfoOsoba
        Get
            Return _NevestaInfo
        End Get
        Set(ByVal value As tMelvavelInfoOsoba)
            SetPropertyValue(Of tMelvavelInfoOsoba)("NevestaInfo", _NevestaInfo, value)
        End Set
    End Property

    ''' <summary>
    ''' Same default-date rule as the groom's dates: OnSaving copies the value to Nevesta.DatumKrstu
    ''' only when it differs from Date.MinValue.
    ''' </summary>
    <ShowInGrid(InGrid.viditelnyVsetky)>
    <DXDisplayName(GetType(tMelvavelSobas), "EcoSunDataRes", "DatumKrstuNevesty", "Dátum krstu nevesty")> _
    Public Property DatumKrstuNevesty() As DateTime
        Get
            Return _datumKrstuNevesty
        End Get
        Set(ByVal value As DateTime)
            SetPropertyValue(Of DateTime)("DatumKrstuNevesty", _datumKrstuNevesty, value)
        End Set
    End Property

    ''' <summary>
    ''' Copied to Nevesta.MiestoKrstu on save only when it is not Nothing.
    ''' </summary>
    <DXDisplayName(GetType(tMelvavelSobas), "EcoSunDataRes", "MiestoKrstuNevesty", "Mesto krstu nevesty")> _
    Public Property MiestoKrstuNevesty() As tObce
        Get
            Return _MiestoKrstuNevesty
        End Get
        Set(ByVal value As tObce)
            SetPropertyValue(Of tObce)("MiestoKrstuNevesty", _MiestoKrstuNevesty, value)
        End Set
    End Property

    ''' <summary>
    ''' Pushed to Nevesta.DatumKonfirmacie on save when set; ZapisPriNovom fills it from the bride.
    ''' </summary>
    <ShowInGrid(InGrid.viditelnyVsetky)>
    <DXDisplayName(GetType(tMelvavelSobas), "EcoSunDataRes", "DatumKonfirmacieNevesty", "Dátum konfirmácie nevesty")> _
    Public Property DatumKonfirmacieNevesty() As DateTime
        Get
            Return _DatumKonfirmacieNevesty
        End Get
        Set(ByVal value As DateTime)
            SetPropertyValue(Of DateTime)("DatumKonfirmacieNevesty", _DatumKonfirmacieNevesty, value)
        End Set
    End Property
    <DXDisplayName(GetType(tMelvavelSobas), "EcoSunDataRes", "MiestoKonfirmacieNevesty", "Mesto Konfirmácie nevesty")> _
    Public Property MiestoKonfirmacieNevesty() As tObce
        Get
            Return _MiestoKonfirmacieNevesty
        End Get
        Set(ByVal value As tObce)
            SetPropertyValue(Of tObce)("MiestoKonfirmacieNevesty", _MiestoKonfirmacieNevesty, value)
        End Set
    End Property

#End Region

#Region "Ostatne Udaje"

    Public Property NacitalUz() As Boolean
        Get
            Return _nacitalUz
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("NacitalUz", _nacitalUz, value)
        End Set
    End Property

    ''' <summary>
    ''' dajdatum returns this date. On save, when it is not the default, it is copied to both
    ''' Zenich.DatumSobasu and Nevesta.DatumSobasu, so both persons get the same date.
    ''' </summary>
    <ShowInGrid(InGrid.viditelnyVsetky)>
    <DXDisplayName(GetType(tMelvavelSobas), "EcoSunDataRes", "DatumSobasu", "Dátum sobáša")> _
    Public Property DatumSobasu() As DateTime
        Get
            Return _DatumSobasu
        End Get
        Set(ByVal value As DateTime)
            SetPropertyValue(Of DateTime)("DatumSobasu", _DatumSobasu, value)
        End Set
    End Property

    ''' <summary>
    ''' ZapisOtcaZenicha overwrites this with Zenich.Otec whenever that is not Nothing. A value
    ''' chosen directly here does not survive that call.
    ''' </summary>
    <DXDisplayName(GetType(tMelvavelSobas), "EcoSunDataRes", "OtecZenicha", "Otec ženícha")> _
    Public Property OtecZenicha() As tMelvavelOsoba
        Get
            Return _OtecZenicha
        End Get
        Set(ByVal value As tMelvavelOsoba)
            SetPropertyValue(Of tMelvavelOsoba)("OtecZenicha", _OtecZenicha, value)
        End Set
    End Property
    ''' <summary>
    ''' Father snapshot, tagged EnumTypOsobyInfo.Otec. It receives only a permanent-residence
    ''' address, taken from the father's PostovaAdresa.
    ''' </summary>
    <DXDisplayName(GetType(tMelvavelSobas), "EcoSunDataRes", "OtecZenichaInfo", "Otec ženícha info")> _
    Public Property OtecZenichaInfo() As tMelvavelInfoOsoba
        Get
            Return _OtecZenichaInfo
        End Get
        Set(ByVal value As tMelvavelInfoOsoba)
            SetPropertyValue(Of tMelvavelInfoOsoba)("OtecZenichaInfo", _OtecZenichaInfo, value)
        End Set
    End Property

    ''' <summary>
    ''' ZapisMatkuZenicha overwrites this from Zenich.Matka whenever that is not Nothing.
    ''' </summary>
    <DXDisplayName(GetType(tMelvavelSobas), "EcoSunDataRes", "MatkaZenicha", "Matka ženícha")> _
    Public Property MatkaZenicha() As tMelvavelOsoba
        Get
            Return _MatkaZenicha
        End Get
        Set(ByVal value As tMelvavelOsoba)
            SetPropertyValue(Of tMelvavelOsoba)("MatkaZenicha", _MatkaZenicha, value)
        End Set
    End Property

    <DXDisplayName(GetType(tMelvavelSobas), "EcoSunDataRes", "MatkaZenichaInfo", "Matka ženícha info")> _
    Public Property MatkaZenichaInfo() As tMelvavelInfoOsoba
        Get
            Return _MatkaZenichaInfo
        End Get
        Set(ByVal value As tMelvavelInfoOsoba)
            SetPropertyValue(Of tMelvavelInfoOsoba)("MatkaZenichaInfo", _MatkaZenichaInfo, value)
        End Set
    End Property

    ''' <summary>
    ''' ZapisOtcaNevesty overwrites this from Nevesta.Otec whenever that is not Nothing.
    ''' </summary>
    <DXDisplayName(GetType(tMelvavelSobas), "EcoSunDataRes", "OtecNevesty", "Otec nevesty")> _
    Public Property OtecNevesty() As tMelvavelOsoba
        Get
            Return _OtecNevesty
        End Get
        Set(ByVal value As tMelvavelOsoba)
            SetPropertyValue(Of tMelvavelOsoba)("OtecNevesty", _OtecNevesty, value)
        End Set
    End Property

    <DXDisplayName(GetType(tMelvavelSobas), "EcoSunDataRes", "OtecNevestyInfo", "Otec nevesty info")> _
    Public Property OtecNevestyInfo() As tMelvavelInfoOsoba
        Get
            Return _OtecNevestyInfo
        End Get
        Set(ByVal value As tMelvavelInfoOsoba)
            SetPropertyValue(Of tMelvavelInfoOsoba)("OtecNevestyInfo", _OtecNevestyInfo, value)
        End Set
    End Property

    ''' <summary>
    ''' ZapisMatkuNevesty overwrites this from Nevesta.Matka whenever that is not Nothing.
    ''' </summary>
    <DXDisplayName(GetType(tMelvavelSobas), "EcoSunDataRes", "MatkaNevesty", "Matka nevesty")> _
    Public Property MatkaNevesty() As tMelvavelOsoba
        Get
            Return _MatkaNevesty
        End Get
        Set(ByVal value As tMelvavelOsoba)
            SetPropertyValue(Of tMelvavelOsoba)("MatkaNevesty", _MatkaNevesty, value)
        End Set
    End Property

    <DXDisplayName(GetType(tMelvavelSobas), "EcoSunDataRes", "MatkaNevestyInfo", "Matka nevesty info")> _
    Public Property MatkaNevestyInfo() As tMelvavelInfoOsoba
        Get
            Return _MatkaNevestyInfo
        End Get
        Set(ByVal value As tMelvavelInfoOsoba)
            SetPropertyValue(Of tMelvavelInfoOsoba)("MatkaNevestyInfo", _MatkaNevestyInfo, value)
        End Set
    End Property

    ''' <summary>
    ''' Unlike the parents, witnesses are never derived from Zenich or Nevesta. ZapisSvedka1 reads
    ''' this reference directly and also copies DatumKonfirmacie and RodneCislo, which the parent
    ''' snapshots do not get.
    ''' </summary>
    <DXDisplayName(GetType(tMelvavelSobas), "EcoSunDataRes", "Svedok1", "Svedok 1")> _
    Public Property Svedok1() As tMelvavelOsoba
        Get
            Return _Svedok1
        End Get
        Set(ByVal value As tMelvavelOsoba)
            SetPropertyValue(Of tMelvavelOsoba)("Svedok1", _Svedok1, value)
        End Set
    End Property

    <DXDisplayName(GetType(tMelvavelSobas), "EcoSunDataRes", "Svedok1Info", "Svedok1 info")> _
    Public Property Svedok1Info() As tMelvavelInfoOsoba
        Get
            Return _Svedok1Info
        End Get
        Set(ByVal value As tMelvavelInfoOsoba)
            SetPropertyValue(Of tMelvavelInfoOsoba)("Svedok1Info", _Svedok1Info, value)
        End Set
    End Property

    ''' <summary>
    ''' Second witness, handled by ZapisSvedka2 in the same way as Svedok1.
    ''' </summary>
    <DXDisplayName(GetType(tMelvavelSobas), "EcoSunDataRes", "Svedok2", "Svedok 2")> _
    Public Property Svedok2() As tMelvavelOsoba
        Get
            Return _Svedok2
        End Get
        Set(ByVal value As tMelvavelOsoba)
            SetPropertyValue(Of tMelvavelOsoba)("Svedok2", _Svedok2, value)
        End Set
    End Property

    <DXDisplayName(GetType(tMelvavelSobas), "EcoSunDataRes", "Svedok2Info", "Svedok2 info")> _
    Public Property Svedok2Info() As tMelvavelInfoOsoba
        Get
            Return _Svedok2Info
        End Get
        Set(ByVal value As tMelvavelInfoOsoba)
            SetPropertyValue(Of tMelvavelInfoOsoba)("Svedok2Info", _Svedok2Info, value)
        End Set
    End Property

    <DXDisplayName(GetType(tMelvavelSobas), "EcoSunDataRes", "MiestoSobasa", "Mesto sobáša")> _
    Public Property MiestoSobasa() As tObce
        Get
            Return _MiestoSobasa
        End Get
        Set(ByVal value As tObce)
            SetPropertyValue(Of tObce)("MiestoSobasa", _MiestoSobasa, value)
        End Set
    End Property

    <ShowInGrid(InGrid.viditelnyVsetky)>
    <DXDisplayName(GetType(tMelvavelSobas), "EcoSunDataRes", "DomSobasa", "Miesto sobáša")> _
    Public Property DomSobasa() As EnumDomSobasu
        Get
            Return _DomSobasa
        End Get
        Set(ByVal value As EnumDomSobasu)
            SetPropertyValue(Of EnumDomSobasu)("DomSobasa", _DomSobasa, value)
        End Set
    End Property


    ''' <summary>
    ''' Reference to a separate agreement object; no code in this class creates, copies or deletes
    ''' it.
    ''' </summary>
    <DXDisplayName(GetType(tMelvavelOsoba), "EcoSunDataRes", "DohodaOVierovyzDet", "Dohoda o vierovyznaní detí")> _
    Public Property DohodaOVierovyzDet() As tDohodaOVierovyzDeti
        Get
            Return _DohodaOVierovyzDet
        End Get
        Set(ByVal value As tDohodaOVierovyzDeti)
            SetPropertyValue(Of tDohodaOVierovyzDeti)("DohodaOVierovyzDet", _DohodaOVierovyzDet, value)
        End Set
    End Property

    <DXDisplayName(GetType(tMelvavelOsoba), "EcoSunDataRes", "DohodaOPriezviskachDeti", "Dohoda o priezviskách detí")> _
    Public Property DohodaOPriezviskachDeti() As tDohodaOPriezviskachDeti
        Get
            Return _DohodaOPriezviskachDeti
        End Get
        Set(ByVal value As tDohodaOPriezviskachDeti)
            SetPropertyValue(Of tDohodaOPriezviskachDeti)("DohodaOPriezviskachDeti", _DohodaOPriezviskachDeti, value)
        End Set
    End Property
#End Region

    ''' <summary>
    ''' Builds first name and surname for each person, each trimmed and followed by a space only
    ''' when present, with " &amp; " between the two people. Example: groom "Jan Kral" and bride
    ''' "Eva Mala" concatenate to "Jan Kral  &amp; Eva Mala ", which the outer Trim turns into "Jan
    ''' Kral  &amp; Eva Mala", keeping the double space before the ampersand. With no groom names
    ''' the result is "&amp; Eva Mala".
    ''' </summary>
    <PersistentAlias("Trim(Concat(iif(IsNullOrEmpty(Zenich.Meno),'',trim(Zenich.Meno)), iif(IsNullOrEmpty(Zenich.Meno),'',' '),  iif(IsNullOrEmpty(Zenich.Priezvisko),'',trim(Zenich.Priezvisko)), iif(IsNullOrEmpty(Zenich.Priezvisko),'',' '),' & ',iif(IsNullOrEmpty(Nevesta.Meno),'',trim(Nevesta.Meno)), iif(IsNullOrEmpty(Nevesta.Meno),'',' '),  iif(IsNullOrEmpty(Nevesta.Priezvisko),'',trim(Nevesta.Priezvisko)), iif(IsNullOrEmpty(Nevesta.Priezvisko),'',' ')))")> _
    <ShowInGrid(InGrid.neviditelny)>
    <DXDisplayName(GetType(tOsoba), "EcoSunDataRes", "Sobasiaci", "Sobášiaci")>
    Public ReadOnly Property Sobasiaci() As String
        Get
            ' EvaluateAlias evaluates the PersistentAlias expression against this object in
            ' memory. Because the expression is declared as an alias, XPO can also use it in
            ' criteria and sorting.
            Return EvaluateAlias("Sobasiaci").ToString
        End Get
    End Property

#Region "Jednotlive veci udalosti"
    ''' <summary>
    ''' Aggregated makes the snapshots owned by this record, so XPO deletes them together with it.
    ''' The association name must match the Association attribute on the tMelvavelInfoOsoba side.
    ''' </summary>
    <Aggregated(), Association("Sobas-OsobaInfo", GetType(tMelvavelInfoOsoba))>
    <DXDisplayName(GetType(tMelvavelSobas), "EcoSunDataRes", "OsobyInfo", "Osoby Info")>
    Public ReadOnly Property OsobyInfo() As XPCollectionSun
        Get
            Return CType(GetCollection("OsobyInfo"), XPCollectionSun)
        End Get
    End Property
#End Region

#Region "NIe je clen zoznamu udalosti ako celku"
    ''' <summary>
    ''' Supplies the wedding date to the base class as this event's date. While DatumSobasu is
    ''' unset, the base class receives Date.MinValue.
    ''' </summary>
    Public Overrides Function dajdatum() As Date
        Return Me.DatumSobasu()
    End Function
#End Region

    Protected Overrides Sub OnDeleting()
        ' With application logic switched off, the references are left untouched and only the base
        ' deletion runs.
        If Not AplikacnaLogikaVypnuta Then
            ' Only the couple's person references and the eight snapshot references are cleared;
            ' the parent and witness person references stay as they are.
            Me.Zenich = Nothing
            Me.Nevesta = Nothing
            ' PomazInfoVeci is called while the reference is still set, and only then is the
            ' property cleared. Swapping the two lines would pass Nothing.
            PomazInfoVeci(Me.ZenichInfo)
            Me.ZenichInfo = Nothing
            PomazInfoVeci(Me.NevestaInfo)
            Me.NevestaInfo = Nothing
            PomazInfoVeci(Me.OtecZenichaInfo)
            Me.OtecZenichaInfo = Nothing
            PomazInfoVeci(Me.MatkaZenichaInfo)
            Me.MatkaZenichaInfo = Nothing
            PomazInfoVeci(Me.OtecNevestyInfo)
            Me.OtecNevestyInfo = Nothing
            PomazInfoVeci(Me.MatkaNevestyInfo)
            Me.MatkaNevestyInfo = Nothing
            PomazInfoVeci(Me.Svedok2Info)
            Me.Svedok2Info = Nothing
            PomazInfoVeci(Me.Svedok1Info)
            Me.Svedok1Info = Nothing
        End If
        ' Runs in both branches, so base deletion behaviour is kept even when this class skips its
        ' own logic.
        MyBase.OnDeleting()
    End Sub

    ''' <summary>
    ''' Creates the groom snapshot on the first call only and reuses it afterwards. Repeated calls
    ''' therefore refresh one snapshot instead of adding duplicates to OsobyInfo.
    ''' </summary>
    Public Sub ZapisZenicha()
        If ZenichInfo Is Nothing Then
            Me.ZenichInfo = New tMelvavelInfoOsoba(Session)
            Me.OsobyInfo.Add(Me.ZenichInfo)
            Me.ZenichInfo.TypOsoby = EnumTypOsobyInfo.Zenich
        End If

        ' When Zenich is Nothing, the snapshot still exists in OsobyInfo but carries only its
        ' TypOsoby. Otherwise the person's Oid and details are copied through prelozUdajeoOsobe.
        If Not Zenich Is Nothing Then
            Me.ZenichInfo.OidMelvavelOsoby = Me.Zenich.Oid
            prelozUdajeoOsobe(Me.Zenich, Me.ZenichInfo)
        End If
    End Sub

    ''' <summary>
    ''' Fills the permanent-residence snapshot from Zenich.PostovaAdresa, tagged TrvaluPobyt and
    ''' added to the snapshot's AdrseyInfo. ZapisZenicha must run first: when Zenich is set, the
    ''' copy block reads ZenichInfo.AdrseaTrvalPobytu whether or not the creation block ran.
    ''' </summary>
    Public Sub ZapisAdrseuTrvaluZanicha()
        If Not ZenichInfo Is Nothing Then
            If ZenichInfo.AdrseaTrvalPobytu Is Nothing Then
                Me.ZenichInfo.AdrseaTrvalPobytu = New tMelvavelInfoAdresa(Me.Session)
                Me.ZenichInfo.AdrseaTrvalPobytu.TypAdresy = EnumTypAdresyInfo.TrvaluPobyt
                Me.ZenichInfo.AdrseyInfo.Add(Me.ZenichInfo.AdrseaTrvalPobytu)
            End If
        End If

        If Not Zenich Is Nothing Then
            Me.ZenichInfo.AdrseaTrvalPobytu.OidMelvavelOsoby = Me.Zenich.Oid
            prelozUdajeoAdrese(Me.Zenich.PostovaAdresa, Me.ZenichInfo.AdrseaTrvalPobytu)
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for the temporary residence: tagged PrechdnyPobyt and filled from
    ''' Zenich.PrechodnaAdresa. It depends on ZenichInfo existing in the same way.
    ''' </summary>
    Public Sub ZapisAdrseuPrechodZanicha()
        If Not ZenichInfo Is Nothing Then
            If ZenichInfo.AdrseaPrechPobytu Is Nothing Then
                Me.ZenichInfo.AdrseaPrechPobytu = New tMelvavelInfoAdresa(Me.Session)
                Me.ZenichInfo.AdrseaPrechPobytu.TypAdresy = EnumTypAdresyInfo.PrechdnyPobyt
                Me.ZenichInfo.AdrseyInfo.Add(Me.ZenichInfo.AdrseaPrechPobytu)
            End If
        End If

        If Not Zenich Is Nothing Then
            Me.ZenichInfo.AdrseaPrechPobytu.OidMelvavelOsoby = Me.Zenich.Oid
            prelozUdajeoAdrese(Me.Zenich.PrechodnaAdresa, Me.ZenichInfo.AdrseaPrechPobytu)
        End If
    End Sub

    ''' <summary>
    ''' Mirrors ZapisZenicha for the bride: one snapshot, tagged Nevesta, refreshed from Nevesta
    ''' when she is assigned.
    ''' </summary>
    Public Sub ZapisNevestu()
        If NevestaInfo Is Nothing Then
            Me.NevestaInfo = New tMelvavelInfoOsoba(Session)
            Me.OsobyInfo.Add(Me.NevestaInfo)
            Me.NevestaInfo.TypOsoby = EnumTypOsobyInfo.Nevesta
        End If

        If Not Nevesta Is Nothing Then
            Me.NevestaInfo.OidMelvavelOsoby = Me.Nevesta.Oid
            prelozUdajeoOsobe(Me.Nevesta, Me.NevestaInfo)
        End If
    End Sub

    ''' <summary>
    ''' Bride's permanent-residence snapshot, filled from Nevesta.PostovaAdresa. ZapisNevestu must
    ''' have created NevestaInfo first.
    ''' </summary>
    Public Sub ZapisAdrseuTrvaluNevesty()
        If Not NevestaInfo Is Nothing Then
            If NevestaInfo.AdrseaTrvalPobytu Is Nothing Then
                Me.NevestaInfo.AdrseaTrvalPobytu = New tMelvavelInfoAdresa(Me.Session)
                Me.NevestaInfo.AdrseaTrvalPobytu.TypAdresy = EnumTypAdresyInfo.TrvaluPobyt
                Me.NevestaInfo.AdrseyInfo.Add(Me.NevestaInfo.AdrseaTrvalPobytu)
            End If
        End If

        If Not Nevesta Is Nothing Then
            Me.NevestaInfo.AdrseaTrvalPobytu.OidMelvavelOsoby = Me.Nevesta.Oid
            prelozUdajeoAdrese(Me.Nevesta.PostovaAdresa, Me.NevestaInfo.AdrseaTrvalPobytu)
        End If
    End Sub

    ''' <summary>
    ''' Bride's temporary-residence snapshot, filled from Nevesta.PrechodnaAdresa, with the same
    ''' ordering requirement.
    ''' </summary>
    Public Sub ZapisAdrseuPrechodNevesty()
        If Not NevestaInfo Is Nothing Then
            If NevestaInfo.AdrseaPrechPobytu Is Nothing Then
                Me.NevestaInfo.AdrseaPrechPobytu = New tMelvavelInfoAdresa(Me.Session)
                Me.NevestaInfo.AdrseaPrechPobytu.TypAdresy = EnumTypAdresyInfo.PrechdnyPobyt
                Me.NevestaInfo.AdrseyInfo.Add(Me.NevestaInfo.AdrseaPrechPobytu)
            End If
        End If

        If Not Nevesta Is Nothing Then
            Me.NevestaInfo.AdrseaPrechPobytu.OidMelvavelOsoby = Me.Nevesta.Oid
            prelozUdajeoAdrese(Me.Nevesta.PrechodnaAdresa, Me.NevestaInfo.AdrseaPrechPobytu)
        End If
    End Sub

    ''' <summary>
    ''' Reads Zenich.Otec unconditionally, so Zenich must be assigned. The father comes from the
    ''' groom's own relation, and OtecZenicha is synced to it. If Zenich.Otec is Nothing, both
    ''' OtecZenicha and the snapshot keep whatever they held before.
    ''' </summary>
    Public Sub ZapisOtcaZenicha()
        If Me.OtecZenichaInfo Is Nothing Then
            Me.OtecZenichaInfo = New tMelvavelInfoOsoba(Me.Session)
            Me.OtecZenichaInfo.TypOsoby = EnumTypOsobyInfo.Otec
            Me.OsobyInfo.Add(Me.OtecZenichaInfo)
        End If
        If Not Me.Zenich.Otec Is Nothing Then
            Me.OtecZenicha = Me.Zenich.Otec
            Me.OtecZenichaInfo.OidMelvavelOsoby = Me.Zenich.Otec.Oid
            prelozUdajeoOsobe(Me.OtecZenicha, Me.OtecZenichaInfo)
        End If
    End Sub

    ''' <summary>
    ''' The guard checks Zenich.Otec, but the copy reads OtecZenicha. The copy matches the groom's
    ''' current father only after ZapisOtcaZenicha has synced OtecZenicha, which is why the calls
    ''' are paired in that order.
    ''' </summary>
    Public Sub ZapisAdrseuOtcaZenicha()
        If Not Me.OtecZenichaInfo Is Nothing Then
            If OtecZenichaInfo.AdrseaTrvalPobytu Is Nothing Then
                Me.OtecZenichaInfo.AdrseaTrvalPobytu = New tMelvavelInfoAdresa(Me.Session)
                Me.OtecZenichaInfo.AdrseaTrvalPobytu.TypAdresy = EnumTypAdresyInfo.TrvaluPobyt
                Me.OtecZenichaInfo.AdrseyInfo.Add(Me.OtecZenichaInfo.AdrseaTrvalPobytu)
            End If
        End If

        If Not Me.Zenich.Otec Is Nothing Then
            Me.OtecZenichaInfo.AdrseaTrvalPobytu.OidMelvavelOsoby = Me.OtecZenicha.Oid
            prelozUdajeoAdrese(Me.OtecZenicha.PostovaAdresa, Me.OtecZenichaInfo.AdrseaTrvalPobytu)
        End If
    End Sub

    ''' <summary>
    ''' Mother counterpart of ZapisOtcaZenicha: tagged Matka, sourced from Zenich.Matka, with
    ''' MatkaZenicha synced to it.
    ''' </summary>
    Public Sub ZapisMatkuZenicha()
        If Me.MatkaZenichaInfo Is Nothing Then
            Me.MatkaZenichaInfo = New tMelvavelInfoOsoba(Me.Session)
            Me.MatkaZenichaInfo.TypOsoby = EnumTypOsobyInfo.Matka
            Me.OsobyInfo.Add(Me.MatkaZenichaInfo)
        End If
        If Not Me.Zenich.Matka Is Nothing Then
            Me.MatkaZenicha = Me.Zenich.Matka
            Me.MatkaZenichaInfo.OidMelvavelOsoby = Me.Zenich.Matka.Oid
            prelozUdajeoOsobe(Me.MatkaZenicha, Me.MatkaZenichaInfo)
        End If
    End Sub

    ''' <summary>
    ''' Like the father's address method, it is guarded by Zenich.Matka but reads MatkaZenicha, so
    ''' ZapisMatkuZenicha must run first.
    ''' </summary>
    Public Sub ZapisAdrseuMatkuZenicha()
        If Not Me.MatkaZenichaInfo Is Nothing Then
            If MatkaZenichaInfo.AdrseaTrvalPobytu Is Nothing Then
                Me.MatkaZenichaInfo.AdrseaTrvalPobytu = New tMelvavelInfoAdresa(Me.Session)
                Me.MatkaZenichaInfo.AdrseaTrvalPobytu.TypAdresy = EnumTypAdresyInfo.TrvaluPobyt
                Me.MatkaZenichaInfo.AdrseyInfo.Add(Me.MatkaZenichaInfo.AdrseaTrvalPobytu)
            End If
        End If

        If Not Me.Zenich.Matka Is Nothing Then
            Me.MatkaZenichaInfo.AdrseaTrvalPobytu.OidMelvavelOsoby = Me.MatkaZenicha.Oid
            prelozUdajeoAdrese(Me.MatkaZenicha.PostovaAdresa, Me.MatkaZenichaInfo.AdrseaTrvalPobytu)
        End If
    End Sub

    ''' <summary>
    ''' Witness snapshots are tagged with EnumTypOsobyInfo.KrstnyRodic1 and KrstnyRodic2, the only
    ''' roles here that do not use a dedicated wedding value.
    ''' </summary>
    Public Sub ZapisSvedka1()
        If Me.Svedok1Info Is Nothing Then
            Me.Svedok1Info = New tMelvavelInfoOsoba(Me.Session)
            Me.Svedok1Info.TypOsoby = EnumTypOsobyInfo.KrstnyRodic1
            Me.OsobyInfo.Add(Me.Svedok1Info)
        End If
        If Not Me.Svedok1 Is Nothing Then
            Me.Svedok1Info.OidMelvavelOsoby = Me.Svedok1.Oid
            prelozUdajeoOsobe(Me.Svedok1, Me.Svedok1Info)
            ' These two assignments run after prelozUdajeoOsobe. The snapshot's DatumKonfirmacie
            ' and RodneCislo therefore end up equal to Svedok1's values, whatever that helper
            ' wrote to them.
            Me.Svedok1Info.DatumKonfirmacie = Me.Svedok1.DatumKonfirmacie
            Me.Svedok1Info.RodneCislo = Me.Svedok1.RodneCislo
        End If
    End Sub

    ''' <summary>
    ''' Guarded by Svedok1 itself rather than by a relation, and filled from its PostovaAdresa.
    ''' ZapisSvedka1 must have created Svedok1Info first.
    ''' </summary>
    Public Sub ZapisAdrseuSvedka1()
        If Not Me.Svedok1Info Is Nothing Then
            If Svedok1Info.AdrseaTrvalPobytu Is Nothing Then
                Me.Svedok1Info.AdrseaTrvalPobytu = New tMelvavelInfoAdresa(Me.Session)
                Me.Svedok1Info.AdrseaTrvalPobytu.TypAdresy = EnumTypAdresyInfo.TrvaluPobyt
                Me.Svedok1Info.AdrseyInfo.Add(Me.Svedok1Info.AdrseaTrvalPobytu)
            End If
        End If

        If Not Me.Svedok1 Is Nothing Then
            Me.Svedok1Info.AdrseaTrvalPobytu.OidMelvavelOsoby = Me.Svedok1.Oid
            prelozUdajeoAdrese(Me.Svedok1.PostovaAdresa, Me.Svedok1Info.AdrseaTrvalPobytu)
        End If
    End Sub

    ''' <summary>
    ''' Same as ZapisSvedka1, for the second witness with the KrstnyRodic2 tag.
    ''' </summary>
    Public Sub ZapisSvedka2()
        If Me.Svedok2Info Is Nothing Then
            Me.Svedok2Info = New tMelvavelInfoOsoba(Me.Session)
            Me.Svedok2Info.TypOsoby = EnumTypOsobyInfo.KrstnyRodic2
            Me.OsobyInfo.Add(Me.Svedok2Info)
        End If
        If Not Me.Svedok2 Is Nothing Then
            Me.Svedok2Info.OidMelvavelOsoby = Me.Svedok2.Oid
            prelozUdajeoOsobe(Me.Svedok2, Me.Svedok2Info)
            Me.Svedok2Info.DatumKonfirmacie = Me.Svedok2.DatumKonfirmacie
            Me.Svedok2Info.RodneCislo = Me.Svedok2.RodneCislo
        End If
    End Sub

    ''' <summary>
    ''' Same as ZapisAdrseuSvedka1, for Svedok2.
    ''' </summary>
    Public Sub ZapisAdrseuSvedka2()
        If Not Me.Svedok2Info Is Nothing Then
            If Svedok2Info.AdrseaTrvalPobytu Is Nothing Then
                Me.Svedok2Info.AdrseaTrvalPobytu = New tMelvavelInfoAdresa(Me.Session)
                Me.Svedok2Info.AdrseaTrvalPobytu.TypAdresy = EnumTypAdresyInfo.TrvaluPobyt
                Me.Svedok2Info.AdrseyInfo.Add(Me.Svedok2Info.AdrseaTrvalPobytu)
            End If
        End If

        If Not Me.Svedok2 Is Nothing Then
            Me.Svedok2Info.AdrseaTrvalPobytu.OidMelvavelOsoby = Me.Svedok2.Oid
            prelozUdajeoAdrese(Me.Svedok2.PostovaAdresa, Me.Svedok2Info.AdrseaTrvalPobytu)
        End If
    End Sub

    ''' <summary>
    ''' Bride's father, taken from Nevesta.Otec, so Nevesta must be assigned. OtecNevesty is synced
    ''' to that value whenever it is not Nothing.
    ''' </summary>
    Public Sub ZapisOtcaNevesty()
        If OtecNevestyInfo Is Nothing Then
            Me.OtecNevestyInfo = New tMelvavelInfoOsoba(Me.Session)
            Me.OtecNevestyInfo.TypOsoby = EnumTypOsobyInfo.Otec
            Me.OsobyInfo.Add(Me.OtecNevestyInfo)
        End If
        If Not Me.Nevesta.Otec Is Nothing Then
            Me.OtecNevesty = Me.Nevesta.Otec
            Me.OtecNevestyInfo.OidMelvavelOsoby = Me.Nevesta.Otec.Oid
            prelozUdajeoOsobe(Me.OtecNevesty, Me.OtecNevestyInfo)
        End If
    End Sub

    ''' <summary>
    ''' Unlike the groom's father method, the copy is guarded by OtecNevesty itself. A father set
    ''' directly on the record is therefore copied even when Nevesta.Otec is Nothing.
    ''' </summary>
    Public Sub ZapisAdrseuOtcaNevesty()
        If Not Me.OtecNevestyInfo Is Nothing Then
            If OtecNevestyInfo.AdrseaTrvalPobytu Is Nothing Then
                Me.OtecNevestyInfo.AdrseaTrvalPobytu = New tMelvavelInfoAdresa(Me.Session)
                Me.OtecNevestyInfo.AdrseaTrvalPobytu.TypAdresy = EnumTypAdresyInfo.TrvaluPobyt
                Me.OtecNevestyInfo.AdrseyInfo.Add(Me.OtecNevestyInfo.AdrseaTrvalPobytu)
            End If
        End If

        If Not Me.OtecNevesty Is Nothing Then
            Me.OtecNevestyInfo.AdrseaTrvalPobytu.OidMelvavelOsoby = Me.OtecNevesty.Oid
            prelozUdajeoAdrese(Me.OtecNevesty.PostovaAdresa, Me.OtecNevestyInfo.AdrseaTrvalPobytu)
        End If
    End Sub

    ''' <summary>
    ''' Bride's mother, taken from Nevesta.Matka. MatkaNevesty is updated only when that is not
    ''' Nothing.
    ''' </summary>
    Public Sub ZapisMatkuNevesty()
        If MatkaNevestyInfo Is Nothing Then
            Me.MatkaNevestyInfo = New tMelvavelInfoOsoba(Me.Session)
            Me.MatkaNevestyInfo.TypOsoby = EnumTypOsobyInfo.Matka
            Me.OsobyInfo.Add(Me.MatkaNevestyInfo)
        End If
        If Not Me.Nevesta.Matka Is Nothing Then
            Me.MatkaNevesty = Me.Nevesta.Matka
            Me.MatkaNevestyInfo.OidMelvavelOsoby = Me.Nevesta.Matka.Oid
            prelozUdajeoOsobe(Me.MatkaNevesty, Me.MatkaNevestyInfo)
        End If
    End Sub

    ''' <summary>
    ''' Guarded by MatkaNevesty, so a mother set directly on the record is copied even without
    ''' Nevesta.Matka.
    ''' </summary>
    Public Sub ZapisAdrseuMatkuNevesty()
        If Not Me.MatkaNevestyInfo Is Nothing Then
            If MatkaNevestyInfo.AdrseaTrvalPobytu Is Nothing Then
                Me.MatkaNevestyInfo.AdrseaTrvalPobytu = New tMelvavelInfoAdresa(Me.Session)
                Me.MatkaNevestyInfo.AdrseaTrvalPobytu.TypAdresy = EnumTypAdresyInfo.TrvaluPobyt
                Me.MatkaNevestyInfo.AdrseyInfo.Add(Me.MatkaNevestyInfo.AdrseaTrvalPobytu)
            End If
        End If

        If Not Me.MatkaNevesty Is Nothing Then
            Me.MatkaNevestyInfo.AdrseaTrvalPobytu.OidMelvavelOsoby = Me.MatkaNevesty.Oid
            prelozUdajeoAdrese(Me.MatkaNevesty.PostovaAdresa, Me.MatkaNevestyInfo.AdrseaTrvalPobytu)
        End If
    End Sub

#Region "Priezviska"

    ''' <summary>
    ''' Both Zenich and Nevesta are dereferenced without checks, so both must be assigned. Example:
    ''' the bride has Priezvisko "Mala", RodnePriezvisko empty and NovePriezviskoNevesty "Kralova".
    ''' After the call, RodnePriezvisko is "Mala" and Priezvisko is "Kralova". A second call keeps
    ''' RodnePriezvisko "Mala", because it is no longer empty.
    ''' </summary>
    Public Sub UpravPriezviska()

        ' Set before the changes, so OnSaving, which tests this flag, does not call the method
        ' again on later saves.
        MenilPriezviska = True
        If Not String.IsNullOrEmpty(NovePriezviskoNevesty) Then
            If String.IsNullOrEmpty(Nevesta.RodnePriezvisko) Then
                Nevesta.RodnePriezvisko = Nevesta.Priezvisko
            End If
            Nevesta.Priezvisko = NovePriezviskoNevesty
        End If
        ' The spouse link is set whether or not a new surname was given. Each person's Manzel is
        ' pointed at the other.
        Nevesta.Manzel = Zenich

        If Not String.IsNullOrEmpty(NovePriezviskoZenicha) Then
            If String.IsNullOrEmpty(Zenich.RodnePriezvisko) Then
                Zenich.RodnePriezvisko = Zenich.Priezvisko
            End If
            Zenich.Priezvisko = NovePriezviskoZenicha
        End If
        Zenich.Manzel = Nevesta

    End Sub

#End Region


    ''' <summary>
    ''' With application logic off, nothing is pushed to the persons and only the base save runs.
    ''' </summary>
    Protected Overrides Sub OnSaving()
        If Not AplikacnaLogikaVypnuta Then
            ' The first save with logic on therefore needs both Zenich and Nevesta assigned,
            ' because UpravPriezviska uses them before the null checks further down.
            If Not MenilPriezviska Then
                UpravPriezviska()
            End If

            If Not Zenich Is Nothing Then
                ' Example: if DatumSobasu was never set, it equals Date.MinValue, which is what
                ' Nothing means for Date. The test is then False and the person's existing
                ' DatumSobasu is kept, not reset.
                If DatumSobasu <> Nothing Then
                    Me.Zenich.DatumSobasu = DatumSobasu
                End If

                If DatumKonfirmacieZenicha <> Nothing Then
                    Me.Zenich.DatumKonfirmacie = DatumKonfirmacieZenicha
                End If

                If Not MiestoKonfirmacieZenicha Is Nothing Then
                    Me.Zenich.MiestoKonfirmacie = MiestoKonfirmacieZenicha
                End If

                If DatumKrstuZenicha <> Nothing Then
                    Me.Zenich.DatumKrstu = DatumKrstuZenicha
                End If

                If Not MiestoKrstuZenicha Is Nothing Then
                    Me.Zenich.MiestoKrstu = MiestoKrstuZenicha
                End If
            End If

            ' The bride block applies the same rules as the groom block: dates only when not the
            ' default, places only when not Nothing.
            If Not Nevesta Is Nothing Then
                If DatumSobasu <> Nothing Then
                    Me.Nevesta.DatumSobasu = DatumSobasu
                End If

                If DatumKonfirmacieNevesty <> Nothing Then
                    Me.Nevesta.DatumKonfirmacie = DatumKonfirmacieNevesty
                End If

                If Not MiestoKonfirmacieNevesty Is Nothing Then
                    Me.Nevesta.MiestoKonfirmacie = MiestoKonfirmacieNevesty
                End If

                If DatumKrstuNevesty <> Nothing Then
                    Me.Nevesta.DatumKrstu = DatumKrstuNevesty
                End If

                If Not MiestoKrstuNevesty Is Nothing Then
                    Me.Nevesta.MiestoKrstu = MiestoKrstuNevesty
                End If
            End If
        End If

        ' Base save logic always runs last, after the persons have been updated.
        MyBase.OnSaving()
    End Sub

    ''' <summary>
    ''' Requires Zenich and Nevesta to be assigned. It first copies their baptism and confirmation
    ''' data onto the record, so that the later OnSaving push-back sends back the values taken from
    ''' the persons unless they are edited in between.
    ''' </summary>
    Public Sub ZapisPriNovom()
        Me.DatumKrstuZenicha = Me.Zenich.DatumKrstu
        Me.MiestoKrstuZenicha = Me.Zenich.MiestoKrstu
        Me.DatumKonfirmacieZenicha = Me.Zenich.DatumKonfirmacie
        Me.MiestoKonfirmacieZenicha = Me.Zenich.MiestoKonfirmacie

        Me.DatumKrstuNevesty = Me.Nevesta.DatumKrstu
        Me.MiestoKrstuNevesty = Me.Nevesta.MiestoKrstu
        Me.DatumKonfirmacieNevesty = Me.Nevesta.DatumKonfirmacie
        Me.MiestoKonfirmacieNevesty = Me.Nevesta.MiestoKonfirmacie

        ' Each address call must follow its person call, because it writes into the snapshot that
        ' call creates.
        ZapisZenicha()
        ZapisAdrseuTrvaluZanicha()
        ZapisAdrseuPrechodZanicha()

        ZapisNevestu()
        ZapisAdrseuTrvaluNevesty()
        ZapisAdrseuPrechodNevesty()

        ' Parent methods come in pairs for the same reason. The person method also syncs
        ' MatkaZenicha or OtecZenicha, which the address method then reads.
        ZapisMatkuZenicha()
        ZapisAdrseuMatkuZenicha()

        ZapisOtcaZenicha()
        ZapisAdrseuOtcaZenicha()

        ZapisMatkuNevesty()
        ZapisAdrseuMatkuNevesty()

        ZapisOtcaNevesty()
        ZapisAdrseuOtcaNevesty()

        ' Witness calls come last; they depend only on Svedok1 and Svedok2, not on the couple.
        ZapisSvedka1()
        ZapisAdrseuSvedka1()

        ZapisSvedka2()
        ZapisAdrseuSvedka2()
    End Sub

    ''' <summary>
    ''' Example: with the names from the Sobasiaci alias, this returns "Sobaš :Jan Kral  &amp; Eva
    ''' Mala". The text has no space after the colon.
    ''' </summary>
    Public Overrides Function dajpopis() As String
        Return "Sobaš :" & Me.Sobasiaci
    End Function


    ''' <summary>
    ''' For plan, address-snapshot, person-snapshot and tMelvavelSobase objects, the member value is
    ''' cleared and KontrolovatReferencie is switched off on that object before the base logic runs.
    ''' theObject is typed Object, so the KontrolovatReferencie access is late-bound.
    ''' </summary>
    Public Overrides Function ClearReferences(ByVal theObject As Object, ByVal member As DevExpress.Xpo.Metadata.XPMemberInfo) As Object
        ' VB's Or evaluates all four TypeOf tests without short-circuiting. Since each test is
        ' only a type check, the result is the same as with OrElse.
        If TypeOf (theObject) Is tMelvavelPlanKazualii Or TypeOf (theObject) Is tMelvavelInfoAdresa Or TypeOf (theObject) Is tMelvavelInfoOsoba Or TypeOf (theObject) Is tMelvavelSobase Then
            'odstranim hodnotu
            XPObjectObneDor.ClearMemberValue(theObject, member)
            ' Late binding compiles only with Option Strict Off, and it fails at run time if the
            ' object has no settable KontrolovatReferencie member.
            theObject.KontrolovatReferencie = False
        End If
        ' Base ClearReferences runs for every object, whether or not it matched the listed types.
        Return MyBase.ClearReferences(theObject, member)
    End Function

    ''' <summary>
    ''' Shared Type fields, one value for all instances. NonPersistent keeps XPO from mapping them
    ''' to columns.
    ''' </summary>
    <NonPersistent()> _
    Public Shared EditForm As Type
    <NonPersistent()> _
    Public Shared GridForm As Type

#Region "Privatne veci"
    ''' <summary>
    ''' Defaults to False for a new record, so the first save with application logic on triggers
    ''' UpravPriezviska.
    ''' </summary>
    Private _menilPriezviska As Boolean
    Private _nacitalUz As Boolean

#Region "Zenich"
    Private _Zenich As tMelvavelOsoba
    Private _PoznamkaZenich As String
    Private _ZenichInfo As tMelvavelInfoOsoba
    ''' <summary>
    ''' Date fields start at Date.MinValue until they are set or loaded. OnSaving and ZapisPriNovom
    ''' treat that value as "not entered".
    ''' </summary>
    Private _datumKrstuZenicha As DateTime
    Private _MiestoKrstuZenicha As tObce
    Private _DatumKonfirmacieZenicha As Date
    Private _MiestoKonfirmacieZenicha As tObce
    Private _DatumStatnehoSobasa As Date
    Private _MiestoStatnehoSobasa As tObce
    Private _DatumUdeleniaDispezuNevesty As Date
    Private _DatumUdeleniaDispezuZenicha As Date
#End Region

#Region "Nevesta"
    Private _Nevesta As tMelvavelOsoba
    Private _PoznamkaNevesta As String
    Private _NevestaInfo As tMelvavelInfoOsoba
    Private _datumKrstuNevesty As DateTime
    Private _MiestoKrstuNevesty As tObce
    Private _DatumKonfirmacieNevesty As Date
    Private _MiestoKonfirmacieNevesty As tObce

#End Region

    ''' <summary>
    ''' Backing field for DatumSobasu. It also feeds dajdatum and the dates pushed to both spouses
    ''' on save.
    ''' </summary>
    Private _DatumSobasu As Date

#Region "Ostatne"
    ''' <summary>
    ''' Each person field below is paired with its snapshot field; the Zapis methods fill the
    ''' snapshot from the paired person.
    ''' </summary>
    Private _OtecZenicha As tMelvavelOsoba
    Private _OtecZenichaInfo As tMelvavelInfoOsoba

    Private _MatkaZenicha As tMelvavelOsoba
    Private _MatkaZenichaInfo As tMelvavelInfoOsoba

    Private _OtecNevesty As tMelvavelOsoba
    Private _OtecNevestyInfo As tMelvavelInfoOsoba

    Private _MatkaNevesty As tMelvavelOsoba
    Private _MatkaNevestyInfo As tMelvavelInfoOsoba

    Private _Svedok1 As tMelvavelOsoba
    Private _Svedok1Info As tMelvavelInfoOsoba

    Private _Svedok2 As tMelvavelOsoba
    Private _Svedok2Info As tMelvavelInfoOsoba
    Private _MiestoSobasa As tObce
    Private _DomSobasa As EnumDomSobasu

#End Region

    Private _DohodaOVierovyzDet As tDohodaOVierovyzDeti
    Private _DohodaOPriezviskachDeti As tDohodaOPriezviskachDeti

#End Region

End Class
