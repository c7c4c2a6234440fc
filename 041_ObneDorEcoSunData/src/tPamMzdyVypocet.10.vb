' Exposes one read-only Decimal per payroll item code on the payroll calculation record, each
' holding the total amount for that code in this record's employment, month and year. Every
' property pairs a PersistentAlias free-join expression with a getter that evaluates the same
' expression through EvaluateAlias. The expression scans tPamMzdyVypocetPolozky rows, keeps those
' whose PracovnyPomer, Mesiac and Rok equal this record's PracPomer, Mesiac and Rok and whose
' MzdovaPolozka.Kod equals one literal, and sums their Ciastka. The properties share no state and
' need no call order; the shared guard on Uow.AplikaciaDataEcoSun decides whether any sum is
' computed at all.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

Partial Public Class tPamMzdyVypocet
    Inherits XpoEcoSun

    '________________________________________________________________________________________________________________________
    'ODMENY
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M185'].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M185", "M185 Fond vedúceho")>
    <ShowInGrid(InGrid.No)>
    <GroupField("Položky Odmeny")>
    Public ReadOnly Property M185 As Decimal
        Get
            ' When the unit of work has no AplikaciaDataEcoSun, the getter returns 0 without
            ' running the alias, so the property reads as zero even if matching item rows exist.
            ' Otherwise it evaluates the alias on each read, because the getter holds no cached
            ' value.
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0@, CDec(EvaluateAlias("M185")))
        End Get
    End Property

    ''' <summary>
    ''' In the free join, [&lt;tPamMzdyVypocetPolozky&gt;] names the joined class, and the names
    ''' prefixed with ^ refer to this calculation record while the unprefixed names refer to the
    ''' joined item row. So ^.PracPomer = PracovnyPomer matches the record's PracPomer against the
    ''' item's PracovnyPomer, not the other way round.
    ''' </summary>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M3412'].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M3412", "M3412 Odmena z fondu vedúceho")>
    <ShowInGrid(InGrid.No)>
    <GroupField("Položky Odmeny")>
    Public ReadOnly Property M3412 As Decimal
        Get
            ' The string passed to EvaluateAlias must equal this property's own name, because the
            ' alias expression is looked up by that name; a copied getter that keeps another
            ' property's name silently returns that property's total.
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0@, CDec(EvaluateAlias("M3412")))
        End Get
    End Property

    ''' <summary>
    ''' Worked example: if this record has Mesiac 3 and Rok 2, and its employment has two M186 item
    ''' rows for that month with Ciastka 120.50 and 30.00, plus one M186 row for month 4, the sum is
    ''' 150.50. The month 4 row fails the ^.Mesiac = Mesiac test.
    ''' </summary>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M186'].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M186", "M186 Odmeny")>
    <ShowInGrid(InGrid.No)>
    <GroupField("Položky Odmeny")>
    Public ReadOnly Property M186 As Decimal
        Get
            ' CDec turns a Nothing result from the evaluation into 0, so a period with no matching
            ' item rows also reads as zero rather than raising an error.
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0@, CDec(EvaluateAlias("M186")))
        End Get
    End Property

    ''' <summary>
    ''' Duplicate rows with the same code are all added, and Sum takes the signed amounts as stored,
    ''' so a negative Ciastka row lowers the total.
    ''' </summary>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M3500'].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M3500", "M3500 Odmena za kvalitu")>
    <ShowInGrid(InGrid.No)>
    <GroupField("Položky Odmeny")>
    Public ReadOnly Property M3500 As Decimal
        Get
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0@, CDec(EvaluateAlias("M3500")))
        End Get
    End Property

    ''' <summary>
    ''' The code is compared as an exact string, so 'M4_186' and 'M186' are separate totals; an item
    ''' row counts toward only the property whose literal equals its MzdovaPolozka.Kod.
    ''' </summary>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M4_186'].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M4_186", "M4_186 Odmeny dovolenkové/vianočné")>
    <ShowInGrid(InGrid.No)>
    <GroupField("Položky Odmeny")>
    Public ReadOnly Property M4_186 As Decimal
        Get
            ' Because the alias is declared with PersistentAlias, XPO can use this property in
            ' criteria and sorting by translating the expression, while this getter gives the
            ' value for an already loaded object; both paths use the one expression string.
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0@, CDec(EvaluateAlias("M4_186")))
        End Get
    End Property

    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M5186'].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M5186", "M5186 Mimoriadna odmena")>
    <ShowInGrid(InGrid.No)>
    <GroupField("Položky Odmeny")>
    Public ReadOnly Property M5186 As Decimal
        Get
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0@, CDec(EvaluateAlias("M5186")))
        End Get
    End Property

    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_290'].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_290", "M2_290 Odmena - súťaž")>
    <ShowInGrid(InGrid.No)>
    <GroupField("Položky Odmeny")>
    Public ReadOnly Property M2_290 As Decimal
        Get
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0@, CDec(EvaluateAlias("M2_290")))
        End Get
    End Property

    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_186'].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_186", "M2_186 Odmena za mat. skúšky")>
    <ShowInGrid(InGrid.No)>
    <GroupField("Položky Odmeny")>
    Public ReadOnly Property M2_186 As Decimal
        Get
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0@, CDec(EvaluateAlias("M2_186")))
        End Get
    End Property

    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M3_186'].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M3_186", "M3_186 Odm. z KZ vyš.st. vo VS")>
    <ShowInGrid(InGrid.No)>
    <GroupField("Položky Odmeny")>
    Public ReadOnly Property M3_186 As Decimal
        Get
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0@, CDec(EvaluateAlias("M3_186")))
        End Get
    End Property
    ''' <summary>
    ''' The DXDisplayName attribute takes the resource container EcoSunDataRes and the key M2_192 to
    ''' find the caption, with the last argument used when no resource entry exists for that key.
    ''' </summary>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_192'].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_192", "M2_192 Odmena pracovný tútor")>
    <ShowInGrid(InGrid.No)>
    <GroupField("Položky Odmeny")>
    Public ReadOnly Property M2_192 As Decimal
        Get
            ' Each read may trigger evaluation of the join, so code that reads many of these
            ' properties for many records repeats the scan of tPamMzdyVypocetPolozky once per
            ' property per record.
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0@, CDec(EvaluateAlias("M2_192")))
        End Get
    End Property

    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_193'].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_193", "M2_193 Odmena pracovný mentor")>
    <ShowInGrid(InGrid.No)>
    <GroupField("Položky Odmeny")>
    Public ReadOnly Property M2_193 As Decimal
        Get
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0@, CDec(EvaluateAlias("M2_193")))
        End Get
    End Property

    ''' <summary>
    ''' A new item code follows the same shape: the code literal in the alias, the resource key in
    ''' DXDisplayName, the property name and the EvaluateAlias argument must all agree for the
    ''' caption and the total to line up.
    ''' </summary>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_194'].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_194", "M2_194 Náborová odmena")>
    <ShowInGrid(InGrid.No)>
    <GroupField("Položky Odmeny")>
    Public ReadOnly Property M2_194 As Decimal
        Get
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0@, CDec(EvaluateAlias("M2_194")))
        End Get
    End Property

    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_296'].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_296", "M2_296 Mesačná odmena majstra")>
    <ShowInGrid(InGrid.No)>
    <GroupField("Položky Odmeny")>
    Public ReadOnly Property M2_296 As Decimal
        Get
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0@, CDec(EvaluateAlias("M2_296")))
        End Get
    End Property

    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M189'].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M189", "M189 Odmeny kvartálne")>
    <ShowInGrid(InGrid.No)>
    <GroupField("Položky Odmeny")>
    Public ReadOnly Property M189 As Decimal
        Get
            ' Totals here depend only on the three matching fields and the code, so items from
            ' another calculation record with the same employment, month and year are summed too.
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0@, CDec(EvaluateAlias("M189")))
        End Get
    End Property

    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M174'].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M174", "M174 Odmeny kvartalne II")>
    <ShowInGrid(InGrid.No)>
    <GroupField("Položky Odmeny")>
    Public ReadOnly Property M174 As Decimal
        Get
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0@, CDec(EvaluateAlias("M174")))
        End Get
    End Property

    ''' <summary>
    ''' The Rok filter keeps equal month numbers from different years apart, so month 12 of one year
    ''' and month 12 of the next give separate totals.
    ''' </summary>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M173'].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M173", "M173 Ročné odmeny")>
    <ShowInGrid(InGrid.No)>
    <GroupField("Položky Odmeny")>
    Public ReadOnly Property M173 As Decimal
        Get
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0@, CDec(EvaluateAlias("M173")))
        End Get
    End Property

    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M5173'].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M5173", "M5173 Ročný dochádzkový bonus")>
    <ShowInGrid(InGrid.No)>
    <GroupField("Položky Odmeny")>
    Public ReadOnly Property M5173 As Decimal
        Get
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0@, CDec(EvaluateAlias("M5173")))
        End Get
    End Property

    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M6173'].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M6173", "M6173 Dovolenková odmena")>
    <ShowInGrid(InGrid.No)>
    <GroupField("Položky Odmeny")>
    Public ReadOnly Property M6173 As Decimal
        Get
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0@, CDec(EvaluateAlias("M6173")))
        End Get
    End Property

    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M6273'].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M6273", "M6273 Vianočná odmena")>
    <ShowInGrid(InGrid.No)>
    <GroupField("Položky Odmeny")>
    Public ReadOnly Property M6273 As Decimal
        Get
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0@, CDec(EvaluateAlias("M6273")))
        End Get
    End Property

    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M3_173'].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M3_173", "M3_173 Odmena trinásty plat")>
    <ShowInGrid(InGrid.No)>
    <GroupField("Položky Odmeny")>
    Public ReadOnly Property M3_173 As Decimal
        Get
            ' Returns 0@ as a Decimal literal so both branches of If have the Decimal type and no
            ' conversion of the zero is needed.
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0@, CDec(EvaluateAlias("M3_173")))
        End Get
    End Property

    ''' <summary>
    ''' Although declared in the same section as the neighbouring reward items, this property is
    ''' placed in the GroupField group "Položky Prémie" rather than "Položky Odmeny"; the attribute,
    ''' not the position in the file, decides the grouping.
    ''' </summary>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M4_173'].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M4_173", "M4_173 Prémie hospodársky výsledok")>
    <ShowInGrid(InGrid.No)>
    <GroupField("Položky Prémie")>
    Public ReadOnly Property M4_173 As Decimal
        Get
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0@, CDec(EvaluateAlias("M4_173")))
        End Get
    End Property

    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M3_273'].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M3_273", "M3_273 Odmena štrnásty plat")>
    <ShowInGrid(InGrid.No)>
    <GroupField("Položky Odmeny")>
    Public ReadOnly Property M3_273 As Decimal
        Get
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0@, CDec(EvaluateAlias("M3_273")))
        End Get
    End Property

    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M6186'].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M6186", "M6186 Odmeny II.")>
    <ShowInGrid(InGrid.No)>
    <GroupField("Položky Odmeny")>
    Public ReadOnly Property M6186 As Decimal
        Get
            ' As with every property in this file, the total reflects the item rows visible to the
            ' evaluation at the moment of the read, so a later change to the items shows up on the
            ' next read.
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0@, CDec(EvaluateAlias("M6186")))
        End Get
    End Property

    '________________________________________________________________________________________________________________________
    'Príplatky mzdy
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M148'].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M148", "M148 Prípl. za nadčas 25%")>
    <ShowInGrid(InGrid.No)>
    <GroupField("Príplatky mzdy")>
    Public ReadOnly Property M148 As Decimal
        Get
            ' The surcharge properties below use the same join, guard and conversion as the reward
            ' block above; only the code literals and the GroupField label "Príplatky mzdy"
            ' differ.
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0@, CDec(EvaluateAlias("M148")))
        End Get
    End Property

    ''' <summary>
    ''' 'M2148' and 'M148' are distinct literals, so each total includes only rows whose code
    ''' matches exactly; no prefix or pattern matching takes place.
    ''' </summary>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2148'].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2148", "M2148 Prípl. za nadčas 35%")>
    <ShowInGrid(InGrid.No)>
    <GroupField("Príplatky mzdy")>
    Public ReadOnly Property M2148 As Decimal
        Get
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0@, CDec(EvaluateAlias("M2148")))
        End Get
    End Property

    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M149'].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M149", "M149 Prípl.za nadčas 0-100%")>
    <ShowInGrid(InGrid.No)>
    <GroupField("Príplatky mzdy")>
    Public ReadOnly Property M149 As Decimal
        Get
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0@, CDec(EvaluateAlias("M149")))
        End Get
    End Property

    ''' <summary>
    ''' The alias compares on the navigation path MzdovaPolozka.Kod, so the total follows the code
    ''' of the linked item, not any name or caption stored on the item row.
    ''' </summary>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M31034'].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M31034", "M31034 Prípl.za nadčas v zahraničí")>
    <ShowInGrid(InGrid.No)>
    <GroupField("Príplatky mzdy")>
    Public ReadOnly Property M31034 As Decimal
        Get
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0@, CDec(EvaluateAlias("M31034")))
        End Get
    End Property

    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M147'].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M147", "M147 Príplatok za Sobotu")>
    <ShowInGrid(InGrid.No)>
    <GroupField("Príplatky mzdy")>
    Public ReadOnly Property M147 As Decimal
        Get
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0@, CDec(EvaluateAlias("M147")))
        End Get
    End Property

    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_147'].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_147", "M2_147 Príplatok za Sobotu ZP")>
    <ShowInGrid(InGrid.No)>
    <GroupField("Príplatky mzdy")>
    Public ReadOnly Property M2_147 As Decimal
        Get
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0@, CDec(EvaluateAlias("M2_147")))
        End Get
    End Property

    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M1471'].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M1471", "M1471 Príplatok za Nedeľu")>
    <ShowInGrid(InGrid.No)>
    <GroupField("Príplatky mzdy")>
    Public ReadOnly Property M1471 As Decimal
        Get
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0@, CDec(EvaluateAlias("M1471")))
        End Get
    End Property

    ''' <summary>
    ''' 'M2_1471' and 'M1471' are kept apart by the exact comparison, so a row coded 'M2_1471' never
    ''' adds to M1471, and a row coded 'M1471' never adds to M2_1471.
    ''' </summary>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_1471'].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_1471", "M2_1471 Príplatok za Nedeľu ZP")>
    <ShowInGrid(InGrid.No)>
    <GroupField("Príplatky mzdy")>
    Public ReadOnly Property M2_1471 As Decimal
        Get
            ' The same zero-on-missing-AplikaciaDataEcoSun guard applies here, so callers cannot
            ' tell an unset application data object from a period with no matching rows by this
            ' value alone.
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0@, CDec(EvaluateAlias("M2_1471")))
        End Get
    End Property

End Class
