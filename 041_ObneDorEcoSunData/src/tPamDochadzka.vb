' Keeps one XPO-persisted row that ties a tPamPracovnyPomer to a Datum, Mesiac and Rok. For that
' row it stores a planned amount (PlanovanyFond), a shift value, holiday values, a long set of
' Decimal counters, and the Prichod, Odchod, interruption and break times. Each settable property
' writes through the base SetPropertyValue, so edits are tracked by the UnitOfWorkEcoSun passed to
' the constructor. PocetHodinNepritomnosti is not stored: it is a PersistentAlias that adds up
' most of the counters whenever it is read. DochVyhodnotenie finds the matching
' tPamDochVyhodnotenie for the session's current year and period, and OnSaving copies a negative
' Sviatok into Smena for relationships that are not Mesačne_odmeňovaný.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports XP = ObneDor.Fw.Data
''' <summary>
''' None of the three class attributes is read inside this class; they only attach metadata (a
''' caption given twice, a table type and the Ekonomika_ROT application) for whatever inspects the
''' type.
''' </summary>
<NazovTabulkyAttribute("Dochádzka", "Dochádzka")>
<TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.TypTabulky)>
<AplikaciaAttribute(ObneDor.Fw.Base.eAplikaciaTyp.Ekonomika_ROT)>
Public Class tPamDochadzka
    Inherits XpoEcoSunRocna

    ''' <summary>
    ''' Shared, so one form type is held for the whole class rather than per record, and
    ''' NonPersistent states explicitly that XPO must not map it. Nothing in this class assigns or
    ''' reads it.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As System.Type
    ''' <summary>
    ''' Same pattern as EditForm but for the grid form type; it is also left unassigned by this
    ''' class.
    ''' </summary>
    <NonPersistent>
    Public Shared GridForm As System.Type


    ''' <summary>
    ''' Objects must be created inside a UnitOfWorkEcoSun, which is passed unchanged to
    ''' XpoEcoSunRocna. No field here is initialised, so every value starts at its type default (0,
    ''' Nothing or Date.MinValue) until it is set.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub
    ''' <summary>
    ''' A reference to another persistent class, so XPO stores a link to that object's key.
    ''' DochVyhodnotenie reads PracPomer.Oid without a null check, so this must be set before that
    ''' property is read.
    ''' </summary>
    Private _pracPomer As tPamPracovnyPomer
    <XP.ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tPamDochadzka), "EcoSunDataRes", "PracPomer", "Pracovný pomer")>
    Public Property PracPomer As tPamPracovnyPomer
        Get
            Return _pracPomer
        End Get
        Set(ByVal value As tPamPracovnyPomer)
            ' SetPropertyValue compares old and new values, writes the backing field through its
            ' ByRef argument and raises the change notification only when they differ. Assigning
            ' the field directly would skip that, and the object would not be marked modified by
            ' the assignment. Every setter below follows this shape.
            MyBase.SetPropertyValue(Of tPamPracovnyPomer)(NameOf(PracPomer), _pracPomer, value)
        End Set
    End Property
    ''' <summary>
    ''' Mesiac and Rok are plain integers with no range check here, so 0 or 13 is stored as given.
    ''' DochVyhodnotenie filters on columns with these names, but it takes its year and period from
    ''' the session, not from these two fields.
    ''' </summary>
    Private _mesiac As Integer
    <XP.ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tPamDochadzka), "EcoSunDataRes", "Mesiac", "Mesiac")>
    Public Property Mesiac As Integer
        Get
            Return _mesiac
        End Get
        Set(ByVal value As Integer)
            MyBase.SetPropertyValue(Of Integer)(NameOf(Mesiac), _mesiac, value)
        End Set
    End Property
    Private _rok As Integer
    <XP.ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tPamDochadzka), "EcoSunDataRes", "Rok", "Rok")>
    Public Property Rok As Integer
        Get
            Return _rok
        End Get
        Set(ByVal value As Integer)
            MyBase.SetPropertyValue(Of Integer)(NameOf(Rok), _rok, value)
        End Set
    End Property
    ''' <summary>
    ''' Nothing in this class ties Datum to Mesiac or Rok; a record can hold a Datum outside the
    ''' month and year it names.
    ''' </summary>
    Private _datum As Date
    <XP.ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tPamDochadzka), "EcoSunDataRes", "Datum", "Dátum")>
    Public Property Datum As Date
        Get
            Return _datum
        End Get
        Set(ByVal value As Date)
            MyBase.SetPropertyValue(Of Date)(NameOf(Datum), _datum, value)
        End Set
    End Property
    ''' <summary>
    ''' Decimal keeps fractional amounts such as 7.5 exact, with no binary rounding.
    ''' </summary>
    Private _planovanyFond As Decimal
    <XP.ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tPamDochadzka), "EcoSunDataRes", "PlanovanyFond", "Plánovaný fond")>
    Public Property PlanovanyFond As Decimal
        Get
            Return _planovanyFond
        End Get
        Set(ByVal value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)(NameOf(PlanovanyFond), _planovanyFond, value)
        End Set
    End Property
    ''' <summary>
    ''' Besides direct assignment, OnSaving may overwrite Smena with a value cast from a negative
    ''' Sviatok, so a chosen shift can change on save.
    ''' </summary>
    Private _smena As enumDruhSmeny
    <XP.ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tPamDochadzka), "EcoSunDataRes", "Smena", "Zmena")>
    Public Property Smena As enumDruhSmeny
        Get
            Return _smena
        End Get
        Set(ByVal value As enumDruhSmeny)
            MyBase.SetPropertyValue(Of enumDruhSmeny)(NameOf(Smena), _smena, value)
        End Set
    End Property
    ''' <summary>
    ''' Integer rather than Decimal. OnSaving treats a negative value as an enumDruhSmeny code and
    ''' leaves zero or positive values alone. Its amount lives separately in SviatokHodiny.
    ''' </summary>
    Private _sviatok As Integer
    <XP.ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tPamDochadzka), "EcoSunDataRes", "Sviatok", "Sviatok")>
    Public Property Sviatok As Integer
        Get
            Return _sviatok
        End Get
        Set(ByVal value As Integer)
            MyBase.SetPropertyValue(Of Integer)(NameOf(Sviatok), _sviatok, value)
        End Set
    End Property
    ''' <summary>
    ''' Paired with Sviatok but independent of it: OnSaving does not read it, and it is not summed
    ''' into PocetHodinNepritomnosti.
    ''' </summary>
    Private _sviatokHodiny As Decimal
    <XP.ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tPamDochadzka), "EcoSunDataRes", "SviatokHodiny", "Sviatok hodiny")>
    Public Property SviatokHodiny As Decimal
        Get
            Return _sviatokHodiny
        End Get
        Set(ByVal value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)(NameOf(SviatokHodiny), _sviatokHodiny, value)
        End Set
    End Property
    ''' <summary>
    ''' From here to SickDays the Decimal counters follow one pattern. A stored counter adds to
    ''' PocetHodinNepritomnosti only if its name appears in that alias expression, so decide this
    ''' for each new counter.
    ''' </summary>
    Private _nemoc As Decimal
    <XP.ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tPamDochadzka), "EcoSunDataRes", "Nemoc", "Nemoc")>
    Public Property Nemoc As Decimal
        Get
            Return _nemoc
        End Get
        Set(ByVal value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)(NameOf(Nemoc), _nemoc, value)
        End Set
    End Property
    Private _nemocBezNP As Decimal
    <XP.ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tPamDochadzka), "EcoSunDataRes", "NemocBezNP", "Nemoc Bez NP")>
    Public Property NemocBezNP As Decimal
        Get
            Return _nemocBezNP
        End Get
        Set(ByVal value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)(NameOf(NemocBezNP), _nemocBezNP, value)
        End Set
    End Property
    ''' <summary>
    ''' NemocKratenieNP is not named in the PocetHodinNepritomnosti expression, so its value never
    ''' affects that total.
    ''' </summary>
    Private _nemocKratenieNP As Decimal
    <XP.ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tPamDochadzka), "EcoSunDataRes", "NemocKratenieNP", "Nemoc krátenie NP")>
    Public Property NemocKratenieNP As Decimal
        Get
            Return _nemocKratenieNP
        End Get
        Set(ByVal value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)(NameOf(NemocKratenieNP), _nemocKratenieNP, value)
        End Set
    End Property
    ''' <summary>
    ''' All five Osetrovne counters are separate fields, and each is summed in
    ''' PocetHodinNepritomnosti. The same amount entered in two of them is counted twice in the
    ''' total.
    ''' </summary>
    Private _osetrovne As Decimal
    <XP.ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tPamDochadzka), "EcoSunDataRes", "Osetrovne", "Ošetrovné")>
    Public Property Osetrovne As Decimal
        Get
            Return _osetrovne
        End Get
        Set(ByVal value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)(NameOf(Osetrovne), _osetrovne, value)
        End Set
    End Property
    Private _osetrovneBezObmedzenia As Decimal
    <XP.ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tPamDochadzka), "EcoSunDataRes", "OsetrovneBezObmedzenia", "Ošetrovné bez obmedzenia")>
    Public Property OsetrovneBezObmedzenia As Decimal
        Get
            Return _osetrovneBezObmedzenia
        End Get
        Set(ByVal value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)(NameOf(OsetrovneBezObmedzenia), _osetrovneBezObmedzenia, value)
        End Set
    End Property
    ''' <summary>
    ''' Backing field casing varies from here on. Only the NameOf argument and the field passed
    ''' ByRef must match this property, because XPO maps the public property, not the private field.
    ''' </summary>
    Private _OsetrovneOd11dna As Decimal
    <XP.ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tPamDochadzka), "EcoSunDataRes", "OsetrovneOd11dna", "Ošetrovné od 11 dňa")>
    Public Property OsetrovneOd11dna As Decimal
        Get
            Return _OsetrovneOd11dna
        End Get
        Set(ByVal value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)(NameOf(OsetrovneOd11dna), _OsetrovneOd11dna, value)
        End Set
    End Property
    Private _osetrovne14Dni As Decimal
    <XP.ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tPamDochadzka), "EcoSunDataRes", "Osetrovne14Dni", "Ošetrovné 14dní")>
    Public Property Osetrovne14Dni As Decimal
        Get
            Return _osetrovne14Dni
        End Get
        Set(ByVal value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)(NameOf(Osetrovne14Dni), _osetrovne14Dni, value)
        End Set
    End Property
    Private _osetrovne90Dni As Decimal
    <XP.ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tPamDochadzka), "EcoSunDataRes", "Osetrovne90Dni", "Ošetrovné 90dní")>
    Public Property Osetrovne90Dni As Decimal
        Get
            Return _osetrovne90Dni
        End Get
        Set(ByVal value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)(NameOf(Osetrovne90Dni), _osetrovne90Dni, value)
        End Set
    End Property
    Private _NepracovnyUraz As Decimal
    <XP.ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tPamDochadzka), "EcoSunDataRes", "NepracovnyUraz", "Nepracovný úraz")>
    Public Property NepracovnyUraz As Decimal
        Get
            Return _NepracovnyUraz
        End Get
        Set(ByVal value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)(NameOf(NepracovnyUraz), _NepracovnyUraz, value)
        End Set
    End Property
    Private _PracovnyUraz As Decimal
    <XP.ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tPamDochadzka), "EcoSunDataRes", "PracovnyUraz", "Pracovný úraz")>
    Public Property PracovnyUraz As Decimal
        Get
            Return _PracovnyUraz
        End Get
        Set(ByVal value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)(NameOf(PracovnyUraz), _PracovnyUraz, value)
        End Set
    End Property
    Private _Materske As Decimal
    <XP.ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tPamDochadzka), "EcoSunDataRes", "Materske", "Materské")>
    Public Property Materske As Decimal
        Get
            Return _Materske
        End Get
        Set(ByVal value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)(NameOf(Materske), _Materske, value)
        End Set
    End Property
    Private _RodicovskaDovolenka As Decimal
    <XP.ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tPamDochadzka), "EcoSunDataRes", "RodicovskaDovolenka", "Rodičovská dovolenka")>
    Public Property RodicovskaDovolenka As Decimal
        Get
            Return _RodicovskaDovolenka
        End Get
        Set(ByVal value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)(NameOf(RodicovskaDovolenka), _RodicovskaDovolenka, value)
        End Set
    End Property
    Private _RiadnaDovolenka As Decimal
    <XP.ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tPamDochadzka), "EcoSunDataRes", "RiadnaDovolenka", "Riadna dovolenka")>
    Public Property RiadnaDovolenka As Decimal
        Get
            Return _RiadnaDovolenka
        End Get
        Set(ByVal value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)(NameOf(RiadnaDovolenka), _RiadnaDovolenka, value)
        End Set
    End Property
    Private _PracovneVolnoSnahradou As Decimal
    <XP.ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tPamDochadzka), "EcoSunDataRes", "PracovneVolnoSnahradou", "PV s náhradou")>
    Public Property PracovneVolnoSnahradou As Decimal
        Get
            Return _PracovneVolnoSnahradou
        End Get
        Set(ByVal value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)(NameOf(PracovneVolnoSnahradou), _PracovneVolnoSnahradou, value)
        End Set
    End Property
    Private _PVsNahradouNesledovane As Decimal
    <XP.ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tPamDochadzka), "EcoSunDataRes", "PVsNahradouNesledovane", "PV s náhradou nesledované")>
    Public Property PVsNahradouNesledovane As Decimal
        Get
            Return _PVsNahradouNesledovane
        End Get
        Set(ByVal value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)(NameOf(PVsNahradouNesledovane), _PVsNahradouNesledovane, value)
        End Set
    End Property
    Private _PVodboryAzamestnaneckaRada As Decimal
    <XP.ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tPamDochadzka), "EcoSunDataRes", "PVodboryAzamestnaneckaRada", "PV odbory/zamestnanecká rada")>
    Public Property PVodboryAzamestnaneckaRada As Decimal
        Get
            Return _PVodboryAzamestnaneckaRada
        End Get
        Set(ByVal value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)(NameOf(PVodboryAzamestnaneckaRada), _PVodboryAzamestnaneckaRada, value)
        End Set
    End Property
    Private _PracovneVolnoBezNahrady As Decimal
    <XP.ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tPamDochadzka), "EcoSunDataRes", "PracovneVolnoBezNahrady", "PV bez náhrady")>
    Public Property PracovneVolnoBezNahrady As Decimal
        Get
            Return _PracovneVolnoBezNahrady
        End Get
        Set(ByVal value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)(NameOf(PracovneVolnoBezNahrady), _PracovneVolnoBezNahrady, value)
        End Set
    End Property
    Private _SprevadzanieClenaRodiny As Decimal
    <XP.ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tPamDochadzka), "EcoSunDataRes", "SprevadzanieClenaRodiny", "Sprevadzanie čl.rodiny")>
    Public Property SprevadzanieClenaRodiny As Decimal
        Get
            Return _SprevadzanieClenaRodiny
        End Get
        Set(ByVal value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)(NameOf(SprevadzanieClenaRodiny), _SprevadzanieClenaRodiny, value)
        End Set
    End Property
    ''' <summary>
    ''' Unlike SprevadzanieClenaRodiny above, this counter is left out of the
    ''' PocetHodinNepritomnosti sum.
    ''' </summary>
    Private _SprevadzanieClRodDieta As Decimal
    <XP.ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tPamDochadzka), "EcoSunDataRes", "SprevadzanieClRodDieta", "Sprevadzanie čl.rodiny dieťa")>
    Public Property SprevadzanieClRodDieta As Decimal
        Get
            Return _SprevadzanieClRodDieta
        End Get
        Set(ByVal value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)(NameOf(SprevadzanieClRodDieta), _SprevadzanieClRodDieta, value)
        End Set
    End Property
    Private _NahradneVolno As Decimal
    <XP.ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tPamDochadzka), "EcoSunDataRes", "NahradneVolno", "Náhradné voľno")>
    Public Property NahradneVolno As Decimal
        Get
            Return _NahradneVolno
        End Get
        Set(ByVal value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)(NameOf(NahradneVolno), _NahradneVolno, value)
        End Set
    End Property
    Private _SkolskeVolno As Decimal
    <XP.ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tPamDochadzka), "EcoSunDataRes", "SkolskeVolno", "Školské voľno")>
    Public Property SkolskeVolno As Decimal
        Get
            Return _SkolskeVolno
        End Get
        Set(ByVal value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)(NameOf(SkolskeVolno), _SkolskeVolno, value)
        End Set
    End Property
    Private _KlzaveVolno As Decimal
    <XP.ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tPamDochadzka), "EcoSunDataRes", "KlzaveVolno", "Kĺzavé voľno")>
    Public Property KlzaveVolno As Decimal
        Get
            Return _KlzaveVolno
        End Get
        Set(ByVal value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)(NameOf(KlzaveVolno), _KlzaveVolno, value)
        End Set
    End Property
    Private _NeplateneVolno As Decimal
    <XP.ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tPamDochadzka), "EcoSunDataRes", "NeplateneVolno", "Neplatené voľno")>
    Public Property NeplateneVolno As Decimal
        Get
            Return _NeplateneVolno
        End Get
        Set(ByVal value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)(NameOf(NeplateneVolno), _NeplateneVolno, value)
        End Set
    End Property
    ''' <summary>
    ''' The three NariadVolno…PercZamtel counters are all included in PocetHodinNepritomnosti.
    ''' </summary>
    Private _NariadVolno60PercZamtel As Decimal
    <XP.ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tPamDochadzka), "EcoSunDataRes", "NariadVolno60PercZamtel", "Nariadené voľno")>
    Public Property NariadVolno60PercZamtel As Decimal
        Get
            Return _NariadVolno60PercZamtel
        End Get
        Set(ByVal value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)(NameOf(NariadVolno60PercZamtel), _NariadVolno60PercZamtel, value)
        End Set
    End Property
    Private _NariadVolno80PercZamtel As Decimal
    <XP.ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tPamDochadzka), "EcoSunDataRes", "NariadVolno80PercZamtel", "Nariadené voľno 80%")>
    Public Property NariadVolno80PercZamtel As Decimal
        Get
            Return _NariadVolno80PercZamtel
        End Get
        Set(ByVal value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)(NameOf(NariadVolno80PercZamtel), _NariadVolno80PercZamtel, value)
        End Set
    End Property
    Private _NariadVolno100PercZamtel As Decimal
    <XP.ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tPamDochadzka), "EcoSunDataRes", "NariadVolno100PercZamtel", "Nariadené voľno 80%")>
    Public Property NariadVolno100PercZamtel As Decimal
        Get
            Return _NariadVolno100PercZamtel
        End Get
        Set(ByVal value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)(NameOf(NariadVolno100PercZamtel), _NariadVolno100PercZamtel, value)
        End Set
    End Property
    ''' <summary>
    ''' NariadVolnoKurzArbeit and NariadVolnoKurzArbeit80 both stay outside the
    ''' PocetHodinNepritomnosti expression.
    ''' </summary>
    Private _nariadVolnoKurzArbeit As Decimal
    <XP.ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tPamDochadzka), "EcoSunDataRes", "NariadVolnoKurzArbeit", "Nariadené voľno 80-100% Kurzarbeit")>
    Public Property NariadVolnoKurzArbeit As Decimal
        Get
            Return _nariadVolnoKurzArbeit
        End Get
        Set(ByVal value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)(NameOf(NariadVolnoKurzArbeit), _nariadVolnoKurzArbeit, value)
        End Set
    End Property
    Private _nariadVolnoKurzArbeit80 As Decimal
    <XP.ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tPamDochadzka), "EcoSunDataRes", "NariadVolnoKurzArbeit80", "Nariadené voľno 80% Kurzarbeit")>
    Public Property NariadVolnoKurzArbeit80 As Decimal
        Get
            Return _nariadVolnoKurzArbeit80
        End Get
        Set(ByVal value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)(NameOf(NariadVolnoKurzArbeit80), _nariadVolnoKurzArbeit80, value)
        End Set
    End Property
    Private _Strajk As Decimal
    <XP.ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tPamDochadzka), "EcoSunDataRes", "Strajk", "Štrajk")>
    Public Property Strajk As Decimal
        Get
            Return _Strajk
        End Get
        Set(ByVal value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)(NameOf(Strajk), _Strajk, value)
        End Set
    End Property
    Private _VykonFunkcie As Decimal
    <XP.ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tPamDochadzka), "EcoSunDataRes", "VykonFunkcie", "Výkon funkcie")>
    Public Property VykonFunkcie As Decimal
        Get
            Return _VykonFunkcie
        End Get
        Set(ByVal value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)(NameOf(VykonFunkcie), _VykonFunkcie, value)
        End Set
    End Property
    Private _Vazba As Decimal
    <XP.ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tPamDochadzka), "EcoSunDataRes", "Vazba", "Väzba")>
    Public Property Vazba As Decimal
        Get
            Return _Vazba
        End Get
        Set(ByVal value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)(NameOf(Vazba), _Vazba, value)
        End Set
    End Property
    Private _PoveternostneVplyvy As Decimal
    <XP.ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tPamDochadzka), "EcoSunDataRes", "PoveternostneVplyvy", "Poveternostné vplyvy")>
    Public Property PoveternostneVplyvy As Decimal
        Get
            Return _PoveternostneVplyvy
        End Get
        Set(ByVal value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)(NameOf(PoveternostneVplyvy), _PoveternostneVplyvy, value)
        End Set
    End Property
    ''' <summary>
    ''' All three Absencia counters are summed in PocetHodinNepritomnosti, so amounts split across
    ''' them add together, and one amount entered in two of them adds twice.
    ''' </summary>
    Private _Absencia As Decimal
    <XP.ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tPamDochadzka), "EcoSunDataRes", "Absencia", "Absencia")>
    Public Property Absencia As Decimal
        Get
            Return _Absencia
        End Get
        Set(ByVal value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)(NameOf(Absencia), _Absencia, value)
        End Set
    End Property
    Private _AbsenciaBezKratDov As Decimal
    <XP.ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tPamDochadzka), "EcoSunDataRes", "AbsenciaBezKratDov", "Absencia bez krát. dov.")>
    Public Property AbsenciaBezKratDov As Decimal
        Get
            Return _AbsenciaBezKratDov
        End Get
        Set(ByVal value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)(NameOf(AbsenciaBezKratDov), _AbsenciaBezKratDov, value)
        End Set
    End Property
    Private _AbsenciaKratDov2Dni As Decimal
    <XP.ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tPamDochadzka), "EcoSunDataRes", "AbsenciaKratDov2Dni", "Absencia 2 dni dov.")>
    Public Property AbsenciaKratDov2Dni As Decimal
        Get
            Return _AbsenciaKratDov2Dni
        End Get
        Set(ByVal value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)(NameOf(AbsenciaKratDov2Dni), _AbsenciaKratDov2Dni, value)
        End Set
    End Property
    Private _ZanikPodpornehoObdobia As Decimal
    <XP.ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tPamDochadzka), "EcoSunDataRes", "ZanikPodpornehoObdobia", "Zánik podporného obd.")>
    Public Property ZanikPodpornehoObdobia As Decimal
        Get
            Return _ZanikPodpornehoObdobia
        End Get
        Set(ByVal value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)(NameOf(ZanikPodpornehoObdobia), _ZanikPodpornehoObdobia, value)
        End Set
    End Property
    Private _Nepritomny As Decimal
    <XP.ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tPamDochadzka), "EcoSunDataRes", "Nepritomny", "Nepritomný")>
    Public Property Nepritomny As Decimal
        Get
            Return _Nepritomny
        End Get
        Set(ByVal value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)(NameOf(Nepritomny), _Nepritomny, value)
        End Set
    End Property
    ''' <summary>
    ''' SluzobnaCesta is stored and shown, but it is not included in PocetHodinNepritomnosti.
    ''' </summary>
    Private _sluzobnaCesta As Decimal
    <XP.ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tPamDochadzka), "EcoSunDataRes", "SluzobnaCesta", "Služobná cesta")>
    Public Property SluzobnaCesta As Decimal
        Get
            Return _sluzobnaCesta
        End Get
        Set(ByVal value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)(NameOf(SluzobnaCesta), _sluzobnaCesta, value)
        End Set
    End Property
    ''' <summary>
    ''' The last three counters carry InGrid.Nie instead of InGrid.Zobrazit. Of these, only
    ''' OtcovskeMaterske is added into PocetHodinNepritomnosti.
    ''' </summary>
    Private _otcovskeMaterske As Decimal
    <XP.ShowInGrid(Fw.Data.InGrid.Nie)>
    <DXDisplayName(GetType(tPamDochadzka), "EcoSunDataRes", "OtcovskeMaterske", "Otcovské materské")>
    Public Property OtcovskeMaterske As Decimal
        Get
            Return _otcovskeMaterske
        End Get
        Set(ByVal value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)(NameOf(OtcovskeMaterske), _otcovskeMaterske, value)
        End Set
    End Property
    Private _otcovskeBezDavky As Decimal
    <XP.ShowInGrid(Fw.Data.InGrid.Nie)>
    <DXDisplayName(GetType(tPamDochadzka), "EcoSunDataRes", "OtcovskeBezDavky", "Otcovské bez dávky")>
    Public Property OtcovskeBezDavky As Decimal
        Get
            Return _otcovskeBezDavky
        End Get
        Set(ByVal value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)(NameOf(OtcovskeBezDavky), _otcovskeBezDavky, value)
        End Set
    End Property
    Private _sickDays As Decimal
    <XP.ShowInGrid(Fw.Data.InGrid.Nie)>
    <DXDisplayName(GetType(tPamDochadzka), "EcoSunDataRes", "SickDays", "Sick days")>
    Public Property SickDays As Decimal
        Get
            Return _sickDays
        End Get
        Set(ByVal value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)(NameOf(SickDays), _sickDays, value)
        End Set
    End Property

    ''' <summary>
    ''' XPO evaluates this expression instead of reading a column, and it adds 34 counters. For
    ''' example, Nemoc 8, RiadnaDovolenka 4 and SluzobnaCesta 8 give 12, because SluzobnaCesta is
    ''' not listed. NemocKratenieNP, SprevadzanieClRodDieta, both Kurzarbeit fields, SluzobnaCesta,
    ''' OtcovskeBezDavky, SickDays, SviatokHodiny and PlanovanyFond are outside the sum. Names
    ''' inside the string are resolved only at evaluation, so renaming a property breaks the
    ''' expression without a compile error.
    ''' </summary>
    <PersistentAlias("Nemoc+NemocBezNP+Osetrovne+OsetrovneBezObmedzenia+OsetrovneOd11dna+Osetrovne14Dni+Osetrovne90Dni+NepracovnyUraz+PracovnyUraz+Materske+" +
        "RodicovskaDovolenka+RiadnaDovolenka+PracovneVolnoSnahradou+PVsNahradouNesledovane+PVodboryAzamestnaneckaRada+" +
        "PracovneVolnoBezNahrady+SprevadzanieClenaRodiny+NahradneVolno+SkolskeVolno+KlzaveVolno+NeplateneVolno+NariadVolno60PercZamtel+" +
        "NariadVolno80PercZamtel+NariadVolno100PercZamtel+Strajk+VykonFunkcie+Vazba+PoveternostneVplyvy+Absencia+AbsenciaBezKratDov+" +
        "AbsenciaKratDov2Dni+ZanikPodpornehoObdobia+Nepritomny+OtcovskeMaterske")>
    <DXDisplayName(GetType(tPamDochadzka), "EcoSunDataRes", "PocetHodinNepritomnosti", "Počet hodín neprítomnosti")>
    <XP.ShowInGrid(Fw.Data.InGrid.Zobrazit)>
    Public ReadOnly Property PocetHodinNepritomnosti As Decimal
        Get
            ' EvaluateAlias looks the alias up by property name, so this string must equal the
            ' property's name. Every summed field is a Decimal defaulting to 0, so a fresh record
            ' gives 0, and CDec turns the returned object into Decimal.
            Return CDec(EvaluateAlias("PocetHodinNepritomnosti"))
        End Get
    End Property

    ''' <summary>
    ''' Prichod, Odchod and the interruption and break times are full Date values, and an unset one
    ''' stays at Date.MinValue. Nothing here checks that Odchod comes after Prichod or that the
    ''' times fall on Datum.
    ''' </summary>
    Private _prichod As Date
    <XP.ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tPamDochadzka), "EcoSunDataRes", "Prichod", "Príchod")>
    Public Property Prichod As Date
        Get
            Return _prichod
        End Get
        Set(ByVal value As Date)
            MyBase.SetPropertyValue(Of Date)(NameOf(Prichod), _prichod, value)
        End Set
    End Property
    Private _odchod As Date
    <XP.ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tPamDochadzka), "EcoSunDataRes", "Odchod", "Odchod")>
    Public Property Odchod As Date
        Get
            Return _odchod
        End Get
        Set(ByVal value As Date)
            MyBase.SetPropertyValue(Of Date)(NameOf(Odchod), _odchod, value)
        End Set
    End Property
    ''' <summary>
    ''' PrerusenieOdchod and PreruseniePrichod are not compared with each other or with Prichod and
    ''' Odchod anywhere in this class.
    ''' </summary>
    Private _prerusenieOdchod As Date
    <XP.ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tPamDochadzka), "EcoSunDataRes", "PrerusenieOdchod", "Prerušenie odchod")>
    Public Property PrerusenieOdchod As Date
        Get
            Return _prerusenieOdchod
        End Get
        Set(ByVal value As Date)
            MyBase.SetPropertyValue(Of Date)(NameOf(PrerusenieOdchod), _prerusenieOdchod, value)
        End Set
    End Property
    Private _preruseniePrichod As Date
    <XP.ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tPamDochadzka), "EcoSunDataRes", "PreruseniePrichod", "Prerušenie príchod")>
    Public Property PreruseniePrichod As Date
        Get
            Return _preruseniePrichod
        End Get
        Set(ByVal value As Date)
            MyBase.SetPropertyValue(Of Date)(NameOf(PreruseniePrichod), _preruseniePrichod, value)
        End Set
    End Property
    ''' <summary>
    ''' PrestavkaOD and PrestavkaDO are only stored; no total in this class is reduced by the break
    ''' they describe.
    ''' </summary>
    Private _prestavkaOD As Date
    <XP.ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tPamDochadzka), "EcoSunDataRes", "PrestavkaOD", "Prestávka od")>
    Public Property PrestavkaOD As Date
        Get
            Return _prestavkaOD
        End Get
        Set(ByVal value As Date)
            MyBase.SetPropertyValue(Of Date)(NameOf(PrestavkaOD), _prestavkaOD, value)
        End Set
    End Property
    Private _prestavkaDO As Date
    <XP.ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tPamDochadzka), "EcoSunDataRes", "PrestavkaDO", "Prestávka do")>
    Public Property PrestavkaDO As Date
        Get
            Return _prestavkaDO
        End Get
        Set(ByVal value As Date)
            MyBase.SetPropertyValue(Of Date)(NameOf(PrestavkaDO), _prestavkaDO, value)
        End Set
    End Property

    ''' <summary>
    ''' Size(100) sets the length of the column XPO creates for this string. The field has no
    ''' default, so it starts as Nothing.
    ''' </summary>
    Private _poznamka As String
    <XP.ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tPamDochadzka), "EcoSunDataRes", "Poznamka", "Poznámka")>
    <Size(100)>
    Public Property Poznamka As String
        Get
            Return _poznamka
        End Get
        Set(ByVal value As String)
            MyBase.SetPropertyValue(Of String)(NameOf(Poznamka), _poznamka, value)
        End Set
    End Property

    ''' <summary>
    ''' Overrides the base LogString with an empty string, so this class supplies no text through
    ''' that member.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

    ''' <summary>
    ''' Computed on every read through Uow.FindObject, with no caching, so repeated reads repeat the
    ''' lookup. It returns Nothing when no tPamDochVyhodnotenie matches.
    ''' </summary>
    Public ReadOnly Property DochVyhodnotenie As tPamDochVyhodnotenie
        Get
            ' The criteria text becomes "PracPomer=? And Rok=? And Mesiac=?". Its placeholders are
            ' filled in order by PracPomer.Oid, the session's ROT.AppRok.Rok converted with CInt,
            ' and ROT.Obdobie. The filter reuses this class's property names, so
            ' tPamDochVyhodnotenie must expose PracPomer, Rok and Mesiac under exactly those
            ' names.
            Dim docH As tPamDochVyhodnotenie = Uow.FindObject(Of tPamDochVyhodnotenie)(DevExpress.Data.Filtering.CriteriaOperator.Parse(
                                        String.Format("{0}=? And {1}=? And {2}=?", NameOf(PracPomer), NameOf(Rok), NameOf(Mesiac)),
                                         PracPomer.Oid, CInt(Uow.AplikaciaData.ROT.AppRok.Rok), Uow.AplikaciaData.ROT.Obdobie))
            Return docH
        End Get
    End Property

    ''' <summary>
    ''' Base OnSaving runs first on both paths, so whatever XpoEcoSunRocna does on save happens
    ''' before the Sviatok adjustment below.
    ''' </summary>
    Protected Overrides Sub OnSaving()
        ' When AplikacnaLogikaVypnuta is True, only the base behaviour runs and Smena keeps
        ' whatever value was assigned.
        If AplikacnaLogikaVypnuta Then
            MyBase.OnSaving()
            Exit Sub
        End If

        MyBase.OnSaving()
        ' Worked trace: Sviatok = -2 with a DruhPracovnehoPomeru other than Mesačne_odmeňovaný
        ' sets Smena to CType(-2, enumDruhSmeny) during the save. With Sviatok 0 or 1, or on a
        ' Mesačne_odmeňovaný relationship, Smena is not touched. Sviatok itself keeps its negative
        ' value.
        If Sviatok < 0 Then
            ' The nested checks stop quietly when PracPomer or its Parametre is Nothing, so this
            ' block never throws for a missing relationship. The record is then saved without the
            ' Smena change.
            If PracPomer IsNot Nothing Then
                If PracPomer.Parametre IsNot Nothing Then
                    If PracPomer.Parametre.DruhPracovnehoPomeru <> enumDruhPracovnehoPomeru.Mesačne_odmeňovaný Then
                        ' CType does not check that the number is a defined enumDruhSmeny member,
                        ' so an undefined negative value is stored as it is. Assigning through the
                        ' Smena property, not the field, keeps the change tracked by
                        ' SetPropertyValue.
                        Smena = CType(Sviatok, enumDruhSmeny)
                    End If
                End If
            End If
        End If


    End Sub

End Class
