' Defines part of a payroll-calculation persistent object. It holds computed figures and stored
' per-period values: hours, bonuses, leave and family-care days, sickness and parental counts,
' insurance assessment bases and an exclusion-period date range. Each read-only member carries a
' PersistentAlias expression over other persistent members and gets its value by asking the XPO
' base to evaluate that expression, so it keeps no state of its own and XPO can also translate it
' into criteria and sorting. Each writable member keeps its value in a private backing field and
' sends every write through SetPropertyValue, which updates the field and raises XPO's change
' notification so the session sees the object as modified. Display texts are looked up by key in
' the EcoSunDataRes resources, and the last DXDisplayName argument is the fallback text.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Public Class tPamMzdyVypocet
    Inherits XpoEcoSun
    ''' <summary>
    ''' The alias points at the single member M2_1464 with no arithmetic, so this property shows
    ''' exactly what that member holds. XPO resolves every name used in an alias expression against
    ''' the class's persistent members when it evaluates the alias or builds a query from it.
    ''' </summary>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "NahradaSprevClRod", "Náhrada sprev.čl.rod.")>
    <PersistentAlias("M2_1464")>
    <ShowInGrid(InGrid.Always)>
    Public ReadOnly Property NahradaSprevClRod() As Decimal
        Get
            ' EvaluateAlias finds the PersistentAlias through the property name passed in, so the
            ' string must equal the property name exactly. A typo here fails at run time, not at
            ' compile time. Visual Basic converts the returned Object to Decimal on return.
            Return EvaluateAlias("NahradaSprevClRod")
        End Get
    End Property
    ''' <summary>
    ''' The value is the sum of two members. For example, with M920 = 6.5 and M3_920 = 1.5 the
    ''' getter returns 8.
    ''' </summary>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "HodinyNocnaPraca", "Hodiny nočná práca")>
    <PersistentAlias("M920+M3_920")>
    <ShowInGrid(InGrid.Always)>
    Public ReadOnly Property HodinyNocnaPraca() As Decimal
        Get
            ' Renaming the property also means renaming this string, because the two are linked
            ' only by text.
            Return EvaluateAlias("HodinyNocnaPraca")
        End Get
    End Property

    ''' <summary>
    ''' This reads only M181, so it gives the first part of the total that HodinyPohotovostSpolu
    ''' builds below.
    ''' </summary>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "HodinyPohotovost", "Hodiny pohotovosť")>
    <PersistentAlias("M181")>
    <ShowInGrid(InGrid.Always)>
    Public ReadOnly Property HodinyPohotovost() As Decimal
        Get
            Return EvaluateAlias("HodinyPohotovost")
        End Get
    End Property

    ''' <summary>
    ''' The value adds M3181 to the M181 shown by HodinyPohotovost. With M181 = 10 and M3181 = 4,
    ''' HodinyPohotovost returns 10 and this property returns 14.
    ''' </summary>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "HodinyPohotovostSpolu", "Hodiny pohotovosť spolu")>
    <PersistentAlias("M181+M3181")>
    <ShowInGrid(InGrid.Always)>
    Public ReadOnly Property HodinyPohotovostSpolu() As Decimal
        Get
            Return EvaluateAlias("HodinyPohotovostSpolu")
        End Get
    End Property

    ''' <summary>
    ''' This reads M2_181, which is a separate member and is not part of the HodinyPohotovostSpolu
    ''' expression. Changing it leaves that total unchanged.
    ''' </summary>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "HodinyPohotNeaktivna", "Hodiny pohotovosť neaktívna")>
    <PersistentAlias("M2_181")>
    <ShowInGrid(InGrid.Always)>
    Public ReadOnly Property HodinyPohotNeaktivna() As Decimal
        Get
            Return EvaluateAlias("HodinyPohotNeaktivna")
        End Get
    End Property
    ''' <summary>
    ''' This is a direct one-member alias, so an edit to M036 shows up here the next time the alias
    ''' is evaluated.
    ''' </summary>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "HodinyPracaSviatok", "Hodiny odprac. vo sviatok")>
    <PersistentAlias("M036")>
    <ShowInGrid(InGrid.Always)>
    Public ReadOnly Property HodinyPracaSviatok() As Decimal
        Get
            Return EvaluateAlias("HodinyPracaSviatok")
        End Get
    End Property


    ''' <summary>
    ''' Premie comes from M803 alone. It is not built from PremiaOsobitna or PremiaVykonnostna, so
    ''' the three bonus figures can differ without any check between them.
    ''' </summary>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "Premie", "Prémie")>
    <PersistentAlias("M803")>
    <ShowInGrid(InGrid.Always)>
    Public ReadOnly Property Premie() As Decimal
        Get
            Return EvaluateAlias("Premie")
        End Get
    End Property
    ''' <summary>
    ''' This mirrors M2_0113 with no arithmetic.
    ''' </summary>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "PremiaOsobitna", "Prémia osobitná")>
    <PersistentAlias("M2_0113")>
    <ShowInGrid(InGrid.Always)>
    Public ReadOnly Property PremiaOsobitna() As Decimal
        Get
            Return EvaluateAlias("PremiaOsobitna")
        End Get
    End Property
    ''' <summary>
    ''' This mirrors M2_0112. Like the other alias properties it has no setter, so the value can
    ''' only change through the underlying member.
    ''' </summary>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "PremiaVykonnostna", "Prémia výkonnostná")>
    <PersistentAlias("M2_0112")>
    <ShowInGrid(InGrid.Always)>
    Public ReadOnly Property PremiaVykonnostna() As Decimal
        Get
            Return EvaluateAlias("PremiaVykonnostna")
        End Get
    End Property


    ''' <summary>
    ''' From here on most members are stored, not derived. SetPropertyValue compares the incoming
    ''' value with the backing field and raises the change notification only when they differ, so
    ''' assigning the same number twice does not mark the object dirty again.
    ''' </summary>
    <ShowInGrid(InGrid.Always)>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "DovCerpAktMesiac", "Čerpanie dov.akt.mesiac")>
    Public Property DovCerpAktMesiac() As Decimal
        Get
            Return _DovCerpAktMesiac
        End Get
        Set(ByVal value As Decimal)
            ' The first argument is the name reported in the change notification. It must match
            ' the property name, or bindings and change handlers keyed on that name will not
            ' react.
            SetPropertyValue(Of Decimal)("DovCerpAktMesiac", _DovCerpAktMesiac, value)
        End Set
    End Property
    ''' <summary>
    ''' The hour and day figures for this leave are two independent stored values. No setter here
    ''' converts one into the other or keeps them in step.
    ''' </summary>
    <ShowInGrid(InGrid.Always)>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "PracovneVolnoSnahradouHodiny", "Pracovné voľno s náhradou hod.")>
    Public Property PracovneVolnoSnahradouHodiny() As Decimal
        Get
            Return _PracovneVolnoSnahradouHodiny
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("PracovneVolnoSnahradouHodiny", _PracovneVolnoSnahradouHodiny, value)
        End Set
    End Property
    ''' <summary>
    ''' Decimal allows fractional days, for example 0.5, so callers are not limited to whole-day
    ''' counts.
    ''' </summary>
    <ShowInGrid(InGrid.Always)>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "PracovneVolnoSnahradouDni", "Pracovné voľno s náhradou dni")>
    Public Property PracovneVolnoSnahradouDni() As Decimal
        Get
            Return _PracovneVolnoSnahradouDni
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("PracovneVolnoSnahradouDni", _PracovneVolnoSnahradouDni, value)
        End Set
    End Property
    ''' <summary>
    ''' This stores a running figure exactly as handed in. Nothing in this class adds monthly
    ''' amounts into it, so whoever writes it must supply the accumulated number.
    ''' </summary>
    <ShowInGrid(InGrid.Always)>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "PracovneVolnoCerpanieDni", "Čerpanie pracovného voľna od začiatku roka v dňoch")>
    Public Property PracovneVolnoCerpanieDni() As Decimal
        Get
            Return _PracovneVolnoCerpanieDni
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("PracovneVolnoCerpanieDni", _PracovneVolnoCerpanieDni, value)
        End Set
    End Property


    ''' <summary>
    ''' This is stored in hours and sits beside the day count below, with no conversion between
    ''' them.
    ''' </summary>
    <ShowInGrid(InGrid.Always)>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "SprevadzanieClenaRodinyHodiny", "Sprevádzanie člena rodiny hod.")>
    Public Property SprevadzanieClenaRodinyHodiny() As Decimal
        Get
            Return _SprevadzanieClenaRodinyHodiny
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("SprevadzanieClenaRodinyHodiny", _SprevadzanieClenaRodinyHodiny, value)
        End Set
    End Property
    ''' <summary>
    ''' This is a plain stored day count. It is not part of the SCRCerpanieDniSpolu alias, which
    ''' adds the two SCRCerpanie members instead.
    ''' </summary>
    <ShowInGrid(InGrid.Always)>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "SprevadzanieClenaRodinyDni", "Sprevádzanie člena rodiny dni")>
    Public Property SprevadzanieClenaRodinyDni() As Decimal
        Get
            Return _SprevadzanieClenaRodinyDni
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("SprevadzanieClenaRodinyDni", _SprevadzanieClenaRodinyDni, value)
        End Set
    End Property
    ''' <summary>
    ''' The property name and the backing field name differ. The notification string follows the
    ''' property name, which is what bindings and handlers see.
    ''' </summary>
    <ShowInGrid(InGrid.Always)>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "SprevadzanieCRDni14dni", "Sprevádz. člena rod. 14dni")>
    Public Property SprevadzanieCRDni14dni() As Decimal
        Get
            Return _SprevadzanieClenaRodinyDni14dni
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("SprevadzanieCRDni14dni", _SprevadzanieClenaRodinyDni14dni, value)
        End Set
    End Property

    ''' <summary>
    ''' This is one of the two addends of SCRCerpanieDniSpolu, so any value written here flows into
    ''' that total.
    ''' </summary>
    <ShowInGrid(InGrid.Always)>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "SCRCerpanieDni", "Čerpanie SČR od začiatku roka v dňoch")>
    Public Property SCRCerpanieDni() As Decimal
        Get
            Return _SCRCerpanieDni
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("SCRCerpanieDni", _SCRCerpanieDni, value)
        End Set
    End Property
    ''' <summary>
    ''' This is the second addend of SCRCerpanieDniSpolu.
    ''' </summary>
    <ShowInGrid(InGrid.Always)>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "SCRCerpanieDni14dni", "Čerpanie SČR 14 dni od zač.roka v dňoch")>
    Public Property SCRCerpanieDni14dni() As Decimal
        Get
            Return _SCRCerpanieDni14dni
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("SCRCerpanieDni14dni", _SCRCerpanieDni14dni, value)
        End Set
    End Property
    ''' <summary>
    ''' The alias refers to two stored properties of this class, not raw M members. With
    ''' SCRCerpanieDni = 3 and SCRCerpanieDni14dni = 5 the getter returns 8, and XPO can use the
    ''' same sum in filters.
    ''' </summary>
    <ShowInGrid(InGrid.Always)>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "SCRCerpanieDniSpolu", "Počet dni SČR")>
    <PersistentAlias("SCRCerpanieDni+SCRCerpanieDni14dni")>
    Public ReadOnly Property SCRCerpanieDniSpolu() As Decimal
        Get
            Return EvaluateAlias("SCRCerpanieDniSpolu")
        End Get
    End Property

    ''' <summary>
    ''' This is stored as Decimal, so a fractional day count is kept as given, not rounded.
    ''' </summary>
    <ShowInGrid(InGrid.Always)>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "DniNahradaPrijmu", "Počet dni pre náhradu príjmu")>
    Public Property DniNahradaPrijmu() As Decimal
        Get
            Return _dniNahradaPrijmu
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("DniNahradaPrijmu", _dniNahradaPrijmu, value)
        End Set
    End Property
    ''' <summary>
    ''' One Decimal holds the combined figure. The separate kinds named in its caption are not split
    ''' into their own members.
    ''' </summary>
    <ShowInGrid(InGrid.Always)>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "PnOsetrovMater", "PN,Ošetrovné,Materská")>
    Public Property PnOsetrovMater() As Decimal
        Get
            Return _pnOsetrovMater
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("PnOsetrovMater", _pnOsetrovMater, value)
        End Set
    End Property

    ''' <summary>
    ''' This amount is Decimal, while the matching day count below is Integer, so only the amount
    ''' can carry fractions.
    ''' </summary>
    <ShowInGrid(InGrid.None)>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "OtcovskeBezDavky", "Otcovské bez dávky")>
    Public Property OtcovskeBezDavky() As Decimal
        Get
            Return _otcovskeBezDavky
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("OtcovskeBezDavky", _otcovskeBezDavky, value)
        End Set
    End Property


    ''' <summary>
    ''' Integer storage means fractional days cannot be recorded here; any caller computing a
    ''' Decimal must convert before assigning.
    ''' </summary>
    <ShowInGrid(InGrid.None)>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "DniOtcovskeBezDavky", "Dni otcovské bez dávky")>
    Public Property DniOtcovskeBezDavky() As Integer
        Get
            Return _dniOtcovskeBezDavky
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("DniOtcovskeBezDavky", _dniOtcovskeBezDavky, value)
        End Set
    End Property

    ''' <summary>
    ''' This is a separate Integer property with its own backing field and notification name.
    ''' Setting it does not touch DniOtcovskeBezDavky.
    ''' </summary>
    <ShowInGrid(InGrid.None)>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "DniOtcovskeBezDavky", "Dni otcovké a materské")>
    Public Property Otcovske_Materske() As Integer
        Get
            Return _otcovske_Materske
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("Otcovske_Materske", _otcovske_Materske, value)
        End Set
    End Property

    ''' <summary>
    ''' This is a stored Decimal set from outside. No getter here recalculates it from the
    ''' assessment bases below.
    ''' </summary>
    <ShowInGrid(InGrid.Always)>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "PravdepodobnyDVZ", "Pravdepodobný DVZ")>
    Public Property PravdepodobnyDVZ() As Decimal
        Get
            Return _PravdepodobnyDVZ
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("PravdepodobnyDVZ", _PravdepodobnyDVZ, value)
        End Set
    End Property

    ''' <summary>
    ''' None of the setters in this file read this flag, so writes to every other member succeed
    ''' whatever its value.
    ''' </summary>
    <ShowInGrid(InGrid.None)>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "Uzamknute", "Uzamknuté")>
    Public Property Uzamknute() As Boolean
        Get
            Return _uzamknute
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("Uzamknute", _uzamknute, value)
        End Set
    End Property

    ''' <summary>
    ''' This is a stored Boolean with a default of False until it is assigned.
    ''' </summary>
    <ShowInGrid(InGrid.None)>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "Prvy", "Prvy")>
    Public Property Prvy() As Boolean
        Get
            Return _Prvy
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("Prvy", _Prvy, value)
        End Set
    End Property

    ''' <summary>
    ''' The text is stored verbatim. Nothing here parses it or updates it when other properties
    ''' change.
    ''' </summary>
    <ShowInGrid(InGrid.Hidden)>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "ManualneZmenenaPolozka", "Manuálne zmenené")>
    Public Property ManualneZmenenaPolozka() As String
        Get
            Return _ManualneZmenenaPolozka
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("ManualneZmenenaPolozka", _ManualneZmenenaPolozka, value)
        End Set
    End Property

    ''Zdravotné a sociálne poistenie
    ''' <summary>
    ''' Each assessment base is stored as handed in, and no setter here checks sign or range. Zero
    ''' and negative values are kept unchanged.
    ''' </summary>
    <ShowInGrid(InGrid.Always)>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "VymeriavaciZakladZP", "Vymeriavací základ pre ZP ")>
    <GroupField("Zdravotné a sociálne poistenie")>
    Public Property VymeriavaciZakladZP() As Decimal
        Get
            Return _VymeriavaciZakladZP
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("VymeriavaciZakladZP", _VymeriavaciZakladZP, value)
        End Set
    End Property

    ''' <summary>
    ''' This is the employer-side counterpart of VymeriavaciZakladZP. The two are stored
    ''' independently, and neither setter derives one from the other.
    ''' </summary>
    <ShowInGrid(InGrid.Always)>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "VymeriavaciZakladZPztel", "Vymer. základ pre ZP zamestnavateľ ")>
    <GroupField("Zdravotné a sociálne poistenie")>
    Public Property VymeriavaciZakladZPztel() As Decimal
        Get
            Return _VymeriavaciZakladZPztel
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("VymeriavaciZakladZPztel", _VymeriavaciZakladZPztel, value)
        End Set
    End Property

    ''' <summary>
    ''' This is kept apart from the other health-insurance bases, so the three ZP figures are never
    ''' summed here.
    ''' </summary>
    <ShowInGrid(InGrid.Always)>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "VymeriavaciZakladZPDividendy", "Vymeriavací základ pre ZP z dividend ")>
    <GroupField("Zdravotné a sociálne poistenie")>
    Public Property VymeriavaciZakladZPDividendy() As Decimal
        Get
            Return _VymeriavaciZakladZPDividendy
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("VymeriavaciZakladZPDividendy", _VymeriavaciZakladZPDividendy, value)
        End Set
    End Property

    ''' <summary>
    ''' This starts the employee/employer pairs of assessment bases. Each side has its own field, so
    ''' a change to one leaves its partner as it was.
    ''' </summary>
    <ShowInGrid(InGrid.Always)>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "VymeriavaciZakladNPZamestnanec", "Vymeriavací základ NP zamestnanec")>
    <GroupField("Zdravotné a sociálne poistenie")>
    Public Property VymeriavaciZakladNPZamestnanec() As Decimal
        Get
            Return _VymeriavaciZakladNPZamestnanec
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("VymeriavaciZakladNPZamestnanec", _VymeriavaciZakladNPZamestnanec, value)
        End Set
    End Property

    ''' <summary>
    ''' This is the employer half of the NP pair.
    ''' </summary>
    <ShowInGrid(InGrid.Always)>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "VymerZakladNPZamestnavatel", "Vymeriavací základ NP zamestnávateľ")>
    <GroupField("Zdravotné a sociálne poistenie")>
    Public Property VymerZakladNPZamestnavatel() As Decimal
        Get
            Return _VymerZakladNPZamestnavatel
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("VymerZakladNPZamestnavatel", _VymerZakladNPZamestnavatel, value)
        End Set
    End Property

    ''' <summary>
    ''' This is the employee half of the SP pair, stored as given, like the other bases.
    ''' </summary>
    <ShowInGrid(InGrid.Always)>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "VymeriavaciZakladSPZamestnanec", "Vymeriavací základ SP zamestnanec")>
    <GroupField("Zdravotné a sociálne poistenie")>
    Public Property VymeriavaciZakladSPZamestnanec() As Decimal
        Get
            Return _VymeriavaciZakladSPZamestnanec
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("VymeriavaciZakladSPZamestnanec", _VymeriavaciZakladSPZamestnanec, value)
        End Set
    End Property

    ''' <summary>
    ''' This is the employer half of the SP pair.
    ''' </summary>
    <ShowInGrid(InGrid.Always)>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "VymerZakladSPZamestnavatel", "Vymeriavací základ SP zamestnávateľ")>
    <GroupField("Zdravotné a sociálne poistenie")>
    Public Property VymerZakladSPZamestnavatel() As Decimal
        Get
            Return _VymerZakladSPZamestnavatel
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("VymerZakladSPZamestnavatel", _VymerZakladSPZamestnavatel, value)
        End Set
    End Property

    ''' <summary>
    ''' This is the employee half of the IP pair.
    ''' </summary>
    <ShowInGrid(InGrid.Always)>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "VymeriavaciZakladIPZamestnanec", "Vymeriavací základ IP zamestnanec")>
    <GroupField("Zdravotné a sociálne poistenie")>
    Public Property VymeriavaciZakladIPZamestnanec() As Decimal
        Get
            Return _VymeriavaciZakladIPZamestnanec
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("VymeriavaciZakladIPZamestnanec", _VymeriavaciZakladIPZamestnanec, value)
        End Set
    End Property
    ''' <summary>
    ''' This is the employer half of the IP pair.
    ''' </summary>
    <ShowInGrid(InGrid.Always)>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "VymerZakladIPZamestnavatel", "Vymeriavací základ IP zamestnávateľ")>
    <GroupField("Zdravotné a sociálne poistenie")>
    Public Property VymerZakladIPZamestnavatel() As Decimal
        Get
            Return _VymerZakladIPZamestnavatel
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("VymerZakladIPZamestnavatel", _VymerZakladIPZamestnavatel, value)
        End Set
    End Property


    ''' <summary>
    ''' This is the employee half of the PvN pair, the last base in this group that has an employee
    ''' side.
    ''' </summary>
    <ShowInGrid(InGrid.Always)>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "VymeriavaciZakladPvNZamestnanec", "Vymeriavací základ PvN zamestnanec")>
    <GroupField("Zdravotné a sociálne poistenie")>
    Public Property VymeriavaciZakladPvNZamestnanec() As Decimal
        Get
            Return _VymeriavaciZakladPvNZamestnanec
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("VymeriavaciZakladPvNZamestnanec", _VymeriavaciZakladPvNZamestnanec, value)
        End Set
    End Property
    ''' <summary>
    ''' This is the employer half of the PvN pair.
    ''' </summary>
    <ShowInGrid(InGrid.Always)>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "VymerZakladPvNZamestnavatel", "Vymeriavací základ PvN zamestnávateľ")>
    <GroupField("Zdravotné a sociálne poistenie")>
    Public Property VymerZakladPvNZamestnavatel() As Decimal
        Get
            Return _VymerZakladPvNZamestnavatel
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("VymerZakladPvNZamestnavatel", _VymerZakladPvNZamestnavatel, value)
        End Set
    End Property

    ''' <summary>
    ''' The Pfp, UP, GP and RFS bases below exist only on the employer side and have no employee
    ''' property in this group.
    ''' </summary>
    <ShowInGrid(InGrid.Always)>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "VymerZakladPfpZamestnavatel", "Vymeriavací základ Pfp zamestnávateľ")>
    <GroupField("Zdravotné a sociálne poistenie")>
    Public Property VymerZakladPfpZamestnavatel() As Decimal
        Get
            Return _vymerZakladPfpZamestnavatel
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("VymerZakladPfpZamestnavatel", _vymerZakladPfpZamestnavatel, value)
        End Set
    End Property

    ''' <summary>
    ''' This is an employer-only base with its own backing field.
    ''' </summary>
    <ShowInGrid(InGrid.Always)>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "VymerZakladUPZamestnavatel", "Vymeriavací základ UP zamestnávateľ")>
    <GroupField("Zdravotné a sociálne poistenie")>
    Public Property VymerZakladUPZamestnavatel() As Decimal
        Get
            Return _VymerZakladUPZamestnavatel
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("VymerZakladUPZamestnavatel", _VymerZakladUPZamestnavatel, value)
        End Set
    End Property

    ''' <summary>
    ''' This is an employer-only base.
    ''' </summary>
    <ShowInGrid(InGrid.Always)>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "VymerZakladGPZamestnavatel", "Vymeriavací základ GP zamestnávateľ")>
    <GroupField("Zdravotné a sociálne poistenie")>
    Public Property VymerZakladGPZamestnavatel() As Decimal
        Get
            Return _VymerZakladGPZamestnavatel
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("VymerZakladGPZamestnavatel", _VymerZakladGPZamestnavatel, value)
        End Set
    End Property

    ''' <summary>
    ''' This is the last of the employer-only bases.
    ''' </summary>
    <ShowInGrid(InGrid.Always)>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "VymerZakladRFSZamestnavatel", "Vymeriavací základ RFS zamestnávateľ")>
    <GroupField("Zdravotné a sociálne poistenie")>
    Public Property VymerZakladRFSZamestnavatel() As Decimal
        Get
            Return _VymerZakladRFSZamestnavatel
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("VymerZakladRFSZamestnavatel", _VymerZakladRFSZamestnavatel, value)
        End Set
    End Property


    ''' <summary>
    ''' Unlike its neighbours it has no GroupField, so it is not placed in the insurance group.
    ''' Being Integer, it only accepts whole days.
    ''' </summary>
    <ShowInGrid(InGrid.Always)>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "KalenarneDni", "Kalendárne dni")>
    Public Property KalenarneDni() As Integer
        Get
            Return _kalenarneDni
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("KalenarneDni", _kalenarneDni, value)
        End Set
    End Property

    ''' <summary>
    ''' This is free text stored as handed in. Nothing here checks it against a list of allowed
    ''' codes.
    ''' </summary>
    <ShowInGrid(InGrid.Always)>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "VynimkaVZ", "Výnimka VZ")>
    <GroupField("Zdravotné a sociálne poistenie")>
    Public Property VynimkaVZ() As String
        Get
            Return _vynimkaVZ
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("VynimkaVZ", _vynimkaVZ, value)
        End Set
    End Property

    ''' <summary>
    ''' This is a stored String and follows the same pattern as VynimkaVZ.
    ''' </summary>
    <ShowInGrid(InGrid.Hidden)>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "RozsahSP", "Rozsah sociálneho poistenia")>
    <GroupField("Zdravotné a sociálne poistenie")>
    Public Property RozsahSP() As String
        Get
            Return _rozsahSP
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("RozsahSP", _rozsahSP, value)
        End Set
    End Property

    ''' <summary>
    ''' This is an Integer count. Its setter takes zero and negative values unchanged.
    ''' </summary>
    <ShowInGrid(InGrid.Always)>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "DniStrajku", "Počet dní štrajku")>
    <GroupField("Zdravotné a sociálne poistenie")>
    Public Property DniStrajku() As Integer
        Get
            Return _dniStrajku
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("DniStrajku", _dniStrajku, value)
        End Set
    End Property

    ''' <summary>
    ''' This is another whole-day count stored without range checks.
    ''' </summary>
    <ShowInGrid(InGrid.Always)>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "DniObdPar26", "Počet dní obdobia podľa § 26")>
    <GroupField("Zdravotné a sociálne poistenie")>
    Public Property DniObdPar26() As Integer
        Get
            Return _dniObdPar26
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("DniObdPar26", _dniObdPar26, value)
        End Set
    End Property

    ''' <summary>
    ''' Date is a value type and cannot hold Nothing, so "no period" has to be represented by some
    ''' date value, normally the type's default.
    ''' </summary>
    <ShowInGrid(InGrid.Always)>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "VylucDobyObdobieOd", "VylucDobyObdobieOd")>
    <GroupField("Zdravotné a sociálne poistenie")>
    Public Property VylucDobyObdobieOd() As Date
        Get
            Return _vylucDobyObdobieOd
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(Of Date)("VylucDobyObdobieOd", _vylucDobyObdobieOd, value)
        End Set
    End Property

    ''' <summary>
    ''' This setter and the one for VylucDobyObdobieOd are independent, so nothing here stops the
    ''' end date being earlier than the start date.
    ''' </summary>
    <ShowInGrid(InGrid.Always)>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "VylucDobyObdobieDo", "VylucDobyObdobieDo")>
    <GroupField("Zdravotné a sociálne poistenie")>
    Public Property VylucDobyObdobieDo() As Date
        Get
            Return _vylucDobyObdobieDo
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(Of Date)("VylucDobyObdobieDo", _vylucDobyObdobieDo, value)
        End Set
    End Property

End Class
