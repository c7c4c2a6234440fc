' Exposes payroll sums on a calculation record as read-only Decimal properties, each defined by an
' XPO persistent alias and read back through EvaluateAlias. Most aliases are a free join over
' tPamMzdyVypocetPolozky. The join keeps the rows whose PracovnyPomer, Mesiac and Rok equal the
' outer record's PracPomer, Mesiac and Rok (the ^. prefix) and whose MzdovaPolozka.Kod equals one
' fixed code, then sums their Ciastka. Two totals build on this: one adds two other aliases, and
' one sums two codes in a single join. Every getter but the one for M2_197 first checks
' Uow.AplikaciaDataEcoSun and returns 0 when it is Nothing.
Imports DevExpress.Xpo
Imports System.ComponentModel.DataAnnotations.Schema
Imports System.ComponentModel
Imports DevExpress.Xpo.Metadata.Helpers
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports System.Text.Json.Serialization

Partial Public Class tPamMzdyVypocet
    Inherits XpoEcoSun


    ''' <summary>
    ''' M037 sets the pattern the rest repeat. DXDisplayName takes its caption from the
    ''' EcoSunDataRes resources under the key M037, with the given text as the default. GroupField
    ''' files it under the allowance group, and the alias filters on the exact code string. Because
    ''' the value is defined only by the persistent alias, XPO can use the expression in queries
    ''' without needing a stored column.
    ''' </summary>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M037", "M037 Prípl. za prácu vo sv.")>
    <ShowInGrid(InGrid.NIKDE), GroupField("Príplatky mzdy")>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M037'].Sum(Ciastka)")>
    Public ReadOnly Property M037 As Decimal
        Get
            ' When Uow.AplikaciaDataEcoSun is Nothing, the getter returns 0 without evaluating the
            ' join. Otherwise EvaluateAlias returns an Object. That makes the If result an Object,
            ' which is narrowed to Decimal on return, and a Nothing value becomes 0 in that
            ' narrowing.
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0, EvaluateAlias("M037"))
        End Get
    End Property

    ''' <summary>
    ''' Worked case: this record's items in the same Mesiac and Rok have codes M151 at 10.00, M151
    ''' at 5.25 and M152 at 8.00, so M151 = 15.25. The M152 row, and any row from another month or
    ''' year, are left out.
    ''' </summary>
    <DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M151", "M151 Nočný príplatok")>
    <ShowInGrid(InGrid.NIKDE), GroupField("Príplatky mzdy")>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M151'].Sum(Ciastka)")>
    Public ReadOnly Property M151 As Decimal
        Get
            ' The code test is plain string equality, so M151 and M3_151 never share rows even
            ' though both sit in this group.
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0, EvaluateAlias("M151"))
        End Get
    End Property

    ''' <summary>
    ''' M3_151 is summed on its own; nothing in this class adds it to M151.
    ''' </summary>
    <DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M3_151", "M3_151 Nočný príplatok ZP")>
    <ShowInGrid(InGrid.NIKDE), GroupField("Príplatky mzdy")>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M3_151'].Sum(Ciastka)")>
    Public ReadOnly Property M3_151 As Decimal
        Get
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0, EvaluateAlias("M3_151"))
        End Get
    End Property

    <DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2160", "M2160 Príplatok za vedenie mot. vozidla")>
    <ShowInGrid(InGrid.NIKDE), GroupField("Príplatky mzdy")>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer And ^.Mesiac = Mesiac And ^.Rok = Rok And MzdovaPolozka.Kod = 'M2160'].Sum(Ciastka)")>
    Public ReadOnly Property M2160 As Decimal
        Get
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0, EvaluateAlias("M2160"))
        End Get
    End Property

    ''' <summary>
    ''' M152 uses the same three-way match on relation, month and year. A row whose Mesiac is right
    ''' but whose Rok differs is excluded, so amounts from the same month of another year never leak
    ''' in.
    ''' </summary>
    <DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M152", "M152 Príplatok za II. smenu")>
    <ShowInGrid(InGrid.NIKDE), GroupField("Príplatky mzdy")>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M152'].Sum(Ciastka)")>
    Public ReadOnly Property M152 As Decimal
        Get
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0, EvaluateAlias("M152"))
        End Get
    End Property

    <DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M153", "M153 Prípl.za staž. prostr.")>
    <ShowInGrid(InGrid.NIKDE), GroupField("Príplatky mzdy")>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M153'].Sum(Ciastka)")>
    Public ReadOnly Property M153 As Decimal
        Get
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0, EvaluateAlias("M153"))
        End Get
    End Property

    ''' <summary>
    ''' M3153 and M153 differ by a single digit in the code, so a slip in either alias string
    ''' silently moves amounts between the two properties instead of raising an error.
    ''' </summary>
    <DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M3153", "M3153 Prípl.za staž. prostr. ZP")>
    <ShowInGrid(InGrid.NIKDE), GroupField("Príplatky mzdy")>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M3153'].Sum(Ciastka)")>
    Public ReadOnly Property M3153 As Decimal
        Get
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0, EvaluateAlias("M3153"))
        End Get
    End Property

    <DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M802", "M802 Iné mesačné príplatky")>
    <ShowInGrid(InGrid.NIKDE), GroupField("Príplatky mzdy")>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M802'].Sum(Ciastka)")>
    Public ReadOnly Property M802 As Decimal
        Get
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0, EvaluateAlias("M802"))
        End Get
    End Property

    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M822", "M822 Prémiový príplatok")>
    <ShowInGrid(InGrid.NIKDE), GroupField("Príplatky mzdy")>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M822'].Sum(Ciastka)")>
    Public ReadOnly Property M822 As Decimal
        Get
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0, EvaluateAlias("M822"))
        End Get
    End Property

    ''' <summary>
    ''' Codes with an underscore are matched exactly as written: M2_1044 and M21044 would be
    ''' different items.
    ''' </summary>
    <DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_1044", "M2_1044 Výkonnostný príplatok")>
    <ShowInGrid(InGrid.NIKDE), GroupField("Príplatky mzdy")>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_1044'].Sum(Ciastka)")>
    Public ReadOnly Property M2_1044 As Decimal
        Get
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0, EvaluateAlias("M2_1044"))
        End Get
    End Property

    ''' <summary>
    ''' The getter passes "M2_1045" to EvaluateAlias, the same name as the property, which is what
    ''' ties it to the alias declared just above.
    ''' </summary>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_1045", "M2_1045 Zváračský príplatok")>
    <ShowInGrid(InGrid.NIKDE), GroupField("Príplatky mzdy")>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_1045'].Sum(Ciastka)")>
    Public ReadOnly Property M2_1045 As Decimal
        Get
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0, EvaluateAlias("M2_1045"))
        End Get
    End Property

    ''' <summary>
    ''' From here on GroupField names the second group. The query shape stays exactly the same.
    ''' </summary>
    <DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M182", "M182 Pohotovostná služba")>
    <ShowInGrid(InGrid.NIKDE), GroupField("Položky Iné")>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M182'].Sum(Ciastka)")>
    Public ReadOnly Property M182 As Decimal
        Get
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0, EvaluateAlias("M182"))
        End Get
    End Property

    <DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M3182", "M3182 Pohotovostná služba ZP")>
    <ShowInGrid(InGrid.NIKDE), GroupField("Položky Iné")>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M3182'].Sum(Ciastka)")>
    Public ReadOnly Property M3182 As Decimal
        Get
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0, EvaluateAlias("M3182"))
        End Get
    End Property

    ''' <summary>
    ''' This alias refers to the M182 and M3182 aliases by name, so renaming either property breaks
    ''' this expression. Example: M182 = 120.50 and M3182 = 30.00 give 150.50.
    ''' </summary>
    <DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "PohotovostMimoPracSpolu", "Pohotovosť mimo prac.")>
    <ShowInGrid(InGrid.NIKDE), GroupField("Položky Iné")>
    <PersistentAlias("M182+M3182")>
    Public ReadOnly Property PohotovostMimoPracSpolu As Decimal
        Get
            ' The total is computed by evaluating the combined alias expression, not by calling
            ' the M182 and M3182 getters. It sits behind the same guard, so it reads 0 when the
            ' guard fails.
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0, EvaluateAlias("PohotovostMimoPracSpolu"))
        End Get
    End Property

    ''' <summary>
    ''' M2_182 is not included in PohotovostMimoPracSpolu; that total adds only M182 and M3182.
    ''' </summary>
    <DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_182", "M2_182 Neakt. časť na pracovisku")>
    <ShowInGrid(InGrid.NIKDE), GroupField("Položky Iné")>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_182'].Sum(Ciastka)")>
    Public ReadOnly Property M2_182 As Decimal
        Get
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0, EvaluateAlias("M2_182"))
        End Get
    End Property

    <DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M190", "M190 Finančný príspevok")>
    <ShowInGrid(InGrid.NIKDE), GroupField("Položky Iné")>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M190'].Sum(Ciastka)")>
    Public ReadOnly Property M190 As Decimal
        Get
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0, EvaluateAlias("M190"))
        End Get
    End Property

    ''' <summary>
    ''' Výplata finančného príspevku pri práci na internete
    ''' </summary>
    <DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M5190", "M5190 Finančný príspevok na internet")>
    <ShowInGrid(InGrid.NIKDE), GroupField("Položky Iné")>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M5190'].Sum(Ciastka)")>
    Public ReadOnly Property M5190 As Decimal
        Get
            ' This property follows the same pattern as M190 but reads the separate code M5190.
            ' The two amounts are not combined anywhere in this class.
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0, EvaluateAlias("M5190"))
        End Get
    End Property

    <DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_190", "M2_190 Iné nepeňažné benefity")>
    <ShowInGrid(InGrid.NIKDE), GroupField("Položky Iné")>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_190'].Sum(Ciastka)")>
    Public ReadOnly Property M2_190 As Decimal
        Get
            ' Like every single-code alias here, it sums only rows for the one relation, month and
            ' year of this record; rows for the same code under another relation are not counted.
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0, EvaluateAlias("M2_190"))
        End Get
    End Property

    <DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_195", "M2_195 Cestovné náhrady zdanené")>
    <ShowInGrid(InGrid.NIKDE), GroupField("Položky Iné")>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_195'].Sum(Ciastka)")>
    Public ReadOnly Property M2_195 As Decimal
        Get
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0, EvaluateAlias("M2_195"))
        End Get
    End Property

    <DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_196", "M2_196 Podiely zo zisku")>
    <ShowInGrid(InGrid.NIKDE), GroupField("Položky Iné")>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_196'].Sum(Ciastka)")>
    Public ReadOnly Property M2_196 As Decimal
        Get
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0, EvaluateAlias("M2_196"))
        End Get
    End Property

    ''' <summary>
    ''' M2_1962 is its own code. The exact match keeps its rows out of M2_196, and the reverse holds
    ''' too.
    ''' </summary>
    <DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_1962", "M2_1962 Podiely zo zisku II")>
    <ShowInGrid(InGrid.NIKDE), GroupField("Položky Iné")>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_1962'].Sum(Ciastka)")>
    Public ReadOnly Property M2_1962 As Decimal
        Get
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0, EvaluateAlias("M2_1962"))
        End Get
    End Property

    ''' <summary>
    ''' M2_297 and M2_197 carry the same caption but read different codes, so each returns only its
    ''' own rows.
    ''' </summary>
    <DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_297", "M2_297 Podiely na zisku")>
    <ShowInGrid(InGrid.NIKDE), GroupField("Položky Iné")>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_297'].Sum(Ciastka)")>
    Public ReadOnly Property M2_297 As Decimal
        Get
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0, EvaluateAlias("M2_297"))
        End Get
    End Property

    <DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_197", "M2_197 Podiely na zisku")>
    <ShowInGrid(InGrid.NIKDE), GroupField("Položky Iné")>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_197'].Sum(Ciastka)")>
    Public ReadOnly Property M2_197 As Decimal
        Get
            ' This getter calls EvaluateAlias without checking Uow.AplikaciaDataEcoSun. Unlike its
            ' neighbours, it never returns 0 early and always evaluates the join.
            Return EvaluateAlias("M2_197")
        End Get
    End Property

    <DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2000", "M2000 Sociálny fond")>
    <ShowInGrid(InGrid.NIKDE), GroupField("Položky Iné")>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2000'].Sum(Ciastka)")>
    Public ReadOnly Property M2000 As Decimal
        Get
            ' M2000 and M2001 are separate codes, and no total in this class adds them together.
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0, EvaluateAlias("M2000"))
        End Get
    End Property

    <DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2001", "M2001 Soc.fond, nepenaz.plnenie")>
    <ShowInGrid(InGrid.NIKDE), GroupField("Položky Iné")>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2001'].Sum(Ciastka)")>
    Public ReadOnly Property M2001 As Decimal
        Get
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0, EvaluateAlias("M2001"))
        End Get
    End Property

    <DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M155", "M155 Dopl.pri prer.podľa ZP")>
    <ShowInGrid(InGrid.NIKDE), GroupField("Položky Iné")>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M155'].Sum(Ciastka)")>
    Public ReadOnly Property M155 As Decimal
        Get
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0, EvaluateAlias("M155"))
        End Get
    End Property

    <DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M172", "M172 Zlepšovacie návrhy")>
    <ShowInGrid(InGrid.NIKDE), GroupField("Položky Iné")>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M172'].Sum(Ciastka)")>
    Public ReadOnly Property M172 As Decimal
        Get
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0, EvaluateAlias("M172"))
        End Get
    End Property

    <DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M1750", "M1750 Jubileum")>
    <ShowInGrid(InGrid.NIKDE), GroupField("Položky Iné")>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M1750'].Sum(Ciastka)")>
    Public ReadOnly Property M1750 As Decimal
        Get
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0, EvaluateAlias("M1750"))
        End Get
    End Property

    <DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M1751", "M1751 Jubileum II")>
    <ShowInGrid(InGrid.NIKDE), GroupField("Položky Iné")>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M1751'].Sum(Ciastka)")>
    Public ReadOnly Property M1751 As Decimal
        Get
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0, EvaluateAlias("M1751"))
        End Get
    End Property

    ''' <summary>
    ''' JubileaSpolu reaches the same total as M1750 plus M1751, but in one free join with an Or on
    ''' the code. Example: M1750 rows of 200.00 and M1751 rows of 50.00 give 250.00. No row can be
    ''' counted twice, because each row carries a single MzdovaPolozka.Kod.
    ''' </summary>
    <DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "JubileaSpolu", "Jubileá spolu")>
    <ShowInGrid(InGrid.NIKDE), GroupField("Položky Iné")>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And (MzdovaPolozka.Kod = 'M1751' Or MzdovaPolozka.Kod = 'M1750')].Sum(Ciastka)")>
    Public ReadOnly Property JubileaSpolu As Decimal
        Get
            ' This getter uses the same guard as M1750 and M1751, so when Uow.AplikaciaDataEcoSun
            ' is Nothing all three read 0 together.
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0, EvaluateAlias("JubileaSpolu"))
        End Get
    End Property


    <DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M176", "M176 Odstupné")>
    <ShowInGrid(InGrid.NIKDE), GroupField("Položky Iné")>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M176'].Sum(Ciastka)")>
    Public ReadOnly Property M176 As Decimal
        Get
            ' The getter relies on the Decimal narrowing described for M037, so the amount is
            ' exposed as a Decimal, like every other property here.
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0, EvaluateAlias("M176"))
        End Get
    End Property

    ''' <summary>
    ''' Any new code added to this class needs the same four parts: a display-name key, the grid and
    ''' group attributes, a free-join alias with its code, and a guarded getter.
    ''' </summary>
    <DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_400", "M2_400 Príspevok ÚP")>
    <ShowInGrid(InGrid.NIKDE), GroupField("Položky Iné")>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_400'].Sum(Ciastka)")>
    Public ReadOnly Property M2_400 As Decimal
        Get
            ' The string passed to EvaluateAlias must name this property so that it evaluates this
            ' property's own alias and not a neighbour's.
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0, EvaluateAlias("M2_400"))
        End Get
    End Property


End Class
